' Stand-in for ComponentOne C1FlexGrid: the grid control (data, layout, files, sort, aggregates,
' painting, selection, editing). Own code written from the programs' callers.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace C1.Win.C1FlexGrid
    Partial Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Public Event AfterEdit As RowColEventHandler
        Public Event AfterResizeColumn As RowColEventHandler
        Public Event AfterDragColumn As DragRowColEventHandler
        Public Event AfterRowColChange As RangeEventHandler
        Public Event SelChange As EventHandler
        Public Event ComboDropDown As RowColEventHandler
        Public Event ComboCloseUp As RowColEventHandler
        Public Event KeyPressEdit As KeyPressEditEventHandler
        Public Event KeyDownEdit As KeyEditEventHandler

        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cols As ColumnCollection
        Public ReadOnly Property Styles As CellStyleCollection
        Public ReadOnly Property PrintParameters As New GridPrinter()
        Public Property AllowDelete As Boolean
        Public Property AllowDragging As AllowDraggingEnum = AllowDraggingEnum.Columns
        Public Property AllowEditing As Boolean = True
        Public Property AllowResizing As AllowResizingEnum = AllowResizingEnum.Both
        Public Property AllowSorting As AllowSortingEnum
        Public Property AutoSearch As AutoSearchEnum
        Public Property DropMode As DropModeEnum
        Public Property FocusRect As FocusRectEnum
        Public Property HighLight As HighLightEnum
        Public Property KeyActionEnter As KeyActionEnum = KeyActionEnum.MoveDown
        Public Property KeyActionTab As KeyActionEnum = KeyActionEnum.MoveAcross
        Public Property ShowButtons As ShowButtonsEnum
        Public Property ShowSort As Boolean
        Public Property StyleInfo As String
        Public ReadOnly Property MouseRow As Integer = -1
        Public ReadOnly Property MouseCol As Integer = -1

        Private _row As Integer = -1, _col As Integer = -1, _rowSel As Integer = -1, _colSel As Integer = -1
        Private _selMode As SelectionModeEnum, _redraw As Boolean = True, _init As Boolean, _auto As Boolean
        Private _allowMerging As AllowMergingEnum, _extendLast As Boolean, _border As Util.BaseControls.BorderStyleEnum
        Private _scroll As ScrollBars = ScrollBars.Both, _columnInfo As String
        Private _top As Integer, _left As Integer, _dirty As Boolean = True
        Private ReadOnly vs As New VScrollBar(), hs As New HScrollBar()
        Private Shared ReadOnly Property de As CultureInfo
            Get
                Return CultureInfo.CurrentCulture
            End Get
        End Property

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            Styles = New CellStyleCollection(Me)
            Rows = New RowCollection(Me)
            Cols = New ColumnCollection(Me)
            Rows.Count = 50
            Cols.Count = 10
            vs.Visible = False : hs.Visible = False
            AddHandler vs.ValueChanged, Sub() ScrollTo(vs.Value, _left)
            AddHandler hs.ValueChanged, Sub() ScrollTo(_top, hs.Value)
            Controls.Add(vs) : Controls.Add(hs)
            InitEditing()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False : Changed(True)
        End Sub

        ' ---------- cells ----------
        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Return GetData(row, col)
            End Get
            Set(value As Object)
                SetData(row, col, value)
            End Set
        End Property

        Public Function GetData(row As Integer, col As Integer) As Object
            Dim v As Object = Nothing
            Rows(row).Cells.TryGetValue(Cols(col), v)
            Return v
        End Function

        ' A value for a column with a DataType is converted to it when it can be; else it is kept as given.
        Public Function SetData(row As Integer, col As Integer, data As Object) As Boolean
            Dim c = Cols(col)
            If c.DataType IsNot Nothing AndAlso row >= Rows.Fixed AndAlso TypeOf data Is String AndAlso data <> "" Then
                ' A string that cannot be converted is stored unchanged, and True is still
                ' returned. C1FlexGrid instead returns False and leaves the cell as it was.
                Try
                    data = Convert.ChangeType(data, c.DataType, de)
                Catch ex As Exception
                End Try
            End If
            Rows(row).Cells(c) = data
            Changed()
            Return True
        End Function

        Public Function GetCellRange(row As Integer, col As Integer) As CellRange
            Return New CellRange(Me, row, col, row, col)
        End Function
        Public Function GetCellRange(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As CellRange
            Return New CellRange(Me, r1, c1, r2, c2)
        End Function

        Friend Function CellStyleOf(r As Integer, c As Integer) As CellStyle
            Dim s As CellStyle = Nothing
            Rows(r).CellStyles?.TryGetValue(Cols(c), s)
            Return s
        End Function
        Friend Sub SetCellStyle(r As Integer, c As Integer, s As CellStyle)
            Dim rw = Rows(r)
            If rw.CellStyles Is Nothing Then rw.CellStyles = New Dictionary(Of Column, CellStyle)
            If s Is Nothing Then rw.CellStyles.Remove(Cols(c)) Else rw.CellStyles(Cols(c)) = s
            Changed()
        End Sub

        ''' <summary>
        ''' The flags are ignored, and only each cell's own style is removed, so values stay. In
        ''' C1FlexGrid, ClearFlags.Content or All also empties the cells' data.
        ''' </summary>
        Public Sub Clear(flags As ClearFlags, rg As CellRange)
            For r = rg.r1 To Math.Min(rg.r2, Rows.Count - 1)
                For c = rg.c1 To Math.Min(rg.c2, Cols.Count - 1)
                    SetCellStyle(r, c, Nothing)
                Next
            Next
        End Sub

        ' Text of a cell as shown and as written to files.
        Friend Function CellText(r As Integer, c As Integer) As String
            Dim v = GetData(r, c)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToString("d", de), d.ToString(de))
            End If
            If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, de)
            Return v.ToString()
        End Function

        ' ---------- structure ----------
        Public Sub RemoveItem(index As Integer)
            Rows.Remove(index)
        End Sub

        Public Property ColumnInfo As String
            Get
                Return _columnInfo
            End Get
            Set(value As String)
                _columnInfo = value
                If String.IsNullOrEmpty(value) Then Return
                Dim lines = value.Replace(vbCr, "").Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                For Each kv In lines(0).Split(";"c)
                    Dim p = kv.Split(New Char() {"="c}, 2)
                    If p.Length < 2 Then Continue For
                    Select Case p(0).Trim()
                        Case "Cols" : Cols.Count = CInt(p(1))
                        Case "Fixed" : Cols.Fixed = CInt(p(1))
                        Case "FixedRows" : Rows.Fixed = CInt(p(1))
                    End Select
                Next
                For i = 1 To lines.Length - 1
                    Dim parts = lines(i).Split("|"c)
                    Dim ci As Integer
                    If Not Integer.TryParse(parts(0), ci) OrElse ci < 0 Then Continue For
                    If ci >= Cols.Count Then Cols.Count = ci + 1
                    Dim col = Cols(ci)
                    For j = 1 To parts.Length - 1
                        Dim p = parts(j).Split(New Char() {"="c}, 2)
                        If p.Length < 2 Then Continue For
                        Select Case p(0).Trim()
                            Case "Caption" : col.Caption = p(1)
                            Case "DataType" : col.DataType = Type.GetType(p(1).Trim())
                            Case "Visible" : col.Visible = CBool(p(1))
                            Case "Width" : col.Width = CInt(p(1))
                            Case "AllowEditing" : col.AllowEditing = CBool(p(1))
                            Case "ComboList" : col.ComboList = p(1)
                        End Select
                    Next
                Next
            End Set
        End Property

        ' ---------- files ----------
        Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags)
            SaveGrid(fileName, format, flags, Encoding.Unicode)
        End Sub

        Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As Encoding)
            If format = FileFormatEnum.Excel Then
                ExportExcel(fileName, "Sheet1", flags Or FileFlags.OpenXml)
                Return
            End If
            ' Every format other than Excel is written with tabs, so FileFormatEnum.TextComma
            ' gives a tab-separated file here, where C1FlexGrid writes commas.
            Dim sb As New StringBuilder()
            Dim r0 = If(flags.HasFlag(FileFlags.IncludeFixedCells), 0, Rows.Fixed)
            Dim c0 = If(flags.HasFlag(FileFlags.IncludeFixedCells), 0, Cols.Fixed)
            For r = r0 To Rows.Count - 1
                If flags.HasFlag(FileFlags.VisibleOnly) AndAlso Not Rows(r).Visible Then Continue For
                Dim cells As New List(Of String)
                For c = c0 To Cols.Count - 1
                    If flags.HasFlag(FileFlags.VisibleOnly) AndAlso Not Cols(c).Visible Then Continue For
                    cells.Add(CellText(r, c).Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))
                Next
                sb.Append(String.Join(vbTab, cells)).Append(vbCrLf)
            Next
            File.WriteAllText(fileName, sb.ToString(), encoding)
        End Sub

        Public Sub LoadGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As Encoding)
            ' The format and flags arguments are ignored. Lines are always split on tabs and
            ' loaded into the scrollable cells only, unlike C1FlexGrid, which splits TextComma
            ' files on commas.
            Dim text = File.ReadAllText(fileName, encoding)
            Dim lines = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf)
            Dim n = lines.Length
            If n > 0 AndAlso lines(n - 1) = "" Then n -= 1
            Rows.Count = Rows.Fixed + n
            If n > 0 Then
                Dim maxCells = 0
                For i = 0 To n - 1
                    maxCells = Math.Max(maxCells, lines(i).Split(ControlChars.Tab).Length)
                Next
                Cols.Count = Cols.Fixed + maxCells
            End If
            For i = 0 To n - 1
                Dim cells = lines(i).Split(ControlChars.Tab)
                Dim rw = Rows(Rows.Fixed + i)
                For c = Cols.Fixed To Cols.Count - 1
                    Dim k = c - Cols.Fixed
                    SetData(rw.Index, c, If(k < cells.Length AndAlso cells(k) <> "", cells(k), Nothing))
                Next
            Next
            Changed(True)
        End Sub

        ' ---------- sort and aggregates ----------
        ' Kind and value used to compare cells: empty < numbers < dates < text.
        ' Time-only text ("07:30") is a time on 01.01.0001 (not today), so it sorts as a time and exports as text.
        Private Shared ReadOnly DateText As New Regex("^(\d{1,2}\.\d{1,2}\.\d{2,4})?\s*(\d{1,2}:\d{2}(:\d{2})?)?$")
        Friend Function Typed(v As Object, ByRef kind As Integer) As Object
            kind = 0
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            If TypeOf v Is Date Then kind = 2 : Return v
            If TypeOf v Is Boolean Then kind = 3 : Return v.ToString()
            If TypeOf v Is String Then
                Dim s = CStr(v).Trim()
                If s = "" Then Return Nothing
                Dim d As Date, x As Double
                If DateText.IsMatch(s) AndAlso Date.TryParse(s, de, DateTimeStyles.NoCurrentDateDefault, d) Then kind = 2 : Return d
                If Double.TryParse(s, NumberStyles.Float, de, x) Then kind = 1 : Return x
                kind = 3 : Return s
            End If
            Try
                Dim x = Convert.ToDouble(v, de)
                kind = 1 : Return x
            Catch ex As Exception
                kind = 3 : Return v.ToString()
            End Try
        End Function

        Private Function CompareCells(a As Object, b As Object) As Integer
            Dim ka, kb As Integer
            Dim ta = Typed(a, ka), tb = Typed(b, kb)
            If ka <> kb Then Return ka.CompareTo(kb)
            If ka = 0 Then Return 0
            If ka = 3 Then Return String.Compare(CStr(ta), CStr(tb), True, de)
            Return CType(ta, IComparable).CompareTo(tb)
        End Function

        Public Sub Sort(order As SortFlags, col As Integer)
            Sort(order, col, col)
        End Sub

        Public Sub Sort(order As SortFlags, col1 As Integer, col2 As Integer)
            ' The order argument is never read, so rows always sort ascending, where C1FlexGrid
            ' sorts descending for SortFlags.Descending. Only col1 is compared, with col2 breaking
            ' ties; C1FlexGrid uses every column from col1 to col2.
            FinishEdit(True)
            Dim f = Rows.Fixed
            If Rows.Count - f < 2 Then Return
            Dim ca = Cols(col1), cb = Cols(col2)
            Dim cmp As Comparison(Of Row) =
                Function(x, y)
                    Dim r = CompareCells(Cell(x, ca), Cell(y, ca))
                    If r = 0 AndAlso cb IsNot ca Then r = CompareCells(Cell(x, cb), Cell(y, cb))
                    Return r
                End Function
            ' stable merge sort of the scrollable rows
            Dim part = Rows.L.GetRange(f, Rows.Count - f)
            Dim sorted = MergeSort(part, cmp)
            Rows.L.RemoveRange(f, part.Count)
            Rows.L.AddRange(sorted)
            Rows.Renumber()
        End Sub

        Private Shared Function Cell(r As Row, c As Column) As Object
            Dim v As Object = Nothing
            r.Cells.TryGetValue(c, v)
            Return v
        End Function

        Private Shared Function MergeSort(l As List(Of Row), cmp As Comparison(Of Row)) As List(Of Row)
            If l.Count < 2 Then Return l
            Dim m = l.Count \ 2
            Dim a = MergeSort(l.GetRange(0, m), cmp), b = MergeSort(l.GetRange(m, l.Count - m), cmp)
            Dim res As New List(Of Row)(l.Count)
            Dim i = 0, j = 0
            While i < a.Count AndAlso j < b.Count
                If cmp(b(j), a(i)) < 0 Then res.Add(b(j)) : j += 1 Else res.Add(a(i)) : i += 1
            End While
            While i < a.Count : res.Add(a(i)) : i += 1 : End While
            While j < b.Count : res.Add(b(j)) : j += 1 : End While
            Return res
        End Function

        Public Function Aggregate(func As AggregateEnum, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As Double
            Return Aggregate(func, r1, c1, r2, c2, AggregateFlags.None)
        End Function

        ' Sum, Average, Min, Max and Count over the numeric cells of the range; empty and other cells are skipped.
        Public Function Aggregate(func As AggregateEnum, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, flags As AggregateFlags) As Double
            Dim n = 0, sum = 0.0, mn = Double.MaxValue, mx = Double.MinValue
            For r = Math.Max(0, Math.Min(r1, r2)) To Math.Min(Math.Max(r1, r2), Rows.Count - 1)
                If (flags And (AggregateFlags.ExcludeHidden Or AggregateFlags.Visible)) <> 0 AndAlso Not Rows(r).Visible Then Continue For
                If flags.HasFlag(AggregateFlags.Selection) AndAlso Not IsRowSelected(r) Then Continue For
                For c = Math.Max(0, Math.Min(c1, c2)) To Math.Min(Math.Max(c1, c2), Cols.Count - 1)
                    Dim k As Integer
                    Dim v = Typed(GetData(r, c), k)
                    If k <> 1 Then Continue For
                    Dim x = CDbl(v)
                    n += 1 : sum += x : mn = Math.Min(mn, x) : mx = Math.Max(mx, x)
                Next
            Next
            Select Case func
                Case AggregateEnum.Sum : Return sum
                Case AggregateEnum.Count : Return n
                Case AggregateEnum.Average : Return If(n = 0, 0, sum / n)
                Case AggregateEnum.Min : Return If(n = 0, 0, mn)
                ' Any function value other than Sum, Count, Average or Min falls through to the
                ' maximum. C1FlexGrid gives its other functions, such as Std and Var, results of
                ' their own.
                Case Else : Return If(n = 0, 0, mx)
            End Select
        End Function

        Public Function FindRow(strFind As String, rowStart As Integer, col As Integer, caseSensitive As Boolean, fullMatch As Boolean, wrap As Boolean) As Integer
            Dim n = Rows.Count
            For k = 0 To n - 1
                Dim r = rowStart + k
                If r >= n Then
                    If Not wrap Then Exit For
                    r -= n
                    If r < Rows.Fixed Then Continue For
                End If
                Dim t = CellText(r, col)
                Dim cmp = If(caseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
                If If(fullMatch, String.Equals(t, strFind, cmp), t.StartsWith(strFind, cmp)) Then Return r
            Next
            Return -1
        End Function

        ' ---------- sizes ----------
        Public Sub AutoSizeCol(col As Integer, extraSpace As Integer)
            AutoSizeCols(0, col, Rows.Count - 1, col, extraSpace, AutoSizeFlags.None)
        End Sub
        Public Sub AutoSizeCols(col1 As Integer, col2 As Integer, extraSpace As Integer)
            AutoSizeCols(0, col1, Rows.Count - 1, col2, extraSpace, AutoSizeFlags.None)
        End Sub
        Public Sub AutoSizeCols(row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, extraSpace As Integer, flags As AutoSizeFlags)
            Using g = CreateGraphics()
                For c = Math.Max(0, col1) To Math.Min(col2, Cols.Count - 1)
                    Dim w = 0
                    For r = Math.Max(0, row1) To Math.Min(row2, Rows.Count - 1)
                        Dim t = CellText(r, c)
                        If t <> "" Then w = Math.Max(w, TextRenderer.MeasureText(g, t, StyleFor(r, c, "Font", Font)).Width)
                    Next
                    If w > 0 Then Cols(c).Width = w + extraSpace
                Next
            End Using
        End Sub
        Public Sub AutoSizeRow(row As Integer)
            Dim h = Rows.DefaultSize
            Using g = CreateGraphics()
                For c = 0 To Cols.Count - 1
                    If Not Cols(c).Visible Then Continue For
                    Dim t = CellText(row, c)
                    If t = "" Then Continue For
                    Dim fl = TextFormatFlags.TextBoxControl Or If(StyleFor(row, c, "WordWrap", False), TextFormatFlags.WordBreak, TextFormatFlags.SingleLine)
                    h = Math.Max(h, TextRenderer.MeasureText(g, t, StyleFor(row, c, "Font", Font), New Size(Math.Max(1, Cols(c).WidthDisplay - 4), 0), fl).Height + 4)
                Next
            End Using
            Rows(row).Height = h
        End Sub

        ' ---------- look ----------
        ' The control's colours set by the code are the Normal style's.
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = value : Styles.Normal.BackColor = value
            End Set
        End Property
        Public Overrides Property ForeColor As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As Color)
                MyBase.ForeColor = value : Styles.Normal.ForeColor = value
            End Set
        End Property
        Public Property Redraw As Boolean
            Get
                Return _redraw
            End Get
            Set(value As Boolean)
                _redraw = value
                If value Then Changed(True)
            End Set
        End Property
        Public Property AllowMerging As AllowMergingEnum
            Get
                Return _allowMerging
            End Get
            Set(value As AllowMergingEnum)
                _allowMerging = value : Changed()
            End Set
        End Property
        Public Property ExtendLastCol As Boolean
            Get
                Return _extendLast
            End Get
            Set(value As Boolean)
                _extendLast = value : Changed()
            End Set
        End Property
        Public Shadows Property BorderStyle As Util.BaseControls.BorderStyleEnum
            Get
                Return _border
            End Get
            Set(value As Util.BaseControls.BorderStyleEnum)
                _border = value : Changed()
            End Set
        End Property
        Public Property ScrollBars As ScrollBars
            Get
                Return _scroll
            End Get
            Set(value As ScrollBars)
                _scroll = value : Changed(True)
            End Set
        End Property

        ' Called on every change of data, layout or look; repaints unless Redraw is off.
        Friend Sub Changed(Optional layout As Boolean = False)
            _dirty = _dirty OrElse layout
            If _redraw AndAlso Not _init Then Invalidate()
        End Sub
    End Class
End Namespace
