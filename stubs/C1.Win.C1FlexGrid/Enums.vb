' Stand-in for ComponentOne C1FlexGrid: enums, event arguments and delegates.
' Own code written from the programs' callers (names as the callers use them).
Namespace C1.Win.C1FlexGrid
    Public Enum AggregateEnum
        Sum
        Average
        Min
        Max
        Count
    End Enum
    <Flags> Public Enum AggregateFlags
        None = 0
        ExcludeHidden = 1
        Visible = 2
        Selection = 4
    End Enum
    Public Enum AllowDraggingEnum
        None
        Columns
    End Enum
    Public Enum AllowMergingEnum
        None
        FixedOnly
    End Enum
    Public Enum AllowResizingEnum
        None
        Both
    End Enum
    Public Enum AllowSortingEnum
        None
    End Enum
    Public Enum AutoSearchEnum
        None
        FromTop
    End Enum
    Public Enum AutoSizeFlags
        None
    End Enum
    Public Enum BorderDirEnum
        Both
        Horizontal
        Vertical
    End Enum
    ' The values are the codes the programs store for their line options (frmZuz.7.vb).
    Public Enum BorderStyleEnum
        None = 0
        Flat = 1
        Raised = 3
        Inset = 4
        Fillet = 6
    End Enum
    Public Enum ClearFlags
        Style
    End Enum
    Public Enum DropModeEnum
        None
        Manual
    End Enum
    <Flags> Public Enum FileFlags
        None = 0
        IncludeFixedCells = 1
        VisibleOnly = 2
        OpenXml = 4
    End Enum
    Public Enum FileFormatEnum
        TextTab
        Excel
    End Enum
    Public Enum FocusRectEnum
        None
        Light
    End Enum
    Public Enum HighLightEnum
        Always
    End Enum
    Public Enum ImageAlignEnum
        CenterCenter
    End Enum
    Public Enum KeyActionEnum
        None
        MoveDown
        MoveAcross
    End Enum
    <Flags> Public Enum PrintGridFlags
        None = 0
        FitToPage = 1
        FitToPageWidth = 2
        ExtendLastCol = 4
        ShowPageSetupDialog = 8
        ShowPreviewDialog = 16
        ShowPrintDialog = 32
    End Enum
    ''' <summary>
    ''' Only five of the library's selection modes are declared, so CellRange, RowRange, Column and
    ''' MultiRange cannot be chosen with this stub.
    ''' </summary>
    Public Enum SelectionModeEnum
        [Default]
        Cell
        ColumnRange
        ListBox
        Row
    End Enum
    Public Enum ShowButtonsEnum
        None
        Never
        WhenEditing
        WithFocus
        Always
    End Enum
    <Flags> Public Enum SortFlags
        None = 0
        Ascending = 1
    End Enum
    Public Enum TextAlignEnum
        GeneralCenter
        LeftCenter
        CenterCenter
        RightCenter
    End Enum

    Public Class RowColEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Sub New(row As Integer, col As Integer)
            Me.Row = row : Me.Col = col
        End Sub
    End Class
    Public Delegate Sub RowColEventHandler(sender As Object, e As RowColEventArgs)

    ''' <summary>
    ''' Only NewRange is carried here; the library's RangeEventArgs also has OldRange and a Cancel
    ''' flag.
    ''' </summary>
    Public Class RangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property NewRange As CellRange
        Public Sub New(newRange As CellRange)
            Me.NewRange = newRange
        End Sub
    End Class
    Public Delegate Sub RangeEventHandler(sender As Object, e As RangeEventArgs)

    Public Class KeyPressEditEventArgs
        Inherits KeyPressEventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Sub New(row As Integer, col As Integer, keyChar As Char)
            MyBase.New(keyChar)
            Me.Row = row : Me.Col = col
        End Sub
    End Class
    Public Delegate Sub KeyPressEditEventHandler(sender As Object, e As KeyPressEditEventArgs)

    ''' <summary>
    ''' Carries only the key data, while the library's KeyEditEventArgs also reports the Row and Col
    ''' of the cell being edited.
    ''' </summary>
    Public Class KeyEditEventArgs
        Inherits KeyEventArgs
        Public Sub New(keyData As Keys)
            MyBase.New(keyData)
        End Sub
    End Class
    Public Delegate Sub KeyEditEventHandler(sender As Object, e As KeyEditEventArgs)

    Public Class DragRowColEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub DragRowColEventHandler(sender As Object, e As DragRowColEventArgs)
End Namespace

Namespace C1.Win.C1FlexGrid.Util.BaseControls
    ' The values are the codes the programs store for their border options (frmZuz.7.vb).
    Public Enum BorderStyleEnum
        None = 0
        FixedSingle = 1
        Flat = 2
        XpThemes = 4
    End Enum
End Namespace

Namespace C1.Win.C1FlexGrid.Classic
    ' frmZuz.2.vb imports this namespace; no type of it is used.
    Public Module ClassicNamespace
    End Module
End Namespace
