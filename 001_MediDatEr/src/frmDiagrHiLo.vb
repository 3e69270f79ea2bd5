' Shows blood-pressure readings from the grid tabDia on frmMediDatErf as a HiLo chart, with one
' bar per reading running from its upper to its lower value, and lets the user label, shade,
' export and print it. The Load handler does the core work: it copies dates and values from the
' grid into the fields d, oWert and uWert and sets the shared count x. Every later handler for
' date labels, value labels, alarm bands and line width reads those fields, not the grid. Chart
' points are shifted by one against the arrays because point 0 is a blank placeholder, so array
' index i maps to chart point i + 1. The date button's caption doubles as the show/hide state of
' the X-axis labels. Printing scales the chart into the page margins by its own aspect ratio, and
' saving maps the chosen dialog filter to an image format.
Imports C1.Win.C1Chart
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Public Class frmDiagrHiLo
    Private printPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' uWert holds the lower value of each reading, oWert the upper value and d its date text; the
    ''' Load handler resizes all three to x + 1 entries, indexed 0 to x.
    ''' </summary>
    Private uWert(1) As Double
    Private oWert(1) As Double
    Private d() As String
    Private Puls(1) As Double
    Private Gewicht(1) As String
    Private xRotation As Short = 0
    Private xPostext As Short = 10
    Private xDepth As Short = 5
    Private xElevation As Short = 10
    Private xHorizSchat As Short = 10
    ''' <summary>
    ''' Highest index into uWert, oWert and d, set in the Load handler. The label, date and
    ''' alarm-zone handlers size their loops and extents from it, so it must stay in step with the
    ''' arrays.
    ''' </summary>
    Dim x As Integer = 0

    '##############################################################################################################
    Private Sub pd_PrintPage _
       (ByVal sender As Object, _
            ByVal ev As System.Drawing.Printing.PrintPageEventArgs) _
                Handles PrintDocument.PrintPage
        ''_______________________________________________________________________________________
        '   Drucken vorbereiten: Ausdruck auf Seitenbreite DIN A4  wird proportional verkleinert
        '   Datum     :     23.10.09
        '   wurde geändert : 06.2011 : altes Verfahren - Seitengröße 300 x 300 Pixel für alle Diagramme
        '   Neues Verfahren: Anpassung der Ausgabegröße je nach Druckertyp:
        '       Laserdrucker  DIN A4: Seitung ist mind. 817 * 1113 Pixel breit
        '       Tintenstrahler  DIN a4: Seitengröße ist  569 x 846 Pixel
        '   Platzhalter für Variable
        '   getestet unter WINDOWS XP
        Dim llx As Integer      'Eintrittskoordinate links oben x  ( Index 1 unter 0 )
        Dim lly As Integer       'Eintrittskoordinate links oben y  ( Index 1 unter 0 )
        Dim w As Integer   'Breite des Druckbereichs ohne Ränder
        Dim h As Integer    'Höhe des Druckbereichs
        ''_______________________________________________________________________________________
        '       Ausgabe des Diagramms um 5 Pixel verkleinert
        Const doWidth As Integer = 5
        ''_______________________________________________________________________________________
        '   X- und Y-Eintritts- und Ausgabekoordinaten ergänzen
        llx = ev.MarginBounds.Left
        lly = ev.MarginBounds.Top
        w = ev.MarginBounds.Width
        h = ev.MarginBounds.Height
        ''       Anteil Kopf kann je nach Drucker geändert werden
        ''_______________________________________________________________________________________
        '       Vergleich Breite von diag.w - breite Druckbereich w?
        '       also, wenn  w >  diag.w dann preset w = diag.W
        If w > Diagr.Width Then
            w = Diagr.Width
        End If
        ' Only the margin width limits the size, and the chart is never drawn wider than on
        ' screen. The height follows from the chart's own ratio, not from the margin height.
        ' Example: margin width 650 and a chart of 800 x 600 give w = 650 and h = 650 * 0.75 =
        ' 487.5, stored as 488 in the Integer.
        h = w * (Diagr.Height / Diagr.Width)
        ' The chart is drawn into the printer Graphics at the top-left corner of the margins,
        ' shrunk by doWidth in both directions. With the example above the rectangle is 645 x 483.
        Diagr.Draw(ev.Graphics, New Rectangle(llx, lly, w - doWidth, h - doWidth))
        '   Ende sub.
        ''_______________________________________________________________________________________
    End Sub
    ''' <summary>
    ''' Sets the bar thickness of the first series from the spinner; the guard skips the change
    ''' while the series list is empty. The Load handler sets this spinner only after adding its new
    ''' series, so a changed value reaches the chart.
    ''' </summary>
    Private Sub udWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udWidth.ValueChanged
        If Not Diagr.ChartGroups(0).ChartData.SeriesList.Count = 0 Then
            Diagr.ChartGroups(0).ChartData.SeriesList(0).LineStyle.Thickness = Convert.ToInt32(udWidth.Value)
        End If

    End Sub
    ''' <summary>
    ''' Needs the chart to hold a series at index 0 when it is called. The Load handler calls it
    ''' before clearing and rebuilding the series list, so the blue set here is replaced there by
    ''' SteelBlue on the new series.
    ''' </summary>
    Public Sub setHiLoChart()
        ' Chart type and style
        Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.HiLo
        Diagr.Header.Text = "Diagramm Blutdruck    (Typ Hi Lo)"
        Diagr.ChartGroups(0).ChartData.SeriesList(0).LineStyle.Color = Color.Blue


    End Sub
    ''' <summary>
    ''' Sets only styles (backgrounds, borders, header font, hidden legend) and touches no data, so
    ''' it can run before any series is built. The WhiteSmoke background is the one the print
    ''' handler swaps for white and then restores.
    ''' </summary>
    Public Sub setupChart()


        Diagr.Style.BackColor = Color.WhiteSmoke
        Diagr.Style.Border.BorderStyle = BorderStyleEnum.Double
        ' set up Chart Area
        Diagr.ChartArea.Style.BackColor = Color.White
        Diagr.ChartArea.Style.Border.BorderStyle = BorderStyleEnum.Default
        Diagr.Header.Style.ForeColor = Color.DarkBlue


        ' set up Header
        Diagr.Header.Style.BackColor = Color.White
        Diagr.Header.Style.Border.BorderStyle = BorderStyleEnum.Default
        Diagr.Header.Style.Font = New Font("Arial", 14, FontStyle.Regular)

        ' set up Legend
        Diagr.Legend.Visible = False

        ' set up Chart Area ForeColor
        Diagr.ChartArea.Style.ForeColor = Color.White

    End Sub

    '##############################################################################################################

    '..........................................................................................................................      
    Private Sub GetInstalledPrinters()
        ''...........................................................................................................
        '   All installed printers gathered together in a Combobox displayed in a toolstrip
        '   Date: : 06.10.2009
        For Each InstNumPr As String In PrinterSettings.InstalledPrinters
            ' Called once, at the end of the Load handler. The list is not cleared first, so a
            ' second call would add every name again. cmbDrucker_SelectionChanged later hands the
            ' selected name back as the printer name.
            cmbDrucker.Items.Add(InstNumPr)
        Next
    End Sub
    ''' <summary>
    ''' Passes the chosen printer name to PrintDocument so later printing goes to that printer.
    ''' Index -1 means nothing is selected, and then the current printer stays.
    ''' </summary>
    Private Sub cmbDrucker_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDrucker.SelectedIndexChanged
        ''...........................................................................................................
        '   Datum: : 06.10.2009: Druckername wird in PrintDocument.PrinterSettings.PrinterName übergeben
        If Not cmbDrucker.SelectedIndex = -1 Then
            PrintDocument.PrinterSettings.PrinterName = cmbDrucker.Text
        End If
    End Sub
    Private Sub frmDiagrHiLo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Takes the main form's size and position so the chart window opens exactly over it.
        Me.Width = frmMediDatErf.Width
        Me.Height = frmMediDatErf.Height
        Me.Left = frmMediDatErf.Left
        Me.Top = frmMediDatErf.Top

        ' Both setup calls run before the series list is rebuilt below; setHiLoChart relies on the
        ' series that exists at this point.
        setupChart()
        setHiLoChart()
        ' After the next subtraction x ends as Rows.Count - 3. Example: 13 grid rows give x = 10,
        ' so the arrays hold 11 readings taken from grid rows 2 to 12. Column 2 is the date,
        ' column 3 the upper value and column 4 the lower value.
        x = frmMediDatErf.tabDia.Rows.Count - 2

        '   max-% und min-% aus GlobalMod

        x = x - 1   'letzten Datensatz abziehen!
        ReDim uWert(x)
        ReDim oWert(x)
        ReDim d(x)
        With frmMediDatErf.tabDia

            ' The value labels are placed at positions 1 to x + 1, one per reading, so this range
            ' leaves half a unit free on each side.
            Diagr.ChartArea.AxisX.Min = 0.5
            Diagr.ChartArea.AxisX.Max = x + 1.5
            Diagr.ChartArea.AxisX.AnnoMethod = AnnotationMethodEnum.ValueLabels
            Diagr.ChartArea.AxisX.Font = New System.Drawing.Font("Tahoma", 7)
            Diagr.ChartArea.AxisX.AnnotationRotation = 45

            For i As Short = 0 To x
                ' The date from column 2 ends up as text in d, which later feeds the X-axis value
                ' labels.
                Dim ddate As DateTime = CDate(.GetData((i + 2), 2))
                ddate = ddate.ToShortDateString
                d(i) = ddate
            Next

            For i As Short = 0 To x
                ' Grid values are converted to Double on assignment; oWert becomes the upper end
                ' of each bar and uWert the lower end.
                oWert(i) = .GetData((i + 2), 3)
            Next

            For i As Short = 0 To x
                uWert(i) = .GetData((i + 2), 4)
            Next

        End With
        '   alle Werte werden in die Arrays geladen zur Verwendung im Bildschirmchart
        Dim Daten() As String

        Dim oWerten() As Double

        Dim uWerten() As Double


        ' The series list is rebuilt from scratch so exactly one series, index 0, gets the data.
        ' Every later handler addresses SeriesIndex 0.
        Diagr.ChartGroups(0).ChartData.SeriesList.Clear()
        Diagr.ChartGroups(0).ChartData.SeriesList.AddNewSeries()
        ' These copies are one element longer than the fields. Slot 0 is a blank date with 0/0
        ' values and reading i goes to slot i + 1, which is why labels and alarm zones use point
        ' indices from 1. Example: x = 10 gives 12 slots, with readings in slots 1 to 11.
        ReDim Daten(x + 1)
        ReDim oWerten(x + 1)
        ReDim uWerten(x + 1)
        '   Chart mit Werten füllen
        Daten(0) = " "
        oWerten(0) = 0
        uWerten(0) = 0
        For i As Short = 0 To x
            oWerten(i + 1) = oWert(i)
            uWerten(i + 1) = uWert(i)
            Daten(i + 1) = d(i)
        Next
        ' The Y axis gets 20 units of room above maxO and 10 below minU. Example: maxO 160 and
        ' minU 65 give an axis from 55 to 180.
        Diagr.ChartArea.AxisY.Max = maxO + 20
        Diagr.ChartArea.AxisY.Min = minU - 10

        ' X receives the date texts, Y the upper values and Y1 the lower values; the HiLo type
        ' draws each bar between Y and Y1.
        Diagr.ChartGroups(0).ChartData(0).X.CopyDataIn(Daten)
        Diagr.ChartGroups(0).ChartData(0).Y.CopyDataIn(oWerten)
        Diagr.ChartGroups(0).ChartData(0).Y1.CopyDataIn(uWerten)
        ' With more than 40 readings the dates start hidden to avoid crowding. The caption is set
        ' to match because btnDatum_Click reads it as the current show/hide state.
        If x > 40 Then
            btnDatum.Text = "Datum einblenden"
            Diagr.ChartArea.AxisX.ValueLabels.Clear()
        Else
            btnDatum.Text = "Datum ausblenden"
            For i As Short = 0 To x
                Diagr.ChartArea.AxisX.ValueLabels.Add(i + 1, d(i))
            Next
        End If
        ' Fewer readings get thicker bars. When the new value differs from the old one, setting
        ' udWidth.Value raises udWidth_ValueChanged, which applies it to series 0.
        Select Case x
            Case Is <= 20
                udWidth.Value = 6
            Case 21 To 40
                udWidth.Value = 3
            Case 41 To 60
                udWidth.Value = 2
            Case Is > 60
                udWidth.Value = 1
        End Select
        Diagr.ChartGroups(0).ChartData.SeriesList(0).LineStyle.Color = Color.SteelBlue
        ' Runs last, so the printer list is filled once per form instance.
        GetInstalledPrinters()

    End Sub
    ''' <summary>
    ''' Each palette menu handler only swaps the chart's ColorGeneration palette; data, labels and
    ''' alarm zones stay as they are.
    ''' </summary>
    Private Sub StandardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Standard

    End Sub

    Private Sub OfficeToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles OfficeToolStripMenuItem.Click
        '.............................................................................................................................
        Diagr.ColorGeneration = ColorGeneration.Office
    End Sub

    Private Sub UrbanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UrbanToolStripMenuItem.Click
        '.............................................................................................................................
        Diagr.ColorGeneration = ColorGeneration.Urban


    End Sub

    Private Sub SolsticeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SolsticeToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Solstice


    End Sub

    Private Sub TechnikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnikToolStripMenuItem.Click
        '.............................................................................................................................
        Diagr.ColorGeneration = ColorGeneration.Technic

    End Sub

    Private Sub PaperToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaperToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Paper

    End Sub

    Private Sub OrielToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrielToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Oriel


    End Sub

    Private Sub OriginToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OriginToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Origin

    End Sub

    Private Sub OpulentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpulentToolStripMenuItem.Click
        '.............................................................................................................................


        Diagr.ColorGeneration = ColorGeneration.Opulent

    End Sub

    Private Sub ModuleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModuleToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Module

    End Sub

    Private Sub MetroToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MetroToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Metro


    End Sub

    Private Sub MedianToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedianToolStripMenuItem.Click
        '.............................................................................................................................

        Diagr.ColorGeneration = ColorGeneration.Median

    End Sub

    Private Sub ApexToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApexToolStripMenuItem.Click
        '.............................................................................................................................
        '   Stand: 06.2011


        Diagr.ColorGeneration = ColorGeneration.Apex

    End Sub

    ''' <summary>
    ''' Delegates to saveImageAs, which asks for a path and a format.
    ''' </summary>
    Private Sub SpeichernAlsBMPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpeichernAlsBMPToolStripMenuItem.Click
        '.............................................................................................................................
        '   Stand: 06.2011
        '       Speichern in savefiledialog unterhalb des Programms aufrufen

        saveImageAs()

    End Sub
    ''' <summary>
    ''' This SaveImage overload takes only a format and no file path, unlike saveImageAs, which
    ''' writes a chosen file.
    ''' </summary>
    Private Sub KopiereBMPInZwischenspeicherToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KopiereBMPInZwischenspeicherToolStripMenuItem.Click

        Diagr.SaveImage(ImageFormat.Bmp)
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        '.............................................................................................................................
        Close()
    End Sub
    ''' <summary>
    ''' The white background is used only while the preview dialog is open. Because ShowDialog is
    ''' modal, the WhiteSmoke line at the end runs only after the dialog closes. A different screen
    ''' background set in setupChart would need the same change at the end here.
    ''' </summary>
    Private Sub mnuPrintDiagr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintDiagr.Click
        '   Refaktoriert    06.2011
        ''......................................................................................................................
        '   Listing From: Drucken_click and Drucken_Click1 (vorher in frmFallneu)
        '   Stand   Date: 23.10.2009
        ''.............................................................................................................................
        '   Die Farbe der Rahmenbegrenzungspunkte verdecken den Ausdruck, daher wird der Hintergrund des Diagramms weiß gezeichnet
        Diagr.Style.BackColor = Color.White
        '       Printer Setup
        ''.............................................................................................................................
        ' Mono's preview lays each page out as the paper size stands and leaves Landscape out (the
        ' landscape-wide chart was cut on a portrait page), so the paper itself is laid on its long side.
        With PrintPreviewDialog1.Document.DefaultPageSettings
            ' Example: a portrait size of 827 x 1169 becomes 1169 x 827. A size that is already
            ' landscape stays as it is, since Max and Min give the same pair.
            .PaperSize = New System.Drawing.Printing.PaperSize(.PaperSize.PaperName, Math.Max(.PaperSize.Width, .PaperSize.Height), Math.Min(.PaperSize.Width, .PaperSize.Height))
        End With
        ' The preview takes this form's bounds so it covers the chart window exactly.
        PrintPreviewDialog1.Width = Width
        PrintPreviewDialog1.Height = Height
        PrintPreviewDialog1.Top = Top
        PrintPreviewDialog1.Left = Left
        PrintPreviewDialog1.ShowDialog()

        ''............................................................................................................................
        '   Weißen Hintergrund auf Standardfarbe ändern
        Diagr.Style.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub FarbeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'unterchiedliche Schattierungen der Balken
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.ColorDark
    End Sub

    Private Sub MusterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.ColorLight

    End Sub

    Private Sub OhneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.None
    End Sub
    ''' <summary>
    ''' Writes the chart to a file at the size from getSize, in the format that matches the chosen
    ''' filter; nothing is written when the dialog is cancelled.
    ''' </summary>
    Public Sub saveImageAs()

        '   Neuschreibung obige Prozedur : 06.06.2011

        Dim dlg As SaveFileDialog = New SaveFileDialog()
        Dim FileName As String = ""
        FileName = "Blutdruck"
        '-------------------------------------------------------------------------------------------------
        dlg.Filter = "Bitmap (*.bmp)|*.bmp|EMF Enhanced Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group (*.jpg)|*.jpg|W3C Portable Network Graphics (*.png)|*.png"
        dlg.DefaultExt = "bmp"
        dlg.FileName = FileName
        dlg.OverwritePrompt = True
        dlg.CheckPathExists = True
        dlg.RestoreDirectory = False
        dlg.ValidateNames = True

        ' if a file was choosed (ok pressed)
        If (dlg.ShowDialog(Me) = DialogResult.OK) Then
            Dim pfad As String = dlg.FileName
            ' With OverwritePrompt set, the user has already confirmed replacing an existing file
            ' by the time OK is returned.
            Diagr.SaveImage(dlg.FileName, getImageFormatFromDlg(dlg.FilterIndex), getSize)
            MessageBox.Show("Diagramm unter " & vbCrLf & pfad & vbCrLf & "gespeichert!")
        End If

    End Sub
    ' <summary>
    ' Based on the input index form the file type dropdown from the SaveFileDialog
    ' this function returns the imageFormat
    ' </summary>
    ' <param name="index"></param>
    ' <returns></returns>
    Private Function getImageFormatFromDlg(ByVal index As Integer) As ImageFormat

        ' FilterIndex counts from 1 in the order of the filter string in saveImageAs; any other
        ' index falls back to BMP.
        Select Case index
            Case (1)
                Return ImageFormat.Bmp

            Case (2)
                Return ImageFormat.Emf

            Case (3)
                Return ImageFormat.Gif

            Case (4)
                Return ImageFormat.Jpeg

            Case (5)
                Return ImageFormat.Png

            Case Else
                Return ImageFormat.Bmp

        End Select


    End Function

    ''' <summary>
    ''' Width and Height are turned into text and parsed back as integers, so the result is the
    ''' chart's current on-screen size. If the parse throws, Size.Empty is returned instead.
    ''' </summary>
    Public Function getSize() As Size
        Dim s As System.Drawing.Size
        Try
            s.Width = Int32.Parse(Diagr.Width)
            s.Height = Int32.Parse(Diagr.Height)
        Catch thr As Exception
            s = Size.Empty
        End Try
        Return s
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Each of the four AlarmZone helpers adds one shaded rectangle spanning X from 0 to x + 1,
    ''' which covers every reading; they differ only in name and Y limits. This one marks 110 to 120
    ''' for the upper values.
    ''' </summary>
    Private Sub AlarmZoneOptO()
        Dim az As AlarmZone
        With Diagr.ChartArea.PlotArea
            az = .AlarmZones.AddNewZone
            az.Name = "Systolisch"
            az.BackColor = Color.Khaki
            az.Shape = AlarmZoneShapeEnum.Rectangle
            az.UpperExtent = 120
            az.LowerExtent = 110
            az.FarExtent = x + 1
            az.NearExtent = 0
            az.Visible = True
        End With

    End Sub
    ''' <summary>
    ''' Band from 70 to 80 for the lower values, paired with AlarmZoneOptO.
    ''' </summary>
    Private Sub AlarmZoneOptU()
        Dim az As AlarmZone
        With Diagr.ChartArea.PlotArea
            az = .AlarmZones.AddNewZone
            az.Name = "Diastolisch"
            az.BackColor = Color.Khaki
            az.Shape = AlarmZoneShapeEnum.Rectangle
            az.UpperExtent = 80
            az.LowerExtent = 70
            az.FarExtent = x + 1
            az.NearExtent = 0
            az.Visible = True
        End With

    End Sub
    ''' <summary>
    ''' Band from 110 to 139 for the upper values.
    ''' </summary>
    Private Sub AlarmZoneNormO()
        Dim az As AlarmZone
        With Diagr.ChartArea.PlotArea
            az = .AlarmZones.AddNewZone
            az.Name = "Systolisch"
            az.BackColor = Color.Khaki
            az.Shape = AlarmZoneShapeEnum.Rectangle
            az.UpperExtent = 139
            az.LowerExtent = 110
            az.FarExtent = x + 1
            az.NearExtent = 0
            az.Visible = True
        End With

    End Sub
    ''' <summary>
    ''' Band from 70 to 89 for the lower values, paired with AlarmZoneNormO.
    ''' </summary>
    Private Sub AlarmZoneNormU()
        Dim az As AlarmZone
        With Diagr.ChartArea.PlotArea
            az = .AlarmZones.AddNewZone
            az.Name = "Diastolisch"
            az.BackColor = Color.Khaki
            az.Shape = AlarmZoneShapeEnum.Rectangle
            az.UpperExtent = 89
            az.LowerExtent = 70
            az.FarExtent = x + 1
            az.NearExtent = 0
            az.Visible = True
        End With

    End Sub

    ''' <summary>
    ''' Clearing first means only the pair of bands from the last button pressed is visible. Without
    ''' the clear, optimal and normal bands would stack on top of each other.
    ''' </summary>
    Private Sub btnOptBereich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBereich.Click
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        AlarmZoneOptO()
        AlarmZoneOptU()
        Diagr.Footer.Text = "     (Optimalwert ist 120  zu  80)"
    End Sub

    ''' <summary>
    ''' Same clear-then-add order as the optimal button, with the wider normal ranges and their own
    ''' footer text.
    ''' </summary>
    Private Sub btnNormBereich_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormBereich.Click
        Diagr.ChartArea.PlotArea.AlarmZones.Clear()
        AlarmZoneNormO()
        AlarmZoneNormU()
        Diagr.Footer.Text = "Diagramm Blutdruck:       (Normalwert ist systolisch 110 - 139    diastolisch 70 - 89)"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Diagr.ChartGroups(0).LegendReversed = True
    End Sub

    ''' <summary>
    ''' The caption is the state: "Datum einblenden" means the dates are hidden and this click adds
    ''' them; any other caption means this click clears them.
    ''' </summary>
    Private Sub btnDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatum.Click
        Dim kdat As Integer
        '   Aktuallisierung dieser Prozedur vom 15.07.2011
        '   ================================================================================================
        If x > 60 And btnDatum.Text = "Datum einblenden" Then
            Dim msglatdat As Boolean = MessageBox.Show("Es werden  " & CStr(x) & "  Messwerte angezeigt. Es kann zu " & _
            "Überschneidungen bei der " & "Anzeige des Textes in der X-Aches kommen!", "Datum einblenden", _
            MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.Cancel
            If msglatdat = True Then Exit Sub
        End If
        '   Edit Date:  15.07. 2011
        Diagr.ChartArea.AxisX.Max = x + 1.5
        Diagr.ChartArea.AxisX.Min = 0.5
        With Diagr.ChartArea.AxisX

            .AnnoMethod = AnnotationMethodEnum.ValueLabels
            .Font = New System.Drawing.Font("Tahoma", 7)
        End With

        If btnDatum.Text = "Datum einblenden" Then
            btnDatum.Text = "Datum ausblenden"
            With Diagr.ChartArea.AxisX

                .Text = "Messwerte in mmHg"
                .Thickness = 1
                .AnnoMethod = AnnotationMethodEnum.ValueLabels
            End With


            kdat = x

            ' More readings get a smaller font: below 60 gives 7 pt, 60 to 80 gives 6 pt and above
            ' 80 gives 5 pt.
            Select Case kdat
                Case Is < 60
                    Diagr.ChartArea.AxisX.Font = New System.Drawing.Font("Tahoma", 7)
                Case 60 To 80
                    Diagr.ChartArea.AxisX.Font = New System.Drawing.Font("Tahoma", 6)

                Case Is > 80
                    Diagr.ChartArea.AxisX.Font = New System.Drawing.Font("Tahoma", 5)

            End Select

            ' Labels are added without clearing first. The hide branch below clears them, so
            ' toggling the button keeps a single set.
            For i = 0 To x

                Diagr.ChartArea.AxisX.ValueLabels.Add(i + 1, d(i))
            Next



        Else
            btnDatum.Text = "Datum einblenden"
            Diagr.ChartArea.AxisX.ValueLabels.Clear()
        End If


    End Sub
    ''' <summary>
    ''' Builds one "upper/lower" label above each bar, replacing all existing labels. With more than
    ''' 20 readings only every kz-th label gets text, where kz = x / 20 rounded. Example: x = 50
    ''' gives 2.5, which Math.Round takes to 2, so every second bar is labelled; x = 70 gives 3.5,
    ''' rounded to 4. Points without text still get an empty label object.
    ''' </summary>
    Private Sub btnOwert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOwert.Click
        Dim lbl As Label
        Dim wert As Integer
        Dim kz As Double
        Dim counti As Integer = 0
        Dim Flaechy(x + 1) As Double
        Dim Flaechx(x + 1) As Double

        '   Labels löschen
        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim attach As AttachMethodData

        If x > 20 Then
            kz = x / 20
            kz = Math.Round(kz)

        Else
            kz = 1

        End If
        '   Je groesser Anzahl von x desto weniger labels anzeigen!!!
        '   kz ist Quotient 
        '   zaehler wird bis kz erhöht

        counti = 0
        ' i runs from 1 to x + 1 to match the chart points, so the arrays are read at i - 1.
        For i = 1 To x + 1

            lbl = Diagr.ChartLabels.LabelsCollection.AddNewLabel
            attach = lbl.AttachMethodData


            If kz > 1 Then
                counti = counti + 1
                If counti = kz Then
                    lbl.Text = CStr(Int(oWert(i - 1))) & "/" & CStr(Int(uWert(i - 1)))
                    counti = 0
                End If
            Else

                lbl.Text = CStr(Int(oWert(i - 1))) & "/" & CStr(Int(uWert(i - 1)))

            End If


            ' The offset is the upper value minus 10, so it grows with the reading. The font size
            ' comes from the updFSize spinner.
            wert = Int(oWert(i - 1))
            lbl.Compass = LabelCompassEnum.North
            lbl.Style.Rotation = 270

            lbl.Offset = wert - 10
            lbl.Style.Font = New Font("Tahoma", Convert.ToSingle(updFSize.Value))

            lbl.Connected = True
            lbl.Visible = True
            ' Attaching by data index ties each label to group 0, series 0, point i, so it follows
            ' its bar when the chart is resized.
            lbl.AttachMethod = AttachMethodEnum.DataIndex
            attach.GroupIndex = 0
            attach.SeriesIndex = 0
            attach.PointIndex = i
        Next i


    End Sub
    ''' <summary>
    ''' Labels only the lower value of each reading, below the bar and rotated 90. Thinning starts
    ''' above 40 readings with kz = x / 40 rounded, so x = 100 gives 2.5, rounded to 2, and every
    ''' second bar is labelled.
    ''' </summary>
    Private Sub btnUwert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUwert.Click
        Dim lbl As Label
        Dim wert As Integer
        Dim kz As Double
        Dim counti As Integer = 0
        Dim Flaechy(x) As Double
        Dim Flaechx(x) As Double

        '   Labels löschen
        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim attach As AttachMethodData

        If x > 40 Then
            kz = x / 40
            kz = Math.Round(kz)

        Else
            kz = 1

        End If
        '   Je groesser Anzahl von x desto weniger labels anzeigen!!!
        '   kz ist Quotient 
        '   zaehler wird bis kz erhöht

        counti = 0
        ' Here i runs from 0 and the point index is i + 1, the same array-to-point mapping as in
        ' btnOwert_Click, written the other way round.
        For i = 0 To x

            lbl = Diagr.ChartLabels.LabelsCollection.AddNewLabel
            attach = lbl.AttachMethodData

            lbl.Style.Rotation = 90


            If kz > 1 Then
                counti = counti + 1
                If counti = kz Then
                    lbl.Text = CStr(Int(uWert(i)))
                    counti = 0
                End If
            Else

                lbl.Text = CStr(Int(uWert(i)))

            End If
            ' The offset is taken from the upper value, not from the lower value that the label
            ' shows.
            wert = Int(oWert(i))      'Viel Zeit für möglichen Fehler und Unklugkeit verschwendet!

            lbl.Compass = LabelCompassEnum.South

            Dim fksize As Integer = x

            ' Font depends on x: below 11 gives 7 pt, 12 to 20 gives 6 pt and above 20 gives 5 pt.
            ' An x of exactly 11 matches no case, so the label keeps its default font.
            Select Case fksize
                Case Is < 11
                    lbl.Style.Font = New Font("Tahoma", 7)
                Case 12 To 20
                    lbl.Style.Font = New Font("Tahoma", 6)
                Case Is > 20
                    lbl.Style.Font = New Font("Tahoma", 5)

            End Select

            If wert = 0 Then
                lbl.Offset = 0
            Else
                lbl.Offset = wert
            End If

            lbl.Connected = True
            lbl.Visible = True
            lbl.AttachMethod = AttachMethodEnum.DataIndex
            attach.GroupIndex = 0
            attach.SeriesIndex = 0
            attach.PointIndex = i + 1
        Next i


    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------------

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Removes every value label, whichever button created it.
        Diagr.ChartLabels.LabelsCollection.RemoveAll()

    End Sub

    ''' <summary>
    ''' Does nothing while no labels exist. Otherwise it rebuilds the full set of "upper/lower"
    ''' labels at the new size with no thinning, so lower-only labels from btnUwert_Click or thinned
    ''' ones from btnOwert_Click become one label per reading.
    ''' </summary>
    Private Sub updFSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updFSize.ValueChanged
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then
            Exit Sub
        End If
        Dim lbl As Label
        Dim counti As Integer = 0
        Dim Flaechy(x + 1) As Double
        Dim Flaechx(x + 1) As Double
        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim attach As AttachMethodData
        Dim Wert As Integer
        counti = 0
        For i As Integer = 1 To x + 1

            lbl = Diagr.ChartLabels.LabelsCollection.AddNewLabel
            attach = lbl.AttachMethodData


            lbl.Text = CStr(Int(oWert(i - 1))) & "/" & CStr(Int(uWert(i - 1)))


            Wert = Int(oWert(i - 1))
            lbl.Compass = LabelCompassEnum.North
            lbl.Style.Rotation = 270

            lbl.Offset = Wert - 10
            Dim fsize As Integer = Convert.ToInt32(updFSize.Value)
            lbl.Style.Font = New Font("Tahoma", fsize)

            lbl.Connected = True
            lbl.Visible = True
            lbl.AttachMethod = AttachMethodEnum.DataIndex
            attach.GroupIndex = 0
            attach.SeriesIndex = 0
            attach.PointIndex = i
        Next i
        ' The default label style and the xRotation field are also set to 270, in addition to the
        ' rotation of each label.
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = RotationEnum.Rotate270
        xRotation = 270
    End Sub

    ''' <summary>
    ''' Same labels as btnOwert_Click, but every reading gets text whatever the count, and existing
    ''' labels are removed first.
    ''' </summary>
    Private Sub btnAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlle.Click
        Dim i As Integer
        Dim lbl As Label
        Dim wert As Integer
        Dim counti As Integer = 0
        Dim Flaechy(x + 1) As Double
        Dim Flaechx(x + 1) As Double

        '   Labels löschen
        Diagr.ChartLabels.LabelsCollection.RemoveAll()
        Dim attach As AttachMethodData


        counti = 0
        For i = 1 To x + 1

            lbl = Diagr.ChartLabels.LabelsCollection.AddNewLabel
            attach = lbl.AttachMethodData


            lbl.Text = CStr(Int(oWert(i - 1))) & "/" & CStr(Int(uWert(i - 1)))


            wert = Int(oWert(i - 1))
            lbl.Compass = LabelCompassEnum.North
            lbl.Style.Rotation = 270

            lbl.Offset = wert - 10
            lbl.Style.Font = New Font("Tahoma", Convert.ToSingle(updFSize.Value))

            lbl.Connected = True
            lbl.Visible = True
            lbl.AttachMethod = AttachMethodEnum.DataIndex
            attach.GroupIndex = 0
            attach.SeriesIndex = 0
            attach.PointIndex = i
        Next i

    End Sub

End Class
