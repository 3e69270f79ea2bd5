Imports System.Reflection
Imports MediDatEr.My

''' <summary>The blood-sugar tab (regDiabetes, grid tabZucker) and the HbA1c tab (regDiabLabor, grid
''' tabDiabetes) of frmMediDatErf, reached as the program starts: frmAnlegen → new user → Start.
''' Each job runs through the tab's own controls.</summary>
Public Class ZuckerTests
    Private Shared ReadOnly Daten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr")
    Private Shared ReadOnly ZuckerDatei As String = Path.Combine(Daten, "Benutzer", "ZoraZuckerWerte.dat")
    Private Shared ReadOnly HbA1cDatei As String = Path.Combine(Daten, "Benutzer", "ZoraHbA1cWerte.dat")

    ''' <summary>Writes the new user Zora's sugar and HbA1c files (tab-separated lines, if given) for
    ''' Medi.Open's before, ahead of Start (tabs: 3 Blutzucker, 4 HbA1c).</summary>
    Private Shared Function Written(Optional zucker As IEnumerable(Of String) = Nothing, Optional hba1c As IEnumerable(Of String) = Nothing) As Action
        Return Sub()
                   If zucker IsNot Nothing Then File.WriteAllLines(ZuckerDatei, zucker, Text.Encoding.Unicode)
                   If hba1c IsNot Nothing Then File.WriteAllLines(HbA1cDatei, hba1c, Text.Encoding.Unicode)
               End Sub
    End Function

    ''' <summary>Data-file lines, one per row, cells tab-separated (sugar: date, time, value, bolus, basal, BE,
    ''' remark; HbA1c: date, %, mmol/mol, remark).</summary>
    Private Shared Function Rows(ParamArray r As String()()) As IEnumerable(Of String)
        Return r.Select(Function(x) String.Join(vbTab, x))
    End Function

    ''' <summary>Types one sugar measurement into the entry fields and clicks "Werte übernehmen".</summary>
    Private Shared Sub Zucker(m As frmMediDatErf, day As Date, hh As String, mm As String, wert As String, anm As String, Optional bolus As String = "", Optional basal As String = "", Optional be As String = "")
        m.dateZucker.Value = day
        m.txtStunden.Text = hh
        m.txtMinuten.Text = mm
        For Each t In {New With {.Box = m.txtZuckerWert, .Text = wert}, New With {.Box = m.txtBolus, .Text = bolus},
                       New With {.Box = m.txtBasal, .Text = basal}, New With {.Box = m.txtBE, .Text = be}}
            If t.Text = "" Then Continue For
            t.Box.Text = ""
            Type(t.Box, t.Text) : Leave(t.Box)
        Next
        m.txtAnmZuck.Text = ""
        Type(m.txtAnmZuck, anm)
        m.btnZuckerEingabe.PerformClick()
    End Sub

    ''' <summary>Types text into an emptied box and lets the last key go (the converters work on KeyUp).</summary>
    Private Shared Sub TypeUp(c As Control, text As String)
        c.Text = ""
        Type(c, text)
        c.GetType().GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(Keys.None)})
    End Sub

    ''' <summary>Three HbA1c rows of this year: 6,5 % / 48, 7 % / 53, 7,4 % / 57 mmol/mol.</summary>
    Private Shared Function Drei() As IEnumerable(Of String)
        Dim y As Integer = Date.Today.Year
        Return Rows({"10.01." & y, "6,5", "48", "Hausarzt"}, {"10.04." & y, "7", "53", "Hausarzt"}, {"10.07." & y, "7,4", "57", "Klinik"})
    End Function

    ''' <summary>Answers Mono's "Save As" dialog with the file name given, through its own Save button.</summary>
    Private Shared Sub AnswerSave(datei As String)
        Answer("Save As", Sub(f)
                              f.Controls.OfType(Of ComboBox)().First(Function(c) Not c.Text.Contains("(*.")).Text = datei
                              f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                          End Sub)
    End Sub

    ''' <summary>The cells of the first sheet of an exported workbook, row by row, as text.</summary>
    Private Shared Function Mappe(datei As String) As String
        Using fs As New FileStream(datei, FileMode.Open, FileAccess.Read)
            Dim wb = NPOI.SS.UserModel.WorkbookFactory.Create(fs)
            Dim fmt As New NPOI.SS.UserModel.DataFormatter(Globalization.CultureInfo.GetCultureInfo("de-DE"))
            Dim sh = wb.GetSheetAt(0)
            Return String.Join("|", Enumerable.Range(0, sh.LastRowNum + 1).Select(Function(r) String.Join(" ", sh.GetRow(r).Cells.Select(Function(c) fmt.FormatCellValue(c)))))
        End Using
    End Function

    ''' <summary>Answers one print run (the program's printer choice, the grid's print dialog and its preview;
    ''' one run per Ui.Run, as Mono shows the program's PrintDialog1 in the same window each time):
    ''' the preview's pages are drawn (at least one); seen gets document name and the values shown then.</summary>
    Private Shared Sub AnswerPrint(seen As List(Of String), g As C1.Win.C1FlexGrid.C1FlexGrid, col As Integer)
        AnswerPreview(check:=Sub() seen.Add(g.PrintParameters.PrintDocument.DocumentName & ":" & Shown(g, col)))
        Answer("Print", DialogResult.OK)
        Answer("Print", DialogResult.OK)
    End Sub

    ''' <summary>Answers the chart window: seen gets its header, the dates under the points (or the X axis
    ''' end when there are too many for dates) and the value labels; then act runs on it and it is closed.</summary>
    Private Shared Sub AnswerDiagram(seen As List(Of String), Optional act As Action(Of frmDiagrZucker) = Nothing)
        Answer("frmDiagrZucker", Sub(f)
                                     Dim d = CType(f, frmDiagrZucker)
                                     Dim x = d.Diagr.ChartArea.AxisX
                                     seen.Add(d.Diagr.Header.Text)
                                     seen.Add(If(x.ValueLabels.Count > 0, String.Join(" ", x.ValueLabels.Select(Function(v) v.Value)), "Max " & x.Max))
                                     seen.Add(String.Join(" ", Enumerable.Range(0, CInt(x.Max)).Select(Function(i) d.Diagr.ChartLabels(i).Text)))
                                     If act IsNot Nothing Then act(d)
                                     d.btnClose.PerformClick()
                                 End Sub)
    End Sub

    ''' <summary>Values (column col) of the rows the table shows.</summary>
    Private Shared Function Shown(g As C1.Win.C1FlexGrid.C1FlexGrid, Optional col As Integer = 3) As String
        Dim l As New List(Of String)
        For r = 1 To g.Rows.Count - 1
            If g.Rows(r).Visible Then l.Add(CStr(g(r, col)))
        Next
        Return String.Join(" ", l)
    End Function

    ''' <summary>A sugar value with insulin and BE typed in goes into the table and
    ''' the file; five rows fill the DEMO, the sixth is refused with the DEMO message.</summary>
    <Fact>
    Public Sub EnterSugarValue()
        Run(Sub()
                Dim m = Open("Zora", 3)
                Click(m.chkShowInsulin)
                Assert.True(m.txtBolus.Visible)
                Zucker(m, #3/4/2024#, "08", "15", "112", "nüchtern", "4", "12", "2,5")
                Assert.Equal(2, m.tabZucker.Rows.Count)
                Assert.Equal("04.03.2024 08:15 112 4 12 2,5 nüchtern",
                             String.Join(" ", Enumerable.Range(1, 7).Select(Function(c) If(c = 1, CDate(m.tabZucker(1, c)).ToString("dd.MM.yyyy"), CStr(m.tabZucker(1, c))))))
                Assert.Contains("08:15" & vbTab & "112" & vbTab & "4" & vbTab & "12" & vbTab & "2,5" & vbTab & "nüchtern", File.ReadAllText(ZuckerDatei, Text.Encoding.Unicode))
                For d = 5 To 8
                    Zucker(m, New Date(2024, 3, d), "07", "30", CStr(100 + d), "")
                Next
                Assert.Equal(6, m.tabZucker.Rows.Count)
                Answer("Einschränkung DEMO - Version", DialogResult.OK)
                Answer("frmInfo", DialogResult.OK)
                Zucker(m, #3/9/2024#, "07", "30", "150", "")
                Assert.Equal(6, m.tabZucker.Rows.Count)
                Assert.Contains(Messages, Function(s) s.Contains("maximal 5 Werte"))
            End Sub)
        Assert.Equal(5, File.ReadAllLines(ZuckerDatei, Text.Encoding.Unicode).Length)
    End Sub

    ''' <summary>Four sugar rows of this year and one of last year (the table is sorted on load): last year
    ''' 120, then 95 (Jan., nüchtern), 160 (Jan., nach Essen), 78 (Feb., nüchtern), 190 (Feb., nach Essen).</summary>
    Private Shared Function Fuenf() As IEnumerable(Of String)
        Dim y As Integer = Date.Today.Year
        Return Rows({"05.01." & y, "07:30", "95", "0", "0", "0", "nüchtern"}, {"12.01." & y, "12:00", "160", "0", "0", "0", "nach Essen"},
                    {"03.02." & y, "07:45", "78", "0", "0", "0", "nüchtern"}, {"15.02." & y, "18:00", "190", "0", "0", "0", "nach Essen"},
                    {"01.03." & (y - 1), "08:00", "120", "0", "0", "0", "Urlaub"})
    End Function

    ''' <summary>"Tabelle editieren" opens the values for editing (a typed value goes into the cell
    ''' and, with the next filter, into the file); "Tabelle sperren" locks them again.</summary>
    <Fact>
    Public Sub EditAndLockTable()
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                m.btnEditZucker.PerformClick()
                Assert.Equal("Tabelle sperren", m.btnEditZucker.Text)
                m.tabZucker.Select(2, 3)
                Type(m.tabZucker.Editor, "101")
                Press(m.tabZucker.Editor, Keys.Enter)
                Assert.Equal("120 101 160 78 190", Shown(m.tabZucker))
                m.btnEditZucker.PerformClick()
                Assert.Equal("Tabelle editieren", m.btnEditZucker.Text)
                Assert.False(m.tabZucker.Cols(3).AllowEditing)
                m.tabZucker.Select(4, 3)
                Assert.Null(m.tabZucker.Editor)
                m.cboFilterMoZ.SelectedIndex = 0
            End Sub)
        Assert.Contains("07:30" & vbTab & "101" & vbTab, File.ReadAllText(ZuckerDatei, Text.Encoding.Unicode))
    End Sub

    ''' <summary>Two selected rows: their average, only them shown, all shown again, then deleted
    ''' (after the warning) from table and file.</summary>
    <Fact>
    Public Sub SelectionShowAverageDelete()
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                Assert.Equal("128", m.txtDurchschnZuck.Text)
                m.tabZucker.Row = 2 : m.tabZucker.RowSel = 3
                Assert.True(m.btnAnzAusw.Visible)
                m.btnAnzAusw.PerformClick()
                Assert.Equal("127", m.txtDurchschnZuck.Text)
                Assert.Equal("2", m.txtAnzZuck.Text)
                m.btnSelectedZ.PerformClick()
                Assert.Equal("95 160", Shown(m.tabZucker))
                m.btnZuckAlle.PerformClick()
                Assert.Equal("120 95 160 78 190", Shown(m.tabZucker))
                Assert.Equal("128", m.txtDurchschnZuck.Text)
                m.tabZucker.Row = 2 : m.tabZucker.RowSel = 3
                Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                m.btnAuswDelZ.PerformClick()
                Assert.Equal("120 78 190", Shown(m.tabZucker))
            End Sub)
        Assert.Equal(3, File.ReadAllLines(ZuckerDatei, Text.Encoding.Unicode).Length)
    End Sub

    ''' <summary>Month (this year), remark, date window with value range (Filter dialog) and year
    ''' (frmAuswJahr) each show exactly their rows; "Alle anzeigen" shows all again. A row without
    ''' a sugar value (insulin only) outside the month stays hidden.</summary>
    <Fact>
    Public Sub Filters()
        Dim y As Integer = Date.Today.Year
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                m.cboFilterMoZ.SelectedIndex = 1
                Assert.Equal("95 160", Shown(m.tabZucker))
                m.cboFilterMoZ.SelectedIndex = 0
                Assert.Equal("120 95 160 78 190", Shown(m.tabZucker))
                m.cboAnmZucker.SelectedIndex = m.cboAnmZucker.Items.IndexOf("nach Essen")
                Assert.Equal("160 190", Shown(m.tabZucker))
                m.btnZuckAlle.PerformClick()
                Answer("Filter", Sub(f)
                                     Find(Of DateTimePicker)(f, "dtpVon").Value = New Date(y, 1, 1)
                                     Find(Of DateTimePicker)(f, "dtpBis").Value = New Date(y, 2, 28)
                                     Find(Of TextBox)(f, "txtVonWert").Text = "90"
                                     Find(Of TextBox)(f, "txtBisWert").Text = "170"
                                     Find(Of Button)(f, "OK_Button").PerformClick()
                                 End Sub)
                m.tabZucker.Row = 1
                m.btnFilterDate.PerformClick()
                Assert.Equal("95 160", Shown(m.tabZucker))
                Assert.Equal("127", m.txtDurchschnZuck.Text)
                Answer("frmAuswJahr", Sub(f)
                                          Find(Of TextBox)(f, "txtJahr").Text = CStr(y - 1)
                                          Find(Of Button)(f, "OK_Button").PerformClick()
                                      End Sub)
                m.Button43.PerformClick()
                Assert.Equal("120", Shown(m.tabZucker))
                m.btnZuckAlle.PerformClick()
                Assert.Equal("120 95 160 78 190", Shown(m.tabZucker))
                m.tlbBeenden.PerformClick() : Application.DoEvents()
                m = Open("Zora", 3, before:=Written(Rows({"05.01." & y, "07:30", "95", "0", "0", "0", "nüchtern"}, {"03.02." & y, "12:00", "0", "4", "0", "2", "Insulin"})))
                m.cboFilterMoZ.SelectedIndex = 1
                Assert.Equal("95", Shown(m.tabZucker))
            End Sub)
    End Sub

    ''' <summary>Limits typed into txtNormHi/txtNormLow are saved in normwert.dat; "Abweichungen von
    ''' Norm hervorheben" colours values above red, below blue, inside green, and the reset clears them.</summary>
    <Fact>
    Public Sub NormHighlight()
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                Assert.Equal("130", m.txtNormHi.Text)
                m.txtNormHi.Text = "" : Type(m.txtNormHi, "150") : Leave(m.txtNormHi)
                m.txtNormLow.Text = "" : Type(m.txtNormLow, "90") : Leave(m.txtNormLow)
                m.Button1.PerformClick()
                Assert.Equal("Reset Farbmarkierung Zuckerwerte", m.Button1.Text)
                Dim farbe = Function(r As Integer) m.tabZucker.GetCellRange(r, 3).StyleNew.ForeColor
                Assert.Equal({Drawing.Color.DarkGreen, Drawing.Color.DarkGreen, Drawing.Color.Red, Drawing.Color.RoyalBlue, Drawing.Color.Red}, Enumerable.Range(1, 5).Select(farbe).ToArray())
                m.Button1.PerformClick()
                Assert.Equal("Abweichungen von Norm hervorheben", m.Button1.Text)
                Assert.All(Enumerable.Range(1, 5).Select(farbe), Sub(c) Assert.Equal(m.tabZucker.Styles.Normal.ForeColor, c))
            End Sub)
        Assert.Equal("""150"",""90""", File.ReadAllText(Path.Combine(Daten, "normwert.dat")).Trim())
    End Sub

    ''' <summary>An HbA1c value typed in % gets its mmol/mol computed, one typed in mmol/mol
    ''' its %; both go into table and file; the sixth row is refused with the DEMO message.</summary>
    <Fact>
    Public Sub EnterHbA1cValue()
        Dim y As Integer = Date.Today.Year
        Run(Sub()
                Dim m = Open("Zora", 4, before:=Written(hba1c:=Drei()))
                m.DateHbA1c.Value = New Date(y, 10, 10)
                TypeUp(m.txtHba1c, "7,5")
                Assert.Equal("58", m.txtInMmol.Text)
                m.txtAnmHbA1c.Text = "" : Type(m.txtAnmHbA1c, "Quartal")
                m.btnHbA1c.PerformClick()
                Assert.Equal("6,5 7 7,4 7,5", Shown(m.tabDiabetes, 2))
                m.DateHbA1c.Value = New Date(y, 11, 20)
                TypeUp(m.txtInMmol, "64")
                Assert.Equal("8", m.txtHba1c.Text)
                m.txtAnmHbA1c.Text = "" : Type(m.txtAnmHbA1c, "Kontrolle")
                m.btnHbA1c.PerformClick()
                Assert.Equal("48 53 57 58 64", Shown(m.tabDiabetes, 3))
                Answer("Einschränkung DEMO - Version", DialogResult.OK)
                Answer("frmInfo", DialogResult.OK)
                TypeUp(m.txtHba1c, "6")
                m.btnHbA1c.PerformClick()
                Assert.Equal(6, m.tabDiabetes.Rows.Count)
                Assert.Contains(Messages, Function(s) s.Contains("maximal 5 Werte"))
            End Sub)
        Dim inhalt = File.ReadAllText(HbA1cDatei, Text.Encoding.Unicode)
        Assert.Contains("10.10." & y & vbTab & "7,5" & vbTab & "58" & vbTab & "Quartal", inhalt)
        Assert.Contains("20.11." & y & vbTab & "8" & vbTab & "64" & vbTab & "Kontrolle", inhalt)
    End Sub

    ''' <summary>Editing a % cell recomputes its mmol/mol, editing a mmol/mol cell its %; a % typed
    ''' with a point counts as with a comma.</summary>
    <Fact>
    Public Sub EditHbA1cCells()
        Run(Sub()
                Dim m = Open("Zora", 4, before:=Written(hba1c:=Drei()))
                m.tabDiabetes.StartEditing(1, 2)
                Type(m.tabDiabetes.Editor, "6,8")
                Press(m.tabDiabetes.Editor, Keys.Enter)
                Assert.Equal(51.0, CDbl(m.tabDiabetes(1, 3)))
                m.tabDiabetes.StartEditing(3, 3)
                Type(m.tabDiabetes.Editor, "60")
                Press(m.tabDiabetes.Editor, Keys.Enter)
                Assert.Equal(7.6, CDbl(m.tabDiabetes(3, 2)))
                m.tabDiabetes.StartEditing(2, 2)
                Type(m.tabDiabetes.Editor, "8.4")
                Press(m.tabDiabetes.Editor, Keys.Enter)
                Assert.Equal(68.0, CDbl(m.tabDiabetes(2, 3)))
            End Sub)
    End Sub

    ''' <summary>The %↔mmol/mol converter boxes and the calorie-need calculator (weight, age, sex).</summary>
    <Fact>
    Public Sub ConverterAndCalories()
        Run(Sub()
                Dim m = Open("Zora", 4)
                TypeUp(m.txtProzent, "6,5")
                Assert.Equal("48", m.txtMmol.Text)
                TypeUp(m.txtMmol, "64")
                Assert.Equal("8", m.txtProzent.Text)
                m.optFrau.Checked = True
                TypeUp(m.txtGewKg, "70")
                TypeUp(m.txtAlter, "40")
                Assert.Equal("1415", m.txtKcal.Text)
                m.optMann.Checked = True
                Assert.Equal("1745", m.txtKcal.Text)
            End Sub)
    End Sub

    ''' <summary>The sugar table is exported to .xlsx and .xls (captions and rows, read back).</summary>
    <Fact>
    Public Sub ExportSugar()
        Dim xlsx = Path.Combine(Daten, "zucker.xlsx"), xls = Path.Combine(Daten, "zucker.xls")
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                AnswerSave(xlsx)
                Answer("wurden exportiert nach", DialogResult.OK)
                m.mnuExpDiab.PerformClick()
                AnswerSave(xls)
                Answer("wurden exportiert nach", DialogResult.OK)
                m.mnuExpDiabxls.PerformClick()
            End Sub)
        Dim neu = Mappe(xlsx).Split("|"c), alt = Mappe(xls).Split("|"c)
        Assert.Equal(6, neu.Length)
        Assert.Equal(6, alt.Length)
        Assert.Equal("Datum Uhrzeit Blutzucker Anmerkung", neu(0))
        ' The .xls export (SaveExcel without VisibleOnly) also writes the hidden insulin/BE columns.
        Assert.Equal("Datum Uhrzeit Blutzucker Bolusinsulin Basalinsulin BE Anmerkung", alt(0))
        Assert.Equal("01.03." & (Date.Today.Year - 1) & " 08:00 120 Urlaub", neu(1))
        Assert.Equal("01.03." & (Date.Today.Year - 1) & " 08:00 120 0 0 0 Urlaub", alt(1))
    End Sub

    ''' <summary>The HbA1c table is exported to .xlsx and .xls (captions and rows, read back).</summary>
    <Fact>
    Public Sub ExportHbA1c()
        Dim xlsx = Path.Combine(Daten, "hba1c.xlsx"), xls = Path.Combine(Daten, "hba1c.xls")
        Dim y As Integer = Date.Today.Year
        Run(Sub()
                Dim m = Open("Zora", 4, before:=Written(hba1c:=Drei()))
                AnswerSave(xlsx)
                Answer("wurden exportiert nach", DialogResult.OK)
                m.mnuExpHbA1c.PerformClick()
                AnswerSave(xls)
                Answer("wurden exportiert nach", DialogResult.OK)
                m.mnuExpHbA1cXls.PerformClick()
            End Sub)
        For Each datei In {xlsx, xls}
            Assert.Equal("Datum HbA1c i n % HbA1c in mmol/ml Anmerkung|10.01." & y & " 6,5 48 Hausarzt|10.04." & y & " 7 53 Hausarzt|10.07." & y & " 7,4 57 Klinik", Mappe(datei))
        Next
    End Sub

    ''' <summary>The sugar table and a selection of it go to the print preview.</summary>
    <Fact>
    Public Sub PrintSugar()
        Dim seen As New List(Of String)
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                AnswerPrint(seen, m.tabZucker, 3)
                m.tlbPrintZucker.PerformClick()
            End Sub)
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                m.tabZucker.Row = 2 : m.tabZucker.RowSel = 3
                AnswerPrint(seen, m.tabZucker, 3)
                m.btnPrintAuswZ.PerformClick()
                m.btnZuckAlle.PerformClick()
            End Sub)
        Assert.Equal({"Zuckerwerte:120 95 160 78 190", "Zuckerwerte:95 160"}, seen)
    End Sub

    ''' <summary>The HbA1c table and a selection of it go to the print preview.</summary>
    <Fact>
    Public Sub PrintHbA1c()
        Dim seen As New List(Of String)
        Run(Sub()
                Dim m = Open("Zora", 4, before:=Written(hba1c:=Drei()))
                AnswerPrint(seen, m.tabDiabetes, 2)
                m.tlbPrintDiab.PerformClick()
            End Sub)
        Run(Sub()
                Dim m = Open("Zora", 4, before:=Written(hba1c:=Drei()))
                m.tabDiabetes.Row = 2 : m.tabDiabetes.RowSel = 3
                AnswerPrint(seen, m.tabDiabetes, 2)
                m.btnPrintNurAusw.PerformClick()
                m.btnAlleDiab.PerformClick()
            End Sub)
        Assert.Equal({"Zuckerwerte:6,5 7 7,4", "Zuckerwerte:7 7,4"}, seen)
    End Sub

    ''' <summary>The sugar chart of all values with the norm band; its picture is saved and its print
    ''' preview drawn; then the chart of a selection of two rows. A row without a sugar value
    ''' (insulin only) counts neither in the average nor in the axis minimum.</summary>
    <Fact>
    Public Sub SugarDiagram()
        Dim y As Integer = Date.Today.Year
        Dim bild = Path.Combine(Daten, "zucker.bmp")
        Dim seen As New List(Of String), pages As New List(Of Integer)
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(Fuenf()))
                AnswerSave(bild)
                Answer("gespeichert!", DialogResult.OK)
                AnswerPreview(pages)
                AnswerDiagram(seen, Sub(d)
                                        d.btnNormBereich.PerformClick()
                                        Dim z = d.Diagr.ChartArea.PlotArea.AlarmZones.Single()
                                        seen.Add(z.LowerExtent & "-" & z.UpperExtent)
                                        d.SpeichernAlsBMPToolStripMenuItem.PerformClick()
                                        d.mnuPrintDiagr.PerformClick()
                                    End Sub)
                m.tlbDiagrZucker.PerformClick()
                m.tabZucker.Row = 2 : m.tabZucker.RowSel = 3
                AnswerDiagram(seen)
                m.btnDiagrAuswZ.PerformClick()
                m.btnZuckAlle.PerformClick()
                m.tlbBeenden.PerformClick() : Application.DoEvents()
                m = Open("Zora", 3, False, Written(Rows({"05.01." & y, "07:30", "95", "0", "0", "0", "nüchtern"}, {"03.02." & y, "12:00", "0", "4", "0", "2", "Insulin"})))
                AnswerDiagram(seen, Sub(d)
                                        For k = 1 To 2
                                            d.btnNullWert.PerformClick()
                                            seen.Add("Min " & d.Diagr.ChartArea.AxisY.Min)
                                        Next
                                    End Sub)
                m.tlbDiagrZucker.PerformClick()
            End Sub)
        Assert.Equal({"BLUTZUCKERWERTE    Durchschnittswert: 128 mg/dl",
                      "01.03." & (y - 1) & " 05.01." & y & " 12.01." & y & " 03.02." & y & " 15.02." & y,
                      "120 95 160 78 190", "70-99",
                      "BLUTZUCKERWERTE    Durchschnittswert alle: 128 mg/dl    (Durchschnittswert nur Auswahl: 127 mg/dl) ",
                      "05.01." & y & " 12.01." & y, "95 160",
                      "BLUTZUCKERWERTE    Durchschnittswert: 95 mg/dl", "05.01." & y, "95", "Min 0", "Min 93"}, seen)
        Assert.Equal("BM", Text.Encoding.ASCII.GetString(File.ReadAllBytes(bild), 0, 2))
        Assert.Equal({1}, pages)
    End Sub

    ''' <summary>The HbA1c chart of all values and of a selection of two rows.</summary>
    <Fact>
    Public Sub HbA1cDiagram()
        Dim y As Integer = Date.Today.Year
        Dim seen As New List(Of String)
        Run(Sub()
                Dim m = Open("Zora", 4, before:=Written(hba1c:=Drei()))
                AnswerDiagram(seen)
                m.tlbDiagrHbA1c.PerformClick()
                m.tabDiabetes.Row = 2 : m.tabDiabetes.RowSel = 3
                AnswerDiagram(seen)
                m.btnDiagrNurAusw.PerformClick()
                m.btnAlleDiab.PerformClick()
            End Sub)
        Assert.Equal({"HbA1c-Werte    Durchschnittswert: 6,97 % ", "10.01." & y & " 10.04." & y & " 10.07." & y, "6,5 7 7,4",
                      "HbA1c-Werte    Durchschnittswert alle: 6,97 %  (Durchschnittswert nur Auswahl: 7,2 %) ", "10.04." & y & " 10.07." & y, "7 7,4"}, seen)
    End Sub

    ''' <summary>Jobs 3 and 7 beyond the DEMO cap, from data files written before the start (typing stops at
    ''' five): 45 sugar values, of which "7" and "14" show the last 7 and 14 rows; the sugar and the HbA1c
    ''' chart of 45 values ask through Dialog2 and, thinned, draw 40 points from the first to the newest.</summary>
    <Fact>
    Public Sub ManyValuesFromFile()
        Dim tag0 As New Date(Date.Today.Year - 1, 1, 1)
        Dim zucker = Enumerable.Range(0, 45).Select(Function(i) String.Join(vbTab, {tag0.AddDays(i).ToString("dd.MM.yyyy"), "07:00", CStr(100 + i), "0", "0", "0", ""}))
        Dim hba1c = Enumerable.Range(0, 45).Select(Function(i) String.Join(vbTab, {tag0.AddDays(i).ToString("dd.MM.yyyy"), "6,5", "48", ""}))
        Dim seen As New List(Of String)
        Dim thinned = Sub(f As Form)
                          seen.Add(Find(Of Label)(f, "lblText").Text.Split(ChrW(13))(0))
                          Find(Of RadioButton)(f, "optAusw").Checked = True
                          Find(Of Button)(f, "OK_Button").PerformClick()
                      End Sub
        Run(Sub()
                Dim m = Open("Zora", 3, before:=Written(zucker, hba1c))
                m.btnFilter7.PerformClick()
                Assert.Equal(String.Join(" ", Enumerable.Range(138, 7)), Shown(m.tabZucker))
                m.btnFilter14.PerformClick()
                Assert.Equal(String.Join(" ", Enumerable.Range(131, 14)), Shown(m.tabZucker))
                m.btnZuckAlle.PerformClick()
                Answer("Dialog2", thinned)
                AnswerDiagram(seen)
                m.tlbDiagrZucker.PerformClick()
                m.TabControl1.SelectedIndex = 4
                Answer("Dialog2", thinned)
                AnswerDiagram(seen)
                m.tlbDiagrHbA1c.PerformClick()
            End Sub)
        Assert.Equal(8, seen.Count)
        Assert.Equal("Es sind 45 Messwerte ausgewählt.", seen(0))
        Assert.Equal(40, seen(2).Split(" "c).Length)
        Assert.StartsWith("100 ", seen(3))
        Assert.EndsWith(" 144", seen(3))
        Assert.Equal("Es sind 45 Messwerte ausgewählt.", seen(4))
        Assert.Equal(40, seen(6).Split(" "c).Length)
        Assert.EndsWith(" " & tag0.AddDays(44).ToString("dd.MM.yyyy"), seen(6))
    End Sub
End Class
