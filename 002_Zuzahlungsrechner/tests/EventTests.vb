Imports Zuzahlungsrechner.My

''' <summary>The seven frmZuz events, each driven through frmZuz's own controls, starting
''' from frmStart with the person "Meier" created through frmAnlegen.</summary>
Public Class EventTests
    Private ReadOnly Jahr As Integer = Date.Today.Year

    ''' <summary>Year table tests: "Neues Jahr anlegen" creates next year's empty table and shows
    ''' it; the next entry goes into that year's file.</summary>
    <Fact>
    Public Sub NeuesJahrLegtLeereTabelleAnUndZeigtSie()
        Starte(Sub(z)
                   Zahlung(z, New Date(Jahr, 3, 1), "12,50", "Apotheke")
                   NeuesJahr(z, Jahr + 1)
                   Assert.True(File.Exists(Path.Combine(PfadMeier, Jahr + 1 & "-Zuzahlungen.zuz")))
                   Assert.Equal(1, z.grdZuzahlung.Rows.Count)
                   Assert.Equal("0,00", z.txtSumme.Text)
                   Assert.Equal("Tabelle: " & Jahr + 1 & "-Zuzahlungen.zuz", z.lblTabZuzJahr.Text)
                   Assert.Empty(z.cboAnmerkung.Items)
                   Zahlung(z, New Date(Jahr + 1, 2, 1), "20", "Zahnarzt")
               End Sub)
        Assert.Contains("Apotheke", Datei(Jahr))
        Assert.DoesNotContain("Zahnarzt", Datei(Jahr))
        Assert.Contains("Zahnarzt", Datei(Jahr + 1))
    End Sub

    ''' <summary>"Anderes Jahr öffnen", button and menu, switch the table, sum, year label and
    ''' remark list to the chosen year.</summary>
    <Fact>
    Public Sub AnderesJahrOeffnenPerButtonUndMenue()
        Starte(Sub(z)
                   Zahlung(z, New Date(Jahr, 3, 1), "12,50", "Apotheke")
                   NeuesJahr(z, Jahr + 1)
                   Zahlung(z, New Date(Jahr + 1, 2, 1), "20", "Zahnarzt")
                   Zahlung(z, New Date(Jahr + 1, 4, 1), "5", "Zahnarzt")
                   Waehle(Jahr, True)
                   z.btnFiltJahr.PerformClick()
                   Assert.Equal(2, z.grdZuzahlung.Rows.Count)
                   Assert.Equal("12,50", z.txtSumme.Text)
                   Assert.Equal("Tabelle: " & Jahr & "-Zuzahlungen.zuz", z.lblTabZuzJahr.Text)
                   Assert.Equal({"Apotheke"}, z.cboAnmerkung.Items.Cast(Of Object).ToArray())
                   Waehle(Jahr + 1, True)
                   z.mnuOpenOldYear.PerformClick()
                   Assert.Equal(3, z.grdZuzahlung.Rows.Count)
                   Assert.Equal("25,00", z.txtSumme.Text)
                   Assert.Equal("Tabelle: " & Jahr + 1 & "-Zuzahlungen.zuz", z.lblTabZuzJahr.Text)
                   Assert.Equal({"Zahnarzt"}, z.cboAnmerkung.Items.Cast(Of Object).ToArray())
               End Sub)
    End Sub

    ''' <summary>Cancelling frmOpenZuz (after picking another year in its list) keeps the open year.</summary>
    <Fact>
    Public Sub AnderesJahrAbgebrochenLaesstJahrOffen()
        Starte(Sub(z)
                   Zahlung(z, New Date(Jahr, 3, 1), "12,50", "Apotheke")
                   NeuesJahr(z, Jahr + 1)
                   Waehle(Jahr, False)
                   z.btnFiltJahr.PerformClick()
                   Assert.Equal(1, z.grdZuzahlung.Rows.Count)
                   Assert.Equal("0,00", z.txtSumme.Text)
                   Assert.Equal("Tabelle: " & Jahr + 1 & "-Zuzahlungen.zuz", z.lblTabZuzJahr.Text)
                   Assert.EndsWith(Jahr + 1 & "-Zuzahlungen.zuz", Zuzahlungsrechner.GlobalModGiro.PfadTabelleZuz)
               End Sub)
    End Sub

    ''' <summary>"Zeilen löschen" removes the selected co-payment row and the total follows.</summary>
    <Fact>
    Public Sub ZeilenLoeschenEntferntAuswahl()
        Starte(Sub(z)
                   Zahlung(z, New Date(Jahr, 3, 1), "12,50", "Apotheke")
                   Zahlung(z, New Date(Jahr, 4, 1), "20", "Zahnarzt")
                   z.grdZuzahlung.Select(1, 2)
                   Assert.True(z.btnDelZuz.Enabled)
                   Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                   z.btnDelZuz.PerformClick()
                   Assert.Equal(2, z.grdZuzahlung.Rows.Count)
                   Assert.Equal("Zahnarzt", z.grdZuzahlung.GetData(1, 7))
                   Assert.Equal("20,00", z.txtSumme.Text)
                   z.grdZuzahlung.Select(1, 2)
                   Answer("Soll die Auswahl wirklich gelöscht werden?", DialogResult.Yes)
                   z.btnDelZuz.PerformClick()
                   Assert.Equal({"0,00", "0,00"}, {z.txtSumme.Text, z.lblZuzahlung.Text})
               End Sub)
    End Sub

    ''' <summary>"Tabelle editieren" on the co-payment tab turns editing on and off, in step with
    ''' its toolbar button.</summary>
    <Fact>
    Public Sub TabelleZuzEditierenSchaltetMitToolbar()
        Starte(Sub(z)
                   Zahlung(z, New Date(Jahr, 3, 1), "12,50", "Apotheke")
                   Answer("Die Werte in der Tabelle können jetzt editiert werden", DialogResult.OK)
                   z.btnEditZuz.PerformClick()
                   Assert.True(z.tlbEdTabZuz.Checked)
                   Assert.True(z.grdZuzahlung.Cols(6).AllowEditing)
                   Assert.Equal("Editieren beenden", z.btnEditZuz.Text)
                   z.btnEditZuz.PerformClick()
                   Assert.False(z.tlbEdTabZuz.Checked)
                   Assert.False(z.grdZuzahlung.Cols(6).AllowEditing)
                   Assert.Equal("Tabelle editieren", z.btnEditZuz.Text)
               End Sub)
    End Sub

    ''' <summary>"Tabelle editieren" on the persons tab (Button2) does the same for tabPersonen; an
    ''' edited cell (a number, and a text begun with a letter on the cell) is saved to Personen.dat when
    ''' the mode is left, and the gross total follows.</summary>
    <Fact>
    Public Sub TabellePersonenEditierenSchaltetMitToolbar()
        Starte(Sub(z)
                   z.TabControl1.SelectedIndex = 1
                   Answer("Die Werte in der Tabelle können jetzt editiert werden", DialogResult.OK)
                   z.Button2.PerformClick()
                   Assert.True(z.tlbEdTabPers.Checked)
                   Assert.True(z.tabPersonen.Cols(2).AllowEditing)
                   Assert.Equal("Editieren beenden", z.Button2.Text)
                   ClickCell(z.tabPersonen, 1, 6) : Press(z.tabPersonen, Keys.F2)
                   Dim ed = CType(z.tabPersonen.Editor, TextBox)
                   ed.Text = "" : Type(ed, "32000") : Press(ed, Keys.Enter)
                   ' A typed letter opens the cell's editor; it is no menu mnemonic ("O" is Optionen's).
                   ClickCell(z.tabPersonen, 1, 5) : Type(z.tabPersonen, "O")
                   ed = CType(z.tabPersonen.Editor, TextBox)
                   Type(ed, "stkasse") : Press(ed, Keys.Enter)
                   z.Button2.PerformClick()
                   Assert.False(z.tlbEdTabPers.Checked)
                   Assert.False(z.tabPersonen.Cols(2).AllowEditing)
                   Assert.Equal("Tabelle editieren", z.Button2.Text)
                   Assert.Equal("32.000,00", z.lblBruttoGes.Text)
               End Sub)
        Assert.Equal({"Ostkasse", "32000"}, File.ReadAllLines(Path.Combine(PfadMeier, "Personen.dat"), Text.Encoding.Unicode)(0).Split(ControlChars.Tab).Skip(4).Take(2))
    End Sub

    ''' <summary>Choosing a name in cboMitglName shows that person; adding the spouse (where the code
    ''' sets cboMitglName itself) leaves the new person shown.</summary>
    <Fact>
    Public Sub PersonNachNameWaehlen()
        Starte(Sub(z)
                   z.TabControl1.SelectedIndex = 1
                   Answer("frmEhepartner", Sub(f)
                                               Type(Find(Of TextBox)(f, "txtName"), "Anna")
                                               Type(Find(Of TextBox)(f, "txtKk"), "BKK")
                                               Find(Of Button)(f, "btnWeiter").PerformClick()
                                           End Sub)
                   Answer("Sollen die eingegebenen Daten von", DialogResult.Yes)
                   z.btnEhepartner.PerformClick()
                   Assert.Equal({"Meier", "Anna"}, z.cboMitglName.Items.Cast(Of Object).ToArray())
                   Assert.Equal("Anna", z.txtMitglName.Text)
                   Assert.Equal(2, z.tabPersonen.Row)
                   z.cboMitglName.SelectedIndex = 0
                   Assert.Equal("Meier", z.txtMitglName.Text)
                   Assert.Equal("AOK", z.txtKk.Text)
                   Assert.Equal(1, z.tabPersonen.Row)
                   z.cboMitglName.SelectedIndex = 1
                   Assert.Equal("Anna", z.txtMitglName.Text)
                   Assert.Equal("BKK", z.txtKk.Text)
                   Assert.Equal(2, z.tabPersonen.Row)
               End Sub)
    End Sub

    ' ---- steps a person takes, as in StartTests ----

    Private ReadOnly Property PfadMeier As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-Zuzahlungsrechner", "Benutzer", "Meier")
        End Get
    End Property

    ''' <summary>Text of Meier's co-payment table of the year y.</summary>
    Private Function Datei(y As Integer) As String
        Return File.ReadAllText(Path.Combine(PfadMeier, y & "-Zuzahlungen.zuz"), Text.Encoding.Unicode)
    End Function

    ''' <summary>Creates Meier through frmAnlegen, opens frmZuz with frmStart's Start button and
    ''' runs act on it (Jobs.AnswerMeier, Jobs.OpenZuz).</summary>
    Private Sub Starte(act As Action(Of frmZuz))
        Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(act)
            End Sub)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Fehler"))
    End Sub

    ''' <summary>Enters a co-payment on tab 0 through its fields and "Eingaben übernehmen".</summary>
    Private Sub Zahlung(z As frmZuz, datum As Date, euro As String, anmerkung As String)
        z.TabControl1.SelectedIndex = 0
        z.DatumMessung.Value = datum
        z.cboZuzahlung.Text = ""
        Type(z.cboZuzahlung, "Rezept")
        z.txtEuro.Text = ""
        Type(z.txtEuro, euro)
        z.txtAnmerkung.Text = ""
        Type(z.txtAnmerkung, anmerkung)
        z.btnEingaben.PerformClick()
    End Sub

    ''' <summary>"Neues Jahr anlegen", answering its year prompt with y.</summary>
    Private Sub NeuesJahr(z As frmZuz, y As Integer)
        Answer("Neues Jahr anlegen", Sub(f)
                                         Alle(f).OfType(Of TextBox)().First().Text = y.ToString()
                                         Alle(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                     End Sub)
        z.mnuNeuesJahr.PerformClick()
    End Sub

    ''' <summary>Answers the next frmOpenZuz: picks year y's table, then OK or Cancel.</summary>
    Private Sub Waehle(y As Integer, ok As Boolean)
        Answer("frmOpenZuz", Sub(f)
                                 Dim d As frmOpenZuz = CType(f, frmOpenZuz)
                                 d.lstZuz.SelectedItem = y & "-Zuzahlungen.zuz"
                                 If ok Then d.OK_Button.PerformClick() Else d.Cancel_Button.PerformClick()
                             End Sub)
    End Sub

    Private Iterator Function Alle(c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each g In Alle(k)
                Yield g
            Next
        Next
    End Function
End Class
