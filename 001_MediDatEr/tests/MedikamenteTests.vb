Imports MediDatEr.My
Imports C1.Win.C1FlexGrid

''' <summary>The medication-plan tab (regMedi) of frmMediDatErf, reached as the program starts:
''' frmAnlegen → new user → Start → tab "Medikamentenplan". Each job runs through the tab's own controls.</summary>
Public Class MedikamenteTests
    Private Shared ReadOnly Konten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr", "Benutzer")

    ''' <summary>Types one medicine into the entry fields given (Nothing: the field is left as it is) and
    ''' clicks "Eingaben übernehmen".</summary>
    Private Shared Sub Enter(m As frmMediDatErf, name As String, Optional wirkstoff As String = Nothing, Optional mo As String = Nothing,
                             Optional mi As String = Nothing, Optional ab As String = Nothing, Optional na As String = Nothing,
                             Optional anw As String = Nothing, Optional anm As String = Nothing, Optional preis As String = Nothing, Optional zuz As String = Nothing)
        For Each t In {New With {.Box = m.txtMedikament, .Text = name}, New With {.Box = m.txtWirkstoff, .Text = wirkstoff},
                       New With {.Box = m.txtMedMo, .Text = mo}, New With {.Box = m.txtMedMi, .Text = mi}, New With {.Box = m.txtMedAb, .Text = ab},
                       New With {.Box = m.txtMedNa, .Text = na}, New With {.Box = m.txtMedAnw, .Text = anw}, New With {.Box = m.txtMedAnm, .Text = anm},
                       New With {.Box = m.txtPreis, .Text = preis}, New With {.Box = m.txtZuz, .Text = zuz}}
            If t.Text Is Nothing Then Continue For
            t.Box.Text = ""
            Type(t.Box, t.Text) : Leave(t.Box)
        Next
        m.btnMedikamente.PerformClick()
    End Sub

    ''' <summary>The cells 1..n of a grid row, joined with "|".</summary>
    Private Shared Function Zeile(g As C1FlexGrid, r As Integer) As String
        Return String.Join("|", Enumerable.Range(1, g.Cols.Count - 1).Select(Function(c) CStr(g(r, c))))
    End Function

    ''' <summary>Column 1 of rows 1..n.</summary>
    Private Shared Function Namen(g As C1FlexGrid) As String
        Return String.Join(" ", Enumerable.Range(1, g.Rows.Count - 1).Select(Function(r) CStr(g(r, 1))))
    End Function

    ''' <summary>A left mouse click on grid cell (r, c), dragged on to (r2, c2) if given (grid not scrolled).</summary>
    Private Shared Sub Maus(g As C1FlexGrid, r As Integer, c As Integer, Optional r2 As Integer = -1, Optional c2 As Integer = -1)
        Dim at = Function(rr As Integer, cc As Integer) New System.Drawing.Point(
            Enumerable.Range(0, cc).Where(Function(k) g.Cols(k).Visible).Sum(Function(k) g.Cols(k).WidthDisplay) + g.Cols(cc).WidthDisplay \ 2,
            Enumerable.Range(0, rr).Where(Function(k) g.Rows(k).Visible).Sum(Function(k) g.Rows(k).HeightDisplay) + g.Rows(rr).HeightDisplay \ 2)
        Dim p = at(r, c)
        Raise(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        If r2 >= 0 Then p = at(r2, c2) : Raise(g, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, p.X, p.Y, 0))
        Raise(g, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
    End Sub

    ''' <summary>Switches the night column in Optionen (menu Optionen); copy answers the question whether
    ''' the day plan is taken over.</summary>
    Private Shared Sub Nachts(m As frmMediDatErf, an As Boolean, Optional copy As DialogResult = DialogResult.No)
        Answer("Spalte Nachts hinzufügen", copy)
        Answer("frmOptionen", Sub(f)
                                  CType(f, frmOptionen).chkNachts.Checked = an
                                  CType(f, frmOptionen).OK_Button.PerformClick()
                              End Sub)
        m.mnuOpt.PerformClick()
    End Sub

    Private Shared Function Plan(Optional plus As Boolean = False) As String
        Return File.ReadAllText(Path.Combine(Konten, "CarlaMedikamentenplan" & If(plus, "Plus", "") & ".dat"), Text.Encoding.Unicode)
    End Function

    ' A medicine typed into the fields and taken over with the button
    ' is a row of the plan, in the file, and back after a restart.
    <Fact>
    Public Sub EnterMedicine()
        Const row As String = "Ramipril|Ramipril|1 Stck||1 Stck|Täglich|nach dem Essen|Blutdruck|12,50|5,00"
        Run(Sub()
                Dim m = Open("Carla", 5)
                Click(m.chkPreis) : Click(m.chkZuzahlung)
                Enter(m, "Ramipril", "Ramipril", "1", ab:="1", anw:="Blutdruck", anm:="nach dem Essen", preis:="12,5", zuz:="5")
                Assert.Equal(2, m.tabMedik.Rows.Count)
                Assert.Equal(row, Zeile(m.tabMedik, 1))
                m = Restart(m)
                Assert.Equal(2, m.tabMedik.Rows.Count)
                Assert.Equal(row, Zeile(m.tabMedik, 1))
            End Sub)
        Assert.Equal(row.Replace("|", vbTab) & vbCrLf, Plan())
    End Sub

    ' DEMO limit: five medicines are taken, the sixth is refused with the DEMO message and frmInfo.
    <Fact>
    Public Sub SixthMedicineRefused()
        Run(Sub()
                Dim m = Open("Carla", 5)
                For i = 1 To 5
                    Enter(m, "Mittel " & i)
                Next
                Answer("Einschränkung DEMO", DialogResult.OK)
                Answer("frmInfo", DialogResult.OK)
                Enter(m, "Mittel 6")
                Assert.Equal("Mittel 1 Mittel 2 Mittel 3 Mittel 4 Mittel 5", Namen(m.tabMedik))
                Assert.Contains(Messages, Function(t) t.Contains("maximal 5 Werte"))
            End Sub)
    End Sub

    ' With "Tabelle editieren" a click on a cell opens its editor; the typed text is kept after a restart.
    <Fact>
    Public Sub EditPlan()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "Ramipril", "Ramipril", "1")
                Answer("Tabelle editieren", DialogResult.OK)
                m.chkMedikEd.Checked = True
                Maus(m.tabMedik, 1, 2)
                Type(m.tabMedik.Editor, "Ramipril 5 mg")
                Press(m.tabMedik.Editor, Keys.Enter)
                m.chkMedikEd.Checked = False
                Assert.Equal("Ramipril 5 mg", m.tabMedik(1, 2))
                m = Restart(m)
                Assert.Equal("Ramipril 5 mg", m.tabMedik(1, 2))
            End Sub)
    End Sub

    ' A row chosen with its selector gets an empty row above it, edited at once.
    <Fact>
    Public Sub InsertRow()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "A") : Enter(m, "B")
                Maus(m.tabMedik, 2, 0)
                Answer("Tabelle editieren", DialogResult.OK)
                Answer("Zeile einfügen", DialogResult.OK)
                m.btnInsertRowMed.PerformClick()
                Type(m.tabMedik.Editor, "Neu")
                Press(m.tabMedik.Editor, Keys.Enter)
                Assert.Equal("A Neu B", Namen(m.tabMedik))
            End Sub)
    End Sub

    ' The rows chosen with their selectors are deleted after the question; the file follows.
    <Fact>
    Public Sub DeleteSelection()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "A") : Enter(m, "B") : Enter(m, "C")
                Maus(m.tabMedik, 1, 0, 2, 1)
                Answer("Zeile löschen", DialogResult.Yes)
                Assert.True(m.btnDelMedikament.Enabled)
                Click(m.btnDelMedikament)
                Assert.Equal("C", Namen(m.tabMedik))
                m = Restart(m)
                Assert.Equal("C", Namen(m.tabMedik))
            End Sub)
    End Sub

    ' "Auswahl Zeilen", rows chosen, "Nur Auswahl anzeigen" hides the others, "Alle anzeigen" shows all again.
    <Fact>
    Public Sub ShowSelection()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "A") : Enter(m, "B") : Enter(m, "C")
                Answer("Auswahl Zeile durch Mausklick", DialogResult.OK)
                m.btnMediAuswZ.PerformClick()
                Maus(m.tabMedik, 2, 0, 3, 1)
                Assert.True(m.btnTabMediAusw.Enabled)
                Click(m.btnTabMediAusw)
                Assert.Equal("False True True", String.Join(" ", Enumerable.Range(1, 3).Select(Function(r) m.tabMedik.Rows(r).Visible)))
                Click(m.btnMedikReset)
                Assert.Equal("True True True", String.Join(" ", Enumerable.Range(1, 3).Select(Function(r) m.tabMedik.Rows(r).Visible)))
            End Sub)
    End Sub

    ' The night column switched on in Optionen shows tabMedikPlusN with the night dose; the night plan
    ' is saved to …MedikamentenplanPlus.dat and loaded at the next start (no day plan file exists).
    <Fact>
    Public Sub NightColumn()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Nachts(m, True)
                Assert.True(m.tabMedikPlusN.Visible)
                Assert.False(m.tabMedik.Visible)
                Enter(m, "Zopiclon", na:="1")
                Enter(m, "Ramipril", mo:="1")
                m = Restart(m)
                Assert.True(m.tabMedikPlusN.Visible)
                Assert.True(m.txtMedNa.Visible)
                Assert.Equal("Zopiclon  1 Stck Täglich", String.Join(" ", {1, 3, 6, 7}.Select(Function(c) m.tabMedikPlusN(1, c))))
                Assert.Equal("Ramipril 1 Stck  Täglich", String.Join(" ", {1, 3, 6, 7}.Select(Function(c) m.tabMedikPlusN(2, c))))
            End Sub)
        Assert.Contains(vbTab & "1 Stck" & vbTab & "Täglich", Plan(True))
        Assert.False(File.Exists(Path.Combine(Konten, "CarlaMedikamentenplan.dat")))
    End Sub

    ' Switching on with a day plan copies its rows into the night plan (night dose empty).
    <Fact>
    Public Sub NightColumnTakesDayPlan()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "Ramipril", "Ramipril", "1")
                Nachts(m, True, DialogResult.Yes)
                Assert.Equal(2, m.tabMedikPlusN.Rows.Count)
                Assert.StartsWith("Ramipril|Ramipril|1 Stck||| |Täglich|", Zeile(m.tabMedikPlusN, 1))
            End Sub)
    End Sub

    ' DEMO limit in the night plan: the sixth medicine is refused there too.
    <Fact>
    Public Sub NightSixthRefused()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Nachts(m, True)
                For i = 1 To 5
                    Enter(m, "Mittel " & i)
                Next
                Answer("Einschränkung DEMO", DialogResult.OK)
                Answer("frmInfo", DialogResult.OK)
                Enter(m, "Mittel 6")
                Assert.Equal("Mittel 1 Mittel 2 Mittel 3 Mittel 4 Mittel 5", Namen(m.tabMedikPlusN))
                Assert.Contains(Messages, Function(t) t.Contains("maximal 5 Werte"))
            End Sub)
    End Sub

    ' In the night plan the empty row goes above the row chosen there.
    <Fact>
    Public Sub NightInsertRow()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Nachts(m, True)
                Enter(m, "A") : Enter(m, "B")
                Maus(m.tabMedikPlusN, 2, 0)
                Answer("Tabelle editieren", DialogResult.OK)
                Answer("Zeile einfügen", DialogResult.OK)
                m.btnInsertRowMed.PerformClick()
                Type(m.tabMedikPlusN.Editor, "Neu")
                Press(m.tabMedikPlusN.Editor, Keys.Enter)
                Assert.Equal("A Neu B", Namen(m.tabMedikPlusN))
            End Sub)
    End Sub

    ' "In Tabelle anzeigen" for the price shows its column, is kept in ShowPrZuz.dat and comes back
    ' at the next start.
    <Fact>
    Public Sub PriceColumns()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Assert.False(m.tabMedik.Cols(9).Visible)
                Assert.False(m.txtPreis.Enabled)
                Click(m.chkPreis)
                Assert.True(m.tabMedik.Cols(9).Visible)
                Assert.True(m.txtPreis.Enabled)
                m = Restart(m)
                Assert.True(m.chkPreis.Checked)
                Assert.True(m.tabMedik.Cols(9).Visible)
                Assert.False(m.tabMedik.Cols(10).Visible)
            End Sub)
        Assert.Equal("#TRUE#,#FALSE#", File.ReadAllText(Path.Combine(Konten, "..", "ShowPrZuz.dat")).Trim())
    End Sub

    ' Night plan: the price and co-payment columns of tabMedikPlusN follow the boxes after a restart.
    <Fact>
    Public Sub NightPriceColumns()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Nachts(m, True)
                Click(m.chkZuzahlung)
                Assert.True(m.tabMedikPlusN.Cols(11).Visible)
                m = Restart(m)
                Assert.False(m.tabMedikPlusN.Cols(10).Visible)
                Assert.True(m.tabMedikPlusN.Cols(11).Visible)
            End Sub)
    End Sub

    ' The three line options set the grid lines of the plan.
    <Fact>
    Public Sub LineStyle()
        Run(Sub()
                Dim m = Open("Carla", 5)
                Dim brd = m.tabMedik.Styles.Normal.Border
                Assert.Equal(BorderDirEnum.Horizontal, brd.Direction)
                Click(m.optLineV)
                Assert.Equal(BorderDirEnum.Vertical, brd.Direction)
                Click(m.optLines)
                Assert.Equal(BorderDirEnum.Both, brd.Direction)
                Click(m.optLineH)
                Assert.Equal(BorderDirEnum.Horizontal, brd.Direction)
            End Sub)
    End Sub

    ' The plan is printed (preview) with the columns the medication print options of Optionen give;
    ' afterwards the table shows all its columns again.
    <Fact>
    Public Sub PrintPlan()
        Dim shown As String = ""
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "Ramipril", "Ramipril", "1", anw:="Blutdruck", anm:="morgens")
                Answer("frmOptionen", Sub(f)
                                          CType(f, frmOptionen).chkWirkstMedi.Checked = False
                                          CType(f, frmOptionen).chkAnmMedi.Checked = False
                                          CType(f, frmOptionen).OK_Button.PerformClick()
                                      End Sub)
                m.mnuOpt.PerformClick()
                Answer("PrintPreviewDialog", Sub(f)
                                                 shown = String.Join(" ", Enumerable.Range(0, 11).Where(Function(c) m.tabMedik.Cols(c).Visible))
                                                 f.Close()
                                             End Sub)
                Answer("Print", DialogResult.OK) : Answer("Print", DialogResult.OK)
                m.tlbPrintMediPlan.PerformClick()
                Assert.Equal("1 3 4 5 6 8", shown)
                Assert.True(m.tabMedik.Cols(2).Visible AndAlso m.tabMedik.Cols(7).Visible)
            End Sub)
    End Sub

    ' "Nur Auswahl drucken" prints (preview) only the rows chosen with their selectors.
    <Fact>
    Public Sub PrintSelection()
        Dim shown As String = ""
        Run(Sub()
                Dim m = Open("Carla", 5)
                Enter(m, "A") : Enter(m, "B") : Enter(m, "C")
                Answer("Auswahl Zeile durch Mausklick", DialogResult.OK)
                m.btnMediAuswZ.PerformClick()
                Maus(m.tabMedik, 1, 0, 2, 1)
                Answer("PrintPreviewDialog", Sub(f)
                                                 shown = String.Join(" ", Enumerable.Range(1, 3).Where(Function(r) m.tabMedik.Rows(r).Visible).Select(Function(r) m.tabMedik(r, 1)))
                                                 f.Close()
                                             End Sub)
                Answer("Print", DialogResult.OK) : Answer("Print", DialogResult.OK)
                Assert.True(m.btnPrintAusw.Enabled)
                Click(m.btnPrintAusw)
            End Sub)
        Assert.Equal("A B", shown)
    End Sub

    ' DEMO limit: with 5 medicines "Zeile über Auswahlposition einfügen" is refused, and the day
    ' plan taken over into a night plan with one medicine stops at 5 rows, both with the DEMO message and
    ' frmInfo. The question whether to take the day plan over comes only once it has rows: every Nachts
    ' answers it with Yes.
    <Fact>
    Public Sub InsertAndNightCopyStopAtDemoLimit()
        Run(Sub()
                Dim m = Medi.Open("Carla", 5)
                Nachts(m, True, DialogResult.Yes)
                Enter(m, "Nacht")
                m = Medi.Restart(m)
                Answer("Daten aus der Tabelle mit Spalte [Nachts]", DialogResult.OK)
                Nachts(m, False, DialogResult.Yes)
                For i = 1 To 5
                    Enter(m, "Mittel " & i)
                Next
                Maus(m.tabMedik, 2, 0)
                Answer("Einschränkung DEMO", DialogResult.OK) : Answer("frmInfo", DialogResult.OK)
                m.btnInsertRowMed.PerformClick()
                Assert.Equal("Mittel 1 Mittel 2 Mittel 3 Mittel 4 Mittel 5", Namen(m.tabMedik))
                Answer("Einschränkung DEMO", DialogResult.OK) : Answer("frmInfo", DialogResult.OK)
                Nachts(m, True, DialogResult.Yes)
                Assert.Equal("Nacht Mittel 1 Mittel 2 Mittel 3 Mittel 4", Namen(m.tabMedikPlusN))
            End Sub)
    End Sub

    ' With the night column saved in the options, a new user without a night plan file starts
    ' on the night plan with its night dose field.
    <Fact>
    Public Sub NightPlanAtStartWithoutFile()
        Run(Sub()
                Dim m = Medi.Open("Carla", 5)
                Nachts(m, True)
                m.tlbBeenden.PerformClick()
                Application.DoEvents()
                m = Medi.Open("", 5, False, Sub() UserTests.CreateUser(MyProject.Forms.frmAnlegen, "Dora"))
                Assert.True(m.tabMedikPlusN.Visible)
                Assert.True(m.txtMedNa.Visible)
            End Sub)
    End Sub
End Class
