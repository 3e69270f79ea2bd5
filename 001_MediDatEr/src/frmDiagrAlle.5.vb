' Builds the chart views on the Diagr chart control for blood pressure (both values or diastolic
' only), pulse and weight, each triggered by a mouse click on an option control. Each view clears
' the series list and labels of chart group 0 and adds fresh series from the form-level arrays
' uWert, oWert, Puls or Gewicht, indexed 0 to zeilen. It then sets up the X axis with dates from d
' and attaches a value label to every point. The shared form state it resets each time includes
' line thickness, stacking, symbols, the Y-axis auto range and the enabled state of btnOptBereich,
' btnNormBereich, btnMax and chkStacked. chkStacked and btnMax then change the chart that the last
' view built.
Option Explicit On

Partial Public Class frmDiagrAlle
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws both blood pressure series: series 0 holds the lower values (uWert) and series 1 the
    ''' upper values (oWert), with one data label per point on each.
    ''' </summary>
    Private Sub DatenOnlyBlutdruck()
        Dim achseX As C1.Win.C1Chart.Axis
        Dim daten As C1.Win.C1Chart.ChartData
        Dim datenreihe1, datenreihe2 As C1.Win.C1Chart.ChartDataSeries
        ' Declared with upper bound zeilen, so the arrays hold zeilen + 1 points, indices 0 to
        ' zeilen.
        Dim X(zeilen) As Double
        Dim xMax As Double
        Dim xMaxIndex As Integer
        Dim Y1(zeilen) As Double

        Diagr.Header.Text = "Blutdruck systolisch und diastolisch" & "    (Durchschnittswert systolisch: " & duO & ", " & "  diastolisch: " & duU & ")"
        ' Auto-scaling is turned back on here because the weight view switches it off and pins the
        ' Y axis to minG and maxG.
        Diagr.ChartArea.AxisY.AutoMin = True
        Diagr.ChartArea.AxisY.AutoMax = True

        daten = Diagr.ChartGroups(0).ChartData
        ' Clearing the series list first means the two AddNewSeries calls below become
        ' SeriesList(0) and SeriesList(1), which the With blocks and the label SeriesIndex values
        ' rely on.
        daten.SeriesList.Clear()
        datenreihe1 = daten.SeriesList.AddNewSeries()
        datenreihe2 = daten.SeriesList.AddNewSeries()

        datenreihe2.Label = "Oberer Wert"
        datenreihe1.Label = "Unterer Wert"
        datenreihe2.LineStyle.Thickness = 2
        datenreihe1.LineStyle.Thickness = 2

        ' Resets the thickness control to 2 so it matches the thickness just given to the new
        ' series.
        updLineDicke.Value = 2
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False

        datenreihe1.LineStyle.Color = Color.LightGreen()
        datenreihe2.LineStyle.Color = Color.LightBlue

        ' Above 40 rows the symbols are dropped and only the lines are drawn; at 40 or fewer each
        ' point gets a diamond (lower) or box (upper) marker.
        If zeilen > 40 Then
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
            datenreihe2.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        Else
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Diamond
            datenreihe2.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Box
            datenreihe2.SymbolStyle.Size = 9
            datenreihe2.SymbolStyle.Color = Color.LightBlue
            datenreihe2.SymbolStyle.OutlineColor = Color.Blue
            datenreihe1.SymbolStyle.Size = 10
            datenreihe1.SymbolStyle.Color = Color.LightGreen()
            datenreihe1.SymbolStyle.OutlineColor = Color.Green
        End If

        With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
            ' Point z is placed at X = z + 1, so the first measurement sits at X = 1 and the last
            ' at X = zeilen + 1.
            For z As Integer = 0 To zeilen
                X(z) = (z + 1)
                Y1(z) = uWert(z)
            Next
            .X.CopyDataIn(X)
            .Y.CopyDataIn(Y1)
        End With

        ' Fills series 1 the same way, reusing X because its values are identical for both series.
        Dim Y(zeilen) As Double
        With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(1)
            For z As Integer = 0 To zeilen
                X(z) = (z + 1)
                Y(z) = oWert(z)
            Next
            .X.CopyDataIn(X)
            .Y.CopyDataIn(Y)
        End With

        With Diagr.ChartArea.AxisX
            ' Bar charts get an extra half unit on the right so the bar at X = zeilen is not cut;
            ' for example, with zeilen = 10 the axis runs 0.5 to 10.5 for bars and 0.5 to 10 for
            ' lines.
            If Diagr.ChartGroups(0).ChartType() = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = zeilen + 0.5
            Else
                .Max = zeilen
            End If
            .Min = 0.5
            .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
            .Font = New Font("Tahoma", 7)
            ' With more than 40 rows the axis only gets a title; with 40 or fewer, each X position
            ' is labelled with its date from d, rotated 45 degrees.
            If zeilen > 40 Then
                .Text = "Messwerte in mmHg"
                .Thickness = 1
            Else
                .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45 ' die Datum schreiben liegend 
                .ValueLabels.Clear()
                ' Date z goes at position z + 1, the same X the data loop gives point z, so each
                ' date sits under its own measurement.
                For z = 0 To zeilen - 1
                    .ValueLabels.Add(z + 1, d(z))
                Next
            End If
        End With

        ' Removes all chart labels, including those of the previous view, before one label per
        ' point is added for each series.
        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim step1 As Double
        ' Thins out label texts for long series: step1 = zeilen / 40 rounded with Math.Round,
        ' which rounds halves to even. zeilen = 100 gives 2.5 → 2, zeilen = 140 gives 3.5 → 4,
        ' zeilen = 50 gives 1.25 → 1 (every point labelled).
        If zeilen > 40 Then
            step1 = zeilen / 40

            step1 = Math.Round(step1)
        Else
            step1 = 1
        End If
        Dim steps As Integer = 0
        For i = 0 To zeilen
            Dim labl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim adml As C1.Win.C1Chart.AttachMethodData = labl.AttachMethodData

            ' With step1 = 2, steps reaches 2 at i = 1, 3, 5 …, so only those points get text. The
            ' other points still get a label object attached, but no text is assigned to it.
            If step1 > 1 Then
                steps = steps + 1
                If steps = step1 Then
                    ' Int truncates the reading to a whole number for the label, for example 128.7
                    ' becomes 128.
                    labl.Text = Int(uWert(i))
                    steps = 0
                End If
            Else
                labl.Text = Int(uWert(i))
            End If

            labl.Compass = xPostext
            labl.Offset = 5
            labl.Connected = True
            ' DataIndex attaches the label to the point given by group, series and point index
            ' rather than to fixed coordinates, so it follows the point when the chart is
            ' rescaled.
            labl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            adml.GroupIndex = 0
            adml.SeriesIndex = 0
            adml.PointIndex = i
        Next

        ' The step counter is reset so the upper-value labels start their thinning pattern from
        ' the first point, like the lower-value labels.
        steps = 0
        For i = 0 To zeilen
            Dim labl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim adml As C1.Win.C1Chart.AttachMethodData = labl.AttachMethodData

            If step1 > 1 Then
                steps = steps + 1
                If steps = step1 Then
                    labl.Text = Int(oWert(i))
                    steps = 0
                End If
            Else
                labl.Text = Int(oWert(i))
            End If

            labl.Compass = xPostext
            labl.Offset = 5
            labl.Connected = True
            labl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            adml.GroupIndex = 0
            adml.SeriesIndex = 1
            adml.PointIndex = i
        Next

        Diagr.Footer.Text = "Diagramm Blutdruck: " & nBenutzer
        TextEinblenden()
        ' The legend shows the series in reverse order, so "Oberer Wert" (series 1) is listed
        ' before "Unterer Wert".
        Diagr.ChartGroups(0).LegendReversed = True

        ' Only when ComboBox1 has index 1 selected is the blood pressure chart stacked and the
        ' stacked checkbox made usable; in every other case it stays unstacked with the checkbox
        ' disabled.
        If ComboBox1.SelectedIndex = 1 Then
            chkStacked.Enabled = True
            Diagr.ChartGroups(0).Stacked = True
            chkStacked.Checked = True
        Else
            chkStacked.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows both blood pressure values; the maximum highlight is removed and its button hidden in
    ''' this view.
    ''' </summary>
    Private Sub optBlutdruck_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optBlutdruck.MouseClick

        ' Removes any point style added by btnMax_Click so the maximum marker does not carry over
        ' into the two-series chart.
        Diagr.ChartGroups(0).ChartData.PointStylesList.Clear()
        btnMax.Visible = False

        DatenOnlyBlutdruck()

        btnOptBereich.Enabled = True
        btnNormBereich.Enabled = True


    End Sub

    ''' <summary>
    ''' Shows only the diastolic values (uWert) as series 0, with the same axis, thinning and
    ''' labelling rules as the two-value blood pressure view.
    ''' </summary>
    Private Sub optUWert_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optUWert.MouseClick

        ' Alarm zones from an earlier range display are cleared before the new single series is
        ' drawn.
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        btnMax.Visible = True


        Dim achseX As C1.Win.C1Chart.Axis
        Dim daten As C1.Win.C1Chart.ChartData
        Dim datenreihe1 As C1.Win.C1Chart.ChartDataSeries
        Dim X(zeilen) As Double
        Dim xMax As Double
        Dim xMaxIndex As Integer
        Dim Y1(zeilen) As Double

        Diagr.Header.Text = "Blutdruck diastolisch" & "    (Durchschnittswert: " & duU & ")"
        Diagr.ChartArea.AxisY.AutoMin = True
        Diagr.ChartArea.AxisY.AutoMax = True

        daten = Diagr.ChartGroups(0).ChartData
        daten.SeriesList.Clear()
        datenreihe1 = daten.SeriesList.AddNewSeries()

        datenreihe1.Label = "Unterer Wert"
        datenreihe1.LineStyle.Thickness = 2

        updLineDicke.Value = 2
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False

        datenreihe1.LineStyle.Color = Color.LightGreen()

        If zeilen > 40 Then
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        Else
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Diamond

            datenreihe1.SymbolStyle.Size = 10

            datenreihe1.SymbolStyle.Color = Color.LightGreen()
            datenreihe1.SymbolStyle.OutlineColor = Color.Green
        End If

        With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
            For z As Integer = 0 To zeilen
                X(z) = (z + 1)
                Y1(z) = uWert(z)
            Next
            .X.CopyDataIn(X)
            .Y.CopyDataIn(Y1)
        End With


        With Diagr.ChartArea.AxisX
            If Diagr.ChartGroups(0).ChartType() = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = zeilen + 0.5
            Else
                .Max = zeilen
            End If

            .Min = 0.5
            .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
            .Font = New Font("Tahoma", 7)
            If zeilen > 40 Then
                .Text = "Messwerte in mmHg"
                .Thickness = 1
            Else
                .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45 ' die Datum schreiben liegend 
                .ValueLabels.Clear()
                For z = 0 To zeilen - 1
                    .ValueLabels.Add(z + 1, d(z))
                Next
            End If
        End With

        ' Same label thinning as in DatenOnlyBlutdruck: step1 = Math.Round(zeilen / 40) above 40
        ' rows, otherwise 1.
        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim step1 As Double
        If zeilen > 40 Then
            step1 = zeilen / 40

            step1 = Math.Round(step1)
        Else
            step1 = 1
        End If

        Dim steps As Integer = 0
        For i = 0 To zeilen
            Dim labl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim adml As C1.Win.C1Chart.AttachMethodData = labl.AttachMethodData

            If step1 > 1 Then
                steps = steps + 1
                If steps = step1 Then
                    labl.Text = Int(uWert(i))
                    steps = 0
                End If
            Else
                labl.Text = Int(uWert(i))
            End If

            labl.Compass = xPostext
            labl.Offset = 5
            labl.Connected = True
            labl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            adml.GroupIndex = 0
            adml.SeriesIndex = 0

            adml.PointIndex = i
        Next

        Diagr.Footer.Text = "Blutdruck diastolisch (unterer Wert):  " & nBenutzer
        TextEinblenden()

        ' Stacking has no meaning with one series, so the checkbox is disabled; both range buttons
        ' stay available.
        chkStacked.Enabled = False
        btnOptBereich.Enabled = True
        btnNormBereich.Enabled = True



    End Sub


    ''' <summary>
    ''' Shows the pulse readings from Puls as a single series; apart from the data, colours,
    ''' triangle symbols and texts it follows the same steps as the diastolic view.
    ''' </summary>
    Private Sub optPuls_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optPuls.MouseClick
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        btnMax.Visible = True
        Dim achseX As C1.Win.C1Chart.Axis
        Dim daten As C1.Win.C1Chart.ChartData
        Dim datenreihe1 As C1.Win.C1Chart.ChartDataSeries
        Dim X(zeilen) As Double
        Dim xMax As Double
        Dim xMaxIndex As Integer
        Dim Y1(zeilen) As Double

        Diagr.Header.Text = "Pulswerte" & "     (Durchschnittswert: " & duP & ")"
        Diagr.ChartArea.AxisY.AutoMin = True
        Diagr.ChartArea.AxisY.AutoMax = True

        daten = Diagr.ChartGroups(0).ChartData
        daten.SeriesList.Clear()
        datenreihe1 = daten.SeriesList.AddNewSeries()

        datenreihe1.Label = "Puls"
        datenreihe1.LineStyle.Thickness = 2

        updLineDicke.Value = 2
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False

        datenreihe1.LineStyle.Color = Color.Coral

        If zeilen > 40 Then
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        Else
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Tri

            datenreihe1.SymbolStyle.Size = 10
            datenreihe1.SymbolStyle.Color = Color.LightCoral
            datenreihe1.SymbolStyle.OutlineColor = Color.Red
        End If

        With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
            For z As Integer = 0 To zeilen
                X(z) = (z + 1)
                Y1(z) = Puls(z)
            Next
            .X.CopyDataIn(X)
            .Y.CopyDataIn(Y1)
        End With


        With Diagr.ChartArea.AxisX
            If Diagr.ChartGroups(0).ChartType() = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = zeilen + 0.5
            Else
                .Max = zeilen
            End If

            .Min = 0.5
            .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
            .Font = New Font("Tahoma", 7)
            ' Unlike the blood pressure views, the axis title for long series carries no unit.
            If zeilen > 40 Then
                .Text = "Messwerte "
                .Thickness = 1
            Else
                .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45 ' die Datum schreiben liegend 
                .ValueLabels.Clear()
                For z = 0 To zeilen - 1
                    .ValueLabels.Add(z + 1, d(z))
                Next
            End If
        End With

        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim step1 As Double
        If zeilen > 40 Then
            step1 = zeilen / 40

            step1 = Math.Round(step1)
        Else
            step1 = 1
        End If

        Dim steps As Integer = 0
        For i = 0 To zeilen
            Dim labl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim adml As C1.Win.C1Chart.AttachMethodData = labl.AttachMethodData

            If step1 > 1 Then
                steps = steps + 1
                If steps = step1 Then
                    ' The pulse label shows the reading truncated by Int, like the blood pressure
                    ' labels.
                    labl.Text = Int(Puls(i))
                    steps = 0
                End If
            Else
                labl.Text = Int(Puls(i))
            End If

            labl.Compass = xPostext
            labl.Offset = 5
            labl.Connected = True
            labl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            adml.GroupIndex = 0
            adml.SeriesIndex = 0

            adml.PointIndex = i
        Next

        Diagr.Footer.Text = "Diagramm Puls: " & " " & nBenutzer & "  (Normalwerte Erwachsene 60 - 80    /   Senioren 80 - 85)"
        TextEinblenden()

        chkStacked.Enabled = False
        ' Only btnNormBereich stays enabled for pulse; btnOptBereich is disabled.
        btnOptBereich.Enabled = False
        btnNormBereich.Enabled = True
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
    End Sub

    ''' <summary>
    ''' Toggles stacking of chart group 0 on each click instead of reading the checkbox state.
    ''' </summary>
    Private Sub chkStacked_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkStacked.MouseClick
        Diagr.ChartGroups(0).Stacked = Not Diagr.ChartGroups(0).Stacked
        ' While stacked, any alarm zones are cleared and both range buttons are disabled;
        ' unstacking enables them again.
        If Diagr.ChartGroups(0).Stacked Then
            Diagr.ChartArea.PlotArea.AlarmZones.Clear()
            btnOptBereich.Enabled = False
            btnNormBereich.Enabled = False
        Else
            btnOptBereich.Enabled = True
            btnNormBereich.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Highlights the highest Y value of each series with a large red-outlined symbol by adding a
    ''' point style to the current chart data.
    ''' </summary>
    Private Sub btnMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMax.Click
        ' Clears any earlier point styles first, so repeated clicks leave only one style in the
        ' list.
        Diagr.ChartGroups(0).ChartData.PointStylesList.Clear()
        Dim pointStyles As C1.Win.C1Chart.PointStylesCollection = Diagr.ChartGroups(0).ChartData.PointStylesList

        Dim pst As C1.Win.C1Chart.PointStyle = pointStyles.AddNewPointStyle()
        ' The line pattern is set to None so the style changes only the symbol of the selected
        ' point, not the line segment through it.
        pst.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        pst.SymbolStyle.Color = Color.MistyRose
        pst.SymbolStyle.OutlineColor = Color.Red
        pst.SymbolStyle.OutlineWidth = 3
        pst.SymbolStyle.Size = 16
        ' SeriesMaxY lets the chart pick the point itself, so the highlight follows the data of
        ' whatever view is shown.
        pst.Selection = C1.Win.C1Chart.PointStyleSelectionEnum.SeriesMaxY
    End Sub

    ''' <summary>
    ''' Shows the weight values from Gewicht as a single series with a fixed Y range instead of
    ''' auto-scaling.
    ''' </summary>
    Private Sub optGewicht_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optGewicht.MouseClick
        btnMax.Visible = True
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        Dim achseX, achseY As C1.Win.C1Chart.Axis
        Dim daten As C1.Win.C1Chart.ChartData
        Dim datenreihe1 As C1.Win.C1Chart.ChartDataSeries
        Dim X(zeilen) As Double
        Dim xMax As Double
        Dim xMaxIndex As Integer
        Dim Y1(zeilen) As Double

        Diagr.Header.Text = "Gewicht in Kg"

        ' Auto-scaling is switched off so the Min and Max set below from minG and maxG take
        ' effect; the other views switch it back on.
        Diagr.ChartArea.AxisY.AutoMin = False
        Diagr.ChartArea.AxisY.AutoMax = False

        daten = Diagr.ChartGroups(0).ChartData
        daten.SeriesList.Clear()
        datenreihe1 = daten.SeriesList.AddNewSeries()

        datenreihe1.Label = "Gewicht"

        datenreihe1.LineStyle.Thickness = 2
        updLineDicke.Value = 2
        Diagr.ChartGroups(0).Stacked = False
        chkStacked.Checked = False
        datenreihe1.LineStyle.Color = Color.DarkKhaki

        If zeilen > 40 Then
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        Else
            datenreihe1.SymbolStyle.Size = 10
            datenreihe1.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Square
            datenreihe1.SymbolStyle.Color = Color.Khaki
            datenreihe1.SymbolStyle.OutlineColor = Color.DarkKhaki
        End If

        With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
            For z As Integer = 0 To zeilen
                X(z) = (z + 1)
                ' Each element is converted with CDbl, so every entry of Gewicht from 0 to zeilen
                ' must be convertible to Double.
                Y1(z) = CDbl(Gewicht(z))
            Next
            .X.CopyDataIn(X)
            .Y.CopyDataIn(Y1)
        End With

        With Diagr.ChartArea.AxisX
            If Diagr.ChartGroups(0).ChartType() = C1.Win.C1Chart.Chart2DTypeEnum.Bar Then
                .Max = zeilen + 0.5
            Else
                .Max = zeilen
            End If
            .Min = 0.5
            .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
            .Font = New Font("Tahoma", 7)

            If zeilen > 40 Then
                .Text = "Messwerte in Kg"
                .Thickness = 1
            Else
                .AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                .Font = New Font("Tahoma", 7)
                .AnnotationRotation = 45 ' die Datum schreiben liegend 
                .ValueLabels.Clear()
                For z = 0 To zeilen - 1
                    .ValueLabels.Add(z + 1, d(z))
                Next
            End If
        End With

        ' Die Min + Max Y-Achse formatieren
        achseY = Diagr.ChartArea.AxisY
        ' NumericManual annotation format is set together with the fixed range taken from minG and
        ' maxG.
        achseY.AnnoFormat = C1.Win.C1Chart.FormatEnum.NumericManual
        achseY.Min = minG
        achseY.Max = maxG

        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim step1 As Double
        If zeilen > 40 Then
            step1 = zeilen / 40

            step1 = Math.Round(step1)
        Else
            step1 = 1
        End If
        Dim steps As Integer = 0
        For i = 0 To zeilen
            Dim labl As C1.Win.C1Chart.Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            Dim adml As C1.Win.C1Chart.AttachMethodData = labl.AttachMethodData

            If step1 > 1 Then
                steps = steps + 1
                If steps = step1 Then
                    ' The weight label shows the stored value as it is, without the Int truncation
                    ' used for blood pressure and pulse.
                    labl.Text = Gewicht(i)
                    steps = 0
                End If
            Else
                labl.Text = Gewicht(i)
            End If
            labl.Compass = xPostext
            labl.Offset = 5
            labl.Connected = True
            labl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            adml.GroupIndex = 0
            adml.SeriesIndex = 0
            adml.PointIndex = i
        Next

        Diagr.Footer.Text = "Diagramm Gewicht: " & " " & nBenutzer
        TextEinblenden()

        ' Stacking and both range buttons are disabled for the weight view, and any alarm zones
        ' left over are removed at the end.
        chkStacked.Enabled = False
        btnOptBereich.Enabled = False
        btnNormBereich.Enabled = False
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
    End Sub


End Class
