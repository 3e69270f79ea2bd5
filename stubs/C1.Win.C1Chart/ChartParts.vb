' Stands in for ComponentOne C1Chart (C1.Win.C1Chart.2.dll): the parts of a chart (groups, data,
' axes, labels, alarm zones, styles) that MediDatEr's diagram forms set. Own code, written from the
' callers in 001_MediDatEr/src (frmDiagrAlle*.vb, frmDiagrHiLo.vb, frmDiagrLab.vb, frmDiagrZucker.vb,
' frmMediDatErf.*.vb); it only keeps what the code sets, C1Chart.vb draws it.
Namespace C1.Win.C1Chart

    ''' <summary>Look settings. Label styles fall back to ChartLabels.DefaultLabelStyle for what they do not set.</summary>
    Public Class Style
        Friend Parent As Style
        Private _back, _fore As Color
        Private _font As Font
        Private _rot As RotationEnum?
        Public Property Border As New Border
        Public Property BackColor As Color
            Get
                Return If(_back.IsEmpty AndAlso Parent IsNot Nothing, Parent.BackColor, _back)
            End Get
            Set(value As Color)
                _back = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return If(_fore.IsEmpty AndAlso Parent IsNot Nothing, Parent.ForeColor, _fore)
            End Get
            Set(value As Color)
                _fore = value
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(_font Is Nothing AndAlso Parent IsNot Nothing, Parent.Font, _font)
            End Get
            Set(value As Font)
                _font = value
            End Set
        End Property
        Public Property Rotation As RotationEnum
            Get
                Return If(_rot, If(Parent Is Nothing, RotationEnum.Rotate0, Parent.Rotation))
            End Get
            Set(value As RotationEnum)
                _rot = value
            End Set
        End Property
    End Class

    Public Class Border
        Public Property BorderStyle As BorderStyleEnum
    End Class

    Public Class Title
        Public Property Text As String = ""
        Public Property Style As New Style
    End Class

    Public Class Legend
        Public Property Visible As Boolean
    End Class

    Public Class View3D
        Public Property Depth As Integer
        Public Property Elevation As Integer
        Public Property Rotation As Integer
        Public Property Shading As ShadingEnum
    End Class

    Public Class AlarmZone
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.LightYellow
        Public Property Shape As AlarmZoneShapeEnum
        Public Property NearExtent As Double
        Public Property FarExtent As Double
        Public Property LowerExtent As Double
        Public Property UpperExtent As Double
        Public Property Visible As Boolean = True
    End Class

    Public Class AlarmZonesCollection
        Inherits Collection(Of AlarmZone)
        Public Function AddNewZone() As AlarmZone
            Dim z As New AlarmZone
            Add(z)
            Return z
        End Function
    End Class

    Public Class PlotArea
        Public Property AlarmZones As New AlarmZonesCollection
        Public Property View3D As New View3D
    End Class

    Public Class ValueLabelsCollection
        Inherits Collection(Of KeyValuePair(Of Double, String))
        Public Overloads Function Add(val As Object, text As String) As Integer
            Add(New KeyValuePair(Of Double, String)(Convert.ToDouble(val), text))
            Return Count - 1
        End Function
    End Class

    Public Class Axis
        Friend Owner As C1Chart, IsX As Boolean
        Private _min, _max As Double
        Public Property AutoMin As Boolean = True
        Public Property AutoMax As Boolean = True
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property AnnoMethod As AnnotationMethodEnum
        Public Property AnnoFormat As FormatEnum
        Public Property AnnotationRotation As Integer
        Public Property Thickness As Integer = 1
        Public Property ValueLabels As New ValueLabelsCollection
        ''' <summary>Setting a limit switches its automatic scaling off; while automatic, reading gives the value drawn.</summary>
        Public Property Min As Double
            Get
                Return If(AutoMin, Owner.AutoRange(IsX).Key, _min)
            End Get
            Set(value As Double)
                _min = value : AutoMin = False
            End Set
        End Property
        Public Property Max As Double
            Get
                Return If(AutoMax, Owner.AutoRange(IsX).Value, _max)
            End Get
            Set(value As Double)
                _max = value : AutoMax = False
            End Set
        End Property
    End Class

    Public Class Area
        Public Property AxisX As New Axis With {.IsX = True}
        Public Property AxisY As New Axis
        Public Property Inverted As Boolean
        Public Property PlotArea As New PlotArea
        Public Property Style As New Style
    End Class

    Public Class ChartLineStyle
        Public Property Color As Color = Color.Black
        Public Property Pattern As LinePatternEnum
        Public Property Thickness As Integer = 1
    End Class

    Public Class ChartSymbolStyle
        Public Property Color As Color = Color.Black
        Public Property OutlineColor As Color = Color.Black
        Public Property OutlineWidth As Integer = 1
        Public Property Shape As SymbolShapeEnum = SymbolShapeEnum.Box
        Public Property Size As Integer = 5
    End Class

    ''' <summary>One coordinate of a series: the values as given (numbers, or text for X).</summary>
    Public Class ChartDataArray
        Friend Values As Object() = {}
        Public Sub CopyDataIn(data As Object)
            Dim a = CType(data, Array)
            ReDim Values(a.Length - 1)
            a.CopyTo(Values, 0)
        End Sub
        Friend ReadOnly Property Length As Integer
            Get
                Return Values.Length
            End Get
        End Property
        ''' <summary>The i-th value as a number; text (e.g. a date for X) and missing values give NaN.</summary>
        Friend Function Num(i As Integer) As Double
            Dim d As Double
            If i < Values.Length AndAlso Values(i) IsNot Nothing AndAlso Not TypeOf Values(i) Is String AndAlso
               Double.TryParse(Convert.ToString(Values(i), Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return d
            Return Double.NaN
        End Function
    End Class

    Public Class ChartDataSeries
        Public Property Label As String = ""
        Public Property LineStyle As New ChartLineStyle
        Public Property SymbolStyle As New ChartSymbolStyle
        Public Property X As New ChartDataArray
        Public Property Y As New ChartDataArray
        Public Property Y1 As New ChartDataArray
    End Class

    Public Class ChartDataSeriesCollection
        Inherits Collection(Of ChartDataSeries)
        Private Shared ReadOnly Palette As Color() = {Color.DarkBlue, Color.Red, Color.Green, Color.DarkOrange, Color.Purple, Color.Teal, Color.Brown}
        ''' <summary>A new series gets the next colour of a small palette for its line and symbols.</summary>
        Public Function AddNewSeries() As ChartDataSeries
            Dim c = Palette(Count Mod Palette.Length)
            Dim s As New ChartDataSeries
            s.LineStyle.Color = c : s.SymbolStyle.Color = c : s.SymbolStyle.OutlineColor = c
            Add(s)
            Return s
        End Function
    End Class

    Public Class PointStyle
        Public Property LineStyle As New ChartLineStyle
        Public Property SymbolStyle As New ChartSymbolStyle
        Public Property Selection As PointStyleSelectionEnum
    End Class

    Public Class PointStylesCollection
        Inherits Collection(Of PointStyle)
        Public Function AddNewPointStyle() As PointStyle
            Dim p As New PointStyle
            Add(p)
            Return p
        End Function
    End Class

    Public Class TrendLine
        Public Property LineStyle As New ChartLineStyle With {.Color = Color.Red}
        Public Property SeriesIndex As Integer
        Public Property Text As String = ""
    End Class

    Public Class TrendsCollection
        Inherits Collection(Of TrendLine)
        Public Shadows Function Add(t As TrendLine) As Integer
            MyBase.Add(t)
            Return Count - 1
        End Function
    End Class

    Public Class ChartData
        Public Property SeriesList As New ChartDataSeriesCollection
        Public Property PointStylesList As New PointStylesCollection
        Public Property TrendsList As New TrendsCollection
        Default Public ReadOnly Property Item(index As Integer) As ChartDataSeries
            Get
                Return SeriesList(index)
            End Get
        End Property
    End Class

    Public Class Bar
        Public Property Appearance As BarAppearanceEnum
        Public Property ClusterWidth As Integer = 60
    End Class

    Public Class ChartGroup
        Public Property ChartType As Chart2DTypeEnum
        Public Property ChartData As New ChartData
        Public Property Bar As New Bar
        Public Property Stacked As Boolean
        Public Property LegendReversed As Boolean
        Public Property ShowOutline As Boolean
        Public Property Use3D As Boolean
    End Class

    Public Class ChartGroupsCollection
        Inherits Collection(Of ChartGroup)
    End Class

    ''' <summary>Two groups, as the code reads them; group 0 starts with one empty series (frmDiagrHiLo colours it before loading).</summary>
    Public Class ChartGroups
        Public ReadOnly Property ChartGroupsCollection As New ChartGroupsCollection From {New ChartGroup, New ChartGroup}
        Public Sub New()
            ChartGroupsCollection(0).ChartData.SeriesList.AddNewSeries()
        End Sub
        Public ReadOnly Property Group0 As ChartGroup
            Get
                Return ChartGroupsCollection(0)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As ChartGroup
            Get
                Return ChartGroupsCollection(index)
            End Get
        End Property
    End Class

    Public Class AttachMethodData
        Public Property GroupIndex As Integer
        Public Property SeriesIndex As Integer
        Public Property PointIndex As Integer
    End Class

    Public Class Label
        Public Property Text As String = ""
        Public Property AttachMethod As AttachMethodEnum
        Public Property AttachMethodData As New AttachMethodData
        Public Property Compass As LabelCompassEnum
        Public Property Offset As Integer
        Public Property Connected As Boolean
        Public Property Visible As Boolean = True
        Public Property Style As New Style
    End Class

    Public Class LabelsCollection
        Inherits Collection(Of Label)
        Friend DefaultStyle As Style
        Public Function AddNewLabel() As Label
            Dim l As New Label
            l.Style.Parent = DefaultStyle
            Add(l)
            Return l
        End Function
        Public Sub RemoveAll()
            Clear()
        End Sub
    End Class

    Public Class ChartLabels
        Public ReadOnly Property DefaultLabelStyle As New Style
        Public ReadOnly Property LabelsCollection As New LabelsCollection
        Public Sub New()
            LabelsCollection.DefaultStyle = DefaultLabelStyle
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Label
            Get
                Return LabelsCollection(index)
            End Get
        End Property
    End Class

End Namespace
