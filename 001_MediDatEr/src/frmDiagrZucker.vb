' Plots the glucose readings, or HbA1c readings when diagrDiab is set, from
' frmMediDatErf.tabZuckDiagr as a C1Chart diagram, and lets the user restyle, print, export and
' keep its look. On load, the dates in grid column 1 and the values in column 3 are copied into d
' and zuWert. EinstellungenLesen then restores the settings stored in DiagrZucker.txt under
' PfadUser and calls ZuckerWerte, which builds the single data series, the x-axis date labels and
' one value label per point. The other handlers change chart type, label placement, 3D view,
' colours and reference bands on that built chart. zeilen, xPostext, xRotation and the three 3D
' fields are shared by the settings reader, the settings writer and the chart builders, and the
' writer must emit values in exactly the order the reader reads them.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.IO

Imports C1.Win.C1Chart
Imports C1.Win.C1FlexGrid


Public Class frmDiagrZucker
    Private printPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' Plotted values; index 0 holds grid row 1. Load re-dimensions it so its upper bound equals
    ''' the grid's last row index.
    ''' </summary>
    Dim zuWert(1) As Double
    ''' <summary>
    ''' One short-date string per point, used by ZuckerWerte as the x-axis label when there are 40
    ''' points or fewer.
    ''' </summary>
    Dim d() As String
    ''' <summary>
    ''' Label rotation in degrees (0, 90, 180 or 270). It is persisted in the settings file and
    ''' mapped back to a RotationEnum value in EinstellungenLesen.
    ''' </summary>
    Dim xRotation As Short = 0
    ''' <summary>
    ''' ComboBox2 index, used directly as the label Compass value. The ComboBox2 handler updates it,
    ''' the settings file stores it, and DiagramTyp reapplies it for area and bar charts.
    ''' </summary>
    Dim xPostext As Short = 10
    ''' <summary>
    ''' The 3D depth, elevation and rotation defaults; EinstellungenLesen overwrites them first from
    ''' the numeric controls and then from the settings file.
    ''' </summary>
    Dim xDepth As Short = 5
    Dim xElevation As Short = 10
    Dim xHorizSchat As Short = 10
    ''' <summary>
    ''' Number of plotted points, set from AnzMessw in Load. It sizes the point arrays, the x-axis
    ''' maximum and the width of every reference band.
    ''' </summary>
    Dim zeilen As Integer = 11   'AnzMessw  --Prozedur frmDiagrZucker_Load


    ''' <summary>
    ''' Prints the chart on a single page inside the margin bounds; HasMorePages is left at its
    ''' default, so no second page follows. The width is capped at the chart's own width, and the
    ''' height follows the chart's aspect ratio rather than the margin height.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, _
        ByVal ev As PrintPageEventArgs) Handles PrintDocument.PrintPage

        Dim pWidth As Integer
        Dim pHeight As Integer
        Dim pMargin As Integer = 5
        Dim pLeft As Integer
        Dim pTop As Integer


        pLeft = ev.MarginBounds.Left
        pTop = ev.MarginBounds.Top
        pWidth = ev.MarginBounds.Width
        pHeight = ev.MarginBounds.Height

        If pWidth > Diagr.Width Then
            pWidth = Diagr.Width
        End If

        ' Integer times Double, rounded on assignment. Example: margin width 650 and a chart of
        ' 800 x 400 give pWidth 650 and pHeight 650 * 0.5 = 325.
        pHeight = pWidth * (Diagr.Height / Diagr.Width)

        ' pMargin is taken off both sides, so the example above draws a 645 x 320 rectangle at the
        ' top-left margin corner.
        Diagr.Draw(ev.Graphics, New Rectangle(pLeft, pTop, pWidth - pMargin, pHeight - pMargin))

    End Sub


    Private Sub frmDiagrZucker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The diagram opens exactly over the main form, at the same size and position.
        Me.Width = frmMediDatErf.Width
        Me.Height = frmMediDatErf.Height
        Me.Left = frmMediDatErf.Left
        Me.Top = frmMediDatErf.Top

        ' The four buttons draw glucose-specific bands and lines in mg/dl, so they are hidden for
        ' the HbA1c view.
        If diagrDiab Then     'für Diagr aus Diabetes aufgerufen
            btnNormBereich.Visible = False
            btnOptBereich.Visible = False
            Button2.Visible = False
            Button3.Visible = False
        End If

        Dim x As Short
        ' This is the grid's last row index; row 0 is not read, so the arrays get one slot more
        ' than the rows read.
        Dim zeiZucker As Integer = frmMediDatErf.tabZuckDiagr.Rows.Count - 1
        ReDim zuWert(zeiZucker)
        ReDim d(zeiZucker)
        Dim db As Date
        Dim zm As Integer
        With frmMediDatErf.tabZuckDiagr
            ' Rows 1 to AnzMessw are read, not the grid's row count. AnzMessw must therefore not
            ' exceed zeiZucker, or the grid reads or array writes go out of range.
            zm = AnzMessw
            zeilen = zm
            For x = 1 To zm
                ' The time part is removed by converting to a short-date string and back. The date
                ' is then stored in d as a string in the current culture.
                db = CDate(.GetData(x, 1))
                db = CDate(db.ToShortDateString)
                d(x - 1) = CDate(db)
            Next
            For x = 1 To zm
                zuWert(x - 1) = CDbl(.GetData(x, 3))   ' In Spalte 3 steht der zu zeichnende Wert 
            Next
        End With

        ' Index 0 selects the line chart; setting it raises the handler that runs DiagramTyp
        ' before the settings are read.
        ComboBox1.SelectedIndex = 0
        ' Index 10 is the entry marked Automatisch. Whenever the ComboBox2 handler gets past its
        ' empty-label check, it disables the offset and font size controls for this index.
        ComboBox2.SelectedIndex = 10     'Automatisch
        ' Restores the stored settings and builds the series and labels through ZuckerWerte, so
        ' the code below runs on a complete chart.
        EinstellungenLesen()

        Diagr.ChartArea.AxisY.AutoMin = True
        ' Reapplies the font size now that the value labels exist, since the handler returns early
        ' when there are none.
        Call updFSize_ValueChanged(Nothing, Nothing)

        'Drucker soll gleich im Diagrammfenster aufgelistet sein
        GetInstalledPrinters()

    End Sub

    ''' <summary>
    ''' Reapplies chart type, label placement, font size, legend visibility and the 3D angles from
    ''' the current control values. Rotation is taken from lblHorizSchat.
    ''' </summary>
    Private Sub SetupTheChart()
        DiagramTyp()
        Call ComboBox2_SelectedIndexChanged(Nothing, Nothing)
        Call updFSize_ValueChanged(Nothing, Nothing)

        Diagr.Legend.Visible = mnuLegendeOnOff.Checked

        With Diagr.ChartArea
            .PlotArea.View3D.Depth = Convert.ToInt32(lblDepth.Value)
            .PlotArea.View3D.Rotation = Convert.ToInt32(lblHorizSchat.Value)
            .PlotArea.View3D.Elevation = Convert.ToInt32(lblElevation.Value) ' Raise the chart.
        End With

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Rebuilds the chart type and axis range whenever the chart type selection changes.
        If Diagr.ChartLabels.LabelsCollection.Count >= 0 Then
            Call DiagramTyp()
        End If
    End Sub

    ''' <summary>
    ''' Index 0 gives a line chart, 1 a stacked area chart and 2 cylinder bars; any other state
    ''' falls back to lines. Setting ComboBox2 here raises its handler, which also rewrites
    ''' xPostext.
    ''' </summary>
    Private Sub DiagramTyp()
        If ComboBox1.SelectedIndex >= 0 Then
            Select Case ComboBox1.SelectedIndex
                Case 0  '"Linien"
                    Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.XYPlot
                    Diagr.ChartGroups(0).Use3D = False
                    ' Because the ComboBox2 handler stores the index in xPostext, switching to
                    ' lines and then to bars places the bar labels at index 0 as well.
                    ComboBox2.SelectedIndex = 0  'Text oben
                    updLineDicke.Enabled = True
                Case 1   'Area
                    Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Area
                    Diagr.ChartGroups(0).Use3D = chk3D.Checked
                    Diagr.ChartGroups(0).Stacked = True
                    ' Reassigning the stored position re-raises the ComboBox2 handler, which
                    ' writes the same value back into xPostext.
                    ComboBox2.SelectedIndex = xPostext
                    ' Setting these numeric controls raises their own handlers, so the 3D depth
                    ' and the label offsets change together with the type.
                    lblDepth.Value = xDepth  '5
                    updAbstand.Value = 6
                    updLineDicke.Enabled = False
                Case 2  '"Zylinder / Balken"
                    Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar
                    Diagr.ChartGroups(0).Bar.Appearance = BarAppearanceEnum.Cylinder
                    Diagr.ChartGroups(0).Bar.ClusterWidth = 50
                    Diagr.ChartGroups(0).Stacked = False
                    Diagr.ChartGroups(0).Use3D = chk3D.Checked  '= Anzeige3D
                    lblDepth.Value = xDepth  '5
                    lblElevation.Value = xElevation
                    updAbstand.Value = 3
                    ComboBox2.SelectedIndex = xPostext
                    updLineDicke.Enabled = False
            End Select
        Else   'Anzeige linien kein Schatten
            Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.XYPlot
            Diagr.ChartGroups(0).Use3D = False
            ComboBox2.SelectedIndex = 0
            updLineDicke.Enabled = True
        End If

        ' Bars get a half unit of extra room so the last bar is not cut at the edge. Example: with
        ' zeilen 11, bars span 0.5 to 11.5 and lines span 0.5 to 11.
        With Diagr.ChartArea.AxisX
            If Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then   '= Zylinder
                .Max = zeilen + 0.5
            Else
                .Max = zeilen
            End If
            .Min = 0.5
        End With
    End Sub

    ''' <summary>
    ''' Applies the mnuTextAlle check state to every value label except those whose text is exactly
    ''' "0", which keep their current visibility.
    ''' </summary>
    Private Sub TextEinblenden()
        Dim x As Integer
        For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            If Diagr.ChartLabels(x).Text <> "0" Then
                Diagr.ChartLabels(x).Visible = mnuTextAlle.Checked  'Einzelwerte, die normalerweise nicht gezeigt werden sollen eingeblendet
            End If
        Next
    End Sub

    Private Sub updFSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updFSize.ValueChanged
        ' Before ZuckerWerte has created labels, this handler does nothing.
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        'ChartLabels sind die einzelnen Wert-Beschriftungsfelder.
        Dim i As Integer

        'Font ändern

        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            ' The size applies to the default label style, which covers all value labels;
            ' updFSize.Value is a Decimal and is converted to the font size.
            Diagr.ChartLabels.DefaultLabelStyle.Font = New Font("Tahoma", updFSize.Value)
        Next

    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        Diagr.ShowProperties()
    End Sub

    ''' <summary>
    ''' Moves every value label to the position chosen in the list and remembers that choice in
    ''' xPostext. If no labels exist yet, it returns before storing, so a choice made at that point
    ''' is not remembered.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        'ChartLabels sind die einzelnen Wert-Beschriftungsfelder.
        Dim i As Integer

        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            ' The list index is assigned directly as the Compass value, so the list entries must
            ' stay in the same order as that enumeration.
            Diagr.ChartLabels(i).Compass = ComboBox2.SelectedIndex
        Next

        ' Index 10 (Automatisch) places labels automatically, so the manual offset and font size
        ' controls are switched off.
        If ComboBox2.SelectedIndex = 10 Then
            updAbstand.Enabled = False
            updFSize.Enabled = False
        Else
            updAbstand.Enabled = True
            updFSize.Enabled = True
        End If
        xPostext = CShort(Me.ComboBox2.SelectedIndex)

    End Sub
    Private Sub lblRotation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHorizSchat.ValueChanged
        ' The control named lblHorizSchat drives the 3D rotation; SetupTheChart, chk3D and
        ' EinstellungenLesen map it the same way.
        Diagr.ChartArea.PlotArea.View3D.Rotation = Convert.ToInt32(lblHorizSchat.Value)
    End Sub

    Private Sub lblElevation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblElevation.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Elevation = Convert.ToInt32(lblElevation.Value)
    End Sub

    Private Sub lblDepth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDepth.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Depth = Convert.ToInt32(lblDepth.Value)
    End Sub

    Private Sub updAbstand_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAbstand.ValueChanged
        ' The offset is the label's distance from its point; it applies only to labels that
        ' already exist.
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        'ChartLabels sind die einzelnen Wert-Beschriftungsfelder.
        Dim i As Integer
        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            Diagr.ChartLabels(i).Offset = Convert.ToInt32(updAbstand.Value)
        Next
    End Sub

    Private Sub StandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        ' Each of the following menu items switches the chart to one predefined colour scheme; the
        ' choice is not saved in the settings file.
        Diagr.ColorGeneration = ColorGeneration.Standard
    End Sub

    Private Sub OfficeToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Office
    End Sub

    Private Sub UrbanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrbanToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Urban
    End Sub

    Private Sub SolsticeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolsticeToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Solstice
    End Sub

    Private Sub TechnikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnikToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Technic
    End Sub

    Private Sub PaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaperToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Paper
    End Sub

    Private Sub OrielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrielToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Oriel
    End Sub

    Private Sub OriginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OriginToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Origin
    End Sub

    Private Sub OpulentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpulentToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Opulent
    End Sub

    Private Sub ModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.[Module]
    End Sub

    Private Sub MetroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Metro
    End Sub

    Private Sub MedianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedianToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Median
    End Sub

    Private Sub ApexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApexToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Apex
    End Sub

    Private Sub SpeichernAlsBMPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernAlsBMPToolStripMenuItem.Click
        Call saveImageAs()
    End Sub

    Private Sub KopiereBMPInZwischenspeicherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopiereBMPInZwischenspeicherToolStripMenuItem.Click
        ' Uses the SaveImage overload that takes only a format and no file name; the menu item
        ' offers it as the copy to the clipboard.
        Diagr.SaveImage(ImageFormat.Bmp)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Closing through this menu item does not save the settings; only btnClose does.
        Me.Close()
    End Sub



    Private Sub mnuPrintDiagr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintDiagr.Click

        ' Prints on white, and the on-screen WhiteSmoke background comes back after the modal
        ' preview closes.
        Diagr.Style.BackColor = Color.White
        ' Mono's preview lays each page out as the paper size stands and leaves Landscape out (the
        ' landscape-wide chart was cut on a portrait page), so the paper itself is laid on its long side.
        With PrintPreviewDialog1.Document.DefaultPageSettings
            ' Swaps the paper dimensions so the width is always the longer side; for example, 850
            ' x 1100 becomes 1100 x 850.
            .PaperSize = New System.Drawing.Printing.PaperSize(.PaperSize.PaperName, Math.Max(.PaperSize.Width, .PaperSize.Height), Math.Min(.PaperSize.Width, .PaperSize.Height))
        End With
        ' The preview window opens over this form at the same size.
        PrintPreviewDialog1.Width = Me.Width
        PrintPreviewDialog1.Height = Me.Height
        PrintPreviewDialog1.Top = Me.Top
        PrintPreviewDialog1.Left = Me.Left
        PrintPreviewDialog1.ShowDialog()
        Diagr.Style.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub FarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbeToolStripMenuItem.Click
        ' The three shading options take effect only while the chart is drawn in 3D.
        Diagr.ChartArea.PlotArea.View3D.Shading = C1.Win.C1Chart.ShadingEnum.ColorLight
    End Sub

    Private Sub MusterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusterToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = C1.Win.C1Chart.ShadingEnum.ColorDark
    End Sub

    Private Sub OhneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OhneToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = C1.Win.C1Chart.ShadingEnum.None
    End Sub

    ''' <summary>
    ''' Applies the 3D angles and switches 3D on or off. Checked already holds the new state when
    ''' MouseClick runs; toggling with the keyboard changes Checked without running this handler.
    ''' </summary>
    Private Sub chk3D_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chk3D.MouseClick
        With Me.Diagr
            .ChartArea.PlotArea.View3D.Depth = Convert.ToInt32(lblDepth.Value)
            .ChartArea.PlotArea.View3D.Rotation = Convert.ToInt32(lblHorizSchat.Value)
            .ChartArea.PlotArea.View3D.Elevation = Convert.ToInt32(lblElevation.Value)
            .ChartGroups(0).Use3D = chk3D.Checked
            Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
        End With

        If chk3D.Checked = False Then
            ' The caption names the mode the next click will switch to, not the current one.
            chk3D.Text = "Anzeige 3D"
        Else
            chk3D.Text = "Anzeige 2D"
        End If
    End Sub
    Private Sub TextObenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextObenToolStripMenuItem.Click
        ' The four position menu items each pick a fixed ComboBox2 index (0, 4, 2 or 6), and its
        ' handler moves the labels. Each item clears the other three checks so they behave as a
        ' group.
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
    ''' Lets the user pick a file and a format, then writes the chart at its on-screen size. The
    ''' default file name depends on whether the HbA1c view is shown.
    ''' </summary>
    Public Sub saveImageAs()
        Dim strDateiname As String

        Dim dlg As New SaveFileDialog()

        If diagrDiab Then     'für Diagr aus Diabetes aufgerufen
            strDateiname = "HbA1c-Werte"
        Else
            strDateiname = "Blutzuckerwerte"
        End If


        ' The order of the filter entries must match the cases in getImageFormatFromDlg, because
        ' the selected FilterIndex is mapped by position.
        dlg.Filter = "Bitmap (*.bmp)|*.bmp|" & _
            "EMF Enhanced Metafile Format (*.emf)|*.emf|" & _
            "Graphics Interchange Format (*.gif)|*.gif|" & _
            "Joint Photographic Experts Group (*.jpg)|*.jpg|" & _
            "W3C Portable Network Graphics (*.png)|*.png"
        dlg.DefaultExt = "bmp"
        dlg.FileName = strDateiname
        dlg.OverwritePrompt = True
        dlg.CheckPathExists = True
        dlg.RestoreDirectory = False
        dlg.ValidateNames = True

        If dlg.ShowDialog(Me) = DialogResult.OK Then
            Dim selectedFile As String = dlg.FileName
            ' The format follows the chosen filter entry, not the extension typed; a name ending
            ' in .png saved with the first filter is still written as a bitmap.
            Diagr.SaveImage(dlg.FileName, getImageFormatFromDlg(dlg.FilterIndex), getSize())
            MessageBox.Show("Diagramm unter " & vbCrLf & selectedFile & vbCrLf & "gespeichert!")
        End If
    End Sub
    ''' <summary>
    ''' Maps the dialog's 1-based FilterIndex to a format; for example, 4 gives Jpeg, and any index
    ''' outside 1 to 5 gives Bmp.
    ''' </summary>
    Private Function getImageFormatFromDlg(ByVal index As Integer) As ImageFormat
        Select Case index
            Case 1
                Return ImageFormat.Bmp
            Case 2
                Return ImageFormat.Emf
            Case 3
                Return ImageFormat.Gif
            Case 4
                Return ImageFormat.Jpeg
            Case 5
                Return ImageFormat.Png
            Case Else
                Return ImageFormat.Bmp
        End Select
    End Function

    ''' <summary>
    ''' Converts the chart's width and height to text and parses them back as integers. If parsing
    ''' fails, the result is Size.Empty.
    ''' </summary>
    Public Function getSize() As Size
        Dim parseResult As Size = Size.Empty
        Try
            parseResult.Width = Int32.Parse(Diagr.Width)
            parseResult.Height = Int32.Parse(Diagr.Height)
        Catch
            parseResult = Size.Empty
        End Try
        Return parseResult
    End Function

    Private Sub RotationText0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText0.Click
        ' The three other rotation items below do the same with 90, 180 and 270. xRotation keeps
        ' the angle in degrees so that EinstellungenLesen can map it back to the enum.
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = 0
        xRotation = CShort(0)
        Me.RotationText90.Checked = False
        Me.RotationText180.Checked = False
        Me.RotationText270.Checked = False
    End Sub

    Private Sub RotationText90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText90.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotation90
        xRotation = CShort(90)
        Me.RotationText0.Checked = False
        Me.RotationText180.Checked = False
        Me.RotationText270.Checked = False
    End Sub
    Private Sub RotationText180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText180.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotation180
        xRotation = CShort(180)
        Me.RotationText90.Checked = False
        Me.RotationText0.Checked = False
        Me.RotationText270.Checked = False
    End Sub
    Private Sub RotationText270_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationText270.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotation270
        xRotation = CShort(270)
        Me.RotationText90.Checked = False
        Me.RotationText180.Checked = False
        Me.RotationText0.Checked = False
    End Sub

    Private Sub mnuTextAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextAlle.Click
        Call TextEinblenden()
    End Sub

    ''' <summary>
    ''' Takes defaults from the current controls, overwrites them with the 18 values from
    ''' DiagrZucker.txt when that file exists, and then applies them. ComboBox1 is set before
    ''' ZuckerWerte so the axis range matches the chart type, and ComboBox2 after it so the label
    ''' positions reach labels that exist.
    ''' </summary>
    Public Sub EinstellungenLesen()
        Dim xFFN As Integer    'Freefile Nummer
        Dim xAbstd As Short
        Dim xDicke As Short
        Dim xTextFe As Short
        Dim xDRtype As Short
        Dim xAnzeige As Boolean
        Dim xRahmen As Boolean
        Dim xLegende As Boolean
        Dim xWert As String
        Dim xWeite As Boolean   'Linien
        Dim xFarbblk As Boolean
        Dim xFulbalk As Boolean
        Dim xNix As Integer
        Dim xText As String


        xAbstd = CShort(updAbstand.Value)
        xTextFe = CShort(updFSize.Value)
        xDRtype = CShort(ComboBox1.SelectedIndex)
        xRahmen = mnuRahmen.Checked
        xDicke = CShort(updLineDicke.Value)
        xLegende = Diagr.Legend.Visible
        ' A Boolean stored in a String gives "True" or "False", which converts back when assigned
        ' to mnuSaveOpt.Checked.
        xWert = mnuSaveOpt.Checked  'Option Optionen speichern

        xAnzeige = False
        xFarbblk = False
        xWeite = False
        xFulbalk = False
        xNix = 0
        xText = 0

        ' Without a settings file, the 3D fields keep the values the designer gave the numeric
        ' controls.
        xDepth = CShort(lblDepth.Value)
        xElevation = CShort(lblElevation.Value)
        xHorizSchat = CShort(lblHorizSchat.Value)

        Try
            ' datName is built by plain concatenation, so PfadUser must end with a path separator.
            System.IO.Directory.SetCurrentDirectory(PfadUser)
            Dim datName As String = PfadUser & "DiagrZucker.txt"
            If My.Computer.FileSystem.FileExists(datName) Then

                ' The read-only flag is cleared first, so the same file can later be opened for
                ' output by SchreibeEinstellungen.
                Dim attributes As Int16 = CType(IO.File.GetAttributes(datName), Int16)
                If ((attributes And CShort(IO.FileAttributes.ReadOnly)) <> 0) Then
                    IO.File.SetAttributes(datName, FileAttribute.Normal)
                End If
                ' Input reads the values in the order SchreibeEinstellungen writes them. Adding,
                ' removing or reordering a value on one side shifts every later value on the
                ' other.
                xFFN = FreeFile()
                FileOpen(xFFN, datName, OpenMode.Input)
                Input(xFFN, xDepth)
                Input(xFFN, xElevation)
                Input(xFFN, xHorizSchat)
                Input(xFFN, xAbstd)
                Input(xFFN, xTextFe)
                Input(xFFN, xDRtype)
                Input(xFFN, xPostext)
                Input(xFFN, xRahmen)
                Input(xFFN, xLegende)
                Input(xFFN, xWert)
                Input(xFFN, xAnzeige)
                Input(xFFN, xRotation)
                Input(xFFN, xFarbblk)
                Input(xFFN, xDicke)
                Input(xFFN, xWeite)
                Input(xFFN, xFulbalk)
                Input(xFFN, xNix)
                Input(xFFN, xText)
                FileClose(xFFN)
            End If

        Catch ex As Exception
            ' Values read before the failure are kept, and the rest keep the defaults taken from
            ' the controls.
            MessageBox.Show("Fehler beim lesen der Einstellungen")
            FileClose(xFFN)
        End Try

        ' This selection raises DiagramTyp, which can change ComboBox2, lblDepth and updAbstand
        ' before the lines below set them again.
        ComboBox1.SelectedIndex = xDRtype
        lblDepth.Value = xDepth
        lblElevation.Value = xElevation
        lblHorizSchat.Value = xHorizSchat
        mnuRahmen.Checked = xRahmen
        ' Called after the chart type is set and before ComboBox2, so that the value labels exist
        ' when the position handler runs.
        Call ZuckerWerte()
        ComboBox2.SelectedIndex = xPostext
        Diagr.Legend.Visible = xLegende
        mnuLegendeOnOff.Checked = xLegende
        mnuSaveOpt.Checked = xWert
        updAbstand.Value = xAbstd
        ' Setting Checked in code does not raise chk3D_MouseClick, so the same 3D setup is
        ' repeated below.
        chk3D.Checked = xAnzeige


        If xAnzeige = True Then
            chk3D.Text = "Anzeige 2D"

            Diagr.ChartArea.PlotArea.View3D.Depth = Convert.ToInt32(lblDepth.Value)
            Diagr.ChartArea.PlotArea.View3D.Rotation = Convert.ToInt32(lblHorizSchat.Value)
            Diagr.ChartArea.PlotArea.View3D.Elevation = Convert.ToInt32(lblElevation.Value)
            Diagr.ChartGroups(0).Use3D = chk3D.Checked
            Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
        Else
            chk3D.Text = "Anzeige 3D"
        End If

        ' A stored angle other than these four leaves the label rotation unchanged.
        Select Case xRotation
            Case 0
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotation0
            Case 90
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotation90
            Case 180
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotation180
            Case 270
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotation270
        End Select

        ' The 13th stored value replaces the state set from the 8th; the writer stores the
        ' mnuRahmen state in both slots.
        mnuRahmen.Checked = xFarbblk
        Diagr.ChartGroups.Group0.ShowOutline = xFarbblk
        updFSize.Value = xTextFe
        ' Overrides the thickness of 2 that ZuckerWerte set; the handler applies it to every
        ' series.
        updLineDicke.Value = xDicke

        ' Area charts are always drawn stacked; the stacked state itself is not read from the
        ' settings.
        If ComboBox1.SelectedIndex = 1 Then
            Diagr.ChartGroups(0).Stacked = True   'bei Area wird in den Einstellungen nichts eingestellt
            chkStacked.Checked = True
        End If

    End Sub
    'mnuSaveOpt checked
    Private Sub SchreibeEinstellungen()
        ' Writes 18 values, one per line, in the order EinstellungenLesen reads them. Slots 15 to
        ' 17 always receive fixed values, and the three 3D fields are refreshed from the controls
        ' first.
        Dim ffn As Integer
        Dim nAbstd As Integer
        Dim nFreptext As Boolean
        Dim nDicke As Short
        Dim nTextFe As Integer
        Dim nDRtype As Short
        Dim nGestapelt As Boolean
        Dim nAnzeige As Boolean
        Dim nRahmen As Boolean
        Dim nLegende As Boolean
        Dim xWert As String
        Dim nFarbblk As Boolean
        Dim nNix As Integer
        Dim nText As String


        nAbstd = CInt(updAbstand.Value)
        nTextFe = CInt(updFSize.Value)
        nDRtype = CShort(ComboBox1.SelectedIndex)
        nRahmen = mnuRahmen.Checked
        nDicke = CShort(updLineDicke.Value)
        nLegende = Diagr.Legend.Visible
        ' The Boolean check state becomes "True" or "False" in this String.
        xWert = mnuSaveOpt.Checked
        nAnzeige = chk3D.Checked
        nFarbblk = mnuRahmen.Checked


        nFreptext = False        'Linien-
        nGestapelt = False
        nNix = 0
        nText = "Frei"
        xDepth = CShort(lblDepth.Value)
        xElevation = CShort(lblElevation.Value)
        xHorizSchat = CShort(lblHorizSchat.Value)


        Dim attributes As Int16
        ' This call runs before the Try, so a failure here is not caught by this method.
        System.IO.Directory.SetCurrentDirectory(PfadUser)
        Try
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrZucker.txt") Then

                ' The relative file name resolves against PfadUser, which was made the current
                ' directory above.
                attributes = CType(IO.File.GetAttributes("DiagrZucker.txt"), Int16)
                If ((attributes And CShort(IO.FileAttributes.ReadOnly)) <> 0) Then
                    IO.File.SetAttributes("DiagrZucker.txt", FileAttribute.Normal)
                End If
            End If
            ffn = FreeFile()
            ' OpenMode.Output creates the file or replaces its contents.
            FileOpen(ffn, "DiagrZucker.txt", OpenMode.Output)
            ' WriteLine quotes strings and writes Booleans as #TRUE# or #FALSE#, the form Input
            ' reads back.
            WriteLine(ffn, xDepth)
            WriteLine(ffn, xElevation)
            WriteLine(ffn, xHorizSchat)
            WriteLine(ffn, nAbstd)
            WriteLine(ffn, nTextFe)
            WriteLine(ffn, nDRtype)
            WriteLine(ffn, xPostext)
            WriteLine(ffn, nRahmen)
            WriteLine(ffn, nLegende)
            WriteLine(ffn, xWert)
            WriteLine(ffn, nAnzeige)
            WriteLine(ffn, xRotation)
            WriteLine(ffn, nFarbblk)
            WriteLine(ffn, nDicke)
            WriteLine(ffn, nFreptext)
            WriteLine(ffn, nGestapelt)
            WriteLine(ffn, nNix)
            WriteLine(ffn, nText)
            FileClose(ffn)
        Catch ex As Exception
            MessageBox.Show("Fehler beim speichern der Einstellungen!")
            FileClose(ffn)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the saved settings file, clearing the read-only flag first; a read-only file cannot
    ''' be deleted.
    ''' </summary>
    Private Sub mnuResetEinst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetEinst.Click
        Try
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrZucker.txt") Then
                ' A read-only file cannot be deleted, so the flag is cleared first.
                Dim attributes As Int16 = CType(IO.File.GetAttributes(PfadUser & "DiagrZucker.txt"), Int16)
                If ((attributes And CShort(IO.FileAttributes.ReadOnly)) <> 0) Then
                    IO.File.SetAttributes(PfadUser & "DiagrZucker.txt", FileAttribute.Normal)
                End If
                Kill(PfadUser & "DiagrZucker.txt")
                MessageBox.Show("Die gespeicherten Einstellungen wurden gelöscht. Starten Sie jetzt die Diagrammansicht neu")
                ' Unchecking the option stops btnClose from writing the file again straight away;
                ' the defaults only take effect once the diagram is reopened.
                mnuSaveOpt.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Einstellungen!")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the whole chart from zuWert, d and zeilen: header with averages, one series, x-axis
    ''' labels, one value label per point and the footer. Any reference band that was shown is
    ''' removed.
    ''' </summary>
    Private Sub ZuckerWerte()
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()   'Zonen löschen
        btnMax.Visible = True

        Dim i As Integer
        Dim chrtGrp As C1.Win.C1Chart.ChartData
        Dim chrtDaSe As C1.Win.C1Chart.ChartDataSeries
        ' Both arrays have zeilen elements (upper bound zeilen - 1) and are filled from zuWert(0)
        ' to zuWert(zeilen - 1).
        Dim x1(zeilen - 1) As Double
        Dim xwrt(zeilen - 1) As Double
        ' The "Standard" format gives two decimals with group separators in the current culture;
        ' for example, 123.456 becomes 123.46.
        duU = Format(duU, "Standard")
        duUAusw = Format(duUAusw, "Standard")



        If diagrDiab Then     'für Diagr aus Diabetes aufgerufen
            ' An average for the selection of 0 shows only the overall average.
            If duUAusw = 0 Then
                Diagr.Header.Text = "HbA1c-Werte    Durchschnittswert: " & duU & " % "
            Else
                Diagr.Header.Text = "HbA1c-Werte    Durchschnittswert alle: " & duU & " %  (Durchschnittswert nur Auswahl: " & duUAusw & " %) "
            End If

        Else

            If duUAusw = 0 Then
                Diagr.Header.Text = "BLUTZUCKERWERTE    Durchschnittswert: " & duU & " mg/dl"
            Else
                Diagr.Header.Text = "BLUTZUCKERWERTE    Durchschnittswert alle: " & duU & " mg/dl" & "    (Durchschnittswert nur Auswahl: " & duUAusw & " mg/dl) "
            End If

        End If


        Diagr.ChartArea.AxisY.AutoMin = True
        chrtGrp = Diagr.ChartGroups(0).ChartData
        ' Clearing the list first leaves exactly one series, at index 0, which the labels and the
        ' loop below refer to.
        chrtGrp.SeriesList.Clear()
        chrtDaSe = chrtGrp.SeriesList.AddNewSeries()

        If diagrDiab Then     'für Diagr aus Diabetes aufgerufen
            chrtDaSe.Label = "HbA1c-Wert"
        Else
            chrtDaSe.Label = "BLUTZUCKERWERT"
        End If


        ' EinstellungenLesen later overwrites this thickness with the saved value.
        chrtDaSe.LineStyle.Thickness = 2
        updLineDicke.Value = 2
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False
        chrtDaSe.LineStyle.Color = Color.LightGreen

        ' Above 40 points, symbols are left out to keep the line readable.
        If zeilen > 40 Then          'Gegebenenfalls kein symbol einblenden wg. Übersicht
            chrtDaSe.SymbolStyle.Shape = SymbolShapeEnum.None
        Else
            chrtDaSe.SymbolStyle.Shape = SymbolShapeEnum.Diamond
            chrtDaSe.SymbolStyle.Size = 10
            chrtDaSe.SymbolStyle.Color = Color.LightGreen
            chrtDaSe.SymbolStyle.OutlineColor = Color.Green
        End If


        With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList.Item(0)

            ' The last point has x = zeilen, which lies within the axis maximum set
            ' below (zeilen or zeilen + 0.5).
            For i = 0 To zeilen - 1              'Zeilen sind Anzahl der Diagramm - Messwerte
                ' Points sit at x = 1 to zeilen. The axis minimum of 0.5 and the maximum of zeilen
                ' or zeilen + 0.5 leave half a unit at each end.
                x1(i) = i + 1
                xwrt(i) = zuWert(i)              'Blutzuckerwerte in Spalte 3 
            Next
            .X.CopyDataIn(x1)
            .Y.CopyDataIn(xwrt)
        End With

        With Diagr.ChartArea.AxisX                      'Zeitachse
            If Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then   '= Zylinder
                .Max = zeilen + 0.5
            Else
                .Max = zeilen
            End If
            .Min = 0.5
            .AnnoMethod = AnnotationMethodEnum.ValueLabels
            .Font = New Font("Tahoma", 7)
            ' Above 40 points, a single axis title is shown; otherwise each x position is labelled
            ' with its date, rotated by 45 degrees.
            If zeilen > 40 Then
                If diagrDiab Then
                    .Text = "Messwerte in %"
                Else
                    .Text = "Messwerte in mg/dl"
                End If
                .Thickness = 1                   'Beschriftung
            Else
                .AnnoMethod = AnnotationMethodEnum.ValueLabels
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45   'Winkel RotationLabel
                .ValueLabels.Clear()
                For i = 0 To zeilen - 1
                    .ValueLabels.Add(i + 1, d(i))
                Next
            End If
        End With


        ' The labels are removed and rebuilt, one per point, attached by point index.
        Diagr.ChartLabels.LabelsCollection.RemoveAll()    'Textfeld aufräumen
        Dim nth As Double
        ' Thins the label text to every nth point. Math.Round rounds halves to even: 100 points
        ' give 2.5, which becomes 2; 110 give 2.75, which becomes 3; 50 give 1.25, which becomes
        ' 1, so all labels get text.
        If zeilen > 40 Then
            nth = zeilen / 40
            nth = Math.Round(nth)
        Else
            nth = 1
        End If
        Dim n As Integer = 0 'nur jeden n.ten Punkt anzeigen, damit die Werte noch lesbar bleiben


        For i = 0 To zeilen - 1
            Dim lbl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            With lbl.AttachMethodData
                If nth > 1 Then
                    ' With nth = 3, the counter reaches 3 at i = 2, 5, 8 and so on; only those
                    ' labels get text, and the counter then restarts.
                    n += 1
                    If n = nth Then
                        lbl.Text = CStr(zuWert(i))
                        n = 0
                    End If
                Else

                    lbl.Text = CStr(zuWert(i))
                End If

                ' The labels take their position from xPostext, which EinstellungenLesen has
                ' already loaded when it calls this method.
                lbl.Compass = xPostext
                lbl.Offset = 5
                lbl.Connected = True
                lbl.AttachMethod = AttachMethodEnum.DataIndex
                .GroupIndex = 0
                .SeriesIndex = 0
                .PointIndex = i
            End With
        Next

        If diagrDiab Then     'für Diagr aus Diabetes aufgerufen
            Diagr.Footer.Text = "HbA1c-Wert:  " & nBenutzer
        Else
            Diagr.Footer.Text = "BLUTZUCKERWERTE:  " & nBenutzer
        End If


        ' Applies the mnuTextAlle check state to the new labels.
        Call TextEinblenden()  'Zuweisung oben
        chkStacked.Enabled = False  'Werte nur ein Block
        btnOptBereich.Enabled = True
        btnNormBereich.Enabled = True

    End Sub

    Private Sub btnMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMax.Click
        ' Clearing first keeps repeated clicks from stacking styles.
        Diagr.ChartGroups(0).ChartData.PointStylesList.Clear()  'Max-Wert aufräumen
        Dim pstStlMax As PointStyle
        Dim pstLstMax As PointStylesCollection = Diagr.ChartGroups(0).ChartData.PointStylesList
        pstStlMax = pstLstMax.AddNewPointStyle
        pstStlMax.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Dot
        pstStlMax.SymbolStyle.Color = Color.MistyRose
        pstStlMax.SymbolStyle.OutlineColor = Color.Red
        pstStlMax.SymbolStyle.OutlineWidth = 3
        pstStlMax.SymbolStyle.Size = 16
        ' Selection All applies this style to every point of the group.
        pstStlMax.Selection = PointStyleSelectionEnum.All
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The settings are saved only on this path, and only when mnuSaveOpt is checked.
        If mnuSaveOpt.Checked Then Call SchreibeEinstellungen() 'Option speichern
        Me.Close()
    End Sub

    Private Sub updLineDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLineDicke.ValueChanged
        ' Sets the chosen thickness on every series; it does nothing before ZuckerWerte has added
        ' a series.
        If Diagr.ChartGroups(0).ChartData.SeriesList.Count = 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To Diagr.ChartGroups(0).ChartData.SeriesList.Count - 1
            Diagr.ChartGroups(0).ChartData.SeriesList.Item(i).LineStyle.Thickness = Convert.ToInt32(updLineDicke.Value)
        Next
    End Sub
    ''' <summary>
    ''' Adds a shaded band from 70 to 140 on the value axis. FarExtent zeilen + 1 lies beyond the
    ''' x-axis maximum, so the band spans the whole plot.
    ''' </summary>
    Private Sub AlarmZoneOptU()
        Dim za As AlarmZone
        Dim zal As AlarmZonesCollection = Diagr.ChartArea.PlotArea.AlarmZones
        za = zal.AddNewZone

        If diagrDiab Then
            za.Name = "HbA1c-Wert"
        Else
            za.Name = "Blutzuckerwert"
        End If

        za.BackColor = Color.Honeydew
        za.Shape = AlarmZoneShapeEnum.Rectangle
        za.UpperExtent = 140    'Grenze Gelb
        za.LowerExtent = 70
        za.FarExtent = zeilen + 1
        za.NearExtent = 0
        za.Visible = True
    End Sub

    ''' <summary>
    ''' Same band as AlarmZoneOptU but from 70 to 99.
    ''' </summary>
    Private Sub AlarmZoneNormU()
        Dim za As AlarmZone
        Dim zal As AlarmZonesCollection = Diagr.ChartArea.PlotArea.AlarmZones
        za = zal.AddNewZone
        If diagrDiab Then
            za.Name = "HbA1c-Wert"
        Else
            za.Name = "Blutzuckerwert"
        End If
        za.BackColor = Color.Honeydew
        za.Shape = AlarmZoneShapeEnum.Rectangle
        za.UpperExtent = 99     'Nüchternblutzucker oder Nachessen
        za.LowerExtent = 70
        za.FarExtent = zeilen + 1
        za.NearExtent = 0
        za.Visible = True
    End Sub

    Private Sub btnOptBereich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBereich.Click
        ' Existing bands are removed first, so only one reference band is shown at a time.
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        Call AlarmZoneOptU()

        If diagrDiab Then
            Diagr.Footer.Text = "Normalwert ist 6,5 bis 7,5      (bei älteren Personen) 6,5 bis 8"
        Else
            Diagr.Footer.Text = "Normalwert (nüchtern) ist 70 bis 99      (nach dem Essen) bis 140"
        End If

    End Sub

    Private Sub btnNormBereich_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormBereich.Click
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        Call AlarmZoneNormU()

        If diagrDiab Then
            Diagr.Footer.Text = "Diagramm HbA1c-Werte:  " & nBenutzer & "                  Normalwert ist 6,5 bis 7,5  (bei älteren Personen) 6,5 bis 8"
        Else
            Diagr.Footer.Text = "Diagramm BLUTZUCKERWERTE:  " & nBenutzer & "     Normalwert ist  70 - 99 (nüchtern)"
        End If

    End Sub

    Private Sub btnNullWert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNullWert.Click
        ' Toggles the value axis between starting at 0 and starting at minU. If Min is anything
        ' other than 0, the first click sets it to 0.
        If Diagr.ChartArea.AxisY.Min = 0 Then
            Diagr.ChartArea.AxisY.Min = CDbl(minU)
        Else
            Diagr.ChartArea.AxisY.Min = 0
        End If
    End Sub

    Private Sub mnuLegendeOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegendeOnOff.Click
        Diagr.Legend.Visible = Not Diagr.Legend.Visible
    End Sub

    Private Sub mnuRahmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRahmen.Click
        Diagr.ChartGroups.Group0.ShowOutline = mnuRahmen.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each click adds a further red trend line for series 0, labelled with the placeholder
        ' text {#FORMULA}.
        Dim tl As New C1.Win.C1Chart.TrendLine()
        tl.SeriesIndex = 0
        tl.LineStyle.Color = Color.Red
        tl.LineStyle.Thickness = 2
        tl.Text = "{#FORMULA}"
        Diagr.ChartGroups(0).ChartData.TrendsList.Add(tl)
    End Sub

    ''' <summary>
    ''' Draws the 200 mg/dl limit as a one-unit red band from 199 to 200 and replaces any other
    ''' band.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        Dim za As AlarmZone
        Dim zal As AlarmZonesCollection = Diagr.ChartArea.PlotArea.AlarmZones
        za = zal.AddNewZone
        za.Name = "Blutzuckerwert"
        za.BackColor = Color.Red
        za.Shape = AlarmZoneShapeEnum.Rectangle
        za.UpperExtent = 200
        za.LowerExtent = 199
        za.FarExtent = zeilen + 1
        za.NearExtent = 0
        za.Visible = True
        Diagr.Footer.Text = "Diabetes mellitus liegt vor, wenn der Glukosespiegel nach dem Essen >200 mg/dl"
    End Sub

    ''' <summary>
    ''' Draws the 126 mg/dl limit as a one-unit red band from 125 to 126 and replaces any other
    ''' band.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        Dim za As AlarmZone
        Dim zal As AlarmZonesCollection = Diagr.ChartArea.PlotArea.AlarmZones
        za = zal.AddNewZone
        za.Name = "Blutzuckerwert"
        za.BackColor = Color.Red
        za.Shape = AlarmZoneShapeEnum.Rectangle
        za.UpperExtent = 126
        za.LowerExtent = 125
        za.FarExtent = zeilen + 1
        za.NearExtent = 0
        za.Visible = True
        Diagr.Footer.Text = "Diabetes mellitus liegt vor, wenn der Glukosespiegel nüchtern >126 mg/dl"
    End Sub

    Private Sub GetInstalledPrinters()
        ' Fills cmbDrucker once at load with every installed printer name.
        For Each PrinterName As String In PrinterSettings.InstalledPrinters
            cmbDrucker.Items.Add(PrinterName)
        Next
    End Sub

    ' Printer changed in combobox
    Private Sub cmbDrucker_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDrucker.SelectedIndexChanged
        ' -1 means nothing is selected. The chosen name goes to PrintDocument, which pd_PrintPage
        ' and the preview use.
        If cmbDrucker.SelectedIndex <> -1 Then
            PrintDocument.PrinterSettings.PrinterName = cmbDrucker.Text
        End If
    End Sub

End Class
