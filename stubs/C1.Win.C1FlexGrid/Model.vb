' Stand-in for ComponentOne C1FlexGrid: rows, columns, ranges and styles.
' Own code written from the programs' callers.
Imports System.Drawing.Printing

Namespace C1.Win.C1FlexGrid
    Public Class Row
        Friend Grid As C1FlexGrid
        Friend Cells As New Dictionary(Of Column, Object)
        Friend CellStyles As Dictionary(Of Column, CellStyle)
        Friend _Index As Integer
        Private _visible As Boolean = True, _selected As Boolean, _height As Integer = -1
        Public Property AllowMerging As Boolean
        Public Property Style As CellStyle
        Friend Sub New(g As C1FlexGrid)
            Grid = g
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return _Index
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Grid.Changed()
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(value As Boolean)
                If value <> _selected Then _selected = value : Grid.Changed()
            End Set
        End Property
        Friend Sub SetSel(v As Boolean)
            _selected = v
        End Sub
        Public Property Height As Integer
            Get
                ' Height is read through HeightDisplay, so an unset row reports the collection's
                ' default size. C1FlexGrid instead returns -1 from Height for a row that uses the
                ' default height, and only HeightDisplay gives the resolved value.
                Return HeightDisplay
            End Get
            Set(value As Integer)
                _height = value : Grid.Changed()
            End Set
        End Property
        Public Property HeightDisplay As Integer
            Get
                Return If(_height < 0, Grid.Rows.DefaultSize, _height)
            End Get
            Set(value As Integer)
                Height = value
            End Set
        End Property
    End Class

    Public Class Column
        Friend Grid As C1FlexGrid
        Friend _Index As Integer
        Friend ComboList As String
        Private _visible As Boolean = True, _selected As Boolean, _width As Integer = -1, _style As CellStyle
        Public Property AllowDragging As Boolean = True
        Public Property AllowEditing As Boolean = True
        Public Property AllowMerging As Boolean
        Public Property DataType As Type
        Public Property Editor As Control
        Public Property ImageAlign As ImageAlignEnum
        Friend Sub New(g As C1FlexGrid)
            Grid = g
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return _Index
            End Get
        End Property
        Public Property Caption As String
            Get
                If Grid.Rows.Count = 0 Then Return ""
                Return CStr(Grid.GetData(0, _Index))
            End Get
            Set(value As String)
                If Grid.Rows.Count > 0 Then Grid.SetData(0, _Index, value)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Grid.Changed()
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(value As Boolean)
                _selected = value : Grid.Changed()
            End Set
        End Property
        Friend Sub SetSel(v As Boolean)
            _selected = v
        End Sub
        Public Property Width As Integer
            Get
                ' Width is read through WidthDisplay, so an unset column reports the collection's
                ' default size. C1FlexGrid instead returns -1 from Width for a column that uses
                ' the default width, and only WidthDisplay gives the resolved value.
                Return WidthDisplay
            End Get
            Set(value As Integer)
                _width = value : Grid.Changed()
            End Set
        End Property
        Public Property WidthDisplay As Integer
            Get
                Return If(_width < 0, Grid.Cols.DefaultSize, _width)
            End Get
            Set(value As Integer)
                Width = value
            End Set
        End Property
        Public ReadOnly Property Style As CellStyle
            Get
                If _style Is Nothing Then _style = New CellStyle(Grid.Styles.Normal, Nothing)
                Return _style
            End Get
        End Property
        Friend ReadOnly Property OwnStyle As CellStyle
            Get
                Return _style
            End Get
        End Property
        Public ReadOnly Property StyleDisplay As CellStyle
            Get
                Return Style
            End Get
        End Property
        Public Property TextAlign As TextAlignEnum
            Get
                Return Style.TextAlign
            End Get
            Set(value As TextAlignEnum)
                Style.TextAlign = value : Grid.Changed()
            End Set
        End Property
        Public Sub Move(index As Integer)
            Grid.Cols.MoveCol(Me, index)
        End Sub
    End Class

    Public Class RowCollection
        Implements IEnumerable
        Friend Grid As C1FlexGrid
        Friend L As New List(Of Row)
        Private _fixed As Integer = 1, _def As Integer = 18
        Public Property Frozen As Integer
        Friend Sub New(g As C1FlexGrid)
            Grid = g
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return L(index)
            End Get
        End Property
        Public Property Count As Integer
            Get
                Return L.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                While L.Count > value
                    L.RemoveAt(L.Count - 1)
                End While
                While L.Count < value
                    L.Add(New Row(Grid))
                End While
                Renumber()
            End Set
        End Property
        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                _fixed = value
                If Count < value Then Count = value
                Grid.Changed()
                If Grid.Cols IsNot Nothing Then Grid.ClampCursor()
            End Set
        End Property
        Public Property DefaultSize As Integer
            Get
                Return _def
            End Get
            Set(value As Integer)
                _def = value : Grid.Changed()
            End Set
        End Property
        Public Function Insert(index As Integer) As Row
            Dim r As New Row(Grid)
            L.Insert(index, r)
            Renumber()
            Return r
        End Function
        Public Sub Remove(index As Integer)
            L.RemoveAt(index)
            Renumber()
        End Sub
        Public Sub Remove(row As Row)
            L.Remove(row)
            Renumber()
        End Sub
        Public ReadOnly Property Selected As RowCollection
            Get
                Dim s As New RowCollection(Grid)
                s.L.AddRange(L.FindAll(Function(r) r.Selected))
                Return s
            End Get
        End Property
        Friend Sub Renumber()
            For i = 0 To L.Count - 1
                L(i)._Index = i
            Next
            Grid.Changed(True)
            If Grid.Cols IsNot Nothing Then Grid.ClampCursor()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return L.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class ColumnCollection
        Implements IEnumerable
        Friend Grid As C1FlexGrid
        Friend L As New List(Of Column)
        Private _fixed As Integer = 1
        ''' <summary>
        ''' DefaultSize is a Friend field in this stub, so code outside the assembly can neither
        ''' read nor set it. In C1FlexGrid, Cols.DefaultSize is a public property, like
        ''' Rows.DefaultSize.
        ''' </summary>
        Friend DefaultSize As Integer = 75
        Public Property Frozen As Integer
        Friend Sub New(g As C1FlexGrid)
            Grid = g
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return L(index)
            End Get
        End Property
        Public Property Count As Integer
            Get
                Return L.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                While L.Count > value
                    L.RemoveAt(L.Count - 1)
                End While
                While L.Count < value
                    L.Add(New Column(Grid))
                End While
                Renumber()
            End Set
        End Property
        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                _fixed = value
                If Count < value Then Count = value
                Grid.Changed()
                If Grid.Cols IsNot Nothing Then Grid.ClampCursor()
            End Set
        End Property
        Public Function Insert(index As Integer) As Column
            Dim c As New Column(Grid)
            L.Insert(index, c)
            Renumber()
            Return c
        End Function
        Public Sub Remove(index As Integer)
            L.RemoveAt(index)
            Renumber()
        End Sub
        Friend Sub MoveCol(c As Column, index As Integer)
            L.Remove(c)
            L.Insert(Math.Min(index, L.Count), c)
            Renumber()
        End Sub
        Public ReadOnly Property Selected As ColumnCollection
            Get
                Dim s As New ColumnCollection(Grid)
                s.L.AddRange(L.FindAll(Function(c) c.Selected))
                Return s
            End Get
        End Property
        Friend Sub Renumber()
            For i = 0 To L.Count - 1
                L(i)._Index = i
            Next
            Grid.Changed(True)
            If Grid.Cols IsNot Nothing Then Grid.ClampCursor()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return L.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class CellRange
        Private ReadOnly g As C1FlexGrid
        Public r1, c1, r2, c2 As Integer
        Friend Sub New(grid As C1FlexGrid, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            g = grid
            r1 = Math.Min(row1, row2) : r2 = Math.Max(row1, row2)
            c1 = Math.Min(col1, col2) : c2 = Math.Max(col1, col2)
        End Sub
        ' The value of the range's first cell; setting it fills every cell of the range.
        Public Property Data As Object
            Get
                Return g.GetData(r1, c1)
            End Get
            Set(value As Object)
                For r = r1 To r2
                    For c = c1 To c2
                        g.SetData(r, c, value)
                    Next
                Next
            End Set
        End Property
        ' A style of the range's own: a single cell keeps its own style, a larger range gets a fresh one.
        Public ReadOnly Property StyleNew As CellStyle
            Get
                Dim first = g.CellStyleOf(r1, c1)
                If r1 = r2 AndAlso c1 = c2 AndAlso first IsNot Nothing Then Return first
                Dim s As New CellStyle(g.Styles.Normal, Nothing)
                If first IsNot Nothing Then s.CopyFrom(first)
                For r = r1 To r2
                    For c = c1 To c2
                        g.SetCellStyle(r, c, s)
                    Next
                Next
                Return s
            End Get
        End Property
    End Class

    Public Class CellBorder
        Public Property Style As BorderStyleEnum
        Public Property Direction As BorderDirEnum
        Public Property Color As Color = SystemColors.ControlDark
    End Class

    ' Only the properties set on a style are its own; the rest come from its parent (the Normal style).
    Public Class CellStyle
        Friend Parent As CellStyle
        Friend Name As String
        Friend P As New Dictionary(Of String, Object)
        Friend Grid As C1FlexGrid
        Private _border As CellBorder
        Friend Sub New(parent As CellStyle, name As String, Optional grid As C1FlexGrid = Nothing)
            Me.Parent = parent : Me.Name = name : Me.Grid = If(grid, parent?.Grid)
        End Sub
        Friend Function GetP(key As String, def As Object) As Object
            If P.ContainsKey(key) Then Return P(key)
            If Parent IsNot Nothing Then Return Parent.GetP(key, def)
            Return def
        End Function
        Private Sub SetP(key As String, v As Object)
            P(key) = v
            Grid?.Changed()
        End Sub
        Friend Sub CopyFrom(s As CellStyle)
            For Each kv In s.P
                P(kv.Key) = kv.Value
            Next
        End Sub
        Public Property BackColor As Color
            Get
                Return GetP("BackColor", SystemColors.Window)
            End Get
            Set(value As Color)
                SetP("BackColor", value)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return GetP("ForeColor", SystemColors.WindowText)
            End Get
            Set(value As Color)
                SetP("ForeColor", value)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return GetP("Font", If(Grid Is Nothing, Control.DefaultFont, Grid.Font))
            End Get
            Set(value As Font)
                SetP("Font", value)
            End Set
        End Property
        Public Property TextAlign As TextAlignEnum
            Get
                Return GetP("TextAlign", TextAlignEnum.GeneralCenter)
            End Get
            Set(value As TextAlignEnum)
                SetP("TextAlign", value)
            End Set
        End Property
        Public Property WordWrap As Boolean
            Get
                Return GetP("WordWrap", False)
            End Get
            Set(value As Boolean)
                SetP("WordWrap", value)
            End Set
        End Property
        Public ReadOnly Property Border As CellBorder
            Get
                If _border Is Nothing Then _border = New CellBorder()
                Return _border
            End Get
        End Property
    End Class

    Public Class CellStyleCollection
        Private ReadOnly D As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly g As C1FlexGrid
        Public ReadOnly Property Normal As CellStyle
        Friend Sub New(grid As C1FlexGrid)
            g = grid
            Normal = New CellStyle(Nothing, "Normal", grid)
            D("Normal") = Normal
            Add("Alternate")
            Add("Fixed").BackColor = SystemColors.Control
            Add("Frozen")
            With Add("Highlight")
                .BackColor = SystemColors.Highlight
                .ForeColor = SystemColors.HighlightText
            End With
            Add("EmptyArea").BackColor = SystemColors.AppWorkspace
            Fixed.Border.Color = SystemColors.ControlDark
        End Sub
        Public Function Add(name As String) As CellStyle
            If Not D.ContainsKey(name) Then D(name) = New CellStyle(Normal, name)
            Return D(name)
        End Function
        Default Public ReadOnly Property Item(name As String) As CellStyle
            Get
                Return If(D.ContainsKey(name), D(name), Nothing)
            End Get
        End Property
        Public ReadOnly Property Alternate As CellStyle
            Get
                Return D("Alternate")
            End Get
        End Property
        Public ReadOnly Property Fixed As CellStyle
            Get
                Return D("Fixed")
            End Get
        End Property
        Public ReadOnly Property Frozen As CellStyle
            Get
                Return D("Frozen")
            End Get
        End Property
        Public ReadOnly Property Highlight As CellStyle
            Get
                Return D("Highlight")
            End Get
        End Property
        Public ReadOnly Property EmptyArea As CellStyle
            Get
                Return D("EmptyArea")
            End Get
        End Property
    End Class

    Public Class GridPrinter
        Public ReadOnly Property PrintDocument As New PrintDocument()
        Public ReadOnly Property PrintPreviewDialog As New PrintPreviewDialog()
        Public Property FooterFont As Font
    End Class
End Namespace
