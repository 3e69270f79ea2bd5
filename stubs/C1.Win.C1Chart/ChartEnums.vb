' Stands in for ComponentOne C1Chart (C1.Win.C1Chart.2.dll): the enumerations that MediDatEr's
' diagram forms use. Own code, written from the callers in 001_MediDatEr/src (frmDiagrAlle*.vb,
' frmDiagrHiLo.vb, frmDiagrLab.vb, frmDiagrZucker.vb, frmMediDatErf.*.vb); names as the code writes them.
Namespace C1.Win.C1Chart

    Public Enum Chart2DTypeEnum
        XYPlot = 0
        Area = 1
        Bar = 2
        HiLo = 3
    End Enum

    Public Enum AnnotationMethodEnum
        Values = 0
        ValueLabels = 1
    End Enum

    Public Enum FormatEnum
        NumericManual = 0
    End Enum

    Public Enum AttachMethodEnum
        DataIndex = 0
    End Enum

    ' Order as in the forms' ComboBox2 ("Nord" … "Automatisch"); the code casts its index.
    Public Enum LabelCompassEnum
        North = 0
        NorthEast
        East
        SouthEast
        South
        SouthWest
        West
        NorthWest
        Radial
        Orthogonal
        Auto
    End Enum

    ' Values are degrees: the code also writes plain numbers (lbl.Style.Rotation = 270).
    Public Enum RotationEnum
        Rotate0 = 0
        Rotate90 = 90
        Rotate180 = 180
        Rotate270 = 270
        Rotation0 = 0
        Rotation90 = 90
        Rotation180 = 180
        Rotation270 = 270
    End Enum

    Public Enum ShadingEnum
        NoShading = 0
        None = 0
        Smooth = 1
        WireFrame = 2
        ColorDark = 3
        ColorLight = 4
    End Enum

    Public Enum BorderStyleEnum
        [Default] = 0
        [Double] = 1
    End Enum

    Public Enum SymbolShapeEnum
        None = 0
        Box
        Diamond
        Square
        Tri
    End Enum

    Public Enum LinePatternEnum
        Solid = 0
        Dot
        None
    End Enum

    Public Enum BarAppearanceEnum
        Normal = 0
        Cylinder = 1
    End Enum

    Public Enum AlarmZoneShapeEnum
        Rectangle = 0
    End Enum

    Public Enum PointStyleSelectionEnum
        All = 0
        SeriesMaxY
    End Enum

    Public Enum ColorGeneration
        Standard = 0
        Office
        Apex
        Median
        Metro
        [Module]
        Opulent
        Oriel
        Origin
        Paper
        Solstice
        Technic
        Urban
    End Enum

End Namespace
