' Draws blood-pressure and pulse readings on the C1Chart Diagr and handles the controls that
' restyle it. The values come from the shared arrays Puls, uWert and oWert, with zeilen as the
' last index and d holding the axis texts. DatenBlutdruckPuls and optOWert_MouseClick both clear
' the series and labels, add the data, and attach one label per point. Each then calls
' TextEinblenden to apply label visibility. The other handlers walk the labels that already exist,
' so most of them return at once while there are none. xPostext holds the label position:
' ComboBox2 writes it and both rebuild routines read it.
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid

Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.CompilerServices

Imports C1.Win.C1Chart
Imports System.Drawing.Imaging

Partial Public Class frmDiagrAlle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the chart with three series: pulse, lower and upper values. Puls, uWert and oWert
    ''' need at least zeilen + 1 entries and d at least zeilen, because the loops read up to those
    ''' indexes.
    ''' </summary>
    Private Sub DatenBlutdruckPuls()

        Dim day As Axis
        Dim cData As ChartData
        Dim datodSystEgal As ChartDataSeries
        Dim datodDiatEgal As ChartDataSeries
        Dim datodPulsEgal As ChartDataSeries
        Dim dSerie As ChartDataSeries
        Dim i As Integer
        ' Both arrays have upper bound zeilen, so they hold zeilen + 1 slots. They are reused for
        ' all three series, and each loop overwrites every slot before the arrays go to
        ' CopyDataIn.
        Dim dx(zeilen) As Double
        Dim dy1(zeilen) As Double
        cData = Diagr.ChartGroups(0).ChartData
        ' Clearing first means the three AddNewSeries calls give indexes 0, 1 and 2 in that order,
        ' which SeriesList(0..2) and the labels' SeriesIndex below rely on.
        cData.SeriesList.Clear()
        datodSystEgal = cData.SeriesList.AddNewSeries
        datodDiatEgal = cData.SeriesList.AddNewSeries
        datodPulsEgal = cData.SeriesList.AddNewSeries
        ' The labels follow the data fed in later, not the variable names: series 0
        ' (datodSystEgal) gets Puls, series 1 gets uWert, and series 2 (datodPulsEgal) gets oWert.
        datodPulsEgal.Label = "Oberer Wert"
        datodDiatEgal.Label = "Unterer Wert"
        datodSystEgal.Label = "Puls"
        datodPulsEgal.LineStyle.Thickness = 2
        datodDiatEgal.LineStyle.Thickness = 2
        datodSystEgal.LineStyle.Thickness = 2
        ' Keeps the line-thickness up-down control in step with the thickness of 2 just set on all
        ' three series.
        updLineDicke.Value = 2
        ' Stacking is switched off and its checkbox cleared, so each series is drawn at its own
        ' values and not summed onto the one before.
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False
        Diagr.Header.Text = "Blutdruck und Puls     (Durchschnittswert systolisch: " & duO & ",   diastolisch: " & duU & ",   Puls: " & duP & ")"
        Diagr.ChartArea.AxisY.AutoMin = True
        Diagr.ChartArea.AxisY.AutoMax = True

        datodSystEgal.LineStyle.Color = Color.Coral
        datodDiatEgal.LineStyle.Color = Color.LightGreen
        datodPulsEgal.LineStyle.Color = Color.LightBlue


        ' Above 40 readings the markers are dropped. At 40 or fewer, each series gets its own
        ' shape, size and fill and outline colours.
        If zeilen > 40 Then
            datodSystEgal.SymbolStyle.Shape = SymbolShapeEnum.None
            datodDiatEgal.SymbolStyle.Shape = SymbolShapeEnum.None
            datodPulsEgal.SymbolStyle.Shape = SymbolShapeEnum.None
        Else
            datodSystEgal.SymbolStyle.Shape = SymbolShapeEnum.Tri
            datodDiatEgal.SymbolStyle.Shape = SymbolShapeEnum.Diamond
            datodPulsEgal.SymbolStyle.Shape = SymbolShapeEnum.Box
            datodSystEgal.SymbolStyle.Size = 10
            datodSystEgal.SymbolStyle.Color = Color.LightCoral
            datodSystEgal.SymbolStyle.OutlineColor = Color.Red
            datodDiatEgal.SymbolStyle.Size = 10
            datodDiatEgal.SymbolStyle.Color = Color.LightGreen
            datodDiatEgal.SymbolStyle.OutlineColor = Color.Green
            datodPulsEgal.SymbolStyle.Size = 9
            datodPulsEgal.SymbolStyle.Color = Color.LightBlue
            datodPulsEgal.SymbolStyle.OutlineColor = Color.Blue
        End If

        dSerie = Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
        ' Point index i is plotted at x = i + 1; for example, zeilen = 3 gives x = 1, 2, 3, 4 for
        ' the four readings.
        For i = 0 To zeilen
            dx(i) = i + 1
            dy1(i) = Puls(i)
        Next
        dSerie.X.CopyDataIn(dx)
        dSerie.Y.CopyDataIn(dy1)
        ' Set the source data for series two (uWert)  
        dSerie = Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(1)
        For i = 0 To zeilen
            dx(i) = i + 1
            dy1(i) = uWert(i)
        Next
        dSerie.X.CopyDataIn(dx)
        dSerie.Y.CopyDataIn(dy1)
        ' Set the source data for series three (oWert)  
        dSerie = Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(2)
        For i = 0 To zeilen
            dx(i) = i + 1
            dy1(i) = oWert(i)
        Next
        dSerie.X.CopyDataIn(dx)
        dSerie.Y.CopyDataIn(dy1)
        day = Diagr.ChartArea.AxisX
        ' Bar charts get half a unit of room past the last whole x value, matching the 0.5 left
        ' below x = 1 by Min.
        If Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then ' = 2
            day.Max = zeilen + 0.5
        Else
            day.Max = zeilen
        End If
        day.Min = 0.5
        day.AnnoMethod = AnnotationMethodEnum.ValueLabels
        day.Font = New Font("Tahoma", 7)

        ' Over 40 readings the axis shows a single caption instead of one label per point.
        ' Otherwise x = 1 to zeilen are labelled with d(0) to d(zeilen - 1), rotated 45 degrees.
        If zeilen > 40 Then
            day.Text = "Messwerte in mmHg"
            day.Thickness = 1
        Else
            day.AnnoMethod = AnnotationMethodEnum.ValueLabels
            day.Font = New Font("Tahoma", 7)
            day.AnnotationRotation = 45
            day.ValueLabels.Clear()
            For i = 0 To zeilen - 1
                day.ValueLabels.Add(i + 1, d(i))
            Next
        End If

        ' und jetzt Pulswerte anzeigen
        ' First, we need to remove all the previous labels in the Labels collection  
        Diagr.ChartLabels.LabelsCollection.RemoveAll()

        ' nDummy is the labelling step: only every nDummy-th point gets text, so more than 40
        ' readings stay readable.
        Dim nDummy As Double
        Dim intDummy As Integer
        ' Math.Round rounds halves to even: zeilen = 50 gives 1.25, so 1 and every point is
        ' labelled; 60 gives 1.5, so 2; 100 gives 2.5, so 2; 120 gives 3.
        If zeilen > 40 Then
            nDummy = zeilen / 40
            nDummy = System.Math.Round(nDummy)
        Else
            nDummy = 1
        End If
        ' intDummy counts the points since the last labelled one. It is reset before each of the
        ' three loops, so every series starts the same pattern.
        intDummy = 0
        For i = 0 To zeilen
            ' Every point gets a label object, with or without text, so the collection ends with 3
            ' × (zeilen + 1) labels for the handlers below to walk.
            Dim myNewLbl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim aDataSer As AttachMethodData
            aDataSer = myNewLbl.AttachMethodData
            ' With nDummy = 2: at i = 0 the count becomes 1 and the label gets no text; at i = 1
            ' it reaches 2, gets text and resets. So indexes 1, 3, 5 and so on carry text.
            If (nDummy > 1) Then
                intDummy = intDummy + 1
                If (intDummy = nDummy) Then
                    ' Int rounds toward negative infinity, so 72.8 shows as 72. The number becomes
                    ' label text through implicit conversion.
                    myNewLbl.Text = Int(Puls(i))
                    intDummy = 0
                End If
            Else
                myNewLbl.Text = Int(Puls(i))
            End If
            ' The position comes from xPostext, so rebuilt labels keep the position last chosen in
            ' ComboBox2.
            myNewLbl.Compass = xPostext
            myNewLbl.Offset = 5
            myNewLbl.Connected = True
            ' DataIndex attachment ties the label to the group, series and point set in
            ' AttachMethodData below rather than to a fixed spot.
            myNewLbl.AttachMethod = AttachMethodEnum.DataIndex
            ' Set up the series that we want the label to "attach" to and the point within this series  
            aDataSer.GroupIndex = 0
            aDataSer.SeriesIndex = 0
            aDataSer.PointIndex = i
        Next


        ' Same thinning and attachment for series 1, the uWert values.
        intDummy = 0
        For i = 0 To zeilen
            Dim myNewLbl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim aDataSer As AttachMethodData
            aDataSer = myNewLbl.AttachMethodData
            If (nDummy > 1) Then
                intDummy = intDummy + 1
                If (intDummy = nDummy) Then
                    myNewLbl.Text = Int(uWert(i))
                    intDummy = 0
                End If
            Else
                myNewLbl.Text = Int(uWert(i))
            End If
            myNewLbl.Compass = xPostext
            myNewLbl.Offset = 5
            myNewLbl.Connected = True
            myNewLbl.AttachMethod = AttachMethodEnum.DataIndex
            ' Set up the series that we want the label to "attach" to and the point within this series  
            aDataSer.GroupIndex = 0
            aDataSer.SeriesIndex = 1
            aDataSer.PointIndex = i
        Next

        ' Same again for series 2, the oWert values.
        intDummy = 0
        For i = 0 To zeilen
            Dim myNewLbl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim aDataSer As AttachMethodData
            aDataSer = myNewLbl.AttachMethodData
            If (nDummy > 1) Then
                intDummy = intDummy + 1
                If (intDummy = nDummy) Then
                    myNewLbl.Text = Int(oWert(i))
                    intDummy = 0
                End If
            Else
                myNewLbl.Text = Int(oWert(i))
            End If
            myNewLbl.Compass = xPostext
            myNewLbl.Offset = 5
            myNewLbl.Connected = True
            myNewLbl.AttachMethod = AttachMethodEnum.DataIndex
            ' Set up the series that we want the label to "attach" to and the point within this series  
            aDataSer.GroupIndex = 0
            aDataSer.SeriesIndex = 2
            aDataSer.PointIndex = i
        Next

        ' Visibility is applied only once all labels exist, because TextEinblenden walks the whole
        ' collection.
        TextEinblenden()
        SetupTheChart()

        Diagr.Footer.Text = "Blutdruck- und Pulswerte:  " & GlobalModGiro.nBenutzer

        ' The stacking checkbox is enabled only for ComboBox1 index 1, the area type that
        ' DiagramTyp sets up as stacked.
        If ComboBox1.SelectedIndex = 1 Then
            chkStacked.Enabled = True
        Else
            chkStacked.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any change of chart type in ComboBox1 reapplies the full type setup in DiagramTyp.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Diagr.ChartLabels.LabelsCollection.Count < 0 Then Exit Sub
        Me.DiagramTyp()
    End Sub

    ''' <summary>
    ''' Applies the chart type chosen in ComboBox1: 0 is XY lines, 1 is stacked area and 2 is
    ''' cylinder bars. No selection falls back to XY. It then resets the x-axis range for the new
    ''' type.
    ''' </summary>
    Private Sub DiagramTyp()
        Dim dax As Axis

        If ComboBox1.SelectedIndex >= 0 Then
            Select Case ComboBox1.SelectedIndex
                Case 0
                    Me.Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.XYPlot
                    Me.Diagr.ChartGroups(0).Use3D = False
                    ' Setting ComboBox2.SelectedIndex raises its handler when the index changes,
                    ' which moves every label and stores xPostext. The XY type therefore resets
                    ' labels to position 0.
                    Me.ComboBox2.SelectedIndex = 0
                    Me.updLineDicke.Enabled = True
                    chkInvert.Visible = False
                Case 1
                    Me.Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Area
                    Me.Diagr.ChartGroups(0).Use3D = Me.chk3D.Checked
                    Me.Diagr.ChartGroups(0).Stacked = True
                    ' Setting the index to xPostext keeps the current position; the handler only
                    ' runs if the combo showed something else.
                    Me.ComboBox2.SelectedIndex = xPostext
                    Me.lblDepth.Value = xDepth
                    ' Changing updAbstand raises its handler, which writes this offset to every
                    ' label: 6 for area here, 3 for bars below.
                    Me.updAbstand.Value = 6
                    Me.updLineDicke.Enabled = False
                    chkInvert.Visible = True

                Case 2
                    Me.Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar
                    Me.Diagr.ChartGroups(0).Bar.Appearance = BarAppearanceEnum.Cylinder ' = 1
                    Me.Diagr.ChartGroups(0).Bar.ClusterWidth = 50
                    Me.Diagr.ChartGroups(0).Stacked = False
                    Me.Diagr.ChartGroups(0).Use3D = Me.chk3D.Checked
                    Me.lblDepth.Value = xDepth
                    Me.lblElevation.Value = xElevation
                    Me.updAbstand.Value = 3
                    Me.ComboBox2.SelectedIndex = xPostext
                    Me.updLineDicke.Enabled = False
                    chkInvert.Visible = True
            End Select
        Else
            ' With SelectedIndex = -1 the chart gets the same XY setup as case 0.
            Me.Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.XYPlot
            Me.Diagr.ChartGroups(0).Use3D = False
            Me.ComboBox2.SelectedIndex = 0
            Me.updLineDicke.Enabled = True
            chkInvert.Visible = False
        End If

        ' The range is recomputed because switching to or from bars changes whether the extra half
        ' unit is needed. For zeilen = 30 bars span 0.5 to 30.5 and other types 0.5 to 30.
        dax = Diagr.ChartArea.AxisX
        If Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then ' = 2
            dax.Max = zeilen + 0.5
        Else
            dax.Max = zeilen
        End If
        dax.Min = 0.5
    End Sub

    ''' <summary>
    ''' Shows or hides labels as mnuTextAlle is checked. Labels whose text is exactly "0" are
    ''' skipped and keep their visibility, while labels left without text by thinning are switched
    ''' too.
    ''' </summary>
    Private Sub TextEinblenden()
        Dim i As Integer
        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            If Diagr.ChartLabels(i).Text <> "0" Then Diagr.ChartLabels(i).Visible = mnuTextAlle.Checked
        Next
    End Sub

    Private Sub updFSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updFSize.ValueChanged
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub

        Dim i As Integer
        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            ' The chosen size is set on the default label style as a new Tahoma font, not on each
            ' label.
            Diagr.ChartLabels.DefaultLabelStyle.Font = New Font("Tahoma", updFSize.Value)
        Next i
    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        Diagr.ShowProperties()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim i As Integer

        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        ' The ComboBox2 index is used directly as each label's Compass value, so the combo's item
        ' order must match the compass enumeration's order.
        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            Diagr.ChartLabels.Item(i).Compass = ComboBox2.SelectedIndex
        Next i

        ' Index 10 disables the offset and font-size controls; every other index enables them
        ' again.
        If ComboBox2.SelectedIndex = 10 Then
            updAbstand.Enabled = False
            updFSize.Enabled = False
        Else
            updAbstand.Enabled = True
            updFSize.Enabled = True
        End If
        ' Stored so DatenBlutdruckPuls and optOWert_MouseClick give newly built labels the same
        ' position.
        xPostext = ComboBox2.SelectedIndex
    End Sub

    ''' <summary>
    ''' Wired to lblHorizSchat, whose value becomes the 3D rotation.
    ''' </summary>
    Private Sub lblRotation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHorizSchat.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
    End Sub

    Private Sub lblElevation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblElevation.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value
    End Sub

    Private Sub lblDepth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDepth.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Depth = lblDepth.Value
    End Sub

    Private Sub updAbstand_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAbstand.ValueChanged
        Dim i As Integer
        ' Applies the offset to every existing label; with no labels it does nothing.
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        For i = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            Diagr.ChartLabels.Item(i).Offset = updAbstand.Value
        Next
    End Sub

    ''' <summary>
    ''' Replaces the chart with the systolic values alone, oWert, as one series with thinned labels.
    ''' It also clears alarm zones, shows btnMax and enables the two range buttons. oWert needs
    ''' zeilen + 1 entries and d needs zeilen.
    ''' </summary>
    Private Sub optOWert_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles optOWert.MouseClick
        Dim day As Axis
        Dim cData As ChartData
        Dim datodPulsEgal As ChartDataSeries
        Dim dSerie As ChartDataSeries
        Dim i As Integer
        Dim dx(zeilen) As Double
        Dim dy1(zeilen) As Double
        Me.Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        Me.btnMax.Visible = True
        Diagr.Header.Text = "Blutdruck systolisch   (Durchschnittswert: " & duO & ")"
        Diagr.ChartArea.AxisY.AutoMin = True
        Diagr.ChartArea.AxisY.AutoMax = True
        cData = Diagr.ChartGroups(0).ChartData
        ' After clearing, the single new series is index 0, which both the data copy and the
        ' labels' SeriesIndex use.
        cData.SeriesList.Clear()
        datodPulsEgal = cData.SeriesList.AddNewSeries
        datodPulsEgal.Label = "Oberer Wert"
        datodPulsEgal.LineStyle.Thickness = 2
        updLineDicke.Value = 2
        updLineDicke.Value = 2
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False
        datodPulsEgal.LineStyle.Color = Color.LightBlue

        If zeilen > 40 Then
            datodPulsEgal.SymbolStyle.Shape = SymbolShapeEnum.None
        Else
            datodPulsEgal.SymbolStyle.Shape = SymbolShapeEnum.Box
            datodPulsEgal.SymbolStyle.Size = 9
            datodPulsEgal.SymbolStyle.Color = Color.LightBlue
            datodPulsEgal.SymbolStyle.OutlineColor = Color.Blue
        End If

        dSerie = Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
        For i = 0 To zeilen
            dx(i) = i + 1
            dy1(i) = oWert(i)
        Next
        dSerie.X.CopyDataIn(dx)
        dSerie.Y.CopyDataIn(dy1)
        day = Diagr.ChartArea.AxisX
        If Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then ' = 2
            day.Max = zeilen + 0.5
        Else
            day.Max = zeilen
        End If
        day.Min = 0.5
        day.AnnoMethod = AnnotationMethodEnum.ValueLabels
        day.Font = New Font("Tahoma", 7)

        ' Same axis rule as DatenBlutdruckPuls: a caption above 40 readings, otherwise one rotated
        ' text from d per whole x value.
        If zeilen > 40 Then
            day.Text = "Messwerte in mmHg"
            day.Thickness = 1
        Else
            day.AnnoMethod = AnnotationMethodEnum.ValueLabels
            day.Font = New Font("Tahoma", 7)
            day.AnnotationRotation = 45
            day.ValueLabels.Clear()
            For i = 0 To zeilen - 1
                day.ValueLabels.Add(i + 1, d(i))
            Next
        End If

        ' First, we need to remove all the previous labels in the Labels collection  
        Diagr.ChartLabels.LabelsCollection.RemoveAll()

        ' Same label-thinning rule as DatenBlutdruckPuls; for example, zeilen = 120 labels every
        ' third point.
        Dim nDummy As Double
        Dim intDummy As Integer
        If zeilen > 40 Then
            nDummy = zeilen / 40
            nDummy = System.Math.Round(nDummy)
        Else
            nDummy = 1
        End If
        intDummy = 0
        For i = 0 To zeilen
            Dim myNewLbl As C1.Win.C1Chart.Label = Me.Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim aDataSer As AttachMethodData
            aDataSer = myNewLbl.AttachMethodData
            If (nDummy > 1) Then
                intDummy = intDummy + 1
                If (intDummy = nDummy) Then
                    myNewLbl.Text = Int(oWert(i))
                    intDummy = 0
                End If
            Else
                myNewLbl.Text = Int(oWert(i))
            End If

            myNewLbl.Compass = xPostext
            myNewLbl.Offset = 5
            myNewLbl.Connected = True
            myNewLbl.AttachMethod = AttachMethodEnum.DataIndex
            ' Set up the series that we want the label to "attach" to and the point within this series  
            aDataSer.GroupIndex = 0
            aDataSer.SeriesIndex = 0
            aDataSer.PointIndex = i
        Next

        Diagr.Footer.Text = "Blutdruck systolisch (oberer Wert):  " & GlobalModGiro.nBenutzer

        ' Visibility is applied after the labels are built. Unlike DatenBlutdruckPuls,
        ' SetupTheChart is not called here.
        TextEinblenden()

        ' Stacking is disabled because there is only one series.
        Me.chkStacked.Enabled = False
        btnOptBereich.Enabled = True
        btnNormBereich.Enabled = True

    End Sub

    Private Sub StandardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        ' Each palette handler here and below sets only Diagr.ColorGeneration; data, labels and
        ' axes are left as they are.
        Diagr.ColorGeneration = ColorGeneration.Standard
    End Sub

    Private Sub OfficeToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles OfficeToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Office
    End Sub

    Private Sub UrbanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UrbanToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Urban
    End Sub

    Private Sub SolsticeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SolsticeToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Solstice
    End Sub

    Private Sub TechnikToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TechnikToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Technic
    End Sub

    Private Sub PaperToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaperToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Paper
    End Sub

    Private Sub OrielToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrielToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Oriel
    End Sub

    Private Sub OriginToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OriginToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Origin
    End Sub

    Private Sub OpulentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpulentToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Opulent
    End Sub

    Private Sub ModuleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModuleToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Module
    End Sub

    Private Sub MetroToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MetroToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Metro
    End Sub

    Private Sub MedianToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedianToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Median
    End Sub

    Private Sub ApexToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApexToolStripMenuItem.Click
        Diagr.ColorGeneration = ColorGeneration.Apex
    End Sub

    Private Sub SpeichernAlsBMPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpeichernAlsBMPToolStripMenuItem.Click
        saveImageAs()
    End Sub

    Private Sub KopiereBMPInZwischenspeicherToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KopiereBMPInZwischenspeicherToolStripMenuItem.Click
        ' Uses the SaveImage overload that takes only a format, with no file name or size.
        Diagr.SaveImage(System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub mnuPrintDiagr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintDiagr.Click
        ' The background is white while the preview is open. ShowDialog is modal, so WhiteSmoke is
        ' restored only after the dialog closes.
        Diagr.Style.BackColor = Color.White
        ' Mono's preview lays each page out as the paper size stands and leaves Landscape out (the
        ' landscape-wide chart was cut on a portrait page), so the paper itself is laid on its long side.
        With PrintPreviewDialog1.Document.DefaultPageSettings
            ' The longer side becomes the width: a 827 × 1169 size turns into 1169 × 827, and a
            ' size that is already wider than tall is unchanged.
            .PaperSize = New System.Drawing.Printing.PaperSize(.PaperSize.PaperName, Math.Max(.PaperSize.Width, .PaperSize.Height), Math.Min(.PaperSize.Width, .PaperSize.Height))
        End With
        ' The preview dialog is laid exactly over the form, at the same size and position.
        PrintPreviewDialog1.Width = Me.Width
        PrintPreviewDialog1.Height = Me.Height
        PrintPreviewDialog1.Top = Me.Top
        PrintPreviewDialog1.Left = Me.Left
        PrintPreviewDialog1.ShowDialog()
        Diagr.Style.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub FarbeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FarbeToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.Smooth        ' = 1
    End Sub

    Private Sub MusterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MusterToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.WireFrame     ' = 2
    End Sub

    Private Sub OhneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OhneToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.NoShading     ' = 0
    End Sub

    ''' <summary>
    ''' Pushes the current depth, rotation and elevation into View3D before switching Use3D, so the
    ''' 3D view starts from the controls' values. The caption names the mode the next click switches
    ''' to.
    ''' </summary>
    Private Sub chk3D_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chk3D.MouseClick
        With Diagr
            .ChartArea.PlotArea.View3D.Depth = lblDepth.Value
            .ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
            .ChartArea.PlotArea.View3D.Elevation = lblElevation.Value
            .ChartGroups(0).Use3D = chk3D.Checked
            Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
        End With
        If chk3D.Checked = False Then
            chk3D.Text = "Anzeige 3D"
        Else
            chk3D.Text = "Anzeige 2D"
        End If
    End Sub

    ''' <summary>
    ''' Each of the four position items sets ComboBox2, whose handler moves all labels and stores
    ''' xPostext. Each clears the other three checks, but none sets its own.
    ''' </summary>
    Private Sub TextObenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextObenToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 0
        TextUntenToolStripMenuItem.Checked = False
        RechtsToolStripMenuItem.Checked = False
        LinksToolStripMenuItem.Checked = False

    End Sub

    Private Sub TextUntenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextUntenToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 4
        TextObenToolStripMenuItem.Checked = False
        RechtsToolStripMenuItem.Checked = False
        LinksToolStripMenuItem.Checked = False
    End Sub

    Private Sub RechtsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RechtsToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 2
        TextObenToolStripMenuItem.Checked = False
        TextUntenToolStripMenuItem.Checked = False
        LinksToolStripMenuItem.Checked = False
    End Sub

    Private Sub LinksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinksToolStripMenuItem.Click
        ComboBox2.SelectedIndex = 6
        TextObenToolStripMenuItem.Checked = False
        TextUntenToolStripMenuItem.Checked = False
        RechtsToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Offers to save the chart as an image. The default name is the text of the first checked
    ''' option button in the order below, or empty when none is checked.
    ''' </summary>
    Public Sub saveImageAs()
        Dim fileName As String
        Dim dlg As New SaveFileDialog
        fileName = ""
        If optBlutdruck.Checked = True Then
            fileName = optBlutdruck.Text
        ElseIf optOWert.Checked = True Then
            fileName = optOWert.Text
        ElseIf optUWert.Checked = True Then
            fileName = optUWert.Text
        ElseIf optBluUndPuls.Checked = True Then
            fileName = optBluUndPuls.Text
        ElseIf optBluUndGew.Checked = True Then
            fileName = optBluUndGew.Text
        ElseIf optPuls.Checked = True Then
            fileName = optPuls.Text
        ElseIf optGewicht.Checked = True Then
            fileName = optGewicht.Text
        End If
        ' The order of the five filter entries defines FilterIndex 1 to 5 as read by
        ' getImageFormatFromDlg, so reordering one means reordering the other.
        dlg.Filter = "Bitmap (*.bmp)|*.bmp" + "|EMF Enhanced Metafile Format (*.emf)|*.emf" + "|Graphics Interchange Format (*.gif)|*.gif" + "|Joint Photographic Experts Group (*.jpg)|*.jpg|W3C Portable Network Graphics (*.png)|*.png"
        dlg.DefaultExt = "bmp"
        dlg.FileName = fileName
        dlg.OverwritePrompt = True
        dlg.CheckPathExists = True

        dlg.RestoreDirectory = False
        dlg.ValidateNames = True
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            Dim nameString As String = dlg.FileName
            ' Saves in the format picked by FilterIndex at the on-screen size from getSize, then
            ' shows the chosen path.
            Diagr.SaveImage(dlg.FileName, getImageFormatFromDlg(dlg.FilterIndex), getSize)
            MessageBox.Show("Diagramm unter " & Chr(13) & Chr(10) & nameString & Chr(13) & Chr(10) & "gespeichert!")
        End If

    End Sub

    ' Gets an ImageFormat object from the selected filter index 
    Private Function getImageFormatFromDlg(ByVal index As Integer) As ImageFormat
        ' FilterIndex counts from 1 in the filter order; any other value falls back to Bmp.
        Select Case index
            Case 1 : Return ImageFormat.Bmp
            Case 2 : Return ImageFormat.Emf
            Case 3 : Return ImageFormat.Gif
            Case 4 : Return ImageFormat.Jpeg
            Case 5 : Return ImageFormat.Png
            Case Else : Return ImageFormat.Bmp
        End Select
    End Function

    ' Gets the size of the chart as shown on screen. 
    Public Function getSize() As Size
        Dim sz As Size = Size.Empty
        Try
            ' Width and Height go through Int32.Parse, so they are turned into text and read back;
            ' if parsing throws, the Catch returns Size.Empty.
            sz.Width = Int32.Parse(Diagr.Width)
            sz.Height = Int32.Parse(Diagr.Height)
        Catch
            sz = Size.Empty
        End Try
        Return sz
    End Function

    Private Sub RotationText0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotationText0.Click
        ' Resets the default label rotation to none, records it in xRotation and unchecks the
        ' other three rotation items.
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate0
        xRotation = 0
        RotationText90.Checked = False
        RotationText180.Checked = False
        RotationText270.Checked = False
    End Sub

End Class
