' Shows the blood-pressure, pulse and weight measurements as a chart, and prints that chart scaled
' to the page margins. On load, the form takes the main form's size and position. It then fills
' the shared arrays d, uWert, oWert, Puls and Gewicht in one of two ways: from the visible rows of
' the weight grid when OnlyGew is set, otherwise from the diary grid of frmMediDatErf. After that
' it applies saved or default settings and lists the printers. The print handler and SetupTheChart
' both rely on the Diagr chart that these steps have configured.
Partial Public Class frmDiagrAlle
    Inherits System.Windows.Forms.Form

    Private WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Private WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    Private Sub pd_PrintPage(ByVal sender As System.Object, _
                            ByVal ev As System.Drawing.Printing.PrintPageEventArgs) _
                            Handles PrintDocument.PrintPage
        ' Taken off both width and height so the drawn chart sits slightly inside the computed
        ' area.
        Dim Rand As Integer = 5           'Druckrand-Korrektur in Pixel 
        Dim H, B, PrintRandLin, PrintRandOb As Int32
        PrintRandLin = ev.MarginBounds.Left
        PrintRandOb = ev.MarginBounds.Top
        B = ev.MarginBounds.Width           ' horizontaler Wert in Pixel
        H = ev.MarginBounds.Height       ' vertikaler Wert in Pixel
        ' Width is capped at the on-screen chart width, and height follows the chart's aspect
        ' ratio rather than the page. For example, a 650-pixel margin width and an 800x400 chart
        ' give B=650 and H=325, so the drawn rectangle is 645x320.
        If B > Diagr.Width Then
            B = Diagr.Width
        End If                                          '  Verhältnis Bild ( Höhe zu Breite)
        H = B * (Diagr.Height / Diagr.Width)

        Diagr.Draw(ev.Graphics, New Rectangle(PrintRandLin, PrintRandOb, B - Rand, H - Rand))


    End Sub
    Private Sub frmDiagrAlle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles MyBase.Load
        ' Opens the chart exactly over the main form.
        Me.Width = frmMediDatErf.Width
        Me.Height = frmMediDatErf.Height
        Me.Left = frmMediDatErf.Left
        Me.Top = frmMediDatErf.Top

        If OnlyGew Then
            EinstOnlyGewLesen()
            OnlyGewicht()
        Else
            Dim i As Int16
            Dim AMZ As Integer
            Dim daten As Date
            Dim s As Integer
            ' Arrays get one slot per grid row; only the first AnzMessw-1 slots are filled below.
            s = frmMediDatErf.tabDia.Rows.Count - 1
            ReDim uWert(s)
            ReDim oWert(s)
            ReDim d(s)
            ReDim Puls(s)
            ReDim Gewicht(s)
            With frmMediDatErf.tabDia
                ' Data starts at grid row 2 and is stored at index i-2. With AMZ=5, rows 2..5 fill
                ' indices 0..3 and zeilen becomes 4.
                AMZ = AnzMessw
                zeilen = AMZ - 1
                For i = 2 To AMZ
                    daten = .GetData(i, 2)
                    ' Converting the short date string back to Date drops the time of day.
                    daten = daten.ToShortDateString
                    d(i - 2) = daten
                Next
                For i = 2 To AMZ
                    ' Column 4 feeds uWert and column 3 feeds oWert; column 5 is pulse and column
                    ' 6 is weight.
                    uWert(i - 2) = CDbl(.GetData(i, 4))
                Next
                For i = 2 To AMZ
                    oWert(i - 2) = CDbl(.GetData(i, 3))
                Next
                For i = 2 To AMZ
                    Puls(i - 2) = CDbl(.GetData(i, 5))
                Next
                For i = 2 To AMZ
                    Gewicht(i - 2) = .GetData(i, 6)
                Next
            End With

            ' Defaults are set first so the settings file, when present, can override them.
            ComboBox1.SelectedIndex = 0
            ComboBox2.SelectedIndex = 10
            If My.Computer.FileSystem.FileExists(PfadUser & "DiagrBlutdruck.txt") Then
                EinstellungenLesen()
            Else
                DatenOnlyBlutdruck()
            End If

            ' Called with Nothing so the current font size is applied directly.
            updFSize_ValueChanged(Nothing, Nothing)
            GetInstalledPrinters()
        End If
    End Sub
    Private Sub OnlyGewicht()
        Dim j As Integer = 0
        Dim NummerAMZ, i, q As Integer
        Dim RowVisible As Boolean = False
        NummerAMZ = AnzMessw
        ' With fewer than 3 measurements nothing is loaded and the options stay unchanged.
        If NummerAMZ < 3 Then Exit Sub
        ReDim Gewicht(NummerAMZ)
        ReDim d(NummerAMZ)
        With gewForm.tabGewicht
            q = AnzMessw
            zeilen = q
            j = 0
            Dim dd As Date
            ' Only visible rows are taken and packed contiguously through j, so hidden (filtered)
            ' rows leave no gaps; the date is in column 1 and the weight in column 2.
            For i = 1 To gewForm.tabGewicht.Rows.Count - 1
                RowVisible = .Rows(i).Visible
                If RowVisible Then
                    j = j + 1
                    dd = .GetData(i, 1)
                    dd = dd.ToShortDateString
                    d(j - 1) = dd
                    Gewicht(j - 1) = .GetData(i, 2)
                End If
            Next
        End With
        ' Only the weight series has data here, so every other series option is disabled before
        ' the weight handler runs.
        optOWert.Enabled = False
        optBlutdruck.Enabled = False
        optUWert.Enabled = False
        optBluUndPuls.Enabled = False
        optBluUndGew.Enabled = False
        optPuls.Enabled = False
        optGewicht.Checked = True
        optGewicht_MouseClick(Nothing, Nothing)
        updFSize_ValueChanged(Nothing, Nothing)
        GetInstalledPrinters()
        ' Line thickness only applies to the XYPlot chart type.
        If Diagr.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot Then
            updLineDicke.Enabled = True
            Label3.Enabled = True
        End If
    End Sub
    Private Sub SetupTheChart()
        ' Rebuilds the chart from the current control values: type, combo selection, font size,
        ' legend, and 3D depth, rotation and elevation.
        DiagramTyp()
        ComboBox2_SelectedIndexChanged(Nothing, Nothing)
        updFSize_ValueChanged(Nothing, Nothing)

        Diagr.Legend.Visible = mnuLegendeOnOff.Checked
        Diagr.ChartGroups(0).LegendReversed = True
        With Diagr.ChartArea
            .PlotArea.View3D.Depth = lblDepth.Value
            .PlotArea.View3D.Rotation = lblHorizSchat.Value
            .PlotArea.View3D.Elevation = lblElevation.Value
        End With
    End Sub

End Class
