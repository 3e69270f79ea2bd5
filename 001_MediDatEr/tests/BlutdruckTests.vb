Imports MediDatEr.My

''' <summary>The blood-pressure tab (regBlutdr) of frmMediDatErf, reached as the program starts:
''' frmAnlegen → new user → Start. Each job runs through the tab's own controls.</summary>
Public Class BlutdruckTests
    Private Shared ReadOnly Daten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr")
    Private Shared ReadOnly Tabelle As String = Path.Combine(Daten, "Benutzer", "BerndBlutdruck.dat")
    Private Shared ReadOnly Y As Integer = Date.Today.Year

    ''' <summary>Writes lines as the new user Bernd's blood-pressure file (Medi.Open's before: ahead of Start).</summary>
    Private Shared Function Written(lines As IEnumerable(Of String)) As Action
        Return Sub() File.WriteAllLines(Tabelle, lines, Text.Encoding.Unicode)
    End Function

    ''' <summary>One line of the blood-pressure file: Nr, date, upper, lower, pulse, weight, time of day, remark.</summary>
    Private Shared Function Line(ParamArray cells() As Object) As String
        Return String.Join(vbTab, cells)
    End Function

    Private Shared Function FiveRows() As String()
        Return {Line(1, "15.01." & (Y - 1), 150, 95, 88, 80, "Morgens", "Stress"),
                Line(2, "20.01." & Y, 135, 85, 72, "82,5", "Morgens", "nach Sport"),
                Line(3, "05.02." & Y, 95, 60, 60, 81, "Abends", ""),
                Line(4, "21.01." & Y, 142, 90, 90, 82, "Abends", "Stress"),
                Line(5, "10.02." & (Y - 1), 125, 80, 76, "80,5", "Mittags", "")}
    End Function

    ''' <summary>Types one measurement into the entry fields and clicks "Werte übernehmen".</summary>
    Private Shared Sub Enter(m As frmMediDatErf, day As Date, ob As String, unt As String, puls As String, gew As String, zeit As String, anm As String)
        m.DatumMessung.Value = day
        For Each t In {New With {.Box = m.txtObWert, .Text = ob}, New With {.Box = m.txtUntWert, .Text = unt},
                       New With {.Box = m.txtPuls, .Text = puls}, New With {.Box = m.txtGewicht, .Text = gew}}
            t.Box.Text = ""
            Type(t.Box, t.Text) : Leave(t.Box)
        Next
        m.cboMoMiAb.Text = zeit : Leave(m.cboMoMiAb)
        m.txtAnmerkung.Text = ""
        Type(m.txtAnmerkung, anm)
        m.btnBlutdrWerte.PerformClick()
    End Sub

    ''' <summary>Day and month of the rows the table shows.</summary>
    Private Shared Function Shown(m As frmMediDatErf) As String
        Dim l As New List(Of String)
        For r = 2 To m.tabBlutdruck.Rows.Count - 1
            If m.tabBlutdruck.Rows(r).Visible Then l.Add(CDate(m.tabBlutdruck(r, 2)).ToString("dd.MM."))
        Next
        Return String.Join(" ", l)
    End Function

    ''' <summary>Answers frmAuswJahr with a year (and a month index when it asks for one).</summary>
    Private Shared Sub AnswerYear(jahr As String, Optional monat As Integer = -1)
        Answer("frmAuswJahr", Sub(f)
                                  Dim a = CType(f, frmAuswJahr)
                                  a.txtJahr.Text = jahr
                                  If monat >= 0 Then a.cboMonat.SelectedIndex = monat
                                  a.OK_Button.PerformClick()
                              End Sub)
    End Sub

    ''' <summary>A typed entry is in the table and, after the program ends and starts again, in the
    ''' file; with five rows the sixth entry is refused with the DEMO message.</summary>
    <Fact>
    Public Sub EnterValues()
        Run(Sub()
                Dim m = Open("Bernd")
                Enter(m, #3/4/2024#, "135", "85", "72", "82,5", "Morgens", "nach Sport")
                Assert.Equal(3, m.tabBlutdruck.Rows.Count)
                m.tlbBeenden.PerformClick()
            End Sub)
        Run(Sub()
                Dim m = Open("Bernd", 0, False)
                Assert.Equal("04.03.2024 135 85 72 82,5 Morgens nach Sport",
                             String.Join(" ", Enumerable.Range(2, 7).Select(Function(c) CStr(m.tabBlutdruck(2, c)))))
                For d = 5 To 8
                    Enter(m, New Date(2024, 3, d), "130", "80", "70", "82", "Abends", "")
                Next
                Assert.Equal(7, m.tabBlutdruck.Rows.Count)
                Answer("In der DEMO - Version können maximal 5 Werte", DialogResult.OK)
                Answer("frmInfo", Sub(f) f.Close())
                Enter(m, #3/9/2024#, "120", "75", "65", "82", "Abends", "")
                Assert.Equal(7, m.tabBlutdruck.Rows.Count)
                Assert.Contains(Messages, Function(t) t.StartsWith("Einschränkung DEMO - Version"))
            End Sub)
        Dim saved = File.ReadAllLines(Tabelle, Text.Encoding.Unicode)
        Assert.Equal(5, saved.Length)
        Assert.Equal(Line(2, "04.03.2024", 135, 85, 72, "82,5", "Morgens", "nach Sport"), saved(0))
    End Sub

    ''' <summary>Edit a cell in edit mode; show only two selected rows and all again; delete them.</summary>
    <Fact>
    Public Sub EditTableDeleteAndSelect()
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows().Take(4)))
                Dim g = m.tabBlutdruck
                Assert.Equal("15.01. 20.01. 21.01. 05.02.", Shown(m))
                Answer("können jetzt editiert werden", DialogResult.OK)
                Click(m.chkEditTab)
                g.Select(2, 3)
                Assert.NotNull(g.Editor)
                Type(g.Editor, "141") : Leave(g.Editor)
                Assert.Equal(141, CInt(g(2, 3)))
                Click(m.chkEditTab)
                Assert.False(g.Cols(3).AllowEditing)
                g.Row = 3 : g.RowSel = 4
                Assert.True(m.btnSelected.Enabled)
                m.btnSelected.PerformClick()
                Assert.Equal("20.01. 21.01.", Shown(m))
                m.btnBlutdAlle.PerformClick()
                Assert.Equal("15.01. 20.01. 21.01. 05.02.", Shown(m))
                g.Row = 3 : g.RowSel = 4
                Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                m.btnDelZeile.PerformClick()
                Assert.Equal("15.01. 05.02.", Shown(m))
                m.tlbBeenden.PerformClick()
            End Sub)
        Dim saved = File.ReadAllLines(Tabelle, Text.Encoding.Unicode)
        Assert.Equal(2, saved.Length)
        Assert.StartsWith(Line(1, "15.01." & (Y - 1), 141, 95), saved(0))
    End Sub

    ''' <summary>Every filter shows exactly the rows it names; "Filter Reset" shows all again, and
    ''' a filter chosen again after it shows its rows again.</summary>
    <Fact>
    Public Sub Filters()
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows()))
                Dim all = "15.01. 10.02. 20.01. 21.01. 05.02."
                Assert.Equal(all, Shown(m))
                m.cboTageszeit.SelectedItem = "Morgens"
                Assert.Equal("15.01. 20.01.", Shown(m))
                m.btnReset.PerformClick()
                Assert.Equal(all, Shown(m))
                m.cboTageszeit.SelectedItem = "Morgens"
                Assert.Equal("15.01. 20.01.", Shown(m))
                m.btnReset.PerformClick()
                AnswerYear(CStr(Y - 1))
                m.btnFiltJahr.PerformClick()
                Assert.Equal("15.01. 10.02.", Shown(m))
                AnswerYear(CStr(Y), 0)
                m.Button42.PerformClick()
                Assert.Equal("20.01. 21.01.", Shown(m))
                m.cboMonat.SelectedIndex = 2
                Assert.Equal("05.02.", Shown(m))
                m.cboAnmerkung.SelectedItem = "Stress"
                Assert.Equal("15.01. 21.01.", Shown(m))
                Answer("frmDialog", Sub(f)
                                        Dim d = CType(f, frmDialog)
                                        d.cboMonat.SelectedIndex = 0
                                        d.cboTageszeit.SelectedItem = "Morgens"
                                        d.OK_Button.PerformClick()
                                    End Sub)
                m.btnFilter.PerformClick()
                Assert.Equal("15.01. 20.01.", Shown(m))
                m.btnReset.PerformClick()
                Assert.Equal(all, Shown(m))
                m.cboAnmerkung.SelectedItem = "Stress"
                Assert.Equal("15.01. 21.01.", Shown(m))
            End Sub)
    End Sub

    ''' <summary>Average, minimum and maximum of the chosen value; the limits are saved in
    ''' normbtdrk.dat and mark the values above them red; pulse above 80 is marked red.</summary>
    <Fact>
    Public Sub StatisticsAndLimits()
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows()))
                Dim stats = Function() String.Join(" ", m.txtDurchschnitt.Text, m.txtMin.Text, m.txtMax.Text)
                Click(m.optUntWert)
                Assert.Equal("82 60 95", stats())
                Click(m.optPuls)
                Assert.Equal("77 60 90", stats())
                Click(m.optObWert)
                Assert.Equal("129 95 150", stats())
                m.txtNormO.Text = "" : Type(m.txtNormO, "145") : Leave(m.txtNormO)
                m.txtNormU.Text = "" : Type(m.txtNormU, "88") : Leave(m.txtNormU)
                Assert.Equal("""145"",""88""", File.ReadAllText(Path.Combine(Daten, "normbtdrk.dat")).Trim())
                m.btnBlutdrRed.PerformClick()
                m.btnPulsRed.PerformClick()
                Dim red = Function(c As Integer) String.Join(" ", Enumerable.Range(2, 5).
                    Where(Function(r) m.tabBlutdruck.GetCellRange(r, c).StyleNew.ForeColor = System.Drawing.Color.Red).
                    Select(Function(r) CStr(m.tabBlutdruck(r, c))))
                Assert.Equal("150", red(3))
                Assert.Equal("95 90", red(4))
                Assert.Equal("88 90", red(5))
            End Sub)
        Run(Sub()
                Dim m = Open("Bernd", 0, False)
                Assert.Equal("145 88", m.txtNormO.Text & " " & m.txtNormU.Text)
            End Sub)
    End Sub

    ''' <summary>Every control on c, nested ones included.</summary>
    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Answers the print dialog with OK and the preview by rendering its pages (page count in
    ''' pages); document name, shown rows and whether weight and remark columns print are noted in seen.</summary>
    Private Shared Sub AnswerPrint(m As frmMediDatErf, seen As List(Of String), pages As List(Of Integer))
        Answer("DialogForm", Sub(f) f.DialogResult = DialogResult.OK)
        AnswerPreview(pages, Sub() seen.Add(m.tabBlutdruck.PrintParameters.PrintDocument.DocumentName & " " & Shown(m) &
                                            If(m.tabBlutdruck.Cols(6).Visible, " Gewicht", "") & If(m.tabBlutdruck.Cols(8).Visible, " Anmerkung", "")))
    End Sub

    ''' <summary>A cancelled print leaves the table as it was; print preview of the table without
    ''' the weight column, then of two selected rows with weight but without remark.</summary>
    <Fact>
    Public Sub PrintTableAndSelection()
        Dim seen As New List(Of String), pages As New List(Of Integer)
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows()))
                Answer("DialogForm", DialogResult.Cancel)
                m.tlbPrint.PerformClick()
                Assert.True(m.tabBlutdruck.Cols(0).Visible)
                Click(m.chkSpGew)
                AnswerPrint(m, seen, pages)
                m.tlbPrint.PerformClick()
                Click(m.chkSpGew)
                Click(m.chkSpAnm)
                m.tabBlutdruck.Row = 3 : m.tabBlutdruck.RowSel = 4
                AnswerPrint(m, seen, pages)
                m.btnPrintAuswBl.PerformClick()
            End Sub)
        Assert.Equal({"Blutdruckwerte 15.01. 10.02. 20.01. 21.01. 05.02. Anmerkung", "Blutdruckwerte 10.02. 20.01. Gewicht"}, seen)
        Assert.Equal({1, 1}, pages)
    End Sub

    ''' <summary>Answers the save dialog with the file name typed into its name box.</summary>
    Private Shared Sub AnswerSave(file As String, Optional done As String = "wurden exportiert nach")
        Answer("DialogForm", Sub(f)
                                 AllControls(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.Contains("(*.")).Text = file
                                 AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                             End Sub)
        Answer(done, DialogResult.OK)
    End Sub

    ''' <summary>Rows of the first sheet of an Excel file, cells joined by "|".</summary>
    Private Shared Function Sheet(file As String) As String()
        Using s As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim sh = NPOI.SS.UserModel.WorkbookFactory.Create(s).GetSheetAt(0)
            Dim fmt As New NPOI.SS.UserModel.DataFormatter(Globalization.CultureInfo.GetCultureInfo("de-DE"))
            Return Enumerable.Range(0, sh.LastRowNum + 1).Select(Function(r) If(sh.GetRow(r) Is Nothing, "",
                String.Join("|", Enumerable.Range(0, Math.Max(0, sh.GetRow(r).LastCellNum)).Select(Function(c) fmt.FormatCellValue(sh.GetRow(r).GetCell(c)))))).ToArray()
        End Using
    End Function

    ''' <summary>Export of the filtered table to .xlsx (visible rows only) and of the whole table to .xls;
    ''' both files open and hold the headers and rows.</summary>
    <Fact>
    Public Sub ExportExcel()
        Dim xlsx = Path.Combine(Daten, "bp.xlsx"), xls = Path.Combine(Daten, "bp.xls")
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows()))
                m.cboTageszeit.SelectedItem = "Abends"
                AnswerSave(xlsx)
                m.mnuExpExcBltDr.PerformClick()
            End Sub)
        Run(Sub()
                Dim m = Open("Bernd", 0, False)
                AnswerSave(xls)
                m.mnuExpExcBltDrxls.PerformClick()
            End Sub)
        Dim head = "Datum|Oberer Wert|Unterer Wert|Puls|Gewicht|Tageszeit|Anmerkung"
        Assert.Equal({"Datum|Blutdruck und Pulswerte|Blutdruck und Pulswerte|Blutdruck und Pulswerte|Gewicht|Tageszeit|Anmerkung", head,
                      "21.01." & Y & "|142|90|90|82|Abends|Stress", "05.02." & Y & "|95|60|60|81|Abends"}, Sheet(xlsx))
        Dim rows = Sheet(xls)
        Assert.Equal(7, rows.Length)
        Assert.EndsWith(head, rows(1))
        Assert.EndsWith("15.01." & (Y - 1) & "|150|95|88|80|Morgens|Stress", rows(2))
        Assert.EndsWith("05.02." & Y & "|95|60|60|81|Abends", rows(6))
    End Sub

    ''' <summary>A CSV file with a header line and three unsorted values is imported into a table of three
    ''' rows: two are taken, the third is refused by the DEMO cap; the table is sorted by date and saved.</summary>
    <Fact>
    Public Sub ImportCsv()
        Dim csv = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "werte.csv")
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows().Take(3)))
                File.WriteAllLines(csv, {"Datum;Oben;Unten;Puls;Gewicht;Tageszeit;Anmerkung", "12.03." & Y & ";128;82;70;81,5;Morgens;Import A",
                                         "01.01." & Y & ";132;84;74;82;Abends;Import B", "02.03." & Y & ";140;88;80;82;Mittags;Import C"})
                Answer("frmImportKunden", Sub(f)
                                              Dim i = CType(f, frmImportKunden)
                                              i.txtDatei.Text = csv
                                              i.btnImport.PerformClick()
                                          End Sub)
                Answer("In der DEMO - Version können maximal 5 Werte", DialogResult.OK)
                Answer("frmInfo", Sub(f) f.Close())
                Answer("2 Messwerte übernommen.", DialogResult.OK)
                m.mnuImpBlutdr.PerformClick()
                Assert.Equal("15.01. 01.01. 20.01. 05.02. 12.03.", Shown(m))
            End Sub)
        Dim saved = File.ReadAllLines(Tabelle, Text.Encoding.Unicode)
        Assert.Equal(5, saved.Length)
        Assert.Equal(Line(6, "01.01." & Y, 132, 84, 74, 82, "Abends", "Import B"), saved(1))
        Assert.Equal(Line(5, "12.03." & Y, 128, 82, 70, "81,5", "Morgens", "Import A"), saved(4))
    End Sub

    ''' <summary>The series of a chart: label and the first n values of each.</summary>
    Private Shared Function Series(c As C1.Win.C1Chart.C1Chart, n As Integer) As String
        Dim values = Function(a As C1.Win.C1Chart.ChartDataArray) CType(a.GetType().GetField("Values", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(a), Object())
        Return String.Join("; ", c.ChartGroups(0).ChartData.SeriesList.Select(Function(s) s.Label & " " & String.Join(" ", values(s.Y).Take(n).Select(Function(v) CStr(v)))))
    End Function

    ''' <summary>How many colours a saved image holds (a blank picture has one or two).</summary>
    Private Shared Function Colours(file As String) As Integer
        Using b As New Drawing.Bitmap(file)
            Dim l As New HashSet(Of Integer)
            For x = 0 To b.Width - 1 Step 3
                For yy = 0 To b.Height - 1 Step 3
                    l.Add(b.GetPixel(x, yy).ToArgb())
                Next
            Next
            Return l.Count
        End Using
    End Function

    ''' <summary>frmDiagrAlle for all rows (tlbDiagramm): each series choice shows its values; the image
    ''' is saved and holds the chart; print preview. For the selection (btnDiagrAuswBl) only its rows.</summary>
    <Fact>
    Public Sub DiagramAllAndSelection()
        Dim seen As New List(Of String), pages As New List(Of Integer)
        Dim bild = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "diagramm.bmp")
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows()))
                Answer("frmDiagrAlle", Sub(f)
                                           Dim d = CType(f, frmDiagrAlle)
                                           seen.Add(Series(d.Diagr, 5))
                                           For Each o In {d.optOWert, d.optUWert, d.optPuls, d.optGewicht, d.optBluUndPuls, d.optBluUndGew}
                                               Click(o)
                                               seen.Add(Series(d.Diagr, 5))
                                           Next
                                           AnswerSave(bild, "gespeichert!")
                                           d.SpeichernAlsBMPToolStripMenuItem.PerformClick()
                                           seen.Add("Farben " & (Colours(bild) > 10))
                                           ' Mono's file dialog hangs making thumbnails of pictures in the folder it shows.
                                           File.Delete(bild)
                                           AnswerPreview(pages)
                                           d.mnuPrintDiagr.PerformClick()
                                           d.btnClose.PerformClick()
                                       End Sub)
                m.tlbDiagramm.PerformClick()
                m.tabBlutdruck.Row = 3 : m.tabBlutdruck.RowSel = 4
                Answer("frmDiagrAlle", Sub(f)
                                           Dim d = CType(f, frmDiagrAlle)
                                           Click(d.optBlutdruck)
                                           seen.Add(Series(d.Diagr, 2))
                                           d.btnClose.PerformClick()
                                       End Sub)
                m.btnDiagrAuswBl.PerformClick()
                Assert.Equal("10.02. 20.01.", Shown(m))
            End Sub)
        Dim ob = "Oberer Wert 150 125 135 142 95", unt = "Unterer Wert 95 80 85 90 60", puls = "Puls 88 76 72 90 60", gew = "Gewicht 80 80,5 82,5 82 81"
        Assert.Equal({unt & "; " & ob, ob, unt, puls, gew, puls & "; " & unt & "; " & ob, gew & "; " & unt & "; " & ob,
                      "Farben True", "Unterer Wert 80 85; Oberer Wert 125 135"}, seen)
        Assert.Equal({1}, pages)
    End Sub

    ''' <summary>The bars of a HiLo chart (upper/lower at each point after the empty first one) and the
    ''' labels with text as point:text.</summary>
    Private Shared Function HiLo(c As C1.Win.C1Chart.C1Chart) As String
        Dim values = Function(a As C1.Win.C1Chart.ChartDataArray) CType(a.GetType().GetField("Values", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(a), Object())
        Dim s = c.ChartGroups(0).ChartData.SeriesList(0)
        Return String.Join(" ", values(s.Y).Skip(1).Zip(values(s.Y1).Skip(1), Function(h, l) h & "/" & l)) & " |" &
               String.Join("", c.ChartLabels.LabelsCollection.Where(Function(l) l.Text <> "").Select(Function(l) " " & l.AttachMethodData.PointIndex & ":" & l.Text))
    End Function

    ''' <summary>frmDiagrHiLo for all rows (tlbTypHiLo): bars, the dates under every bar (also after
    ''' hiding and showing them), labels of chosen values, none, all; the saved image,
    ''' print preview; for the selection (tlbHiLoNurAusw) only its rows.</summary>
    <Fact>
    Public Sub DiagramHiLo()
        Dim seen As New List(Of String), pages As New List(Of Integer)
        Dim bild = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "hilo.bmp")
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(FiveRows()))
                Answer("frmDiagrHiLo", Sub(f)
                                           Dim d = CType(f, frmDiagrHiLo)
                                           seen.Add(HiLo(d.Diagr))
                                           Dim daten = Function() String.Join(" ", d.Diagr.ChartArea.AxisX.ValueLabels.Select(Function(v) v.Key)) & " | " & d.Diagr.ChartArea.AxisX.Max
                                           seen.Add(daten())
                                           d.btnDatum.PerformClick() : d.btnDatum.PerformClick()
                                           seen.Add(daten())
                                           For Each b In {d.btnOwert, d.Button1, d.btnAlle}
                                               b.PerformClick()
                                               seen.Add(HiLo(d.Diagr))
                                           Next
                                           AnswerSave(bild, "gespeichert!")
                                           d.SpeichernAlsBMPToolStripMenuItem.PerformClick()
                                           seen.Add("Farben " & (Colours(bild) > 10))
                                           ' Mono's file dialog hangs making thumbnails of pictures in the folder it shows.
                                           File.Delete(bild)
                                           AnswerPreview(pages)
                                           d.mnuPrintDiagr.PerformClick()
                                           d.btnClose.PerformClick()
                                       End Sub)
                m.tlbTypHiLo.PerformClick()
                m.tabBlutdruck.Row = 3 : m.tabBlutdruck.RowSel = 4
                Answer("frmDiagrHiLo", Sub(f)
                                           seen.Add(HiLo(CType(f, frmDiagrHiLo).Diagr))
                                           f.Close()
                                       End Sub)
                m.tlbHiLoNurAusw.PerformClick()
            End Sub)
        Dim bars = "150/95 125/80 135/85 142/90 95/60 |", labels = " 1:150/95 2:125/80 3:135/85 4:142/90 5:95/60"
        Assert.Equal({bars, "1 2 3 4 5 | 5,5", "1 2 3 4 5 | 5,5", bars & labels, bars, bars & labels, "Farben True", "125/80 135/85 |"}, seen)
        Assert.Equal({1}, pages)
    End Sub

    ''' <summary>n daily values from 1 January of the year before, upper 120 + k mod 30, lower 70 + k mod 20.</summary>
    Private Shared Function ManyRows(n As Integer) As IEnumerable(Of String)
        Return Enumerable.Range(0, n).Select(Function(k) Line(k + 1, New Date(Y - 1, 1, 1).AddDays(k).ToString("dd.MM.yyyy"), 120 + k Mod 30, 70 + k Mod 20, 60 + k Mod 25, 80, "Morgens", ""))
    End Function

    ''' <summary>Answers Dialog2 (thin the values or take all) and notes its text in seen.</summary>
    Private Shared Sub AnswerThin(thin As Boolean, seen As List(Of String))
        Answer("Dialog2", Sub(f)
                              Dim d = CType(f, Dialog2)
                              seen.Add(d.lblText.Text.Split(ControlChars.Cr)(0))
                              If thin Then d.optAusw.Checked = True Else d.optAlle.Checked = True
                              d.OK_Button.PerformClick()
                          End Sub)
    End Sub

    ''' <summary>More than 40 values (a data file of 80 rows, the DEMO cap stops typing): Dialog2 asks; thinned,
    ''' the chart shows 40 values from the first to the newest (139); all, the HiLo chart shows all 80. A year
    ''' filter with 50 rows of a 100-row file thins those 50 to 40 as well (the series holds one point more).</summary>
    <Fact>
    Public Sub DiagramThinsManyValues()
        Dim seen As New List(Of String)
        Dim values = Function(a As C1.Win.C1Chart.ChartDataArray) CType(a.GetType().GetField("Values", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(a), Object())
        Dim upper = Function(c As C1.Win.C1Chart.C1Chart) values(c.ChartGroups(0).ChartData.SeriesList.Last().Y).Select(Function(v) CInt(v)).ToList()
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(ManyRows(80)))
                Assert.Equal(82, m.tabBlutdruck.Rows.Count)
                AnswerThin(True, seen)
                Answer("frmDiagrAlle", Sub(f)
                                           Dim o = upper(CType(f, frmDiagrAlle).Diagr)
                                           seen.Add(o.Count & " " & o(0) & " " & o(1) & " " & o(39))
                                           f.Close()
                                       End Sub)
                m.tlbDiagramm.PerformClick()
                AnswerThin(False, seen)
                Answer("frmDiagrHiLo", Sub(f)
                                           seen.Add(CStr(upper(CType(f, frmDiagrHiLo).Diagr).Count))
                                           f.Close()
                                       End Sub)
                m.tlbTypHiLo.PerformClick()
            End Sub)
        Run(Sub()
                Dim m = Open("Bernd", before:=Written(ManyRows(100).Select(Function(l, k) If(k < 50, l, l.Replace("." & (Y - 1) & vbTab, "." & Y & vbTab)))))
                AnswerYear(CStr(Y))
                m.btnFiltJahr.PerformClick()
                AnswerThin(True, seen)
                Answer("frmDiagrAlle", Sub(f)
                                           Dim o = upper(CType(f, frmDiagrAlle).Diagr)
                                           seen.Add(o.Count & " " & o(0))
                                           f.Close()
                                       End Sub)
                m.tlbDiagramm.PerformClick()
                AnswerThin(True, seen)
                Answer("frmDiagrHiLo", Sub(f)
                                           Dim o = upper(CType(f, frmDiagrHiLo).Diagr)
                                           seen.Add(o.Count & " " & o(1))
                                           f.Close()
                                       End Sub)
                m.tlbTypHiLo.PerformClick()
            End Sub)
        Dim fifty = "Es sind 50 Messwerte ausgewählt."
        Assert.Equal({"Es sind 80 Messwerte ausgewählt.", "41 120 123 139", "Es sind 80 Messwerte ausgewählt.", "81", fifty, "41 140", fifty, "41 140"}, seen)
    End Sub

    ''' <summary>An entry without an upper value is refused with a message; nothing is added or saved.</summary>
    <Fact>
    Public Sub EntryWithoutUpperValueRefused()
        Run(Sub()
                Dim m = Open("Bernd")
                Answer("Geben Sie im Eingabefeld [Oberer Wert] einen Wert ein", DialogResult.OK)
                Enter(m, #3/4/2024#, "0", "85", "72", "82", "Morgens", "")
                Assert.Equal(2, m.tabBlutdruck.Rows.Count)
                Assert.Single(Messages, Function(t) t.Contains("[Oberer Wert]"))
            End Sub)
        Assert.False(File.Exists(Tabelle))
    End Sub

    ''' <summary>An upper limit outside 120 to 159 is refused: the box goes back to 139 and the file keeps its values.</summary>
    <Fact>
    Public Sub LimitOutOfRangeRefused()
        Run(Sub()
                Dim m = Open("Bernd")
                Answer("Eingabe ungültiger Wert in Feld Normwert Blutdruck (oberer Wert)", DialogResult.OK)
                m.txtNormO.Text = "" : Type(m.txtNormO, "170") : Leave(m.txtNormO)
                Assert.Equal("139", m.txtNormO.Text)
            End Sub)
        Assert.Equal("""139"",""85""", File.ReadAllText(Path.Combine(Daten, "normbtdrk.dat")).Trim())
    End Sub
End Class
