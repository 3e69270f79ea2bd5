' Partial class of a chart form that plots blood-pressure, pulse and weight readings on a C1Chart
' and lets the user restyle and annotate the plot. DatenBlutdruckGewicht rebuilds chart group 0
' from the form's shared arrays Gewicht, uWert, oWert and d, all indexed 0..zeilen, and adds
' per-point labels. The option click handlers clear point styles and alarm zones, redraw, and then
' enable the range buttons. The range buttons add horizontal alarm-zone bands spanning x
' 0..zeilen+1, so they must run after the data for the current zeilen is loaded. The remaining
' handlers toggle legend, outline, inversion, line thickness, Y-axis minimum, trend line and
' printer choice on the chart that is already drawn.
Imports System.Drawing.Printing
Imports C1.Win.C1Chart

Partial Public Class frmDiagrAlle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces whatever group 0 showed with weight plus lower and upper blood-pressure series,
    ''' sets axis annotation and labels depending on whether there are more than 40 points, then
    ''' hands off to TextEinblenden and SetupTheChart.
    ''' </summary>
    Private Sub DatenBlutdruckGewicht()
        With Diagr.ChartGroups(0).ChartData
            .SeriesList.Clear()

            ' The order of AddNewSeries fixes the indices: 0 is weight, 1 the lower value and 2
            ' the upper value. The SeriesList(n) blocks and the labels' SeriesIndex below depend
            ' on this order.
            Dim ChartValues As ChartDataSeries = .SeriesList.AddNewSeries()
            Dim ChartValuesU As ChartDataSeries = .SeriesList.AddNewSeries()
            Dim ChartValuesO As ChartDataSeries = .SeriesList.AddNewSeries()

            ChartValuesO.Label = "Oberer Wert"
            ChartValuesU.Label = "Unterer Wert"
            ChartValues.Label = "Gewicht"

            ChartValuesO.LineStyle.Thickness = 2
            ChartValuesU.LineStyle.Thickness = 2
            ChartValues.LineStyle.Thickness = 2

            ' Setting the spinner raises updLineDicke_ValueChanged only when the value actually
            ' changes. That handler applies the same thickness to all three series, so the spinner
            ' and the lines agree.
            updLineDicke.Value = 2
            ' Stacking is forced off for this view. The checkbox is unchecked to match and is only
            ' re-enabled at the end for ComboBox1 index 1.
            Diagr.ChartGroups(0).Stacked = False
            chkStacked.Checked = False

            Dim idx As Integer
            ' Bounds of zeilen give zeilen+1 elements (0..zeilen). Gewicht, uWert and oWert must
            ' therefore hold at least zeilen+1 entries, or the fill loops throw
            ' IndexOutOfRangeException.
            Dim x(zeilen) As Double
            Dim interval As Double
            Dim z As Integer
            Dim y(zeilen) As Double

            Diagr.Header.Text = "Blutdruck und Gewicht     (Durchschnittswert systolisch: " & CStr(duO) & ",   diastolisch: " & CStr(duU) & ")"
            Diagr.ChartArea.AxisY.AutoMin = True
            Diagr.ChartArea.AxisY.AutoMax = True

            'Set ChartValues' marker style
            ChartValues.LineStyle.Color = Color.DarkKhaki
            ChartValuesU.LineStyle.Color = Color.LightGreen
            ChartValuesO.LineStyle.Color = Color.LightBlue

            ' Above 40 points, markers are dropped so dense lines stay readable. Sizes and colours
            ' are only set when markers are shown.
            If zeilen > 40 Then
                ChartValues.SymbolStyle.Shape = SymbolShapeEnum.None
                ChartValuesU.SymbolStyle.Shape = SymbolShapeEnum.None
                ChartValuesO.SymbolStyle.Shape = SymbolShapeEnum.None
            Else
                ChartValues.SymbolStyle.Shape = SymbolShapeEnum.Square
                ChartValuesU.SymbolStyle.Shape = SymbolShapeEnum.Diamond
                ChartValuesO.SymbolStyle.Shape = SymbolShapeEnum.Box

                'ChartValues
                ChartValues.SymbolStyle.Size = 10
                ChartValues.SymbolStyle.Color = Color.Khaki
                ChartValues.SymbolStyle.OutlineColor = Color.DarkKhaki

                'ChartValuesU
                ChartValuesU.SymbolStyle.Size = 10
                ChartValuesU.SymbolStyle.Color = Color.LightGreen
                ChartValuesU.SymbolStyle.OutlineColor = Color.Green

                'ChartValuesO
                ChartValuesO.SymbolStyle.Size = 9
                ChartValuesO.SymbolStyle.Color = Color.LightBlue
                ChartValuesO.SymbolStyle.OutlineColor = Color.Blue
            End If

            'Generate Chart'values
            With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0)
                ' X positions are 1-based. For example, zeilen = 3 gives x = 1, 2, 3, 4 for array
                ' indices 0..3.
                For idx = 0 To zeilen
                    x(idx) = idx + 1
                    ' CDbl throws InvalidCastException if a weight entry is not numeric.
                    y(idx) = CDbl(Gewicht(idx))
                Next
                .X.CopyDataIn(x)
                .Y.CopyDataIn(y)
            End With

            ' The x and y arrays are reused for each series. Every element is overwritten in the
            ' loop before CopyDataIn, so nothing from the previous series remains.
            With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(1) 'Values of 2nd Serie 
                For idx = 0 To zeilen
                    x(idx) = idx + 1
                    y(idx) = uWert(idx)
                Next
                .X.CopyDataIn(x)
                .Y.CopyDataIn(y)
            End With

            With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(2)
                For idx = 0 To zeilen
                    x(idx) = idx + 1
                    y(idx) = oWert(idx)
                Next
                .X.CopyDataIn(x)
                .Y.CopyDataIn(y)
            End With

            'Determine the chart range dynamically
            With Diagr.ChartArea.AxisX
                ' Bar charts get an extra half unit so the last bar is not cut in half at the axis
                ' edge.
                If Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then
                    .Max = zeilen + 0.5
                Else
                    .Max = zeilen
                End If

                ' Starting at 0.5 keeps the first point, at x = 1, away from the left edge.
                .Min = 0.5
                If zeilen > 40 Then
                    .Text = "Messwerte in mmHg"
                    .Thickness = 1
                Else
                    .AnnoMethod = AnnotationMethodEnum.ValueLabels
                    .Font = New Font("Tahoma", 7)
                    .AnnotationRotation = 45
                    'Assign Valuelabels
                    .ValueLabels.Clear()
                    ' Value labels 1..zeilen take their text from d(0..zeilen-1), one fewer label
                    ' than there are plotted points.
                    For z = 0 To zeilen - 1
                        .ValueLabels.Add(z + 1, d(z))
                    Next
                End If
            End With

            ' Old labels are removed first; otherwise each redraw would stack a new set of labels
            ' on top of the previous ones.
            Diagr.ChartLabels.LabelsCollection.RemoveAll()

            'Create LabeIs
            If zeilen > 40 Then
                ' Example: zeilen = 100 gives 2.5, which Math.Round rounds to even, so 2. zeilen =
                ' 50 gives 1.25, which rounds to 1, so every point is labelled.
                interval = zeilen / 40
                interval = Math.Round(interval)
            Else
                interval = 1
            End If

            Dim cnt As Integer = 0
            ' Every point gets an attached label. When interval > 1 only every interval-th label
            ' receives text and the rest stay blank. With interval = 2 that is idx 1, 3, 5 and so
            ' on.
            For idx = 0 To zeilen
                Dim lbl As Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
                Dim atm As AttachMethodData = lbl.AttachMethodData
                If interval > 1 Then
                    cnt = cnt + 1
                    ' interval is a whole number after Math.Round, so comparing the Integer
                    ' counter to it with = is exact.
                    If cnt = interval Then
                        lbl.Text = Gewicht(idx)
                        cnt = 0
                    End If
                Else
                    lbl.Text = Gewicht(idx)
                End If

                lbl.Compass = xPostext
                lbl.Offset = 5
                lbl.Connected = True
                lbl.AttachMethod = AttachMethodEnum.DataIndex
                atm.GroupIndex = 0
                atm.SeriesIndex = 0
                atm.PointIndex = idx
            Next

            ' Resetting the counter gives each series the same labelling phase, so labels line up
            ' on the same points across series.
            cnt = 0
            For idx = 0 To zeilen
                Dim lbl As Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
                Dim atm As AttachMethodData = lbl.AttachMethodData
                If interval > 1 Then
                    cnt = cnt + 1
                    If cnt = interval Then
                        ' Int rounds down toward negative infinity, so 79.9 shows as 79.
                        lbl.Text = Int(uWert(idx))
                        cnt = 0
                    End If
                Else
                    lbl.Text = Int(uWert(idx))
                End If

                lbl.Compass = xPostext
                lbl.Offset = 5
                lbl.Connected = True
                lbl.AttachMethod = AttachMethodEnum.DataIndex
                atm.GroupIndex = 0
                atm.SeriesIndex = 1
                atm.PointIndex = idx
            Next

            cnt = 0
            For idx = 0 To zeilen
                Dim lbl As Label = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
                Dim atm As AttachMethodData = lbl.AttachMethodData
                If interval > 1 Then
                    cnt = cnt + 1
                    If cnt = interval Then
                        lbl.Text = Int(oWert(idx))
                        cnt = 0
                    End If
                Else
                    lbl.Text = Int(oWert(idx))
                End If

                lbl.Compass = xPostext
                lbl.Offset = 5
                lbl.Connected = True
                lbl.AttachMethod = AttachMethodEnum.DataIndex
                atm.GroupIndex = 0
                atm.SeriesIndex = 2
                atm.PointIndex = idx
            Next

            ' Both calls come after series, axis and labels exist, since they operate on the chart
            ' as built here.
            TextEinblenden()
            SetupTheChart()
        End With
        ' Set after the With block, so it replaces any footer text from earlier range-button
        ' clicks.
        Diagr.Footer.Text = "Blutdruck- und Gewicht:  " & nBenutzer
        If ComboBox1.SelectedIndex = 1 Then
            chkStacked.Enabled = True
        Else
            chkStacked.Enabled = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Settings are persisted only when the menu option is checked. OnlyGew selects which of
        ' the two save routines writes them.
        If mnuSaveOpt.Checked Then
            If OnlyGew = False Then
                SchreibeEinstellungen()
            Else
                SchreibeEinstOnlyGew()
            End If
        End If
        Close()
    End Sub

    Private Sub updLineDicke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLineDicke.ValueChanged
        If Diagr.ChartGroups(0).ChartData.SeriesList.Count = 0 Then Exit Sub

        ' Applies the spinner value to every series in group 0, whichever view built them.
        For i As Integer = 0 To Diagr.ChartGroups(0).ChartData.SeriesList.Count - 1
            Diagr.ChartGroups(0).ChartData.SeriesList(i).LineStyle.Thickness = updLineDicke.Value
        Next i
    End Sub

    Private Sub optBluUndPuls_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optBluUndPuls.MouseClick
        ' Point styles and alarm zones are cleared around the redraw. The zones are sized with the
        ' previous zeilen, so the user must re-add them with the range buttons.
        Diagr.ChartGroups(0).ChartData.PointStylesList.Clear()
        btnMax.Visible = False
        DatenBlutdruckPuls()
        btnOptBereich.Enabled = True
        btnNormBereich.Enabled = True
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
    End Sub

    Private Sub optBluUndGew_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optBluUndGew.MouseClick
        ' Same sequence as optBluUndPuls_MouseClick, but it builds the weight view.
        Diagr.ChartGroups(0).ChartData.PointStylesList.Clear()
        btnMax.Visible = False
        DatenBlutdruckGewicht()
        btnOptBereich.Enabled = True
        btnNormBereich.Enabled = True
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
    End Sub

    ''' <summary>
    ''' Adds a systolic band between 110 and 120 on the Y axis. A new zone is added on every call,
    ''' so callers clear the collection first.
    ''' </summary>
    Private Sub AlarmZoneOptO()
        With Diagr.ChartArea.PlotArea.AlarmZones
            Dim alarmZone As AlarmZone = .AddNewZone()

            alarmZone.Name = "Systolisch"
            alarmZone.BackColor = Color.Honeydew
            alarmZone.Shape = AlarmZoneShapeEnum.Rectangle
            alarmZone.UpperExtent = 120
            alarmZone.LowerExtent = 110
            ' FarExtent zeilen + 1 matches the last plotted x (idx + 1 for idx = zeilen), and
            ' NearExtent 0 starts left of the first point, so the band spans all data.
            alarmZone.FarExtent = zeilen + 1
            alarmZone.NearExtent = 0
            alarmZone.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Diastolic band from 70 to 80, with the same horizontal extent as the systolic band.
    ''' </summary>
    Private Sub AlarmZoneOptU()
        With Diagr.ChartArea.PlotArea.AlarmZones
            Dim alarmZone As AlarmZone = .AddNewZone()

            alarmZone.Name = "Diastolisch"
            alarmZone.BackColor = Color.Honeydew
            alarmZone.Shape = AlarmZoneShapeEnum.Rectangle
            alarmZone.UpperExtent = 80
            alarmZone.LowerExtent = 70
            alarmZone.FarExtent = zeilen + 1
            alarmZone.NearExtent = 0
            alarmZone.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Wider systolic band from 110 to 139, matching the range quoted in the normal-range footers.
    ''' </summary>
    Private Sub AlarmZoneNormO()
        With Diagr.ChartArea.PlotArea.AlarmZones
            Dim alarmZone As AlarmZone = .AddNewZone()

            alarmZone.Name = "Systolisch"
            alarmZone.BackColor = Color.Honeydew
            alarmZone.Shape = AlarmZoneShapeEnum.Rectangle
            alarmZone.UpperExtent = 139
            alarmZone.LowerExtent = 110
            alarmZone.FarExtent = zeilen + 1
            alarmZone.NearExtent = 0
            alarmZone.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Diastolic band from 70 to 89.
    ''' </summary>
    Private Sub AlarmZoneNormU()
        With Diagr.ChartArea.PlotArea.AlarmZones
            Dim alarmZone As AlarmZone = .AddNewZone()

            alarmZone.Name = "Diastolisch"
            alarmZone.BackColor = Color.Honeydew
            alarmZone.Shape = AlarmZoneShapeEnum.Rectangle
            alarmZone.UpperExtent = 89
            alarmZone.LowerExtent = 70
            alarmZone.FarExtent = zeilen + 1
            alarmZone.NearExtent = 0
            alarmZone.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Pulse band from 60 to 80, drawn in a different colour from the pressure bands.
    ''' </summary>
    Private Sub AlarmZoneNormP()
        With Diagr.ChartArea.PlotArea.AlarmZones
            Dim alarmZone As AlarmZone = .AddNewZone()

            alarmZone.Name = "Puls"
            alarmZone.BackColor = Color.MistyRose
            alarmZone.Shape = AlarmZoneShapeEnum.Rectangle
            alarmZone.UpperExtent = 80
            alarmZone.LowerExtent = 60
            alarmZone.FarExtent = zeilen + 1
            alarmZone.NearExtent = 0
            alarmZone.Visible = True
        End With
    End Sub

    Private Sub btnOptBereich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBereich.Click
        ' Zones are cleared first, so repeated clicks do not pile up bands. Options without a
        ' branch here, pulse and weight, end up with no zones and an unchanged footer.
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        If optBlutdruck.Checked Then
            AlarmZoneOptO()
            AlarmZoneOptU()
            Diagr.Footer.Text = "     (Optimalwert ist 120  zu  80)"
        ElseIf optOWert.Checked Then
            AlarmZoneOptO()
            Diagr.Footer.Text = "     (Optimalwert ist 120)"
        ElseIf optUWert.Checked Then
            AlarmZoneOptU()
            Diagr.Footer.Text = "     (Optimalwert ist 80)"
        ElseIf optBluUndPuls.Checked Then
            AlarmZoneOptO()
            AlarmZoneOptU()
            Diagr.Footer.Text = "     (Optimalwert ist 120  zu  80)"
        ElseIf optBluUndGew.Checked Then
            AlarmZoneOptO()
            AlarmZoneOptU()
            Diagr.Footer.Text = "     (Optimalwert ist 120  zu  80)"
        End If
    End Sub

    Private Sub btnNormBereich_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormBereich.Click
        ' Unlike the optimal-range handler, pulse has a branch here. Weight alone still gets no
        ' zones and no footer change.
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        If optBlutdruck.Checked Then
            AlarmZoneNormO()
            AlarmZoneNormU()
            Diagr.Footer.Text = "Diagramm Blutdruck:  " & nBenutzer & "     (Normalwert ist systolisch 110 - 139    diastolisch 70 - 89)"
        ElseIf optOWert.Checked Then
            AlarmZoneNormO()
            Diagr.Footer.Text = "Diagramm Blutdruck systolisch:  " & nBenutzer & "     (Normalwert ist  110 - 139)"
        ElseIf optUWert.Checked Then
            AlarmZoneNormU()
            Diagr.Footer.Text = "Diagramm Blutdruck diastolisch:  " & nBenutzer & "     (Normalwert ist  70 - 89)"
        ElseIf optBluUndPuls.Checked Then
            AlarmZoneNormO()
            AlarmZoneNormU()
            AlarmZoneNormP()
            Diagr.Footer.Text = "Diagramm Blutdruck und Puls:  " & nBenutzer & "     (Normalwert ist systolisch 110 - 139    diastolisch 70 - 89)"
        ElseIf optBluUndGew.Checked Then
            AlarmZoneNormO()
            AlarmZoneNormU()
            Diagr.Footer.Text = "Diagramm Blutdruck und Gewicht:  " & nBenutzer & "     (Normalwert ist systolisch 110 - 139    diastolisch 70 - 89)"
        ElseIf optPuls.Checked Then
            AlarmZoneNormP()
            Diagr.Footer.Text = "Diagramm Puls:  " & nBenutzer & "     Normalwerte Erwachsene 60 - 80    /   Senioren 80 - 85)"
        End If
    End Sub

    Private Sub btnNullWert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNullWert.Click
        ' Clicks alternate the axis between a zero baseline and the stored minimum of the selected
        ' option. If several If lines matched, the last one would win.
        If Diagr.ChartArea.AxisY.Min = 0 Then
            If optBlutdruck.Checked Then Diagr.ChartArea.AxisY.Min = minU
            If optOWert.Checked Then Diagr.ChartArea.AxisY.Min = minO
            If optUWert.Checked Then Diagr.ChartArea.AxisY.Min = minU
            If optPuls.Checked Then Diagr.ChartArea.AxisY.Min = minP
            If optGewicht.Checked Then Diagr.ChartArea.AxisY.Min = minG
            If optBluUndPuls.Checked Then Diagr.ChartArea.AxisY.Min = minP
            If optBluUndGew.Checked Then Diagr.ChartArea.AxisY.Min = minG
        Else
            ' Assigning Nothing to the numeric Min yields 0, so the next click takes the first
            ' branch again.
            Diagr.ChartArea.AxisY.Min = Nothing
        End If
    End Sub

    Private Sub mnuLegendeOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegendeOnOff.Click
        Diagr.Legend.Visible = Not Diagr.Legend.Visible
    End Sub

    Private Sub mnuRahmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRahmen.Click
        ' Follows the menu item's Checked state rather than toggling, so the outline always
        ' matches the menu tick.
        Diagr.ChartGroups.Group0.ShowOutline = mnuRahmen.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Existing trends are cleared so each click leaves exactly one trend line.
        Diagr.ChartGroups(0).ChartData.TrendsList.Clear()

        Dim trendline1 As New TrendLine()
        ' Series 0 is the weight series in the blood-pressure/weight view, so there the trend
        ' follows weight.
        trendline1.SeriesIndex = 0
        trendline1.LineStyle.Color = Color.Red
        trendline1.LineStyle.Thickness = 1
        trendline1.Text = "{#NTERMS}"

        Diagr.ChartGroups(0).ChartData.TrendsList.Add(trendline1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Diagr.ChartGroups(0).LegendReversed = True
    End Sub

    Private Sub chkInvert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInvert.CheckedChanged
        ' The handler flips Inverted instead of reading chkInvert.Checked. It stays in step only
        ' because every change of the checkbox flips it exactly once.
        Diagr.ChartArea.Inverted = Not Diagr.ChartArea.Inverted
        If Diagr.ChartArea.Inverted = True Then
            Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate0
            ' The loop uses a Short counter, which would overflow past 32767 labels. The labels
            ' are moved South when the chart is inverted and North otherwise, with matching
            ' default rotation.
            For i As Short = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                Diagr.ChartLabels.Item(i).Compass = LabelCompassEnum.South
            Next
        Else
            Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate270
            For i As Short = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                Diagr.ChartLabels.Item(i).Compass = LabelCompassEnum.North
            Next
        End If
    End Sub

    Private Sub mnuLegendeRevers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegendeRevers.Click
        ' Toggles the order, whereas Button2_Click only ever sets it to reversed.
        If Diagr.ChartGroups(0).LegendReversed = True Then
            Diagr.ChartGroups(0).LegendReversed = False
        Else
            Diagr.ChartGroups(0).LegendReversed = True
        End If
    End Sub

    Private Sub GetInstalledPrinters()
        ' Printer names are appended without clearing cmbDrucker, so each call adds the full list
        ' again.
        For Each sDrucker As String In PrinterSettings.InstalledPrinters
            cmbDrucker.Items.Add(sDrucker)
        Next
    End Sub

    Private Sub cmbDrucker_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDrucker.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected; the printer setting is then left
        ' unchanged.
        If cmbDrucker.SelectedIndex = -1 Then Exit Sub
        PrintDocument.PrinterSettings.PrinterName = cmbDrucker.Text
    End Sub

End Class
