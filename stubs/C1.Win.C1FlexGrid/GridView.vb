' Stand-in for ComponentOne C1FlexGrid: selection, painting, scrolling, mouse, keys and cell editing.
' Own code written from the programs' callers.
Namespace C1.Win.C1FlexGrid
    Friend Structure Band
        Public I, P, S As Integer
        Public Sub New(index As Integer, pos As Integer, size As Integer)
            I = index : P = pos : S = size
        End Sub
    End Structure

    Partial Public Class C1FlexGrid
        ' ---------- selection ----------
        Public Property SelectionMode As SelectionModeEnum
            Get
                Return _selMode
            End Get
            Set(value As SelectionModeEnum)
                If value = _selMode Then Return
                _selMode = value
                If value <> SelectionModeEnum.ListBox AndAlso value <> SelectionModeEnum.Row Then
                    For Each rw In Rows.L
                        rw.SetSel(False)
                    Next
                End If
                If Not _auto Then SetCursor(_row, _col, _row, _col, 0)
                Changed()
            End Set
        End Property
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(value As Integer)
                SetCursor(value, _col, value, _col, 0)
            End Set
        End Property
        Public Property Col As Integer
            Get
                Return _col
            End Get
            Set(value As Integer)
                SetCursor(_row, value, _row, value, 0)
            End Set
        End Property
        Public Property RowSel As Integer
            Get
                Return _rowSel
            End Get
            Set(value As Integer)
                SetCursor(_row, _col, value, _colSel, 0)
            End Set
        End Property
        ''' <summary>
        ''' Read-only here, while the library's ColSel can also be set; to extend the selection
        ''' across columns in this stub, SetCursor or Select must be used.
        ''' </summary>
        Public ReadOnly Property ColSel As Integer
            Get
                Return _colSel
            End Get
        End Property
        Public Overloads Sub [Select](row As Integer, col As Integer)
            SetCursor(row, col, row, col, 0)
        End Sub
        Public ReadOnly Property Selection As CellRange
            Get
                Dim r1 = _row, r2 = _rowSel, c1 = _col, c2 = _colSel
                If _selMode = SelectionModeEnum.Row OrElse _selMode = SelectionModeEnum.ListBox Then c1 = Cols.Fixed : c2 = Cols.Count - 1
                If _selMode = SelectionModeEnum.ColumnRange Then r1 = Rows.Fixed : r2 = Rows.Count - 1
                Return New CellRange(Me, r1, c1, r2, c2)
            End Get
        End Property
        Public Property TopRow As Integer
            Get
                Dim v = VisScrollRows()
                Return If(_top < v.Count, v(_top), -1)
            End Get
            Set(value As Integer)
                Dim i = VisScrollRows().IndexOf(value)
                If i >= 0 Then ScrollTo(i, _left)
            End Set
        End Property

        Friend Function IsRowSelected(r As Integer) As Boolean
            If Rows(r).Selected Then Return True
            Return _selMode <> SelectionModeEnum.ListBox AndAlso r >= Math.Min(_row, _rowSel) AndAlso r <= Math.Max(_row, _rowSel)
        End Function

        ' Moves the cursor and the selection; mode 0 = new selection, 1 = toggle the row (Ctrl), 2 = extend (Shift).
        ' The first choice of a cell counts as a move even onto the cursor no one chose (_auto).
        Private Sub SetCursor(r As Integer, c As Integer, rs As Integer, cs As Integer, mode As Integer)
            r = Clamp(r, Rows.Count) : rs = Clamp(rs, Rows.Count) : c = Clamp(c, Cols.Count) : cs = Clamp(cs, Cols.Count)
            If r >= 0 AndAlso c < 0 Then c = Math.Min(Cols.Fixed, Cols.Count - 1)
            If rs < 0 Then rs = r
            If cs < 0 Then cs = c
            Dim moved = r <> _row OrElse c <> _col OrElse _auto
            Dim changedSel = moved OrElse rs <> _rowSel OrElse cs <> _colSel
            If moved AndAlso _ed IsNot Nothing Then FinishEdit(True)
            _row = r : _col = c : _rowSel = rs : _colSel = cs : _auto = False
            If _selMode = SelectionModeEnum.ListBox OrElse _selMode = SelectionModeEnum.Row Then
                Dim lo = Math.Min(r, rs), hi = Math.Max(r, rs)
                If mode = 1 AndAlso r >= Rows.Fixed Then
                    Rows(r).SetSel(Not Rows(r).Selected)
                    changedSel = True
                Else
                    For Each rw In Rows.L
                        Dim want = rw.Index >= lo AndAlso rw.Index <= hi AndAlso rw.Index >= Rows.Fixed AndAlso lo >= 0
                        If rw.Selected <> want Then rw.SetSel(want) : changedSel = True
                    Next
                End If
            End If
            ' Only the After events are raised; the library first raises BeforeRowColChange and
            ' BeforeSelChange, whose handlers can cancel the move, which cannot happen here.
            If moved Then RaiseEvent AfterRowColChange(Me, New RangeEventArgs(New CellRange(Me, _row, _col, _rowSel, _colSel)))
            If changedSel Then RaiseEvent SelChange(Me, EventArgs.Empty)
            Changed()
        End Sub

        ' After rows or columns went away the cursor moves onto the last one left (or -1 with no scrollable cell).
        ' A cursor no one chose sits on the first scrollable cell (-1 without one), set without events.
        Friend Sub ClampCursor()
            Dim has = Rows.Count > Rows.Fixed AndAlso Cols.Count > Cols.Fixed
            If _row < 0 OrElse _auto Then
                Dim r = If(has, Rows.Fixed, -1), c = If(has, Cols.Fixed, -1)
                _row = r : _col = c : _rowSel = r : _colSel = c : _auto = has
            ElseIf _row >= Rows.Count OrElse _rowSel >= Rows.Count OrElse _col >= Cols.Count OrElse _colSel >= Cols.Count Then
                If Not has Then SetCursor(-1, -1, -1, -1, 0) Else SetCursor(Math.Min(_row, Rows.Count - 1), Math.Min(_col, Cols.Count - 1), Math.Min(_rowSel, Rows.Count - 1), Math.Min(_colSel, Cols.Count - 1), 0)
            End If
        End Sub

        Private Shared Function Clamp(v As Integer, n As Integer) As Integer
            Return If(n = 0, -1, Math.Max(-1, Math.Min(v, n - 1)))
        End Function

        ' ---------- layout ----------
        Friend Function VisScrollRows() As List(Of Integer)
            Dim l As New List(Of Integer)
            For r = Math.Min(Rows.Count, Rows.Fixed + Rows.Frozen) To Rows.Count - 1
                If Rows(r).Visible Then l.Add(r)
            Next
            Return l
        End Function

        Friend Function RowBands(top As Integer, avail As Integer) As List(Of Band)
            Dim l As New List(Of Band), y = 0
            For r = 0 To Math.Min(Rows.Count, Rows.Fixed + Rows.Frozen) - 1
                If Rows(r).Visible Then l.Add(New Band(r, y, Rows(r).HeightDisplay)) : y += Rows(r).HeightDisplay
            Next
            Dim v = VisScrollRows()
            For i = Math.Max(0, top) To v.Count - 1
                If y >= avail Then Exit For
                Dim h = Rows(v(i)).HeightDisplay
                l.Add(New Band(v(i), y, h)) : y += h
            Next
            Return l
        End Function

        Friend Function ColBands(left As Integer, avail As Integer, extend As Boolean) As List(Of Band)
            Dim l As New List(Of Band), x = 0
            Dim nf = Math.Min(Cols.Count, Cols.Fixed + Cols.Frozen)
            For c = 0 To Cols.Count - 1
                If c = nf Then x -= left
                If Cols(c).Visible Then l.Add(New Band(c, x, Cols(c).WidthDisplay)) : x += Cols(c).WidthDisplay
            Next
            If extend AndAlso l.Count > 0 AndAlso x < avail Then
                Dim b = l(l.Count - 1) : b.S += avail - x : l(l.Count - 1) = b
            End If
            Return l
        End Function

        Private Function FixedWidth() As Integer
            Dim w = 0
            For c = 0 To Math.Min(Cols.Count, Cols.Fixed + Cols.Frozen) - 1
                If Cols(c).Visible Then w += Cols(c).WidthDisplay
            Next
            Return w
        End Function
        Private Function FixedHeight() As Integer
            Dim h = 0
            For r = 0 To Math.Min(Rows.Count, Rows.Fixed + Rows.Frozen) - 1
                If Rows(r).Visible Then h += Rows(r).HeightDisplay
            Next
            Return h
        End Function

        Private Function ViewSize() As Size
            If _dirty AndAlso Cols IsNot Nothing Then _dirty = False : UpdateScrollBars()
            Return New Size(ClientSize.Width - If(vs.Visible, vs.Width, 0), ClientSize.Height - If(hs.Visible, hs.Height, 0))
        End Function

        Private _inScroll As Boolean
        Private Sub UpdateScrollBars()
            If _inScroll Then Return
            _inScroll = True
            Dim v = VisScrollRows()
            Dim totH = FixedHeight(), totW = 0
            For Each r In v
                totH += Rows(r).HeightDisplay
            Next
            For c = 0 To Cols.Count - 1
                If Cols(c).Visible Then totW += Cols(c).WidthDisplay
            Next
            Dim cw = ClientSize.Width, ch = ClientSize.Height
            Dim needV = (_scroll And ScrollBars.Vertical) <> 0 AndAlso totH > ch
            Dim needH = (_scroll And ScrollBars.Horizontal) <> 0 AndAlso totW > cw - If(needV, vs.Width, 0)
            If Not needV AndAlso needH Then needV = (_scroll And ScrollBars.Vertical) <> 0 AndAlso totH > ch - hs.Height
            vs.Visible = needV : hs.Visible = needH
            Dim sz = ViewSize()
            vs.SetBounds(cw - vs.Width, 0, vs.Width, sz.Height)
            hs.SetBounds(0, ch - hs.Height, sz.Width, hs.Height)
            Dim perPage = Math.Max(1, (sz.Height - FixedHeight()) \ Math.Max(1, Rows.DefaultSize))
            vs.Minimum = 0 : vs.Maximum = Math.Max(0, v.Count - 1) : vs.LargeChange = perPage : vs.SmallChange = 1
            Dim fw = FixedWidth(), page = Math.Max(1, sz.Width - fw)
            hs.Minimum = 0 : hs.Maximum = Math.Max(0, totW - fw - 1) : hs.LargeChange = page : hs.SmallChange = 20
            If Not needV Then _top = 0
            If Not needH Then _left = 0
            _top = Math.Max(0, Math.Min(_top, v.Count - perPage))
            _left = Math.Max(0, Math.Min(_left, totW - fw - page))
            vs.Value = Math.Min(_top, vs.Maximum) : hs.Value = Math.Min(_left, hs.Maximum)
            _inScroll = False
        End Sub

        Private Sub ScrollTo(top As Integer, left As Integer)
            If _inScroll Then Return
            If top = _top AndAlso left = _left Then Return
            FinishEdit(True)
            _top = Math.Max(0, top) : _left = Math.Max(0, left)
            UpdateScrollBars()
            Invalidate()
        End Sub

        Private Sub EnsureVisible(r As Integer, c As Integer)
            Dim sz = ViewSize(), top = _top, left = _left
            Dim v = VisScrollRows(), i = v.IndexOf(r)
            If i >= 0 Then
                If i < top Then top = i
                Dim y = FixedHeight()
                For k = top To i
                    y += Rows(v(k)).HeightDisplay
                Next
                While y > sz.Height AndAlso top < i
                    y -= Rows(v(top)).HeightDisplay : top += 1
                End While
            End If
            If c >= Cols.Fixed + Cols.Frozen AndAlso c < Cols.Count Then
                Dim fw = FixedWidth(), x = 0
                For k = Cols.Fixed + Cols.Frozen To c - 1
                    If Cols(k).Visible Then x += Cols(k).WidthDisplay
                Next
                If x < left Then left = x
                If x + Cols(c).WidthDisplay > left + sz.Width - fw Then left = Math.Min(x, x + Cols(c).WidthDisplay - (sz.Width - fw))
            End If
            ScrollTo(top, left)
        End Sub

        Private Function CellRect(r As Integer, c As Integer) As Rectangle
            Dim sz = ViewSize()
            Dim rb = RowBands(_top, sz.Height).Find(Function(b) b.I = r)
            Dim cb = ColBands(_left, sz.Width, _extendLast).Find(Function(b) b.I = c)
            If rb.S = 0 OrElse cb.S = 0 Then Return Rectangle.Empty
            Return New Rectangle(cb.P, rb.P, cb.S, rb.S)
        End Function

        Private Sub HitTest(pt As Point, ByRef r As Integer, ByRef c As Integer)
            Dim sz = ViewSize()
            r = -1 : c = -1
            If pt.X >= sz.Width OrElse pt.Y >= sz.Height Then Return
            For Each b In RowBands(_top, sz.Height)
                If pt.Y >= b.P AndAlso pt.Y < b.P + b.S Then r = b.I
            Next
            Dim fw = FixedWidth()
            For Each b In ColBands(_left, sz.Width, _extendLast)
                If b.I >= Cols.Fixed + Cols.Frozen AndAlso pt.X < fw Then Continue For
                If pt.X >= b.P AndAlso pt.X < b.P + b.S Then c = b.I
            Next
        End Sub

        ' ---------- painting ----------
        Friend Function BaseStyle(r As Integer, c As Integer) As CellStyle
            If r < Rows.Fixed OrElse c < Cols.Fixed Then Return Styles.Fixed
            If r < Rows.Fixed + Rows.Frozen OrElse c < Cols.Fixed + Cols.Frozen Then Return Styles.Frozen
            If (r - Rows.Fixed) Mod 2 = 1 Then Return Styles.Alternate
            Return Styles.Normal
        End Function

        ' A style property of a cell: the cell's own style, then the row's, the column's, then the grid's.
        Friend Function StyleFor(r As Integer, c As Integer, key As String, def As Object) As Object
            Dim fixedCell = r < Rows.Fixed OrElse c < Cols.Fixed
            For Each s In {CellStyleOf(r, c), If(c < Cols.Fixed, Nothing, Rows(r).Style), If(fixedCell, Nothing, Cols(c).OwnStyle)}
                If s IsNot Nothing AndAlso s.P.ContainsKey(key) Then Return s.P(key)
            Next
            Return BaseStyle(r, c).GetP(key, def)
        End Function

        Private Function IsHighlighted(r As Integer, c As Integer) As Boolean
            If r < Rows.Fixed OrElse c < Cols.Fixed OrElse _row < 0 Then Return False
            If Rows(r).Selected OrElse Cols(c).Selected Then Return True
            Select Case _selMode
                Case SelectionModeEnum.ListBox : Return False
                Case SelectionModeEnum.Row : Return r >= Math.Min(_row, _rowSel) AndAlso r <= Math.Max(_row, _rowSel)
                Case SelectionModeEnum.ColumnRange
                    Return c >= Math.Min(_col, _colSel) AndAlso c <= Math.Max(_col, _colSel)
                Case Else
                    If r = _row AndAlso c = _col Then Return False
                    Return r >= Math.Min(_row, _rowSel) AndAlso r <= Math.Max(_row, _rowSel) AndAlso
                           c >= Math.Min(_col, _colSel) AndAlso c <= Math.Max(_col, _colSel)
            End Select
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not _redraw Then Return
            Dim sz = ViewSize()
            e.Graphics.Clear(Styles.EmptyArea.BackColor)
            PaintCells(e.Graphics, RowBands(_top, sz.Height), ColBands(_left, sz.Width, _extendLast), New Point(0, 0), FixedWidth(), False)
            If _ed IsNot Nothing Then PlaceEditor(_ed, CellRect(_edRow, _edCol)) ' follows column resizes
            If Focused AndAlso _ed Is Nothing AndAlso _row >= Rows.Fixed AndAlso _col >= Cols.Fixed AndAlso
               (_selMode = SelectionModeEnum.Cell OrElse _selMode = SelectionModeEnum.Default) Then
                Dim rc = CellRect(_row, _col)
                If Not rc.IsEmpty Then ControlPaint.DrawFocusRectangle(e.Graphics, New Rectangle(rc.X + 1, rc.Y + 1, rc.Width - 3, rc.Height - 3))
            End If
            If _border <> Util.BaseControls.BorderStyleEnum.None Then
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            End If
        End Sub

        ' Draws the given row and column bands at offset o; columns left of fixedW are not scrolled.
        Friend Sub PaintCells(g As Graphics, rb As List(Of Band), cb As List(Of Band), o As Point, fixedW As Integer, printing As Boolean)
            Dim nfc = Cols.Fixed + Cols.Frozen
            For pass = 0 To 1 ' scrollable columns first, then the fixed ones over them
                For ri = 0 To rb.Count - 1
                    Dim r = rb(ri).I
                    For ci = 0 To cb.Count - 1
                        Dim c = cb(ci).I
                        If (c < nfc) <> (pass = 1) Then Continue For
                        Dim rc As New Rectangle(o.X + cb(ci).P, o.Y + rb(ri).P, cb(ci).S, rb(ri).S)
                        Dim txt = CellText(r, c)
                        If r < Rows.Fixed AndAlso _allowMerging <> AllowMergingEnum.None AndAlso txt <> "" Then
                            If Rows(r).AllowMerging AndAlso ci > 0 AndAlso CellText(r, cb(ci - 1).I) = txt Then Continue For
                            If Cols(c).AllowMerging AndAlso ri > 0 AndAlso rb(ri - 1).I < Rows.Fixed AndAlso CellText(rb(ri - 1).I, c) = txt Then Continue For
                            Dim k = ci
                            While Rows(r).AllowMerging AndAlso k + 1 < cb.Count AndAlso CellText(r, cb(k + 1).I) = txt
                                k += 1 : rc.Width += cb(k).S
                            End While
                            k = ri
                            While Cols(c).AllowMerging AndAlso k + 1 < rb.Count AndAlso rb(k + 1).I < Rows.Fixed AndAlso CellText(rb(k + 1).I, c) = txt
                                k += 1 : rc.Height += rb(k).S
                            End While
                        End If
                        If c >= nfc AndAlso rc.X < o.X + fixedW Then
                            g.SetClip(New Rectangle(o.X + fixedW, rc.Y, Math.Max(0, rc.Right - o.X - fixedW), rc.Height))
                        End If
                        DrawCell(g, r, c, rc, txt, Not printing AndAlso IsHighlighted(r, c))
                        g.ResetClip()
                    Next
                Next
            Next
        End Sub

        Private Sub DrawCell(g As Graphics, r As Integer, c As Integer, rc As Rectangle, txt As String, hl As Boolean)
            Dim back As Color = StyleFor(r, c, "BackColor", SystemColors.Window)
            Dim fore As Color = StyleFor(r, c, "ForeColor", SystemColors.WindowText)
            If hl Then back = Styles.Highlight.BackColor : fore = Styles.Highlight.ForeColor
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rc)
            End Using
            ' The border comes only from the grid-wide Fixed or Normal style, so a Border set on a
            ' cell, row or column style is not drawn, as it would be by the library.
            Dim brd = If(r < Rows.Fixed OrElse c < Cols.Fixed, Styles.Fixed, Styles.Normal).Border
            If brd.Style <> BorderStyleEnum.None Then
                Using p As New Pen(brd.Color)
                    If brd.Direction <> BorderDirEnum.Horizontal Then g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                    If brd.Direction <> BorderDirEnum.Vertical Then g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                End Using
            End If
            If txt = "" Then Return
            If r >= Rows.Fixed AndAlso Cols(c).DataType Is GetType(Boolean) Then
                ControlPaint.DrawCheckBox(g, New Rectangle(rc.X + (rc.Width - 13) \ 2, rc.Y + (rc.Height - 13) \ 2, 13, 13),
                                          If(txt = Boolean.TrueString, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                Return
            End If
            Dim al As TextAlignEnum = StyleFor(r, c, "TextAlign", TextAlignEnum.GeneralCenter)
            If al = TextAlignEnum.GeneralCenter Then
                Dim k As Integer
                Typed(GetData(r, c), k)
                al = If(k = 1 AndAlso Not TypeOf GetData(r, c) Is String, TextAlignEnum.RightCenter, TextAlignEnum.LeftCenter)
            End If
            Using sf As New StringFormat()
                sf.LineAlignment = StringAlignment.Center
                sf.Alignment = If(al = TextAlignEnum.CenterCenter, StringAlignment.Center, If(al = TextAlignEnum.RightCenter, StringAlignment.Far, StringAlignment.Near))
                If Not StyleFor(r, c, "WordWrap", False) Then sf.FormatFlags = StringFormatFlags.NoWrap : sf.Trimming = StringTrimming.EllipsisCharacter
                Using b As New SolidBrush(fore)
                    g.DrawString(txt, StyleFor(r, c, "Font", Font), b, New RectangleF(rc.X + 2, rc.Y + 1, rc.Width - 4, rc.Height - 2), sf)
                End Using
            End Using
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Changed(True)
        End Sub

        ' ---------- mouse ----------
        Private _search As String, _searchAt As Date
        Private _resizeCol As Integer = -1, _resizeX As Integer, _dragCol As Integer = -1, _dragX As Integer, _mouseDown As Boolean

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            FinishEdit(True)
            If Not Focused Then Focus()
            Dim r, c As Integer
            HitTest(e.Location, r, c)
            _MouseRow = r : _MouseCol = c
            If e.Button = MouseButtons.Left AndAlso r >= 0 AndAlso c >= 0 Then
                Dim rc = CellRect(r, c)
                If r < Rows.Fixed Then
                    ' Only column edges are ever grabbed, so AllowResizingEnum.Both lets the user
                    ' resize columns but never rows here, unlike the library.
                    If AllowResizing <> AllowResizingEnum.None AndAlso Math.Abs(e.X - rc.Right) <= 3 Then
                        _resizeCol = c : _resizeX = e.X - Cols(c).WidthDisplay
                    ElseIf AllowResizing <> AllowResizingEnum.None AndAlso Math.Abs(e.X - rc.Left) <= 3 AndAlso PrevVisCol(c) >= 0 Then
                        _resizeCol = PrevVisCol(c) : _resizeX = e.X - Cols(_resizeCol).WidthDisplay
                    ElseIf c >= Cols.Fixed Then
                        If AllowDragging = AllowDraggingEnum.Columns AndAlso Cols(c).AllowDragging Then _dragCol = c : _dragX = e.X
                        If _selMode = SelectionModeEnum.ColumnRange AndAlso Rows.Count > Rows.Fixed Then
                            If ModifierKeys = Keys.Shift Then SetCursor(_row, _col, Rows.Count - 1, c, 0) Else SetCursor(Rows.Fixed, c, Rows.Count - 1, c, 0)
                        End If
                    End If
                Else
                    Dim cc = If(c < Cols.Fixed, Math.Max(_col, Cols.Fixed), c)
                    If ModifierKeys = Keys.Control AndAlso _selMode = SelectionModeEnum.ListBox Then
                        SetCursor(r, cc, r, cc, 1)
                    ElseIf ModifierKeys = Keys.Shift AndAlso _row >= Rows.Fixed Then
                        SetCursor(_row, _col, r, cc, 2)
                    ElseIf c < Cols.Fixed Then
                        SetCursor(r, cc, r, Cols.Count - 1, 0)
                    Else
                        SetCursor(r, c, r, c, 0)
                    End If
                    _mouseDown = True
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Private Function PrevVisCol(c As Integer) As Integer
            For k = c - 1 To 0 Step -1
                If Cols(k).Visible Then Return k
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            Dim r, c As Integer
            HitTest(e.Location, r, c)
            _MouseRow = r : _MouseCol = c
            If _resizeCol >= 0 Then
                Cols(_resizeCol).Width = Math.Max(4, e.X - _resizeX)
                Changed(True)
            ElseIf _mouseDown AndAlso r >= Rows.Fixed AndAlso c >= Cols.Fixed AndAlso (r <> _rowSel OrElse c <> _colSel) AndAlso ModifierKeys <> Keys.Control Then
                SetCursor(_row, _col, r, c, 2)
            ElseIf e.Button = MouseButtons.None Then
                Dim rc = If(r >= 0 AndAlso r < Rows.Fixed AndAlso c >= 0, CellRect(r, c), Rectangle.Empty)
                Cursor = If(Not rc.IsEmpty AndAlso AllowResizing <> AllowResizingEnum.None AndAlso
                            (Math.Abs(e.X - rc.Right) <= 3 OrElse Math.Abs(e.X - rc.Left) <= 3), Cursors.VSplit, Cursors.Default)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If _resizeCol >= 0 Then
                Dim c = _resizeCol
                _resizeCol = -1
                RaiseEvent AfterResizeColumn(Me, New RowColEventArgs(-1, c))
            ElseIf _dragCol >= 0 AndAlso Math.Abs(e.X - _dragX) > 5 Then
                Dim r, c As Integer
                HitTest(e.Location, r, c)
                If c >= Cols.Fixed AndAlso c <> _dragCol Then
                    Cols(_dragCol).Move(c)
                    RaiseEvent AfterDragColumn(Me, New DragRowColEventArgs())
                End If
            End If
            _dragCol = -1 : _mouseDown = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If _MouseRow >= Rows.Fixed AndAlso _MouseCol >= Cols.Fixed AndAlso _ed Is Nothing AndAlso Not ToggleBool(_MouseRow, _MouseCol) Then StartEditing(_MouseRow, _MouseCol)
        End Sub

        ' A Boolean column shows check boxes; double click or space flips an editable one.
        Private Function ToggleBool(r As Integer, c As Integer) As Boolean
            If Not CanEdit(r, c) OrElse Cols(c).DataType IsNot GetType(Boolean) Then Return False
            SetData(r, c, CellText(r, c) <> Boolean.TrueString)
            RaiseEvent AfterEdit(Me, New RowColEventArgs(r, c))
            Return True
        End Function

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If vs.Visible Then ScrollTo(Math.Min(_top - Math.Sign(e.Delta) * 3, vs.Maximum - vs.LargeChange + 1), _left)
        End Sub

        ' ---------- keys ----------
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ' typed characters belong to the cell, not to the form's mnemonics
        Protected Overrides Function IsInputChar(charCode As Char) As Boolean
            Return True
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse _row < 0 Then Return
            Dim ext = If(e.Shift AndAlso _selMode <> SelectionModeEnum.Cell, 2, 0)
            Dim page = Math.Max(1, vs.LargeChange)
            Select Case e.KeyCode
                Case Keys.F2 : StartEditing(_row, _col)
                Case Keys.Delete
                    If AllowDelete AndAlso _selMode = SelectionModeEnum.ListBox Then
                        For Each rw As Row In Rows.Selected
                            Rows.Remove(rw)
                        Next
                        SetCursor(_row, _col, _row, _col, 0)
                    End If
                Case Keys.Up : MoveBy(-1, 0, ext)
                Case Keys.Down : MoveBy(1, 0, ext)
                Case Keys.Left : MoveBy(0, -1, ext)
                Case Keys.Right : MoveBy(0, 1, ext)
                Case Keys.PageUp : MoveBy(-page, 0, ext)
                Case Keys.PageDown : MoveBy(page, 0, ext)
                Case Keys.Home : If e.Control Then MoveBy(-Rows.Count, 0, ext) Else MoveBy(0, -Cols.Count, ext)
                Case Keys.End : If e.Control Then MoveBy(Rows.Count, 0, ext) Else MoveBy(0, Cols.Count, ext)
                Case Keys.Enter : KeyAction(KeyActionEnter, Not e.Shift)
                Case Keys.Tab : KeyAction(KeyActionTab, Not e.Shift)
                Case Else : Return
            End Select
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse _row < 0 OrElse _col < 0 Then Return
            If Not CanEdit(_row, _col) Then
                If AutoSearch = AutoSearchEnum.None Then Return
                ' typed letters within a second search the column from the top
                _search = If((Date.Now - _searchAt).TotalSeconds < 1, _search, "") & e.KeyChar : _searchAt = Date.Now
                Dim r = FindRow(_search, Rows.Fixed, _col, False, False, False)
                If r >= 0 Then SetCursor(r, _col, r, _col, 0) : EnsureVisible(r, _col)
                Return
            End If
            If e.KeyChar = " "c AndAlso ToggleBool(_row, _col) Then e.Handled = True : Return
            Dim a As New KeyPressEditEventArgs(_row, _col, e.KeyChar)
            RaiseEvent KeyPressEdit(Me, a)
            If a.Handled OrElse StartEditing(_row, _col, a.KeyChar) Then e.Handled = True
        End Sub

        ' Steps n visible rows/columns from the cursor (or from the selection end when extending).
        Private Sub MoveBy(dr As Integer, dc As Integer, ext As Integer)
            Dim r = If(ext = 2, _rowSel, _row), c = If(ext = 2, _colSel, _col)
            r = StepVis(r, dr, True) : c = StepVis(c, dc, False)
            If ext = 2 Then SetCursor(_row, _col, r, c, 2) Else SetCursor(r, c, r, c, 0)
            EnsureVisible(r, c)
        End Sub

        Private Function StepVis(i As Integer, n As Integer, rowsDir As Boolean) As Integer
            Dim first = If(rowsDir, Rows.Fixed, Cols.Fixed), last = If(rowsDir, Rows.Count, Cols.Count) - 1
            Dim k = i
            While n <> 0
                Dim j = k + Math.Sign(n)
                While j >= first AndAlso j <= last AndAlso Not If(rowsDir, Rows(Math.Max(0, j)).Visible, Cols(Math.Max(0, j)).Visible)
                    j += Math.Sign(n)
                End While
                If j < first OrElse j > last Then Exit While
                k = j : n -= Math.Sign(n)
            End While
            Return k
        End Function

        Private Sub KeyAction(action As KeyActionEnum, forward As Boolean)
            Dim d = If(forward, 1, -1)
            If action = KeyActionEnum.MoveDown Then
                MoveBy(d, 0, 0)
            ElseIf action = KeyActionEnum.MoveAcross Then
                Dim c = StepVis(_col, d, False)
                If c = _col Then
                    Dim r = StepVis(_row, d, True)
                    If r <> _row Then
                        c = StepVis(If(forward, Cols.Fixed - 1, Cols.Count), d, False)
                        SetCursor(r, c, r, c, 0) : EnsureVisible(r, c)
                    End If
                Else
                    MoveBy(0, d, 0)
                End If
            End If
        End Sub

        ' ---------- editing ----------
        Private ReadOnly _tb As New TextBox() With {.BorderStyle = Windows.Forms.BorderStyle.None, .Visible = False}
        Private ReadOnly _cb As New ComboBox() With {.Visible = False}
        Private _ed As Control, _edRow As Integer, _edCol As Integer

        Private Sub InitEditing()
            AddHandler _cb.DropDown, Sub() RaiseEvent ComboDropDown(Me, New RowColEventArgs(_edRow, _edCol))
            AddHandler _cb.DropDownClosed, Sub() RaiseEvent ComboCloseUp(Me, New RowColEventArgs(_edRow, _edCol))
        End Sub

        Public ReadOnly Property Editor As Control
            Get
                Return _ed
            End Get
        End Property

        Private Function CanEdit(r As Integer, c As Integer) As Boolean
            Return AllowEditing AndAlso r >= Rows.Fixed AndAlso c >= Cols.Fixed AndAlso r < Rows.Count AndAlso c < Cols.Count AndAlso
                   Cols(c).AllowEditing AndAlso Rows(r).Visible AndAlso Cols(c).Visible
        End Function

        Public Function StartEditing(row As Integer, col As Integer) As Boolean
            Return StartEditing(row, col, Nothing)
        End Function

        Private Function StartEditing(row As Integer, col As Integer, first As Char) As Boolean
            ' No BeforeEdit or StartEdit event is raised before the editor opens, so a handler
            ' cannot cancel editing or set up the editor as it can with the library.
            If Not CanEdit(row, col) Then Return False
            If _ed IsNot Nothing Then
                If _edRow = row AndAlso _edCol = col Then Return True
                FinishEdit(True)
            End If
            If row <> _row OrElse col <> _col Then
                SetCursor(row, col, row, col, 0)
                If _ed IsNot Nothing AndAlso _edRow = row AndAlso _edCol = col Then Return True
            End If
            EnsureVisible(row, col)
            Dim rc = CellRect(row, col)
            If rc.IsEmpty Then Return False
            Dim ed As Control = Cols(col).Editor
            If ed Is Nothing AndAlso Not String.IsNullOrEmpty(Cols(col).ComboList) Then
                _cb.Items.Clear()
                ' Items are split at semicolons here; the library's ComboList separates items with
                ' a pipe character, and this stub gives no special meaning to a leading pipe or an
                ' ellipsis.
                _cb.Items.AddRange(Cols(col).ComboList.Split(";"c))
                ed = _cb
            End If
            If ed Is Nothing Then ed = _tb
            _ed = ed : _edRow = row : _edCol = col
            ed.Parent = Me
            ed.Font = StyleFor(row, col, "Font", Font)
            PlaceEditor(ed, rc)
            ed.Text = If(first = Nothing, CellText(row, col), first.ToString())
            AddHandler ed.PreviewKeyDown, AddressOf EdPreviewKeyDown
            AddHandler ed.KeyDown, AddressOf EdKeyDown
            AddHandler ed.KeyPress, AddressOf EdKeyPress
            AddHandler ed.Leave, AddressOf EdLeave
            ed.Visible = True
            ed.BringToFront()
            ed.Focus()
            Dim tb = TryCast(ed, TextBoxBase)
            If tb IsNot Nothing Then
                If first = Nothing Then tb.SelectAll() Else tb.SelectionStart = tb.TextLength
            ElseIf TypeOf ed Is ComboBox AndAlso first <> Nothing Then
                CType(ed, ComboBox).SelectionStart = ed.Text.Length
            End If
            Return True
        End Function

        Private Shared Sub PlaceEditor(ed As Control, rc As Rectangle)
            If Not rc.IsEmpty Then ed.SetBounds(rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2)
        End Sub

        ' Closes the editor; with commit the text goes into the cell (converted to the column's DataType) and AfterEdit follows.
        Friend Sub FinishEdit(commit As Boolean)
            Dim ed = _ed
            If ed Is Nothing Then Return
            _ed = Nothing
            RemoveHandler ed.PreviewKeyDown, AddressOf EdPreviewKeyDown
            RemoveHandler ed.KeyDown, AddressOf EdKeyDown
            RemoveHandler ed.KeyPress, AddressOf EdKeyPress
            RemoveHandler ed.Leave, AddressOf EdLeave
            Dim hadFocus = ed.ContainsFocus
            ed.Visible = False
            If hadFocus Then Focus()
            If Not commit OrElse _edRow >= Rows.Count OrElse _edCol >= Cols.Count Then Return
            Dim t = ed.Text
            Dim dt = Cols(_edCol).DataType
            ' The text goes straight into the cell without a ValidateEdit event, so a handler
            ' cannot reject the value before it is stored as it can with the library; only
            ' AfterEdit follows.
            SetData(_edRow, _edCol, If(t = "" AndAlso dt IsNot Nothing AndAlso dt IsNot GetType(String), Nothing, t))
            RaiseEvent AfterEdit(Me, New RowColEventArgs(_edRow, _edCol))
        End Sub

        Private Sub EdPreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
            Select Case e.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Escape : e.IsInputKey = True
            End Select
        End Sub

        Private Sub EdKeyDown(sender As Object, e As KeyEventArgs)
            Dim a As New KeyEditEventArgs(e.KeyData)
            RaiseEvent KeyDownEdit(Me, a)
            If a.Handled Then e.Handled = True : Return
            Dim isCombo = TypeOf sender Is ComboBox
            Select Case e.KeyCode
                Case Keys.Escape : FinishEdit(False)
                Case Keys.Enter : FinishEdit(True) : KeyAction(KeyActionEnter, Not e.Shift)
                Case Keys.Tab : FinishEdit(True) : KeyAction(KeyActionTab, Not e.Shift)
                Case Keys.Up, Keys.Down
                    If isCombo Then Return
                    FinishEdit(True) : MoveBy(If(e.KeyCode = Keys.Up, -1, 1), 0, 0)
                Case Else : Return
            End Select
            e.Handled = True : e.SuppressKeyPress = True
        End Sub

        Private Sub EdKeyPress(sender As Object, e As KeyPressEventArgs)
            If e.KeyChar = ControlChars.Cr OrElse e.KeyChar = ControlChars.Tab OrElse e.KeyChar = ChrW(27) Then e.Handled = True : Return
            Dim a As New KeyPressEditEventArgs(_edRow, _edCol, e.KeyChar)
            RaiseEvent KeyPressEdit(Me, a)
            If a.Handled Then e.Handled = True Else e.KeyChar = a.KeyChar
        End Sub

        Private Sub EdLeave(sender As Object, e As EventArgs)
            FinishEdit(True)
        End Sub
    End Class
End Namespace
