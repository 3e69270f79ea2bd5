Imports System.Drawing
Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports MediDatEr.My

''' <summary>The lab tab (regLabor, grid tabLabor) and the kidney tab (regNiere, grid tabNiere) of
''' frmMediDatErf, reached as the program starts: frmAnlegen → new user → Start. Each job runs
''' through the tabs' own buttons, check boxes, menu items and grid editors, within the DEMO limit
''' of three value columns.</summary>
Public Class LaborTests
    Private Shared ReadOnly Daten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr")
    Private Shared ReadOnly Konten As String = Path.Combine(Daten, "Benutzer")
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>Types a value into the grid's open cell editor and presses Enter (the editor moves down).</summary>
    Private Shared Sub Enter(grid As C1FlexGrid, value As String)
        Dim ed As Control = grid.Editor
        Assert.NotNull(ed)
        Type(ed, value)
        Press(ed, Keys.Enter)
    End Sub

    ''' <summary>Types into the grid's current cell as a person does: the first key opens the cell
    ''' editor, the rest goes into it, Enter ends it.</summary>
    Private Shared Sub TypeCell(grid As C1FlexGrid, value As String)
        Type(grid, value.Substring(0, 1))
        Enter(grid, value.Substring(1))
    End Sub

    ''' <summary>A new lab (Button44) or kidney (btnEingNiere) value column for day; the values go
    ''' from row 4 down through the cell editor the button opens.</summary>
    Private Shared Sub NewColumn(m As frmMediDatErf, kidney As Boolean, day As Date, ParamArray values() As String)
        If kidney Then m.DateTimePicker4.Value = day : m.btnEingNiere.PerformClick() Else m.DateTimePicker1.Value = day : m.Button44.PerformClick()
        For Each v In values
            Enter(If(kidney, m.tabNiere, m.tabLabor), v)
        Next
    End Sub

    ''' <summary>The dates in row 1 of the value columns, left to right.</summary>
    Private Shared Function Dates(g As C1FlexGrid) As String
        Return String.Join(" ", Enumerable.Range(6, g.Cols.Count - 6).Select(Function(c) CStr(g(1, c))))
    End Function

    ''' <summary>The y values of the diagram's series (the chart stand-in keeps them in its Friend
    ''' field Values; C1 would give them through the array's indexer).</summary>
    Private Shared Function SeriesY(d As frmDiagrLab) As Double()
        Dim y = d.DiagrLab.ChartGroups(0).ChartData.SeriesList(0).Y
        Return CType(y.GetType().GetField("Values", Flags).GetValue(y), Object()).Select(Function(v) CDbl(v)).ToArray()
    End Function

    ''' <summary>Answers the next save dialog (Mono's form of it keeps its SaveFileDialog in "owner"):
    ''' the file name goes into its name box and its Save button is pressed.</summary>
    Private Shared Sub AnswerFile(name As String)
        Answer("DialogForm", Sub(f)
                                 Dim owner As Object = f.GetType().GetField("owner", Flags).GetValue(f)
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(owner), ComboBox).Text = name
                                 GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Flags).Invoke(owner, {Nothing, EventArgs.Empty})
                             End Sub)
    End Sub

    ''' <summary>Lab: "Neue Laborwerte eingeben" adds a value column for the
    ''' picked date with its cell editor open; typed values (a point becomes a comma, letters are
    ''' refused) are saved.</summary>
    <Fact>
    Public Sub NewLabColumn()
        Run(Sub()
                Dim m = Open("Lena", 1)
                m.DateTimePicker1.Value = #3/4/2024#
                m.btnEingUebernehmen.PerformClick()
                Assert.Equal(7, m.tabLabor.Cols.Count)
                Assert.Equal("04.03.2024", CStr(m.tabLabor(1, 6)))
                Enter(m.tabLabor, "5.2")
                Enter(m.tabLabor, "4,8 mg")
                Assert.Equal("5,2", CStr(m.tabLabor(4, 6)))
                m.tlbBeenden.PerformClick()
                m = Open("Lena", 1, False)
                Assert.Equal(7, m.tabLabor.Cols.Count)
                Assert.Equal("04.03.2024 5,2 4,8", String.Join(" ", {1, 4, 5}.Select(Function(r) CStr(m.tabLabor(r, 6)))))
            End Sub)
        Assert.Contains("Leukozyten" & vbTab & "LEUK" & vbTab & "/nl" & vbTab & "4,2 - 9,1" & vbTab & "5,2", File.ReadAllText(Path.Combine(Konten, "LenaLaborwerte.dat"), System.Text.Encoding.Unicode))
    End Sub

    ''' <summary>DEMO limit: the fourth lab value column is refused with the DEMO message and
    ''' the info window.</summary>
    <Fact>
    Public Sub FourthLabColumnRefused()
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/1/2024#, "5")
                NewColumn(m, False, #3/2/2024#, "6")
                NewColumn(m, False, #3/3/2024#, "7")
                Answer("maximal 3 Spalten Laborwerte", DialogResult.OK)
                Answer("frmInfo", DialogResult.OK)
                m.DateTimePicker1.Value = #3/4/2024#
                m.Button44.PerformClick()
                Assert.Equal(9, m.tabLabor.Cols.Count)
                Assert.Equal("03.03.2024 02.03.2024 01.03.2024", Dates(m.tabLabor))
                Assert.Contains(Messages, Function(t) t.Contains("Einschränkung DEMO - Version"))
            End Sub)
    End Sub

    ''' <summary>Kidney: btnEingNiere adds a value column with its editor open; the values are
    ''' saved; the fourth column is refused with the DEMO message.</summary>
    <Fact>
    Public Sub NewKidneyColumn()
        Run(Sub()
                Dim m = Open("Lena", 2)
                NewColumn(m, True, #3/1/2024#, "0,9", "30")
                Assert.Equal("01.03.2024 0,9 30", String.Join(" ", {1, 4, 5}.Select(Function(r) CStr(m.tabNiere(r, 6)))))
                NewColumn(m, True, #3/2/2024#, "1.1")
                NewColumn(m, True, #3/3/2024#, "1,3")
                Answer("maximal 3 Spalten Laborwerte", DialogResult.OK)
                Answer("frmInfo", DialogResult.OK)
                m.btnEingNiere.PerformClick()
                Assert.Equal(9, m.tabNiere.Cols.Count)
                m.tlbBeenden.PerformClick()
                m = Open("Lena", 2, False)
                Assert.Equal("03.03.2024 02.03.2024 01.03.2024", Dates(m.tabNiere))
                Assert.Equal("1,3 1,1 0,9", String.Join(" ", {6, 7, 8}.Select(Function(c) CStr(m.tabNiere(4, c)))))
            End Sub)
        Assert.Contains("Kretinin" & vbTab & "KREA" & vbTab & "mg/dl" & vbTab & "0,70 - 1,20" & vbTab & "1,3" & vbTab & "1,1" & vbTab & "0,9", File.ReadAllText(Path.Combine(Konten, "LenaNierenWerte.dat"), System.Text.Encoding.Unicode))
    End Sub

    ''' <summary>"Tabelle editieren" unlocks the lab table (a cell is changed through its
    ''' editor and saved), "Tabelle sperren" locks it again.</summary>
    <Fact>
    Public Sub EditAndLockLabTable()
        Run(Sub()
                Dim m = Open("Lena", 1)
                Answer("Die Werte in der Tabelle können jetzt editiert werden", DialogResult.OK)
                m.btnEdTabLabor.PerformClick()
                Assert.Equal("Tabelle sperren", m.btnEdTabLabor.Text)
                m.tabLabor.Select(4, 3)
                TypeCell(m.tabLabor, "WBC")
                Assert.Equal("WBC", CStr(m.tabLabor(4, 3)))
                m.btnEdTabLabor.PerformClick()
                Assert.Equal("Tabelle editieren", m.btnEdTabLabor.Text)
                m.tabLabor.Select(6, 3)
                Assert.Null(m.tabLabor.Editor)
                Assert.DoesNotContain(True, Enumerable.Range(2, m.tabLabor.Cols.Count - 2).Select(Function(c) m.tabLabor.Cols(c).AllowEditing))
                m.tlbBeenden.PerformClick()
                m = Open("Lena", 1, False)
                Assert.Equal("WBC", CStr(m.tabLabor(4, 3)))
            End Sub)
    End Sub

    ''' <summary>Kidney: btnTabEdNi unlocks and locks the kidney table the same way.</summary>
    <Fact>
    Public Sub EditAndLockKidneyTable()
        Run(Sub()
                Dim m = Open("Lena", 2)
                Answer("Die Werte in der Tabelle können jetzt editiert werden", DialogResult.OK)
                m.btnTabEdNi.PerformClick()
                m.tabNiere.Select(5, 5)
                TypeCell(m.tabNiere, "17 - 49")
                Assert.Equal("17 - 49", CStr(m.tabNiere(5, 5)))
                m.btnTabEdNi.PerformClick()
                Assert.Equal("Tabelle editieren", m.btnTabEdNi.Text)
                Assert.DoesNotContain(True, Enumerable.Range(2, m.tabNiere.Cols.Count - 2).Select(Function(c) m.tabNiere.Cols(c).AllowEditing))
            End Sub)
    End Sub

    ''' <summary>Lab rows are inserted above the selected one, added at the end, deleted after
    ''' the question, and hidden through the check box column ("Zeilen ein- /ausblenden").</summary>
    <Fact>
    Public Sub LabRows()
        Run(Sub()
                Dim m = Open("Lena", 1)
                Dim n As Integer = m.tabLabor.Rows.Count
                m.tabLabor.Row = 4
                m.btnLabInsertZeile.PerformClick()
                Assert.Equal(n + 1, m.tabLabor.Rows.Count)
                Assert.Null(m.tabLabor(4, 2))
                Assert.Equal("Leukozyten", CStr(m.tabLabor(5, 2)))
                Click(m.btnNewRow)
                Assert.Equal(n + 2, m.tabLabor.Rows.Count)
                Assert.True(CBool(m.tabLabor(n + 1, 1)))
                m.tabLabor.Row = 4
                Answer("Soll die ausgewählte Zeile wirklich gelöscht werden?", DialogResult.Yes)
                m.btnDelZeileLab.PerformClick()
                Assert.Equal(n + 1, m.tabLabor.Rows.Count)
                Assert.Equal("Leukozyten", CStr(m.tabLabor(4, 2)))
                Answer("Zeilen ausblenden", DialogResult.OK)
                m.btnZeilen.PerformClick()
                Assert.True(m.tabLabor.Cols(1).Visible)
                m.tabLabor.Select(5, 1)
                Type(m.tabLabor, " ")
                m.btnZeilen.PerformClick()
                Assert.False(m.tabLabor.Cols(1).Visible)
                Assert.False(m.tabLabor.Rows(5).Visible)
                Assert.True(m.tabLabor.Rows(4).Visible)
                m.tlbBeenden.PerformClick()
                m = Open("Lena", 1, False)
                Assert.Equal(n + 1, m.tabLabor.Rows.Count)
                Assert.Equal("Erythrozyten", CStr(m.tabLabor(5, 2)))
                Assert.False(m.tabLabor.Rows(5).Visible)
            End Sub)
    End Sub

    ''' <summary>Kidney: menu items insert and add rows, btnRowDelNi deletes one, and the check
    ''' box "Spalte Zeilenauswahl" and its menu item alike hide the unticked rows.</summary>
    <Fact>
    Public Sub KidneyRows()
        Run(Sub()
                Dim m = Open("Lena", 2)
                Dim n As Integer = m.tabNiere.Rows.Count
                m.tabNiere.Row = 5
                m.mnuInsertRowNi.PerformClick()
                Assert.Null(m.tabNiere(5, 2))
                Assert.Equal("Harnstoff", CStr(m.tabNiere(6, 2)))
                m.mnuNewRowNi.PerformClick()
                Assert.Equal(n + 2, m.tabNiere.Rows.Count)
                m.tabNiere.Row = 5
                Answer("Soll die ausgewählte Zeile wirklich gelöscht werden?", DialogResult.Yes)
                m.btnRowDelNi.PerformClick()
                Assert.Equal("Harnstoff", CStr(m.tabNiere(5, 2)))
                Answer("Zeilen ausblenden", DialogResult.OK)
                Click(m.chkZeilenOnOffNi)
                Assert.True(m.tabNiere.Cols(1).Visible)
                Assert.True(m.mnuZeilenOnOffNi.Checked)
                m.tabNiere.Select(5, 1)
                Type(m.tabNiere, " ")
                Click(m.chkZeilenOnOffNi)
                Assert.False(m.tabNiere.Rows(5).Visible)
                Assert.False(m.tabNiere.Cols(1).Visible)
                Answer("Zeilen ausblenden", DialogResult.OK)
                m.mnuZeilenOnOffNi.PerformClick()
                Assert.True(m.tabNiere.Rows(5).Visible)
                Assert.True(m.chkZeilenOnOffNi.Checked)
                m.mnuZeilenOnOffNi.PerformClick()
                Assert.False(m.tabNiere.Rows(5).Visible)
            End Sub)
    End Sub

    ''' <summary>Lab value columns: show only the selected one, show all, move the selected one
    ''' to the end, delete it, hide and show the old ones, delete old ones through the menu.</summary>
    <Fact>
    Public Sub LabColumns()
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/1/2024#, "5")
                NewColumn(m, False, #3/2/2024#, "6")
                NewColumn(m, False, #3/3/2024#, "7")
                Dim shown = Function() String.Join(" ", Enumerable.Range(6, m.tabLabor.Cols.Count - 6).Where(Function(c) m.tabLabor.Cols(c).Visible).Select(Function(c) CStr(m.tabLabor(4, c))))
                m.optAuswSpalten.Checked = True
                m.tabLabor.Select(2, 6)
                m.btnSpAuswahl.PerformClick()
                Assert.Equal("7", shown())
                m.btnAlleSpLab.PerformClick()
                Assert.Equal("7 6 5", shown())
                Assert.True(m.optAuswZeilen.Checked)
                m.optAuswSpalten.Checked = True
                m.tabLabor.Select(2, 6)
                Answer("Soll die ausgewählte Spalte wirklich verschoben werden?", DialogResult.Yes)
                m.Button41.PerformClick()
                Assert.Equal("02.03.2024 01.03.2024 03.03.2024", Dates(m.tabLabor))
                m.tabLabor.Select(2, 8)
                Answer("Soll die ausgewählte Spalte wirklich gelöscht werden?", DialogResult.Yes)
                m.btnDelSpLab.PerformClick()
                Assert.Equal("02.03.2024 01.03.2024", Dates(m.tabLabor))
                Click(m.btnOldSpOff)
                Assert.Equal("6", shown())
                Assert.Equal("Alte Werte einblenden", m.btnOldSpOff.Text)
                Click(m.btnOldSpOff)
                Assert.Equal("6 5", shown())
                m.tabLabor.Select(2, 7)
                m.btnSpAuswahl.PerformClick()
                Answer("Sollen die alten Laborwerte wirklich gelöscht werden?", DialogResult.Yes)
                m.mnuOldWertDel.PerformClick()
                Assert.Equal("02.03.2024", Dates(m.tabLabor))
                m.tlbBeenden.PerformClick()
                m = Open("Lena", 1, False)
                Assert.Equal("02.03.2024", Dates(m.tabLabor))
                Assert.Equal("6", CStr(m.tabLabor(4, 6)))
            End Sub)
    End Sub

    ''' <summary>Kidney: show only the selected column, show all, delete one, hide the old
    ''' ones (check box), delete old ones (menu).</summary>
    <Fact>
    Public Sub KidneyColumns()
        Run(Sub()
                Dim m = Open("Lena", 2)
                NewColumn(m, True, #3/1/2024#, "0,9")
                NewColumn(m, True, #3/2/2024#, "1,1")
                NewColumn(m, True, #3/3/2024#, "1,3")
                Dim shown = Function() String.Join(" ", Enumerable.Range(6, m.tabNiere.Cols.Count - 6).Where(Function(c) m.tabNiere.Cols(c).Visible).Select(Function(c) CStr(m.tabNiere(4, c))))
                m.optAuswSpNi.Checked = True
                m.tabNiere.Select(2, 6)
                m.btnSpAuswNi.PerformClick()
                Assert.Equal("1,3", shown())
                m.btnAlleSpNi.PerformClick()
                Assert.Equal("1,3 1,1 0,9", shown())
                Assert.True(m.optAuswRowNi.Checked)
                m.optAuswSpNi.Checked = True
                m.tabNiere.Select(3, 6)
                Answer("Soll die ausgewählte Spalte wirklich gelöscht werden?", DialogResult.Yes)
                m.btnDelSpNi.PerformClick()
                Assert.Equal("02.03.2024 01.03.2024", Dates(m.tabNiere))
                Click(m.chkOldWeOffNi)
                Assert.Equal("1,1", shown())
                Click(m.chkOldWeOffNi)
                Assert.Equal("1,1 0,9", shown())
                m.tabNiere.Select(2, 7)
                m.btnSpAuswNi.PerformClick()
                Answer("Sollen die alten Laborwerte wirklich gelöscht werden?", DialogResult.Yes)
                m.mnuOldWeDelNi.PerformClick()
                Assert.Equal("02.03.2024", Dates(m.tabNiere))
            End Sub)
    End Sub

    ''' <summary>Code, unit and reference columns are hidden and shown alike by the buttons
    ''' and menu items (lab) and by the check boxes and menu items (kidney), which follow each other.</summary>
    <Fact>
    Public Sub ShowHideCodeUnitReference()
        Run(Sub()
                Dim m = Open("Lena", 1)
                For Each k In {New With {.Col = 3, .Btn = m.btnKuerzel, .Mnu = m.mnuKuerzelOnOff}, New With {.Col = 4, .Btn = m.btnEinheit, .Mnu = m.mnuEinheitOnOff},
                               New With {.Col = 5, .Btn = m.btnRef, .Mnu = m.mnuReferenzOnOff}}
                    k.Btn.PerformClick()
                    Assert.False(m.tabLabor.Cols(k.Col).Visible)
                    Assert.False(k.Mnu.Checked)
                    Assert.Equal(Color.Linen, k.Btn.BackColor)
                    k.Mnu.PerformClick()
                    Assert.True(m.tabLabor.Cols(k.Col).Visible)
                    Assert.True(k.Mnu.Checked)
                    Assert.Equal(Color.WhiteSmoke, k.Btn.BackColor)
                Next
                m.TabControl1.SelectedIndex = 2
                For Each k In {New With {.Col = 3, .Chk = m.chkSpalteKuerzel, .Mnu = m.mnuKuerzOnOffNi}, New With {.Col = 4, .Chk = m.chkSpalteEinheit, .Mnu = m.mnuEinhOnOffNi},
                               New With {.Col = 5, .Chk = m.chkSpalteRef, .Mnu = m.mnuRefOnOffNi}}
                    Click(k.Chk)
                    Assert.False(m.tabNiere.Cols(k.Col).Visible)
                    Assert.False(k.Mnu.Checked)
                    k.Mnu.PerformClick()
                    Assert.True(m.tabNiere.Cols(k.Col).Visible)
                    Assert.True(k.Chk.Checked)
                Next
            End Sub)
    End Sub

    ''' <summary>Typing in the search box goes to the first test starting with the text,
    ''' "Weitersuchen" to the next one containing it.</summary>
    <Fact>
    Public Sub SearchLabTest()
        Run(Sub()
                Dim m = Open("Lena", 1)
                Type(m.txtSeekAuftr, "chol")
                Assert.Equal(21, m.tabLabor.Row)
                Assert.True(m.btnWeiterSuch.Enabled)
                m.btnWeiterSuch.PerformClick()
                Assert.Equal("HDL-Cholesterin", CStr(m.tabLabor(m.tabLabor.Row, 2)))
                m.btnWeiterSuch.PerformClick()
                Assert.Equal("LDL-Cholesterin", CStr(m.tabLabor(m.tabLabor.Row, 2)))
            End Sub)
    End Sub

    ''' <summary>The average of the selected row and the deviations from its reference range
    ''' (red above, blue below, dark green within; a second click makes them black again), lab and kidney;
    ''' a lab range typed (the new columns leave the table editable) without blanks and a lower bound
    ''' alone give the same colours.</summary>
    <Fact>
    Public Sub AverageAndDeviations()
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/1/2024#, "10")
                NewColumn(m, False, #3/2/2024#, "3")
                NewColumn(m, False, #3/3/2024#, "5")
                m.tabLabor.Row = 4
                m.btnDurchschnitt.PerformClick()
                Assert.Equal("6,00", m.txtDuLab.Text)
                Dim colours = Function(g As C1FlexGrid, r As Integer) String.Join(" ", {6, 7, 8}.Select(Function(c) g.GetCellRange(r, c).StyleNew.ForeColor.Name))
                m.btnLabWertZuHoch.PerformClick()
                Assert.Equal("DarkGreen Blue Red", colours(m.tabLabor, 4))
                m.btnLabWertZuHoch.PerformClick()
                Assert.Equal("Black Black Black", colours(m.tabLabor, 4))
                For Each referenz In {"4,2-9,1 DarkGreen Blue Red", ">4,2 DarkGreen Blue DarkGreen"}
                    m.tabLabor.Select(4, 5)
                    TypeCell(m.tabLabor, referenz.Split(" "c)(0))
                    m.btnLabWertZuHoch.PerformClick()
                    Assert.Equal(referenz.Substring(referenz.IndexOf(" ") + 1), colours(m.tabLabor, 4))
                    m.btnLabWertZuHoch.PerformClick()
                Next
                m.TabControl1.SelectedIndex = 2
                NewColumn(m, True, #3/1/2024#, "1,5")
                NewColumn(m, True, #3/2/2024#, "0,5")
                NewColumn(m, True, #3/3/2024#, "1,2")
                m.tabNiere.Row = 4
                m.btnDurchschnNi.PerformClick()
                Assert.Equal("1,07 mg/dl", m.txtDuNi.Text)
                m.btnWerteZuHoch.PerformClick()
                Assert.Equal("DarkGreen Blue Red", colours(m.tabNiere, 4))
            End Sub)
    End Sub

    ''' <summary>Printing follows frmOptionen's print options: "Die neuesten 2 Spalten" and
    ''' black and white give a preview of the two newest columns on white, without deviation
    ''' colours; afterwards the table looks as before (lab, then kidney).</summary>
    <Fact>
    Public Sub PrintWithOptions()
        Dim pages As New List(Of Integer)
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/1/2024#, "10")
                NewColumn(m, False, #3/2/2024#, "3")
                NewColumn(m, False, #3/3/2024#, "5")
                m.btnLabWertZuHoch.PerformClick()
                Answer("frmOptionen", Sub(f)
                                          Dim o = CType(f, frmOptionen)
                                          o.opt2SpLabNi.Checked = True
                                          o.optSwLabNi.Checked = True
                                          o.OK_Button.PerformClick()
                                      End Sub)
                m.mnuOpt.PerformClick()
                Dim seen As String = ""
                AnswerPreview(pages, Sub() seen = String.Join(" ", {6, 7, 8}.Select(Function(c) m.tabLabor.Cols(c).Visible)) & " " & m.tabLabor.Styles.Alternate.BackColor.Name &
                                                  " " & m.tabLabor.GetCellRange(4, 8).StyleNew.ForeColor.Name)
                Answer("Print", DialogResult.OK)
                m.tlbPrintLaborWerte.PerformClick()
                Assert.Equal("True True False White Black", seen)
                Assert.True(m.tabLabor.Cols(8).Visible)
                Assert.Equal("Abweichungen anzeigen", m.btnLabWertZuHoch.Text)
                Assert.NotEqual(Color.White, m.tabLabor.Styles.Alternate.BackColor)
                m.TabControl1.SelectedIndex = 2
                NewColumn(m, True, #3/1/2024#, "1,5")
                NewColumn(m, True, #3/2/2024#, "0,5")
                NewColumn(m, True, #3/3/2024#, "1")
                m.btnWerteZuHoch.PerformClick()
                AnswerPreview(pages, Sub() seen = String.Join(" ", {6, 7, 8}.Select(Function(c) m.tabNiere.Cols(c).Visible)) & " " & m.tabNiere.Styles.Alternate.BackColor.Name &
                                                  " " & m.tabNiere.GetCellRange(4, 8).StyleNew.ForeColor.Name)
                Answer("Print", DialogResult.OK)
                m.tlbPrintNiere.PerformClick()
                Assert.Equal("True True False White Black", seen)
                Assert.True(m.tabNiere.Cols(8).Visible)
                Assert.Equal("Abweichungen anzeigen", m.btnWerteZuHoch.Text)
            End Sub)
        Assert.Equal(2, pages.Count)
        Assert.All(pages, Sub(n) Assert.True(n > 0))
        Assert.Equal("2", File.ReadAllLines(Path.Combine(Daten, "OptionenDruck.dat"))(0))
    End Sub

    ''' <summary>The diagram of the selected lab row: its series holds the row's values (newest
    ''' first, dated), it is saved as an image and printed (preview).</summary>
    <Fact>
    Public Sub LabDiagram()
        Dim bild As String = Path.Combine(Daten, "Leukozyten.bmp")
        Dim pages As New List(Of Integer)
        Dim ys As Double() = Nothing
        Dim header As String = ""
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/1/2024#, "10")
                NewColumn(m, False, #3/2/2024#, "3")
                NewColumn(m, False, #3/3/2024#, "5")
                m.tabLabor.Row = 4
                Answer("frmDiagrLab", Sub(f)
                                          Dim d = CType(f, frmDiagrLab)
                                          ys = SeriesY(d)
                                          header = d.DiagrLab.Header.Text & " | " & d.DiagrLab.ChartArea.AxisX.Max
                                          AnswerFile(bild)
                                          Answer("gespeichert", DialogResult.OK)
                                          d.SpeichernAlsBMPToolStripMenuItem.PerformClick()
                                          AnswerPreview(pages)
                                          d.mnuPrintDiagr.PerformClick()
                                          d.btnClose.PerformClick()
                                      End Sub)
                m.tlbDiagrLab.PerformClick()
            End Sub)
        Assert.Equal({5.0, 3.0, 10.0}, ys.Take(3))
        Assert.StartsWith("Laborwert: Leukozyten", header)
        Assert.EndsWith(" | 3", header)
        Using b As New Bitmap(bild)
            Assert.True(b.Width > 100)
        End Using
        Assert.Equal({1}, pages)
    End Sub

    ''' <summary>A row without values is refused with a message. A gap in the row: after the
    ''' question the empty cell takes the row's average, and the diagram shows it.</summary>
    <Fact>
    Public Sub LabDiagramFillsGap()
        Dim ys As Double() = Nothing
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/1/2024#, "10")
                NewColumn(m, False, #3/2/2024#, "")
                NewColumn(m, False, #3/3/2024#, "5")
                m.tabLabor.Row = 5
                Answer("konnten keine Laborwerte gefunden werden", DialogResult.OK)
                m.tlbDiagrLab.PerformClick()
                m.tabLabor.Row = 4
                Answer("Sollen jetzt die leeren Felder durch den Durchschnittswert ersetzt werden?", DialogResult.Yes)
                Answer("frmDiagrLab", Sub(f)
                                          ys = SeriesY(CType(f, frmDiagrLab))
                                          f.Close()
                                      End Sub)
                m.tlbDiagrLab.PerformClick()
                Assert.Equal("7,50", CStr(m.tabLabor(4, 7)))
            End Sub)
        Assert.Equal({5.0, 7.5, 10.0}, ys.Take(3))
    End Sub

    ''' <summary>Kidney: tlbDiagrNiere opens the same diagram for the selected kidney row.</summary>
    <Fact>
    Public Sub KidneyDiagram()
        Dim ys As Double() = Nothing
        Run(Sub()
                Dim m = Open("Lena", 2)
                NewColumn(m, True, #3/1/2024#, "1,5")
                NewColumn(m, True, #3/2/2024#, "0,5")
                m.tabNiere.Row = 4
                Answer("frmDiagrLab", Sub(f)
                                          ys = SeriesY(CType(f, frmDiagrLab))
                                          f.Close()
                                      End Sub)
                m.tlbDiagrNiere.PerformClick()
            End Sub)
        Assert.Equal({0.5, 1.5}, ys.Take(2))
    End Sub

    ''' <summary>The lab and kidney tables are exported to .xlsx (visible cells) and .xls
    ''' (all cells); NPOI reads back the tests and values.</summary>
    <Fact>
    Public Sub ExportExcel()
        Dim files = {"Labor.xlsx", "Labor.xls", "Niere.xlsx", "Niere.xls"}.Select(Function(n) Path.Combine(Daten, n)).ToArray()
        Run(Sub()
                Dim m = Open("Lena", 1)
                NewColumn(m, False, #3/4/2024#, "5,2")
                For Each x In {New With {.F = files(0), .Mnu = m.mnuExpExcLab}, New With {.F = files(1), .Mnu = m.mnuExpExcLabXls}}
                    AnswerFile(x.F)
                    Answer("Laborwerte  wurden exportiert", DialogResult.OK)
                    x.Mnu.PerformClick()
                Next
                m.TabControl1.SelectedIndex = 2
                NewColumn(m, True, #3/4/2024#, "0,9")
                For Each x In {New With {.F = files(2), .Mnu = m.mnuExpExcNiere}, New With {.F = files(3), .Mnu = m.mnuExpExcNiereXls}}
                    AnswerFile(x.F)
                    Answer("Nierenwerte  wurden exportiert", DialogResult.OK)
                    x.Mnu.PerformClick()
                Next
            End Sub)
        Dim cells = Function(file As String, r As Integer, c0 As Integer)
                        Using s As New FileStream(file, FileMode.Open, FileAccess.Read)
                            Dim row = NPOI.SS.UserModel.WorkbookFactory.Create(s).GetSheetAt(0).GetRow(r)
                            Return String.Join(" ", Enumerable.Range(c0, 5).Select(Function(c) If(row.GetCell(c).CellType = NPOI.SS.UserModel.CellType.Numeric, CStr(row.GetCell(c).NumericCellValue), row.GetCell(c).StringCellValue)))
                        End Using
                    End Function
        Assert.Equal("Leukozyten LEUK /nl 4,2 - 9,1 5,2", cells(files(0), 3, 0))
        Assert.Equal("Leukozyten LEUK /nl 4,2 - 9,1 5,2", cells(files(1), 4, 2))
        Assert.Equal("Kretinin KREA mg/dl 0,70 - 1,20 0,9", cells(files(2), 3, 0))
        Assert.Equal("Kretinin KREA mg/dl 0,70 - 1,20 0,9", cells(files(3), 4, 2))
    End Sub

    ''' <summary>The potassium/phosphate calculator (opened by its button, closed by its menu item) lists the foods, gives mg for the
    ''' grams typed and colours by range: 300 mg potassium yellow (160-300), 180 mg phosphate orange
    ''' (150-250). Without a chosen food the button does nothing; a newly chosen food shows its
    ''' values per 100 g.</summary>
    <Fact>
    Public Sub PotassiumCalculator()
        Run(Sub()
                Dim m = Open("Lena", 2)
                Answer("Kalium und Phosphat ermitteln", DialogResult.OK)
                Click(m.btnKalium)
                Assert.True(m.grpKalium.Visible)
                Assert.False(m.btnKalium.Visible)
                Assert.Equal(159, m.cboAuswLebensm.Items.Count)
                Dim leer As String = m.lblKalium.Text
                Type(m.txtGramm, "200") : Leave(m.txtGramm)
                m.btnRechnen.PerformClick()
                Assert.Equal(leer, m.lblKalium.Text)
                m.cboAuswLebensm.SelectedIndex = m.cboAuswLebensm.Items.IndexOf("Buttermilch")
                Assert.Equal(Color.LightGreen, m.lblKalium.BackColor)
                m.txtGramm.Text = ""
                Type(m.txtGramm, "200")
                Leave(m.txtGramm)
                m.btnRechnen.PerformClick()
                Assert.Equal("Kalium  300 mg    je 200 g", m.lblKalium.Text)
                Assert.Equal("Phosphat  180 mg    je 200 g", m.lblPhosphat.Text)
                Assert.Equal(Color.LightGoldenrodYellow, m.lblKalium.BackColor)
                Assert.Equal(Color.Orange, m.lblPhosphat.BackColor)
                m.txtGramm.Text = ""
                Type(m.txtGramm, "400")
                m.btnRechnen.PerformClick()
                Assert.Equal(Color.Orange, m.lblKalium.BackColor)
                Assert.Equal(Color.Red, m.lblPhosphat.BackColor)
                m.cboAuswLebensm.SelectedIndex = m.cboAuswLebensm.Items.IndexOf("Joghurt")
                Assert.Equal("Kalium  150 mg    je 100 g", m.lblKalium.Text)
                m.mnuKalium.PerformClick()
                Assert.False(m.grpKalium.Visible)
                Assert.True(m.btnKalium.Visible)
            End Sub)
    End Sub

    ''' <summary>The dialysis info (button and menu item) opens the shipped Info-Niere.pdf beside
    ''' the program (the folder of the entry assembly) with the system's viewer, which a script xdg-open
    ''' put first on PATH stands in for and records; without a viewer the program shows its own
    ''' message.</summary>
    <Fact>
    Public Sub DialysisInfo()
        Dim pdf As String = Path.Combine(MyProject.Application.Info.DirectoryPath, "Info-Niere.pdf")
        Dim bin As String = Path.Combine(Daten & "-bin")
        Dim log As String = Path.Combine(bin, "opened.txt")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Run(Sub()
                    Dim m = Open("Lena", 2)
                    m.mnuInfoDialyse.PerformClick()
                    Click(m.btnInfoDialyse)
                    Assert.Empty(Messages.Where(Function(t) Not t.Contains("Optional können Sie jetzt")))
                    Environment.SetEnvironmentVariable("PATH", Directory.CreateDirectory(Path.Combine(bin, "leer")).FullName)
                    Answer("MessageBoxForm", DialogResult.OK)
                    Click(m.btnInfoDialyse)
                    Assert.Single(Messages.Where(Function(t) Not t.Contains("Optional können Sie jetzt")))
                End Sub)
            For i = 1 To 50
                If File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal({pdf, pdf}, File.ReadAllLines(log))
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(bin, True)
        End Try
    End Sub

    ''' <summary>"Drucken" of each chart (lab, blood pressure, HiLo, sugar) previews a page
    ''' laid on its long side, as the chart is drawn landscape-wide.</summary>
    <Fact>
    Public Sub DiagramPrintLandscape()
        Dim sizes As New List(Of Size)
        Run(Sub()
                Dim m = Medi.Open("Lena", 1, before:=Sub()
                                                         File.WriteAllLines(Path.Combine(Konten, "LenaBlutdruck.dat"),
                                                             {String.Join(vbTab, 1, "15.01.2024", 150, 95, 88, 80, "Morgens", "")}, System.Text.Encoding.Unicode)
                                                         File.WriteAllLines(Path.Combine(Konten, "LenaZuckerWerte.dat"),
                                                             {String.Join(vbTab, "05.01.2024", "07:30", 95, 0, 0, 0, "")}, System.Text.Encoding.Unicode)
                                                     End Sub)
                ' Each chart window: its "Drucken" previews a page, then the window closes.
                Dim print = Sub(chart As String, start As ToolStripItem)
                                Answer(chart, Sub(f)
                                                  Ui.AnswerPreview(sizes:=sizes)
                                                  CType(f.GetType().GetProperty("mnuPrintDiagr", Flags).GetValue(f), ToolStripItem).PerformClick()
                                                  f.Close()
                                              End Sub)
                                start.PerformClick()
                            End Sub
                NewColumn(m, False, #3/1/2024#, "10")
                m.tabLabor.Row = 4
                print("frmDiagrLab", m.tlbDiagrLab)
                m.TabControl1.SelectedIndex = 0
                print("frmDiagrAlle", m.tlbDiagramm)
                print("frmDiagrHiLo", m.tlbTypHiLo)
                m.TabControl1.SelectedIndex = 3
                print("frmDiagrZucker", m.tlbDiagrZucker)
            End Sub)
        Assert.Equal(4, sizes.Count)
        Assert.All(sizes, Sub(s) Assert.True(s.Width > s.Height, s.ToString()))
    End Sub
End Class
