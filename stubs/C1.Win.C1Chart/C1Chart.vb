' Stands in for ComponentOne C1Chart (C1.Win.C1Chart.2.dll): the chart control of MediDatEr's
' diagram forms. Own code, written from the callers in 001_MediDatEr/src (frmDiagrAlle*.vb,
' frmDiagrHiLo.vb, frmDiagrLab.vb, frmDiagrZucker.vb, frmMediDatErf.*.vb): it keeps what the code
' sets and draws it plainly on screen, on a printer page (Draw), to a file or the clipboard (SaveImage).
' 3D, shading, colour schemes and border kinds are kept but not drawn.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace C1.Win.C1Chart

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize, IMessageFilter

        Public ReadOnly Property ChartArea As New Area
        Public ReadOnly Property ChartGroups As New ChartGroups
        Public ReadOnly Property ChartLabels As New ChartLabels
        Public ReadOnly Property Header As New Title
        Public ReadOnly Property Footer As New Title
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property Style As New Style With {.BackColor = Color.White}
        Public Property ColorGeneration As ColorGeneration
        ''' <summary>Designer state from the forms' resources: only kept.</summary>
        Public Property PropBag As String = ""

        Private _plot As RectangleF, _x0, _x1, _y0, _y1 As Double, _dirty As Boolean

        Public Sub New()
            ChartArea.AxisX.Owner = Me
            ChartArea.AxisY.Owner = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The forms change the chart from menus, buttons and spinners without telling it: after each
        ' mouse-up or key-up in the program the chart repaints once the program is idle again.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Application.AddMessageFilter(Me)
            AddHandler Application.Idle, AddressOf OnIdle
        End Sub
        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            Application.RemoveMessageFilter(Me)
            RemoveHandler Application.Idle, AddressOf OnIdle
            MyBase.OnHandleDestroyed(e)
        End Sub
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            ' The real C1Chart redraws itself whenever its properties change; here a repaint is
            ' only flagged by key-up (&H101), left-button-up (&H202) or right-button-up (&H205)
            ' anywhere in the application. A change made from code with no such input, such as
            ' from a timer, therefore stays unseen until the next such event or an explicit
            ' Invalidate.
            If m.Msg = &H101 OrElse m.Msg = &H202 OrElse m.Msg = &H205 Then _dirty = True
            Return False
        End Function
        Private Sub OnIdle(sender As Object, e As EventArgs)
            If _dirty Then _dirty = False : Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Try
                Draw(e.Graphics, ClientRectangle)
            Catch ex As Exception
                e.Graphics.DrawString(ex.Message, Font, Brushes.Red, 4, 4)
            End Try
        End Sub

        ''' <summary>Writes the picture at the given size (the control's size when empty) to a file.</summary>
        Public Sub SaveImage(fileName As String, format As ImageFormat, size As Size)
            Using bmp = Picture(size)
                bmp.Save(fileName, format)
            End Using
        End Sub

        ''' <summary>Puts the picture, at the control's size, on the clipboard (which keeps the bitmap).</summary>
        Public Sub SaveImage(format As ImageFormat)
            ' The format argument is ignored here: the clipboard always receives a bitmap through
            ' Clipboard.SetImage. The real SaveImage(ImageFormat) places the image on the
            ' clipboard in the requested format.
            Clipboard.SetImage(Picture(Size.Empty))
        End Sub

        Private Function Picture(sz As Size) As Bitmap
            If sz.Width <= 0 OrElse sz.Height <= 0 Then sz = If(Width > 0 AndAlso Height > 0, Size, New Size(640, 480))
            Dim bmp As New Bitmap(sz.Width, sz.Height)
            Using g = Graphics.FromImage(bmp)
                Draw(g, New Rectangle(Point.Empty, sz))
            End Using
            Return bmp
        End Function

        ''' <summary>A plain dialog showing the chart's properties.</summary>
        Public Function ShowProperties() As DialogResult
            Using f As New Form With {.Text = "Diagramm", .Size = New Size(420, 520), .StartPosition = FormStartPosition.CenterParent}
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
                f.Controls.Add(New PropertyGrid With {.SelectedObject = Me, .Dock = DockStyle.Fill})
                f.Controls.Add(ok)
                f.AcceptButton = ok
                ShowProperties = f.ShowDialog(FindForm())
            End Using
            Invalidate()
        End Function

        ' ---- data helpers -------------------------------------------------------------------

        ' Text X values (the HiLo dates) and missing ones place the point at its index.
        Private Shared Function XAt(s As ChartDataSeries, i As Integer) As Double
            Dim v = s.X.Num(i)
            Return If(Double.IsNaN(v), i, v)
        End Function

        ' Y of series k in group g; stacked groups add up the series before it.
        Private Shared Function YAt(g As ChartGroup, k As Integer, i As Integer) As Double
            If Not g.Stacked Then Return g.ChartData.SeriesList(k).Y.Num(i)
            Dim sum As Double
            For j = 0 To k
                Dim v = g.ChartData.SeriesList(j).Y.Num(i)
                If j = k AndAlso Double.IsNaN(v) Then Return v
                If Not Double.IsNaN(v) Then sum += v
            Next
            Return sum
        End Function

        Private Shared Function NiceStep(range As Double) As Double
            Dim raw = range / 6, mag = Math.Pow(10, Math.Floor(Math.Log10(raw))), n = raw / mag
            Return If(n < 1.5, 1, If(n < 3, 2, If(n < 7, 5, 10))) * mag
        End Function

        ''' <summary>The range an automatic axis shows: the data's, with half a step around bars, and rounded steps on Y.</summary>
        Friend Function AutoRange(isX As Boolean) As KeyValuePair(Of Double, Double)
            Dim lo = Double.MaxValue, hi = Double.MinValue, pad = False
            For Each g In ChartGroups.ChartGroupsCollection
                Dim sl = g.ChartData.SeriesList
                For k = 0 To sl.Count - 1
                    pad = pad OrElse g.ChartType = Chart2DTypeEnum.Bar OrElse g.ChartType = Chart2DTypeEnum.HiLo
                    For i = 0 To sl(k).Y.Length - 1
                        For Each v In If(isX, {XAt(sl(k), i)}, {YAt(g, k, i), If(g.ChartType = Chart2DTypeEnum.HiLo, sl(k).Y1.Num(i), Double.NaN), If(g.ChartType = Chart2DTypeEnum.Bar, 0, Double.NaN)})
                            If Not Double.IsNaN(v) Then lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                        Next
                    Next
                Next
            Next
            If lo > hi Then lo = 0 : hi = 1
            If lo = hi Then lo -= 1 : hi += 1
            If isX Then Return New KeyValuePair(Of Double, Double)(lo - If(pad, 0.5, 0), hi + If(pad, 0.5, 0))
            Dim st = NiceStep(hi - lo)
            Return New KeyValuePair(Of Double, Double)(Math.Floor(lo / st) * st, Math.Ceiling(hi / st) * st)
        End Function

        ' Data to screen; Inverted puts X down the side and Y along the bottom.
        Private Function P(x As Double, y As Double) As PointF
            Dim fx = (x - _x0) / (_x1 - _x0), fy = (y - _y0) / (_y1 - _y0)
            If ChartArea.Inverted Then Return New PointF(_plot.Left + CSng(fy * _plot.Width), _plot.Bottom - CSng(fx * _plot.Height))
            Return New PointF(_plot.Left + CSng(fx * _plot.Width), _plot.Bottom - CSng(fy * _plot.Height))
        End Function

        Private Function Box(xa As Double, ya As Double, xb As Double, yb As Double) As RectangleF
            Dim a = P(xa, ya), b = P(xb, yb)
            Return RectangleF.FromLTRB(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Max(a.X, b.X), Math.Max(a.Y, b.Y))
        End Function

        ' Annotations of an axis: its value labels, the text X values, or rounded numbers.
        Private Function Annos(ax As Axis, lo As Double, hi As Double) As List(Of KeyValuePair(Of Double, String))
            Dim r As New List(Of KeyValuePair(Of Double, String))
            If ax.AnnoMethod = AnnotationMethodEnum.ValueLabels Then
                If ax.ValueLabels.Count > 0 Then
                    r.AddRange(ax.ValueLabels)
                ElseIf ax Is ChartArea.AxisX AndAlso ChartGroups(0).ChartData.SeriesList.Count > 0 Then
                    Dim xs = ChartGroups(0).ChartData.SeriesList(0).X.Values
                    For i = 0 To xs.Length - 1
                        If TypeOf xs(i) Is String Then r.Add(New KeyValuePair(Of Double, String)(i, CStr(xs(i))))
                    Next
                End If
            Else
                Dim st = NiceStep(hi - lo)
                For v = Math.Ceiling(lo / st) * st To hi + st / 1000 Step st
                    r.Add(New KeyValuePair(Of Double, String)(v, Math.Round(v, 10).ToString()))
                    If r.Count > 100 Then Exit For
                Next
            End If
            r.RemoveAll(Function(a) a.Key < lo - 0.000001 OrElse a.Key > hi + 0.000001)
            Return r
        End Function

        ' Size of a text turned by deg degrees.
        Private Shared Function Turned(g As Graphics, t As String, f As Font, deg As Integer) As SizeF
            Dim s = g.MeasureString(t, f), a = deg * Math.PI / 180
            Return New SizeF(CSng(Math.Abs(s.Width * Math.Cos(a)) + Math.Abs(s.Height * Math.Sin(a))), CSng(Math.Abs(s.Width * Math.Sin(a)) + Math.Abs(s.Height * Math.Cos(a))))
        End Function

        ' Draws text turned by deg degrees (counter-clockwise) with its centre, or with its end when
        ' endAt is set, at pt.
        Private Shared Sub DrawText(g As Graphics, t As String, f As Font, c As Color, pt As PointF, deg As Integer, Optional endAt As Boolean = False)
            Dim st = g.Save()
            g.TranslateTransform(pt.X, pt.Y)
            g.RotateTransform(-deg)
            Using b As New SolidBrush(c), sf As New StringFormat With {.Alignment = If(endAt, StringAlignment.Far, StringAlignment.Center), .LineAlignment = StringAlignment.Center}
                g.DrawString(t, f, b, 0, 0, sf)
            End Using
            g.Restore(st)
        End Sub

        Private Shared Function MakePen(ls As ChartLineStyle) As Pen
            ' Only LinePatternEnum.Dot gives a dotted pen; every other pattern, dashes included,
            ' is drawn solid here, whereas the real chart draws its dash patterns. A thickness
            ' below 1 is raised to 1.
            Return New Pen(ls.Color, Math.Max(1, ls.Thickness)) With {.DashStyle = If(ls.Pattern = LinePatternEnum.Dot, DashStyle.Dot, DashStyle.Solid)}
        End Function

        Private Shared Sub Symbol(g As Graphics, ss As ChartSymbolStyle, pt As PointF)
            If ss.Shape = SymbolShapeEnum.None OrElse ss.Size <= 0 Then Return
            Dim h = ss.Size / 2.0F, pts As PointF()
            Select Case ss.Shape
                Case SymbolShapeEnum.Diamond
                    pts = {New PointF(pt.X, pt.Y - h), New PointF(pt.X + h, pt.Y), New PointF(pt.X, pt.Y + h), New PointF(pt.X - h, pt.Y)}
                Case SymbolShapeEnum.Tri
                    pts = {New PointF(pt.X, pt.Y - h), New PointF(pt.X + h, pt.Y + h), New PointF(pt.X - h, pt.Y + h)}
                ' Every shape other than Diamond and Tri falls through to a filled square here.
                ' The real chart draws its other symbol shapes, such as dots, crosses and stars,
                ' each in its own form.
                Case Else
                    pts = {New PointF(pt.X - h, pt.Y - h), New PointF(pt.X + h, pt.Y - h), New PointF(pt.X + h, pt.Y + h), New PointF(pt.X - h, pt.Y + h)}
            End Select
            Using b As New SolidBrush(ss.Color), pn As New Pen(ss.OutlineColor, Math.Max(1, ss.OutlineWidth))
                g.FillPolygon(b, pts)
                g.DrawPolygon(pn, pts)
            End Using
        End Sub

        ' ---- drawing ------------------------------------------------------------------------

        ''' <summary>Draws the whole chart into rect (screen, printer page or bitmap).</summary>
        Public Sub Draw(g As Graphics, rect As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using b As New SolidBrush(Style.BackColor)
                g.FillRectangle(b, rect)
            End Using
            g.DrawRectangle(Pens.Gray, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
            If Style.Border.BorderStyle = BorderStyleEnum.Double Then g.DrawRectangle(Pens.Gray, rect.X + 3, rect.Y + 3, rect.Width - 7, rect.Height - 7)
            Dim r = RectangleF.Inflate(rect, -6, -6)
            r = DrawTitle(g, Header, r, True, New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold))
            r = DrawTitle(g, Footer, r, False, Font)
            If Legend.Visible Then r = DrawLegend(g, r)

            Dim ax = ChartArea.AxisX, ay = ChartArea.AxisY
            _x0 = ax.Min : _x1 = ax.Max : _y0 = ay.Min : _y1 = ay.Max
            If _x1 <= _x0 Then _x0 = AutoRange(True).Key : _x1 = AutoRange(True).Value
            If _y1 <= _y0 Then _y0 = AutoRange(False).Key : _y1 = AutoRange(False).Value
            Dim hAx = If(ChartArea.Inverted, ay, ax), vAx = If(ChartArea.Inverted, ax, ay)
            Dim hAn = Annos(hAx, If(hAx Is ax, _x0, _y0), If(hAx Is ax, _x1, _y1))
            Dim vAn = Annos(vAx, If(vAx Is ax, _x0, _y0), If(vAx Is ax, _x1, _y1))
            Dim hF = If(hAx.Font, Font), vF = If(vAx.Font, Font)
            Dim mb = 6.0F, ml = 6.0F
            For Each a In hAn
                mb = Math.Max(mb, Turned(g, a.Value, hF, hAx.AnnotationRotation).Height + 6)
            Next
            For Each a In vAn
                ml = Math.Max(ml, g.MeasureString(a.Value, vF).Width + 6)
            Next
            Dim th = g.MeasureString("Ag", Font).Height
            If hAx.Text <> "" Then mb += th
            If vAx.Text <> "" Then ml += th
            _plot = New RectangleF(r.Left + ml, r.Top + th / 2, r.Width - ml - th, r.Height - mb - th / 2)
            If _plot.Width < 10 OrElse _plot.Height < 10 Then Return

            If Not ChartArea.Style.BackColor.IsEmpty Then
                Using b As New SolidBrush(ChartArea.Style.BackColor)
                    g.FillRectangle(b, _plot)
                End Using
            End If
            Dim clip = g.Clip
            g.SetClip(_plot, CombineMode.Intersect)
            For Each z In ChartArea.PlotArea.AlarmZones
                If z.Visible Then
                    Using b As New SolidBrush(z.BackColor)
                        g.FillRectangle(b, Box(z.NearExtent, z.LowerExtent, z.FarExtent, z.UpperExtent))
                    End Using
                End If
            Next
            For Each grp In ChartGroups.ChartGroupsCollection
                DrawGroup(g, grp)
            Next
            g.Clip = clip

            ' axes, annotations and titles
            Using pn As New Pen(ForeColor, Math.Max(1, ay.Thickness))
                g.DrawLine(pn, _plot.Left, _plot.Top, _plot.Left, _plot.Bottom)
            End Using
            Using pn As New Pen(ForeColor, Math.Max(1, ax.Thickness))
                g.DrawLine(pn, _plot.Left, _plot.Bottom, _plot.Right, _plot.Bottom)
            End Using
            For Each a In hAn
                Dim pt = If(hAx Is ax, P(a.Key, _y0), P(_x0, a.Key))
                g.DrawLine(Pens.Gray, pt.X, pt.Y, pt.X, pt.Y + 4)
                Dim deg = hAx.AnnotationRotation, sz = Turned(g, a.Value, hF, deg)
                If deg = 0 Then
                    DrawText(g, a.Value, hF, ForeColor, New PointF(pt.X, pt.Y + 4 + sz.Height / 2), 0)
                Else
                    DrawText(g, a.Value, hF, ForeColor, New PointF(pt.X, pt.Y + 6), deg, True)
                End If
            Next
            For Each a In vAn
                Dim pt = If(vAx Is ax, P(a.Key, _y0), P(_x0, a.Key))
                g.DrawLine(Pens.Gray, pt.X - 4, pt.Y, pt.X, pt.Y)
                DrawText(g, a.Value, vF, ForeColor, New PointF(pt.X - 4, pt.Y), 0, True)
            Next
            If hAx.Text <> "" Then DrawText(g, hAx.Text, Font, ForeColor, New PointF(_plot.Left + _plot.Width / 2, r.Bottom - th / 2), 0)
            If vAx.Text <> "" Then DrawText(g, vAx.Text, Font, ForeColor, New PointF(r.Left + th / 2, _plot.Top + _plot.Height / 2), 90)
            DrawLabels(g)
        End Sub

        Private Function DrawTitle(g As Graphics, t As Title, r As RectangleF, top As Boolean, dflt As Font) As RectangleF
            If String.IsNullOrEmpty(t.Text) Then Return r
            Dim f = If(t.Style.Font, dflt)
            Dim h = g.MeasureString(t.Text, f, CInt(r.Width)).Height + 4
            Dim tr As New RectangleF(r.Left, If(top, r.Top, r.Bottom - h), r.Width, h)
            If Not t.Style.BackColor.IsEmpty Then
                Using b As New SolidBrush(t.Style.BackColor)
                    g.FillRectangle(b, tr)
                End Using
            End If
            Using b As New SolidBrush(If(t.Style.ForeColor.IsEmpty, ForeColor, t.Style.ForeColor)), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.DrawString(t.Text, f, b, tr, sf)
            End Using
            Return New RectangleF(r.Left, If(top, r.Top + h, r.Top), r.Width, r.Height - h)
        End Function

        ' Trend line of a series by least squares: slope and intercept, or Nothing with under two points.
        Private Shared Function Fit(g As ChartGroup, t As TrendLine) As Double()
            If t.SeriesIndex < 0 OrElse t.SeriesIndex >= g.ChartData.SeriesList.Count Then Return Nothing
            Dim s = g.ChartData.SeriesList(t.SeriesIndex), n = 0, sx = 0.0, sy = 0.0, sxx = 0.0, sxy = 0.0
            For i = 0 To s.Y.Length - 1
                Dim x = XAt(s, i), y = s.Y.Num(i)
                If Double.IsNaN(y) Then Continue For
                n += 1 : sx += x : sy += y : sxx += x * x : sxy += x * y
            Next
            If n < 2 OrElse n * sxx = sx * sx Then Return Nothing
            Dim a = (n * sxy - sx * sy) / (n * sxx - sx * sx)
            Return {a, (sy - a * sx) / n}
        End Function

        Private Function DrawLegend(g As Graphics, r As RectangleF) As RectangleF
            Dim items As New List(Of KeyValuePair(Of String, ChartLineStyle))
            For Each grp In ChartGroups.ChartGroupsCollection
                Dim part As New List(Of KeyValuePair(Of String, ChartLineStyle))
                For Each s In grp.ChartData.SeriesList
                    If s.Label <> "" Then part.Add(New KeyValuePair(Of String, ChartLineStyle)(s.Label, s.LineStyle))
                Next
                If grp.LegendReversed Then part.Reverse()
                items.AddRange(part)
                For Each t In grp.ChartData.TrendsList
                    Dim ab = Fit(grp, t)
                    If ab IsNot Nothing Then items.Add(New KeyValuePair(Of String, ChartLineStyle)(If(t.Text.StartsWith("{#"), String.Format("y = {0:0.###} x + {1:0.###}", ab(0), ab(1)), t.Text), t.LineStyle))
                Next
            Next
            If items.Count = 0 Then Return r
            Dim w = 0.0F, lh = g.MeasureString("Ag", Font).Height + 2
            For Each it In items
                w = Math.Max(w, g.MeasureString(it.Key, Font).Width)
            Next
            w += 30
            Dim y = r.Top + (r.Height - lh * items.Count) / 2
            For Each it In items
                Using b As New SolidBrush(it.Value.Color)
                    g.FillRectangle(b, r.Right - w + 4, y + lh / 2 - 3, 16, 6)
                End Using
                Using b As New SolidBrush(ForeColor)
                    g.DrawString(it.Key, Font, b, r.Right - w + 24, y + 1)
                End Using
                y += lh
            Next
            ' The legend is always placed at the right edge and centred vertically, and the plot
            ' area shrinks by its width. The real legend can be placed at other sides through its
            ' Compass setting, which this code never reads.
            Return New RectangleF(r.Left, r.Top, r.Width - w - 6, r.Height)
        End Function

        Private Sub DrawGroup(g As Graphics, grp As ChartGroup)
            Dim sl = grp.ChartData.SeriesList, n = sl.Count
            Dim baseY = Math.Max(_y0, Math.Min(0, _y1))
            Dim order = Enumerable.Range(0, n).ToList()
            If grp.ChartType = Chart2DTypeEnum.Area Then order.Reverse()
            For Each k In order
                Dim s = sl(k), pts As New List(Of PointF)
                Using pn = MakePen(s.LineStyle), fill As New SolidBrush(s.LineStyle.Color)
                    Select Case grp.ChartType
                        Case Chart2DTypeEnum.Bar
                            Dim cw = Math.Max(0.05, Math.Min(1, grp.Bar.ClusterWidth / 100.0)), bw = If(grp.Stacked, cw, cw / Math.Max(1, n))
                            For i = 0 To s.Y.Length - 1
                                Dim y = YAt(grp, k, i)
                                If Double.IsNaN(y) Then Continue For
                                Dim x = XAt(s, i) - cw / 2 + If(grp.Stacked, 0, k * bw)
                                Dim y0 = If(grp.Stacked AndAlso k > 0, YAt(grp, k - 1, i), baseY)
                                If Double.IsNaN(y0) Then y0 = baseY
                                Dim bx = Box(x, y0, x + bw, y)
                                g.FillRectangle(fill, bx)
                                If grp.ShowOutline Then g.DrawRectangle(Pens.Black, bx.X, bx.Y, bx.Width, bx.Height)
                            Next
                        Case Chart2DTypeEnum.HiLo
                            pn.DashStyle = DashStyle.Solid
                            For i = 0 To s.Y.Length - 1
                                Dim hi = s.Y.Num(i), lo = s.Y1.Num(i)
                                If Not Double.IsNaN(hi) AndAlso Not Double.IsNaN(lo) Then g.DrawLine(pn, P(XAt(s, i), lo), P(XAt(s, i), hi))
                            Next
                        Case Else
                            Dim maxI = -1
                            For i = 0 To s.Y.Length - 1
                                Dim y = YAt(grp, k, i)
                                If Double.IsNaN(y) Then Continue For
                                pts.Add(P(XAt(s, i), y))
                                If maxI < 0 OrElse y > YAt(grp, k, maxI) Then maxI = i
                            Next
                            If pts.Count = 0 Then Continue For
                            If grp.ChartType = Chart2DTypeEnum.Area Then
                                Dim poly As New List(Of PointF)(pts)
                                poly.Add(P(XAt(s, s.Y.Length - 1), baseY))
                                poly.Add(P(XAt(s, 0), baseY))
                                Using b As New SolidBrush(Color.FromArgb(200, s.LineStyle.Color))
                                    g.FillPolygon(b, poly.ToArray())
                                End Using
                                If grp.ShowOutline Then g.DrawPolygon(Pens.Black, poly.ToArray())
                            ElseIf s.LineStyle.Pattern <> LinePatternEnum.None AndAlso pts.Count > 1 Then
                                g.DrawLines(pn, pts.ToArray())
                            End If
                            If grp.ChartType = Chart2DTypeEnum.XYPlot Then
                                Dim j = 0
                                For i = 0 To s.Y.Length - 1
                                    If Double.IsNaN(YAt(grp, k, i)) Then Continue For
                                    Dim ss = s.SymbolStyle
                                    For Each ps In grp.ChartData.PointStylesList
                                        If ps.Selection = PointStyleSelectionEnum.All OrElse i = maxI Then ss = ps.SymbolStyle
                                    Next
                                    Symbol(g, ss, pts(j))
                                    j += 1
                                Next
                            End If
                    End Select
                End Using
            Next
            For Each t In grp.ChartData.TrendsList
                Dim ab = Fit(grp, t)
                If ab Is Nothing Then Continue For
                Using pn = MakePen(t.LineStyle)
                    g.DrawLine(pn, P(_x0, ab(0) * _x0 + ab(1)), P(_x1, ab(0) * _x1 + ab(1)))
                End Using
            Next
        End Sub

        ' Labels attached by data index, placed by compass direction and offset from their point.
        Private Sub DrawLabels(g As Graphics)
            Dim dirs = {New Point(0, -1), New Point(1, -1), New Point(1, 0), New Point(1, 1), New Point(0, 1), New Point(-1, 1), New Point(-1, 0), New Point(-1, -1)}
            For Each l In ChartLabels.LabelsCollection
                Dim a = l.AttachMethodData
                If Not l.Visible OrElse String.IsNullOrEmpty(l.Text) OrElse a.GroupIndex < 0 OrElse a.GroupIndex > 1 Then Continue For
                Dim grp = ChartGroups(a.GroupIndex)
                If a.SeriesIndex < 0 OrElse a.SeriesIndex >= grp.ChartData.SeriesList.Count OrElse a.PointIndex < 0 Then Continue For
                Dim s = grp.ChartData.SeriesList(a.SeriesIndex)
                Dim d = If(l.Compass < dirs.Length, dirs(l.Compass), dirs(0))
                Dim y = If(grp.ChartType = Chart2DTypeEnum.HiLo AndAlso d.Y > 0, s.Y1.Num(a.PointIndex), YAt(grp, a.SeriesIndex, a.PointIndex))
                If Double.IsNaN(y) Then Continue For
                Dim pt = P(XAt(s, a.PointIndex), y)
                If Not RectangleF.Inflate(_plot, 1, 1).Contains(pt) Then Continue For
                Dim f = If(l.Style.Font, Font), deg = CInt(l.Style.Rotation)
                Dim sz = Turned(g, l.Text, f, deg), off = Math.Max(0, l.Offset)
                If l.Connected AndAlso off > 0 Then g.DrawLine(Pens.Gray, pt.X, pt.Y, pt.X + d.X * off, pt.Y + d.Y * off)
                Dim c = New PointF(pt.X + d.X * (off + sz.Width / 2), pt.Y + d.Y * (off + sz.Height / 2))
                DrawText(g, l.Text, f, If(l.Style.ForeColor.IsEmpty, ForeColor, l.Style.ForeColor), c, deg)
            Next
        End Sub

    End Class

End Namespace
