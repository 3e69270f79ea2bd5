' Builds a chart of one table row of lab values (from frmMediDatErf.tabNiere or tabLabor) over its
' measurement columns, then lets the user restyle, save, copy and print it. The Load handler
' copies the row into WertA and the column dates into d, applies saved settings, and calls
' DatenLabWertA, which builds the single series plus one point label per value.
' DatenLabWertASortDate rebuilds the same data in reverse order. The control handlers change the
' live chart directly. Settings go to DiagrLabor.txt in PfadUser in a fixed field order:
' SchreibeEinstellungen writes it and EinstellungenLesen reads it.
Imports C1.Win.C1Chart
Imports System.Drawing.Drawing2D.Matrix
Imports System.IO
Public Class frmDiagrLab
    ''' <summary>
    ''' Holds one numeric value per data column of the chosen row. It is resized in the Load handler
    ''' to sp, and both chart builders read it.
    ''' </summary>
    Dim WertA(1) As Double
    ''' <summary>
    ''' Date text for each data column, by the same index as WertA. It is used for the X-axis value
    ''' labels only while dateFehlt stays False.
    ''' </summary>
    Dim d() As String
    ''' <summary>
    ''' xRotation, xPostext, xDepth, xElevation and xHorizSchat are the persisted chart settings.
    ''' They are written and read in the order SchreibeEinstellungen and EinstellungenLesen share.
    ''' xPostext doubles as the ComboBox2 index and the label compass value.
    ''' </summary>
    Dim xRotation As Short = 0
    Dim xPostext As Short = 10
    Dim xDepth As Short = 5
    Dim xElevation As Short = 10
    Dim xHorizSchat As Short = 10
    ''' <summary>
    ''' Number of data columns, taken as the table's column count minus the six leading columns. It
    ''' sizes every array here and sets the X-axis range and the label thinning.
    ''' </summary>
    Dim sp As Integer = 1
    ''' <summary>
    ''' Set once any data column lacks a valid date in row 1, and never reset. While True, no date
    ''' labels are put on the X axis.
    ''' </summary>
    Dim dateFehlt As Boolean
    '
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        ' Scales the chart into the page margins, never wider than the chart on screen, and keeps
        ' its aspect ratio. For example, a margin width of 700 and a chart of 900x600 give 700 by
        ' 467, drawn as 695x462 after the 5-unit inset p.
        Dim PrintHeight, PrintWidth, MarginLeft, MarginTop As Integer
        PrintWidth = ev.MarginBounds.Width
        PrintHeight = ev.MarginBounds.Height
        Dim p As Integer = 5
        MarginLeft = ev.MarginBounds.Left
        MarginTop = ev.MarginBounds.Top

        If PrintWidth > DiagrLab.Width Then
            PrintWidth = DiagrLab.Width
        End If
        ' Height follows the width through the on-screen aspect ratio. The margin height read
        ' above is overwritten here.
        PrintHeight = PrintWidth * (DiagrLab.Height / DiagrLab.Width)
        DiagrLab.Draw(ev.Graphics, New Rectangle(MarginLeft, MarginTop, PrintWidth - p, PrintHeight - p))

    End Sub
    ''' <summary>
    ''' Sizes and places the form over frmMediDatErf, loads the data, then applies saved settings
    ''' before the first chart build. DatenLabWertA must run after WertA, d and sp are filled, and
    ''' the font step after it, because that step exits while no labels exist.
    ''' </summary>
    Private Sub frmDiagrLab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = frmMediDatErf.Width
        Me.Height = frmMediDatErf.Height
        Me.Left = frmMediDatErf.Left
        Me.Top = frmMediDatErf.Top
        ' DiagrNiere picks the source table. Both branches read the same layout: values in row
        ' rAuswNiere or rAuswLab, dates in row 1, data starting at column index 6.
        If DiagrNiere = True Then
            With frmMediDatErf.tabNiere

                sp = .Cols.Count - 6
                ' ReDim makes sp+1 slots (indices 0 to sp), while the loop below fills indices 0
                ' to sp-1.
                ReDim WertA(sp), d(sp)
                Dim q As Integer = sp - 1
                Dim i As Short
                For i = 0 To q
                    Dim s As String

                    ' Column i+6 holds data point i, because the first six columns are not
                    ' measurements.
                    s = CStr(.GetData(rAuswNiere, i + 6))

                    ' Hyphens are stripped before conversion. A Nothing cell skips the Replace,
                    ' and CDbl turns it into 0.
                    If Not IsNothing(s) Then s = s.Replace("-", "")
                    WertA(i) = CDbl(s)

                    If IsDate(.GetData(1, i + 6)) Then
                        Dim dateTime As Date = .GetData(1, i + 6)
                        ' Going through ToShortDateString drops the time of day, so CStr later
                        ' yields only the date part.
                        dateTime = CDate(dateTime.ToShortDateString)
                        d(i) = CStr(dateTime)
                    Else
                        ' One missing or invalid date is enough to suppress every date label,
                        ' because the axis would otherwise show gaps.
                        dateFehlt = True

                    End If

                Next
            End With
        Else
            With frmMediDatErf.tabLabor
                sp = .Cols.Count - 6
                ReDim WertA(sp), d(sp)
                Dim q As Integer = sp - 1
                Dim i As Short
                For i = 0 To q
                    Dim w As String
                    w = CStr(.GetData(rAuswLab, i + 6))

                    If Not IsNothing(w) Then w = w.Replace("-", "")
                    WertA(i) = CDbl(w)

                    If IsDate(.GetData(1, i + 6)) Then
                        Dim dateTime As Date = .GetData(1, i + 6)
                        dateTime = CDate(dateTime.ToShortDateString)

                        d(i) = CStr(dateTime)
                    Else
                        dateFehlt = True

                    End If
                Next
            End With
        End If
        ' Setting these indices fires the ComboBox1 and ComboBox2 handlers, so the chart type and
        ' label position are applied here before any saved settings overwrite them.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 10
        ' Saved settings are read only when the file exists. Without it, the designer values and
        ' the defaults above stay.
        If My.Computer.FileSystem.FileExists(PfadUser & "DiagrLabor.txt") Then
            EinstellungenLesen()
        End If

        optWertA.Checked = True

        ' Builds the series and labels in table order. The font is then applied through the
        ' updFSize handler, which needs labels to exist.
        DatenLabWertA()
        DiagrLab.ChartArea.AxisY.AutoMin = True
        updFSize_ValueChanged(Nothing, Nothing)
        ' Fills cmbDrucker with the installed printers, so the user can pick one for
        ' PrintDocument.
        GetInstalledPrinters()

    End Sub

    ''' <summary>
    ''' Reapplies chart type, label position, font, legend visibility and 3D view angles from the
    ''' current control values, in that order.
    ''' </summary>
    Private Sub SetupTheChart()
        DiagramTyp()
        ComboBox2_SelectedIndexChanged(Nothing, Nothing)
        updFSize_ValueChanged(Nothing, Nothing)
        DiagrLab.Legend.Visible = mnuLegOnOff.Checked
        With DiagrLab.ChartArea
            .PlotArea.View3D.Depth = lblDepth.Value
            .PlotArea.View3D.Rotation = lblHorizSchat.Value
            .PlotArea.View3D.Elevation = lblElevation.Value
        End With

    End Sub
    ''' <summary>
    ''' Applies the ComboBox1 choice: 0 gives a flat XY line chart, 1 gives a cylinder bar chart
    ''' that may be 3D. A negative index falls back to the XY setup. Each path also sets ComboBox2,
    ''' which fires its handler and moves the labels.
    ''' </summary>
    Private Sub DiagramTyp()
        If ComboBox1.SelectedIndex >= 0 Then
            Select Case ComboBox1.SelectedIndex
                Case 0
                    DiagrLab.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
                    DiagrLab.ChartGroups(0).Use3D = False
                    ComboBox2.SelectedIndex = 0
                    updLineDicke.Enabled = True
                Case 1
                    ' For bars, the stored depth and elevation are pushed back into the spinners.
                    ' Their ValueChanged handlers then update the 3D view, and the label position
                    ' is restored from xPostext.
                    DiagrLab.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar
                    DiagrLab.ChartGroups(0).Bar.Appearance = BarAppearanceEnum.Cylinder
                    DiagrLab.ChartGroups(0).Bar.ClusterWidth = 50
                    DiagrLab.ChartGroups(0).Use3D = chk3D.Checked
                    lblDepth.Value = xDepth
                    lblElevation.Value = xElevation
                    updAbstand.Value = 3

                    ComboBox2.SelectedIndex = xPostext
                    updLineDicke.Enabled = False
                Case Else

            End Select
        Else
            DiagrLab.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
            DiagrLab.ChartGroups(0).Use3D = False
            ComboBox2.SelectedIndex = 0
            updLineDicke.Enabled = True
        End If

        ' Points sit at x = 1..sp. Bars need half a unit of room on each side, so with sp = 5 the
        ' axis runs from 0.5 to 5.5, while the line chart stops at 5.
        With DiagrLab.ChartArea.AxisX
            If DiagrLab.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = sp + 0.5
            Else
                .Max = sp
            End If
            .Min = 0.5
        End With
    End Sub

    ''' <summary>
    ''' The font goes onto the default label style, so every label uses the size in updFSize. The
    ''' guard makes it a no-op before DatenLabWertA has created labels.
    ''' </summary>
    Private Sub updFSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updFSize.ValueChanged
        If DiagrLab.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To DiagrLab.ChartLabels.LabelsCollection.Count - 1

            DiagrLab.ChartLabels.DefaultLabelStyle.Font = New Font("Tahoma", CSng(updFSize.Value))
        Next
    End Sub
    ''' <summary>
    ''' Any change of chart type goes through DiagramTyp, which also resets the X-axis range for the
    ''' new type.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If DiagrLab.ChartLabels.LabelsCollection.Count < 0 Then Exit Sub

        DiagramTyp()
    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        ' Opens the chart component's own property dialog on the live chart.
        DiagrLab.ShowProperties()
    End Sub
    ''' <summary>
    ''' The ComboBox2 index is cast straight to LabelCompassEnum, so the combo's item order must
    ''' follow that enum's order. When no labels exist, the handler exits before storing xPostext.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If DiagrLab.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To DiagrLab.ChartLabels.LabelsCollection.Count - 1
            DiagrLab.ChartLabels(i).Compass = CType(ComboBox2.SelectedIndex, C1.Win.C1Chart.LabelCompassEnum)

        Next
        ' Index 10 turns off the offset and font-size spinners. xPostext starts at 10, and Load
        ' selects it.
        If ComboBox2.SelectedIndex = 10 Then
            updAbstand.Enabled = False
            updFSize.Enabled = False
        Else
            updAbstand.Enabled = True
            updFSize.Enabled = True
        End If
        ' Stored so that DiagramTyp, the chart builders and SchreibeEinstellungen reuse the
        ' current position.
        xPostext = ComboBox2.SelectedIndex
    End Sub
    ''' <summary>
    ''' These three spinners drive the 3D view live. chk3D_MouseClick and EinstellungenLesen copy
    ''' their values again when 3D is switched on.
    ''' </summary>
    Private Sub lblRotation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHorizSchat.ValueChanged
        DiagrLab.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value

    End Sub
    Private Sub lblElevation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblElevation.ValueChanged
        DiagrLab.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value

    End Sub
    Private Sub lblDepth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDepth.ValueChanged
        DiagrLab.ChartArea.PlotArea.View3D.Depth = lblDepth.Value

    End Sub
    ''' <summary>
    ''' Applies the spinner's offset to every existing label. The chart builders reset each new
    ''' label to an offset of 5.
    ''' </summary>
    Private Sub updAbstand_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAbstand.ValueChanged
        If DiagrLab.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To DiagrLab.ChartLabels.LabelsCollection.Count - 1
            DiagrLab.ChartLabels(i).Offset = updAbstand.Value
        Next
    End Sub

    ''' <summary>
    ''' Each of these menu items swaps the chart's color scheme through ColorGeneration. This is not
    ''' persisted in the settings file.
    ''' </summary>
    Private Sub StandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Standard
    End Sub

    Private Sub OfficeToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Office
    End Sub

    Private Sub UrbanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrbanToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Urban
    End Sub

    Private Sub SolsticeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolsticeToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Solstice
    End Sub

    Private Sub TechnikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnikToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Technic
    End Sub

    Private Sub PaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaperToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Paper
    End Sub

    Private Sub OrielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrielToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Oriel
    End Sub

    Private Sub OriginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OriginToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Origin
    End Sub

    Private Sub OpulentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpulentToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Opulent
    End Sub

    Private Sub ModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.[Module]
    End Sub

    Private Sub MetroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Metro
    End Sub

    Private Sub MedianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedianToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Median
    End Sub

    Private Sub ApexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApexToolStripMenuItem.Click
        DiagrLab.ColorGeneration = ColorGeneration.Apex
    End Sub

    ''' <summary>
    ''' Saves to a file through a dialog, with the format chosen by the filter.
    ''' </summary>
    Private Sub SpeichernAlsBMPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernAlsBMPToolStripMenuItem.Click
        saveImageAs()
    End Sub

    ''' <summary>
    ''' Uses the SaveImage overload that takes only an image format and no file name.
    ''' </summary>
    Private Sub KopiereBMPInZwischenspeicherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopiereBMPInZwischenspeicherToolStripMenuItem.Click
        DiagrLab.SaveImage(System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Close()
    End Sub

   
    ''' <summary>
    ''' The shading items change View3D.Shading, whose menu is enabled only while chk3D is checked.
    ''' </summary>
    Private Sub FarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbeToolStripMenuItem.Click
        DiagrLab.ChartArea.PlotArea.View3D.Shading = ShadingEnum.ColorLight
    End Sub

    Private Sub MusterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusterToolStripMenuItem.Click
        DiagrLab.ChartArea.PlotArea.View3D.Shading = ShadingEnum.ColorDark
    End Sub

    Private Sub OhneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OhneToolStripMenuItem.Click
        DiagrLab.ChartArea.PlotArea.View3D.Shading = ShadingEnum.None
    End Sub

    ''' <summary>
    ''' Runs on MouseClick rather than CheckedChanged, so setting Checked in code does not reach it.
    ''' This is why EinstellungenLesen repeats the same steps after restoring chk3D. The view angles
    ''' are copied before Use3D is switched.
    ''' </summary>
    Private Sub chk3D_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chk3D.MouseClick
        With DiagrLab
            .ChartArea.PlotArea.View3D.Depth = lblDepth.Value
            .ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
            .ChartArea.PlotArea.View3D.Elevation = lblElevation.Value
            .ChartGroups(0).Use3D = chk3D.Checked
            Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
        End With
        ' The caption names the mode a click will switch to, not the current one.
        If chk3D.Checked = False Then
            chk3D.Text = "Anzeige 3D"
        Else
            chk3D.Text = "Anzeige 2D"
        End If

    End Sub

    ''' <summary>
    ''' These four items select a label position by setting ComboBox2, whose handler moves the
    ''' labels and stores xPostext. Unchecking the other three makes the set act like radio buttons.
    ''' </summary>
    Private Sub TextObenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextObenToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 0
        TextUntenToolStripMenuItem.Checked = False
        RechtsToolStripMenuItem.Checked = False
        LinksToolStripMenuItem.Checked = False
    End Sub

    Private Sub TextUntenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextUntenToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 4
        TextObenToolStripMenuItem.Checked = False
        RechtsToolStripMenuItem.Checked = False
        LinksToolStripMenuItem.Checked = False
    End Sub

    Private Sub RechtsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechtsToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 2
        TextObenToolStripMenuItem.Checked = False
        TextUntenToolStripMenuItem.Checked = False
        LinksToolStripMenuItem.Checked = False
    End Sub

    Private Sub LinksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinksToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 6
        TextObenToolStripMenuItem.Checked = False
        TextUntenToolStripMenuItem.Checked = False
        RechtsToolStripMenuItem.Checked = False

    End Sub
    ''' <summary>
    ''' Lets the user pick a path and format, then writes the chart at its on-screen pixel size.
    ''' Cancelling the dialog writes nothing.
    ''' </summary>
    Public Sub saveImageAs()
        ' open save file dialog:
        Dim dlg As New SaveFileDialog
        Dim p As String = "Laborwerte "

        ' set the dialog so that it filters only on the supported image formats:
        dlg.Filter = "Bitmap (*.bmp)|*.bmp|" _
          & "EMF Enhanced Metafile Format (*.emf)|*.emf|" _
          & "Graphics Interchange Format (*.gif)|*.gif|" _
          & "Joint Photographic Experts Group (*.jpg)|*.jpg|" _
          & "W3C Portable Network Graphics (*.png)|*.png"

        ' The default name is only the prefix in p. The dialog adds the .bmp extension when the
        ' user types none.
        dlg.DefaultExt = "bmp"
        dlg.FileName = p
        dlg.OverwritePrompt = True
        dlg.CheckPathExists = True
        dlg.RestoreDirectory = False ' nicht wahr, das das aktuelle Verzeichnis wiederhergestellt wird.
        dlg.ValidateNames = True

        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim filename As String = dlg.FileName
            ' FilterIndex is 1-based and follows the order of the filter string above, which
            ' getImageFormatFromDlg must mirror.
            DiagrLab.SaveImage(dlg.FileName, _
               getImageFormatFromDlg(dlg.FilterIndex), _
               getSize())
            MessageBox.Show("Diagramm unter " & vbCrLf & filename & vbCrLf & "gespeichert!")
        End If
    End Sub

    ''' <summary>
    ''' Maps the 1-based dialog filter index to an image format in the same order as the filter
    ''' string. Any other index falls back to Bmp.
    ''' </summary>
    Private Function getImageFormatFromDlg(ByVal index As Integer) As System.Drawing.Imaging.ImageFormat
        Select Case index
            Case 1 : Return Drawing.Imaging.ImageFormat.Bmp
            Case 2 : Return Drawing.Imaging.ImageFormat.Emf
            Case 3 : Return Drawing.Imaging.ImageFormat.Gif
            Case 4 : Return Drawing.Imaging.ImageFormat.Jpeg
            Case 5 : Return Drawing.Imaging.ImageFormat.Png
            Case Else : Return Drawing.Imaging.ImageFormat.Bmp
        End Select
    End Function

    ''' <summary>
    ''' Returns the chart's current width and height as the export size, or Size.Empty if parsing
    ''' fails.
    ''' </summary>
    Public Function getSize() As Size


        Dim imgSize As Size = Size.Empty
        Try
            ' The Integer width is converted to text and parsed back, so this relies on late-bound
            ' conversion. A failure lands in the Catch.
            imgSize.Width = Integer.Parse(DiagrLab.Width)
            imgSize.Height = Integer.Parse(DiagrLab.Height)

        Catch
            imgSize = Size.Empty 'Supply empty when cast fails
        End Try
        Return imgSize
    End Function

    ''' <summary>
    ''' Each rotation item sets the default label rotation, records degrees in xRotation for saving,
    ''' and unchecks the other three items. EinstellungenLesen maps only 0, 90, 180 and 270 back to
    ''' an enum value.
    ''' </summary>
    Private Sub RotationText0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText0.Click
        DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate0
        xRotation = 0
        RotationText90.Checked = False
        RotationText180.Checked = False
        RotationText270.Checked = False
    End Sub

    Private Sub RotationText90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText90.Click
        DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate90
        xRotation = 90
        RotationText0.Checked = False
        RotationText180.Checked = False
        RotationText270.Checked = False
    End Sub

    Private Sub RotationText180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText180.Click
        DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate180
        xRotation = 180
        RotationText90.Checked = False
        RotationText0.Checked = False
        RotationText270.Checked = False
    End Sub

    Private Sub RotationText270_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText270.Click
        DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate270
        xRotation = 270
        RotationText90.Checked = False
        RotationText180.Checked = False
        RotationText0.Checked = False
    End Sub

    ''' <summary>
    ''' Re-applies label visibility from mnuTextAlle's check state.
    ''' </summary>
    Private Sub mnuTextAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextAlle.Click
        TextEinblenden()
       
    End Sub
    '
    '
    Private Sub DatenLabWertASortDate()
        ' Same build as DatenLabWertA, but with the values reversed, so the last table column is
        ' plotted first. The date labels are reversed to match.
        Dim AchDefObj As AttachMethodData
        Dim Data1 As ChartData
        Dim Serie1 As ChartDataSeries
        Dim labO As Label
        Dim X As Integer
        '
        Dim WertS(sp) As Double
        Dim i, n As Integer
        Dim z As Integer
        '
        Dim ax(sp) As Double

        Dim Wert1(sp) As Double

        ' Header shows the selected lab name tAuswLab and the average dWertA, whose values are set
        ' outside this form.
        DiagrLab.Header.Text = "Laborwert: " & tAuswLab & "    Durchschnitt: " & dWertA
        DiagrLab.ChartArea.AxisY.AutoMin = True
        ' When oW exceeds max, the Y axis is pinned at oW so that limit stays on the chart.
        ' Otherwise the axis scales itself.
        If oW > max Then
            DiagrLab.ChartArea.AxisY.AutoMax = False
            DiagrLab.ChartArea.AxisY.Max = oW
        Else
           
            DiagrLab.ChartArea.AxisY.AutoMax = True
        End If


        ' Clearing the list first means each rebuild leaves exactly one series. updLineDicke and
        ' the trend line both address it as series 0.
        Data1 = DiagrLab.ChartGroups(0).ChartData
        Data1.SeriesList.Clear()

        Serie1 = Data1.SeriesList.AddNewSeries()
        Serie1.Label = tAuswLab
        Serie1.LineStyle.Thickness = updLineDicke.Value
        DiagrLab.ChartGroups(0).Stacked = False
        Serie1.LineStyle.Color = Color.LightGreen

        ' Above 40 points the markers are dropped to avoid clutter, and up to 40 each point gets a
        ' green diamond.
        If sp > 40 Then
            Serie1.SymbolStyle.Shape = SymbolShapeEnum.None
        Else
            Serie1.SymbolStyle.Shape = SymbolShapeEnum.Diamond
            Serie1.SymbolStyle.Size = 10
            Serie1.SymbolStyle.Color = Color.LightGreen
            Serie1.SymbolStyle.OutlineColor = Color.Green
        End If
        '

        ReDim WertS(sp)
        ' Reverses the filled part: WertS(i) = WertA(sp-1-i). With sp = 3, WertS gets WertA(2),
        ' WertA(1), WertA(0).
        n = sp - 1
        For i = 0 To n
            WertS(i) = WertA(n - i)

        Next

        ' Point X is placed at x = X+1, so the data fits the axis range set below, which starts at
        ' 0.5.
        With DiagrLab.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
            For X = 0 To sp
                ax(X) = X + 1
                Wert1(X) = WertS(X)
                ax(X) = X + 1

            Next
            ' get the columns of data in the series object:
            .X.CopyDataIn(ax)
            .Y.CopyDataIn(Wert1)

        End With

        DiagrLab.ChartArea.AxisX.ValueLabels.Clear()
        With DiagrLab.ChartArea.AxisX
            ' The axis range is set here too, because this can run without DiagramTyp. The rule is
            ' the same: sp+0.5 for bars, sp otherwise.
            If DiagrLab.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = sp + 0.5
            Else
                .Max = sp
            End If

            .Min = 0.5


            .AnnoMethod = AnnotationMethodEnum.ValueLabels
            ' Date labels are shown only for at most 40 points with every date present, at 45
            ' degrees and a 7-point font.
            If sp < 41 And dateFehlt = False Then
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45
                Dim k As Integer
                For k = 0 To sp - 1
                    ' Mirrors the value reversal: axis position k+1 gets d(sp-1-k). With sp = 3,
                    ' position 1 shows d(2).
                    If dateFehlt = False Then .ValueLabels.Add(k + 1, d(sp - (k + 1)))
                Next

            End If
            .Text = "Messwerte in " & eAuswLab
        End With


        Dim rand As Double

        ' All old labels are removed first, because a label is added per point on every rebuild.
        DiagrLab.ChartLabels.LabelsCollection.RemoveAll()
        ' rand is how often a label gets text, so that roughly 40 or fewer show values. Math.Round
        ' rounds halves to even, so sp = 100 gives 2.5, then 2. sp = 60 gives 1.5, then 2. sp = 50
        ' gives 1.25, then 1, so every label shows.
        If sp > 40 Then
            rand = sp / 40 '40 ist die Max. Anzahl Labels, die dargestellt werden:40
            rand = Math.Round(rand)
        Else
            rand = 1
        End If
        ' z counts points since the last labelled one. With rand = 2, only X = 1, 3, 5 and so on
        ' get text, and the rest keep their default text.
        z = 0
        '
        For X = 0 To sp
            labO = DiagrLab.ChartLabels.LabelsCollection.AddNewLabel()
            AchDefObj = labO.AttachMethodData
            ' Every point still gets a label object, so PointIndex stays in step with the data.
            ' Only the Text assignment is thinned.
            If rand > 1 Then
                z = z + 1
                If z = rand Then
                    labO.Text = WertS(X)
                    z = 0
                End If
            Else
                labO.Text = WertS(X)
            End If

            ' Position comes from xPostext, which is the same enum cast ComboBox2 uses.
            labO.Compass = CType(xPostext, C1.Win.C1Chart.LabelCompassEnum)

            labO.Offset = 5
            labO.Connected = True
            ' Attaching by data index ties each label to group 0, series 0, point X, so it follows
            ' its point when the axes change.
            labO.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex

            AchDefObj.GroupIndex = 0
            AchDefObj.SeriesIndex = 0
            AchDefObj.PointIndex = X

        Next X

        DiagrLab.Footer.Text = "Laborwert: " & tAuswLab & "       " & nBenutzer
        ' Label visibility follows mnuTextAlle. The Stacked option stays off because there is only
        ' one series.
        TextEinblenden()
        chkStacked.Enabled = False

    End Sub

    ''' <summary>
    ''' Builds the chart in table order: one series from WertA, X-axis date labels from d, and one
    ''' attached value label per point, thinned when sp exceeds 40. Load calls it, and chkSortDate
    ''' calls it when unchecked.
    ''' </summary>
    Private Sub DatenLabWertA()
        Dim AchDefObj As AttachMethodData
        Dim Data1 As ChartData
        Dim Serie1 As ChartDataSeries
        Dim labO As Label
        Dim X As Integer
        '
        Dim z As Integer
        '
        Dim ax(sp) As Double

        Dim Wert1(sp) As Double

        DiagrLab.Header.Text = "Laborwert: " & tAuswLab & "    Durchschnitt: " & dWertA
        DiagrLab.ChartArea.AxisY.AutoMin = True
        If oW > max Then
            DiagrLab.ChartArea.AxisY.AutoMax = False
            DiagrLab.ChartArea.AxisY.Max = oW
        Else
            DiagrLab.ChartArea.AxisY.AutoMax = True
        End If


        Data1 = DiagrLab.ChartGroups(0).ChartData
        Data1.SeriesList.Clear()

        Serie1 = Data1.SeriesList.AddNewSeries()
        Serie1.Label = tAuswLab
        Serie1.LineStyle.Thickness = updLineDicke.Value
        DiagrLab.ChartGroups(0).Stacked = False
        Serie1.LineStyle.Color = Color.LightGreen 'hellgrün

        If sp > 40 Then
            Serie1.SymbolStyle.Shape = SymbolShapeEnum.None
        Else
            Serie1.SymbolStyle.Shape = SymbolShapeEnum.Diamond
            Serie1.SymbolStyle.Size = 10
            Serie1.SymbolStyle.Color = Color.LightGreen
            Serie1.SymbolStyle.OutlineColor = Color.Green
        End If

        ' Same placement as the sorted variant, but values are taken straight from WertA: point X
        ' at x = X+1.
        With DiagrLab.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
            For X = 0 To sp
                ax(X) = X + 1
                Wert1(X) = WertA(X)
                ax(X) = X + 1

            Next
            ' get the columns of data in the series object:
            .X.CopyDataIn(ax)
            .Y.CopyDataIn(Wert1)

        End With

        DiagrLab.ChartArea.AxisX.ValueLabels.Clear()
        With DiagrLab.ChartArea.AxisX
            If DiagrLab.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = sp + 0.5
            Else
                .Max = sp
            End If

            .Min = 0.5


            .AnnoMethod = AnnotationMethodEnum.ValueLabels
            ' Here date label X+1 comes from d(X), in table order. The loop runs to sp, one step
            ' past the last filled date.
            If sp < 41 And dateFehlt = False Then
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45
                For X = 0 To sp
                    If dateFehlt = False Then .ValueLabels.Add(X + 1, d(X))

                Next

            End If
            .Text = "Messwerte in " & eAuswLab
        End With


        Dim rand As Double

        DiagrLab.ChartLabels.LabelsCollection.RemoveAll()
        If sp > 40 Then
            rand = sp / 40 '40 ist die Max. Anzahl Labels, die dargestellt werden:40
            rand = Math.Round(rand)
        Else
            rand = 1
        End If
        z = 0
        '
        For X = 0 To sp
            labO = DiagrLab.ChartLabels.LabelsCollection.AddNewLabel()
            AchDefObj = labO.AttachMethodData
            ' Same thinning as in DatenLabWertASortDate: with rand = 2, only every second point
            ' shows its value.
            If rand > 1 Then
                z = z + 1
                If z = rand Then
                    labO.Text = WertA(X)
                    z = 0
                End If
            Else
                labO.Text = WertA(X)
            End If

            labO.Compass = CType(xPostext, C1.Win.C1Chart.LabelCompassEnum)

            labO.Offset = 5
            labO.Connected = True
            labO.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex

            AchDefObj.GroupIndex = 0
            AchDefObj.SeriesIndex = 0
            AchDefObj.PointIndex = X

           
        Next X

        DiagrLab.Footer.Text = "Laborwert: " & tAuswLab & "       " & nBenutzer

        TextEinblenden()
        chkStacked.Enabled = False
    End Sub
    '
    Sub EinstellungenLesen()
        ' The current control values are taken first as fallbacks, so a failed read keeps what is
        ' on screen. The fields are read in the exact order SchreibeEinstellungen writes them: 18
        ' values, the last four of which are read only to consume their slots.
        Dim Dic As Short = updAbstand.Value
        Dim FSize As Short = updFSize.Value
        Dim iDiaTyp As Short = ComboBox1.SelectedIndex
        Dim bRahmen As Boolean = mnuRahmenOnOff.Checked
        Dim lineD As Short = updLineDicke.Value
        Dim bLegOn As Boolean = DiagrLab.Legend.Visible
        Dim bSaveOpt As String = mnuOptDiaLab.Checked
        'Öffnen Datei
        Dim hdl As Integer
        Dim c As Boolean = False
        Dim brahmen1 As Boolean = False
        Dim b As Boolean = False
        Dim e As Boolean = False
        Dim f As Integer = 0
        Dim g As String = 0
        ' The 3D values are also seeded from the spinners before the file overwrites them.
        xDepth = lblDepth.Value
        xElevation = lblElevation.Value
        xHorizSchat = lblHorizSchat.Value

        ' The file is opened by its bare name, so the working directory must be PfadUser first.
        ' This changes the process-wide current directory.
        Directory.SetCurrentDirectory(PfadUser)
        Dim F1 As Short
        F1 = File.GetAttributes("DiagrLabor.txt")
        ' The ReadOnly flag is cleared before opening, and it is set again after a successful
        ' read.
        If F1 And FileAttributes.ReadOnly Then
            File.SetAttributes("DiagrLabor.txt", FileAttribute.Normal)
        End If
        Try
            hdl = FileSystem.FreeFile()
            FileSystem.FileOpen(hdl, "DiagrLabor.txt", OpenMode.Input)
            ' Input must match each WriteLine field's type and position. A short or reordered file
            ' throws, and the Catch reports it.
            FileSystem.Input(hdl, xDepth)
            FileSystem.Input(hdl, xElevation)
            FileSystem.Input(hdl, xHorizSchat)

            FileSystem.Input(hdl, Dic)
            FileSystem.Input(hdl, FSize)
            FileSystem.Input(hdl, iDiaTyp)
            FileSystem.Input(hdl, xPostext)
            FileSystem.Input(hdl, bRahmen)
            FileSystem.Input(hdl, bLegOn)
            FileSystem.Input(hdl, bSaveOpt)
            FileSystem.Input(hdl, c)
            FileSystem.Input(hdl, xRotation)
            FileSystem.Input(hdl, brahmen1)
            FileSystem.Input(hdl, lineD)
            FileSystem.Input(hdl, b)
            FileSystem.Input(hdl, e)
            FileSystem.Input(hdl, f)
            FileSystem.Input(hdl, g)


            FileClose(hdl)
            ' Setting ComboBox1 next fires DiagramTyp, which reads xDepth, xElevation and
            ' xPostext. That is why those were loaded before the controls were set.
            File.SetAttributes("DiagrLabor.txt", FileAttributes.ReadOnly)

            '
            ComboBox1.SelectedIndex = iDiaTyp
            lblDepth.Value = xDepth
            lblElevation.Value = xElevation
            lblHorizSchat.Value = xHorizSchat
            mnuRahmenOnOff.Checked = bRahmen

            ' Applied after the chart type, because DiagramTyp may have moved ComboBox2 to a
            ' different index.
            ComboBox2.SelectedIndex = xPostext
            DiagrLab.Legend.Visible = bLegOn
            mnuLegOnOff.Checked = bLegOn

            mnuOptDiaLab.Checked = bSaveOpt
            updAbstand.Value = Dic


            ' Setting Checked in code does not fire chk3D_MouseClick, so its 3D steps and caption
            ' are repeated here.
            chk3D.Checked = c
            If c = True Then
                chk3D.Text = "Anzeige 2D"
                DiagrLab.ChartArea.PlotArea.View3D.Depth = lblDepth.Value
                DiagrLab.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
                DiagrLab.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value

                DiagrLab.ChartGroups(0).Use3D = chk3D.Checked
                Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
            Else
                chk3D.Text = "Anzeige 3D"
            End If

            ' Only the four right angles map to a rotation. Any other stored number leaves the
            ' default rotation unchanged.
            Select Case xRotation
                Case 0 : DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate0
                Case 90 : DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate90
                Case 180 : DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate180
                Case 270 : DiagrLab.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate270
            End Select

            ' The outline flag was saved twice from the same menu check. This second copy is the
            ' one applied, both to the menu and to ShowOutline.
            mnuRahmenOnOff.Checked = brahmen1
            DiagrLab.ChartGroups.Group0.ShowOutline = brahmen1
            updFSize.Value = FSize
            updLineDicke.Value = lineD
        Catch ex As Exception
            ' On a read failure, controls set before the error keep their new values, and the
            ' handle is closed.
            MessageBox.Show("Fehler beim lesen der Einstellungen")
            FileSystem.FileClose(hdl)

        End Try
    End Sub
    ''' <summary>
    ''' Writes the settings as 18 fields in the order EinstellungenLesen reads them. OpenMode.Output
    ''' creates or truncates the file. The last four fields are fixed values, so the field count
    ''' stays the same.
    ''' </summary>
    Private Sub SchreibeEinstellungen()
        Dim hdl As Integer
        Dim Dic As Integer = updAbstand.Value
        Dim FSize As Integer = updFSize.Value
        Dim iDiaTyp As Short = ComboBox1.SelectedIndex
        Dim bRahmen As Boolean = mnuRahmenOnOff.Checked
        Dim lineD As Short = updLineDicke.Value
        Dim bLegOn As Boolean = DiagrLab.Legend.Visible
        Dim p_3D As Boolean = chk3D.Checked
        Dim sichtbar As Boolean = mnuRahmenOnOff.Checked
        Dim bSaveOpt As String = mnuOptDiaLab.Checked
        Dim b As Boolean = False
        Dim e As Boolean = False
        Dim f As Integer = 0
        Dim g As String = "Frei"
        '
        xDepth = lblDepth.Value
        xElevation = lblElevation.Value
        xHorizSchat = lblHorizSchat.Value
        '
        Directory.SetCurrentDirectory(PfadUser)
        ' The ReadOnly flag left by the last read has to be cleared, or opening for output would
        ' fail.
        Try
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrLabor.txt") Then
                Dim F1 As Short
                F1 = File.GetAttributes("DiagrLabor.txt")
                If F1 And FileAttributes.ReadOnly Then
                    File.SetAttributes("DiagrLabor.txt", FileAttribute.Normal)
                End If
            End If

            hdl = FileSystem.FreeFile()
            FileSystem.FileOpen(hdl, "DiagrLabor.txt", OpenMode.Output)
            ' WriteLine writes each value delimited and on its own line, in the form that
            ' FileSystem.Input reads back.
            FileSystem.WriteLine(hdl, xDepth)
            FileSystem.WriteLine(hdl, xElevation)
            FileSystem.WriteLine(hdl, xHorizSchat)

            FileSystem.WriteLine(hdl, Dic)
            FileSystem.WriteLine(hdl, FSize)
            FileSystem.WriteLine(hdl, iDiaTyp)
            FileSystem.WriteLine(hdl, xPostext)
            FileSystem.WriteLine(hdl, bRahmen)
            FileSystem.WriteLine(hdl, bLegOn)
            FileSystem.WriteLine(hdl, bSaveOpt)
            ' The 3D and outline states are taken from the controls at save time. The file is left
            ' writable until the next read.
            FileSystem.WriteLine(hdl, p_3D)
            FileSystem.WriteLine(hdl, xRotation)
            FileSystem.WriteLine(hdl, sichtbar)
            FileSystem.WriteLine(hdl, lineD)
            FileSystem.WriteLine(hdl, b)
            FileSystem.WriteLine(hdl, e)
            FileSystem.WriteLine(hdl, f)
            FileSystem.WriteLine(hdl, g)
            FileSystem.FileClose(hdl)

        Catch ex As Exception
            MessageBox.Show("Fehler beim speichern der Einstellungen!")
            FileSystem.FileClose(hdl)
        End Try

    End Sub

    ''' <summary>
    ''' Settings are saved only when mnuOptDiaLab is checked, and only on this button.
    ''' ToolStripMenuItem1 closes without saving.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If mnuOptDiaLab.Checked = True Then
            SchreibeEinstellungen()
        End If


        Close()
    End Sub

    ''' <summary>
    ''' Applies the thickness to every series in group 0. The guard covers the case where no series
    ''' has been built yet.
    ''' </summary>
    Private Sub updLineDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLineDicke.ValueChanged
        If DiagrLab.ChartGroups(0).ChartData.SeriesList.Count = 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To DiagrLab.ChartGroups(0).ChartData.SeriesList.Count - 1
            DiagrLab.ChartGroups(0).ChartData.SeriesList.Item(i).LineStyle.Thickness = updLineDicke.Value

        Next

    End Sub
    

    ''' <summary>
    ''' Toggles the Y-axis floor: at 0 it jumps to minWertA, and any other minimum returns it to 0.
    ''' </summary>
    Private Sub chkMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMin.MouseClick
        If DiagrLab.ChartArea.AxisY.Min = 0 Then
            DiagrLab.ChartArea.AxisY.Min = minWertA
        Else
            DiagrLab.ChartArea.AxisY.Min = 0
        End If

    End Sub

    ''' <summary>
    ''' Deletes the saved settings after clearing ReadOnly. The option is then hidden, so closing
    ''' cannot write them back in this session. The open chart keeps its current look, hence the
    ''' restart message.
    ''' </summary>
    Private Sub mnuResetEinst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetEinst.Click
        Try
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrLabor.txt") Then
                Dim F1 As Short
                F1 = File.GetAttributes(PfadUser & "DiagrLabor.txt")
                If F1 And FileAttributes.ReadOnly Then
                    File.SetAttributes(PfadUser & "DiagrLabor.txt", FileAttribute.Normal)
                End If

                Kill(PfadUser & "DiagrLabor.txt")
                MessageBox.Show("Die gespeicherten Einstellungen wurden gelöscht. Starten Sie jetzt die " & _
                                "Diagrammansicht neu")
                mnuOptDiaLab.Checked = False
                mnuOptDiaLab.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Einstellungen!")
        End Try
    End Sub

    Private Sub TextEinblenden()
        Dim i As Integer
        For i = 0 To DiagrLab.ChartLabels.LabelsCollection.Count - 1
            ' Labels whose text is "0" keep their current visibility. Every other label, including
            ' those left without text by the thinning, follows mnuTextAlle.
            If DiagrLab.ChartLabels(i).Text = "0" Then Continue For
            DiagrLab.ChartLabels(i).Visible = mnuTextAlle.Checked

        Next

    End Sub

    ''' <summary>
    ''' Adds a shaded band from uW up to oW behind the plot.
    ''' </summary>
    Private Sub AlarmZone()
        Dim NewABand As AlarmZonesCollection
        Dim ABand1 As AlarmZone
        NewABand = DiagrLab.ChartArea.PlotArea.AlarmZones
        ABand1 = NewABand.AddNewZone()
        ABand1.Name = tAuswLab
        ABand1.BackColor = Color.Honeydew
        ABand1.Shape = AlarmZoneShapeEnum.Rectangle
        ABand1.UpperExtent = oW
        ABand1.LowerExtent = uW
        ' From 0 to sp+1, the band covers the whole X range, which runs at most from 0.5 to
        ' sp+0.5.
        ABand1.FarExtent = sp + 1
        ABand1.NearExtent = 0
        ABand1.Visible = True
    End Sub

    Private Sub btnNormBereich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormBereich.Click
        AlarmZone()
        ' Each call adds another zone, so the button is disabled after the first use.
        btnNormBereich.Enabled = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Adds a red trend line on series 0, captioned with its formula. Each click adds another
        ' one to TrendsList.
        Dim MyTrend As New C1.Win.C1Chart.TrendLine
        MyTrend.SeriesIndex = 0
        MyTrend.LineStyle.Color = Color.Red
        MyTrend.LineStyle.Thickness = 2
        MyTrend.Text = "{#FORMULA}"
        DiagrLab.ChartGroups(0).ChartData.TrendsList.Add(MyTrend)

    End Sub

    Private Sub mnuLegOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegOnOff.Click
        ' This toggles the legend directly instead of reading Checked. Since CheckOnClick flips
        ' the check mark too, the two stay in step because EinstellungenLesen sets both alike.
        DiagrLab.Legend.Visible = Not DiagrLab.Legend.Visible

    End Sub

    ''' <summary>
    ''' The menu's Checked state drives the outline of group 0, which is also what
    ''' SchreibeEinstellungen saves.
    ''' </summary>
    Private Sub mnuRahmenOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRahmenOnOff.Click
        DiagrLab.ChartGroups.Group0.ShowOutline = mnuRahmenOnOff.Checked
    End Sub

    ''' <summary>
    ''' Either branch rebuilds the series and labels from WertA, so switching back and forth always
    ''' starts from the stored values.
    ''' </summary>
    Private Sub chkSortDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSortDate.CheckedChanged
        If chkSortDate.Checked = False Then
            DatenLabWertA()

        Else

            DatenLabWertASortDate()
        End If
    End Sub
    Private Sub GetInstalledPrinters() 'Load all printer names

        For Each StrPrinter As String In _
            System.Drawing.Printing.PrinterSettings.InstalledPrinters

            cmbDrucker.Items.Add(StrPrinter)
        Next
    End Sub
    ''' <summary>
    ''' An empty selection is ignored, and any other selection routes printing to that printer by
    ''' name.
    ''' </summary>
    Private Sub cmbDrucker_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDrucker.SelectedIndexChanged
        If cmbDrucker.SelectedIndex = -1 Then Exit Sub

        PrintDocument.PrinterSettings.PrinterName = cmbDrucker.Text

    End Sub

    Private Sub mnuPrintDiagr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintDiagr.Click
        ' The background is white while previewing or printing and goes back to WhiteSmoke once
        ' the dialog closes.
        DiagrLab.Style.BackColor = Color.White
        ' Mono's preview lays each page out as the paper size stands and leaves Landscape out (the
        ' landscape-wide chart was cut on a portrait page), so the paper itself is laid on its long side.
        With PrintPreviewDialog1.Document.DefaultPageSettings
            ' Swapping the sides keeps the paper name. For example, 827x1169 becomes 1169x827, and
            ' a paper that is already wide stays the same.
            .PaperSize = New System.Drawing.Printing.PaperSize(.PaperSize.PaperName, Math.Max(.PaperSize.Width, .PaperSize.Height), Math.Min(.PaperSize.Width, .PaperSize.Height))
        End With
        PrintPreviewDialog1.Width = Me.Width
        PrintPreviewDialog1.Height = Me.Height
        PrintPreviewDialog1.Top = Me.Top
        PrintPreviewDialog1.Left = Me.Left

        PrintPreviewDialog1.ShowDialog()
        DiagrLab.Style.BackColor = Color.WhiteSmoke
    End Sub

End Class
