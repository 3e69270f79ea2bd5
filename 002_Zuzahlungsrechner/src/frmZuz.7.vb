' Manages the display options of the grids grdZuzahlung and TabOpt, shutting down or switching
' users, and writing the member entry fields into tabPersonen. Each option handler applies a style
' to both grids and records a numeric code in Linien or Border. It then sets edOpt and turns
' btnSaveOpt green, and btnSaveOpt_Click calls SaveOptionen only while edOpt is set.
' ProgrammBeenden saves the combo list, the options, any flagged tables and the window geometry,
' in that order, before the application exits. The member handlers copy the text boxes into
' columns 1 to 11 of tabPersonen, either overwriting the selected row or appending one, and then
' call SaveTabellePers.
Imports System.IO
Imports System.Threading
Imports System.Threading.Thread
Imports Shell32
Imports C1.Win.C1FlexGrid

Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

#Region " Variablen "
#End Region

#Region " Steuerelemente "
    ''' <summary>
    ''' These income boxes feed columns 11, 10 and 9 of tabPersonen in both member handlers.
    ''' </summary>
    Public WithEvents txtEink5 As System.Windows.Forms.TextBox
    Public WithEvents txtEink4 As System.Windows.Forms.TextBox
    Public WithEvents txtEink3 As System.Windows.Forms.TextBox
#End Region

#Region " Optionen verwalten "
    ''' <summary>
    ''' Wired to btnAltTabZuz. The color dialog opens on the button's current color. On OK the color
    ''' is stored on the button and FarbeAlternate applies it. The TabOpt line after the If runs
    ''' even on Cancel and reapplies the button's color.
    ''' </summary>
    Private Sub btnAltBlutdCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltTabZuz.Click
        ColorDialog1.Color = btnAltTabZuz.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            btnAltTabZuz.BackColor = ColorDialog1.Color
            FarbeAlternate()
        End If
        TabOpt.Styles.Alternate.BackColor = btnAltTabZuz.BackColor
    End Sub
    ''' <summary>
    ''' Reads both color buttons on every call, so the fr/fg/fb and lr/lg/lb triples always match
    ''' the two buttons, whichever handler triggered it. Only grdZuzahlung's alternate color is set
    ''' here.
    ''' </summary>
    Private Sub FarbeAlternate()
        grdZuzahlung.Styles.Alternate.BackColor = btnAltTabZuz.BackColor
        fr = btnAltTabZuz.BackColor.R
        fg = btnAltTabZuz.BackColor.G
        fb = btnAltTabZuz.BackColor.B
        lr = btnAltTabPers.BackColor.R
        lg = btnAltTabPers.BackColor.G
        lb = btnAltTabPers.BackColor.B
        btnSaveOpt.BackColor = Color.LightGreen
        btnSaveOpt.Enabled = True
        edOpt = True
    End Sub
    ''' <summary>
    ''' All five line-style handlers follow one pattern: if checked, set the cell border style on
    ''' both grids and store a code in Linien (None 0, Flat 1, Raised 3, Inset 4, Fillet 6), then
    ''' flag options as changed.
    ''' </summary>
    Private Sub optNoLine_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optNoLine.MouseClick
        If optNoLine.Checked Then
            grdZuzahlung.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
            TabOpt.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
            Linien = 0
        End If
        edOpt = True
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    Private Sub optFlachLine_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optFlachLine.MouseClick
        If optFlachLine.Checked Then
            grdZuzahlung.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Flat
            grdZuzahlung.Styles.Normal.Border.Color = Color.Silver
            TabOpt.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Flat
            TabOpt.Styles.Normal.Border.Color = Color.Silver
            Linien = 1
        End If
        edOpt = True
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    ''' <summary>
    ''' Here edOpt is set only inside the If, while the save button is enabled and colored either
    ''' way.
    ''' </summary>
    Private Sub optExcelLine_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optExcelLine.MouseClick
        If optExcelLine.Checked Then
            grdZuzahlung.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Fillet
            TabOpt.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Fillet
            Linien = 6
            edOpt = True
        End If
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    Private Sub optExplLine_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optExplLine.MouseClick
        If optExplLine.Checked Then
            grdZuzahlung.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Inset
            TabOpt.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Inset
            Linien = 4
        End If
        edOpt = True
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    Private Sub optDataLine_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optDataLine.MouseClick
        If optDataLine.Checked Then
            grdZuzahlung.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Raised
            TabOpt.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Raised
            Linien = 3
        End If
        edOpt = True
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    ''' <summary>
    ''' The three outer-border handlers store Border codes None 0, FixedSingle 1, XpThemes 4.
    ''' pnlLinien is enabled for None and FixedSingle but disabled for XpThemes.
    ''' </summary>
    Private Sub optOhneBorder_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optOhneBorder.MouseClick
        If optOhneBorder.Checked Then
            grdZuzahlung.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            TabOpt.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            Border = 0
        End If
        edOpt = True
        pnlLinien.Enabled = True
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    Private Sub optBorder_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optBorder.MouseClick
        If optBorder.Checked Then
            grdZuzahlung.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
            TabOpt.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
            Border = 4
        End If
        edOpt = True
        pnlLinien.Enabled = False
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    Private Sub optBorderFlach_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optBorderFlach.MouseClick
        If optBorderFlach.Checked Then
            grdZuzahlung.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
            TabOpt.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
            Border = 1
        End If
        edOpt = True
        pnlLinien.Enabled = True
        btnSaveOpt.Enabled = True
        btnSaveOpt.BackColor = Color.LightGreen
    End Sub
    ''' <summary>
    ''' Restores defaults. The flat-line and no-border handlers are called directly with Nothing
    ''' arguments, which works because they never read sender or e. This reuses their styling and
    ''' sets Linien=1 and Border=0 before SaveOptionen runs, so the saved codes already match the
    ''' later explicit assignments.
    ''' </summary>
    Private Sub btnStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandard.Click
        If tFont = "" Then tFont = "Arial"
        If tFSize = 0.0 Then tFSize = 9
        ' The added style serves only as a holder for building the font assigned to the grids
        ' below.
        Dim style As CellStyle = grdZuzahlung.Styles.Add("myStyle")

        optFlachLine.Checked = True
        optFlachLine_MouseClick(Nothing, Nothing)
        optOhneBorder.Checked = True
        optOhneBorder_MouseClick(Nothing, Nothing)
        btnAltTabZuz.BackColor = Color.LightYellow
        btnAltTabPers.BackColor = Color.Honeydew

        fr = Color.LightYellow.R
        fg = Color.LightYellow.G
        fb = Color.LightYellow.B
        lr = Color.Honeydew.R
        lg = Color.Honeydew.G
        lb = Color.Honeydew.B

        tFont = "Microsoft Sans Serif"
        tFSize = 9
        tFBold = False

        ' A failed font construction is swallowed and the grids keep their previous font. The
        ' options are still saved afterwards.
        Try
            style.Font = New Font(tFont, tFSize, FontStyle.Regular)
            grdZuzahlung.Font = style.Font
            TabOpt.Font = style.Font
        Catch ex As Exception
        End Try
        SaveOptionen()
        ' TabOpt gets LightYellow here, not the Honeydew now shown on btnAltTabPers.
        grdZuzahlung.Styles.Alternate.BackColor = Color.LightYellow
        TabOpt.Styles.Alternate.BackColor = Color.LightYellow
        TabOpt.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Flat
        TabOpt.Styles.Normal.Border.Color = Color.Silver
        TabOpt.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Border = 0
        Linien = 1
        ' AutoSizeCols(first, last, extraSpace) fits columns 1–7 of grdZuzahlung with 20 pixels of
        ' padding, and columns 1–8 of TabOpt with 10.
        grdZuzahlung.AutoSizeCols(1, 7, 20)
        TabOpt.AutoSizeCols(1, 8, 10)

    End Sub
    Private Sub btnSaveOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveOpt.Click
        ' Without a prior change, clicking only resets the button color and nothing is written.
        If edOpt Then SaveOptionen()
        btnSaveOpt.BackColor = Color.WhiteSmoke           'Akt Muster
    End Sub
    Private Sub btnAltLabCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltTabPers.Click
        ColorDialog1.Color = btnAltTabPers.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            btnAltTabPers.BackColor = ColorDialog1.Color
            FarbeAlternate()
        End If
        TabOpt.Styles.Alternate.BackColor = btnAltTabPers.BackColor
    End Sub
    ''' <summary>
    ''' Opens the font dialog preset to the current font and weight. Cancel exits before anything
    ''' changes.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        If tFont = "" Then tFont = "Arial"
        If tFSize = 0.0 Then tFSize = 9
        Dim style As CellStyle = grdZuzahlung.Styles.Add("myStyle")
        FontDialog1.ShowColor = False                           ' Farbauswahl nicht zulassen.
        If tFBold = False Then
            FontDialog1.Font = New Font(tFont, tFSize, FontStyle.Regular)
        Else
            FontDialog1.Font = New Font(tFont, tFSize, FontStyle.Bold)
        End If

        If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Try
            ' Only name, size and bold are kept. Any italic or underline chosen in the dialog is
            ' dropped because the font is rebuilt as Bold or Regular.
            tFont = FontDialog1.Font.Name
            tFBold = FontDialog1.Font.Bold
            tFSize = FontDialog1.Font.Size
            If tFBold Then
                style.Font = New Font(tFont, tFSize, FontStyle.Bold)
            Else
                style.Font = New Font(tFont, tFSize, FontStyle.Regular)
            End If

        Catch
            MessageBox.Show("Font nicht gefunden")
        End Try

        ' Unlike btnStandard, this also restyles tabPersonen. If the first Try failed, style.Font
        ' remains whatever the new style holds.
        Try
            grdZuzahlung.Font = style.Font
            tabPersonen.Font = style.Font
            TabOpt.Font = style.Font
            edOpt = True
            btnSaveOpt.BackColor = Color.LightGreen
            btnSaveOpt.Enabled = True
        Catch
            MessageBox.Show("Font nicht gefunden")
        End Try
        grdZuzahlung.AutoSizeCols(1, 7, 20)
        TabOpt.AutoSizeCols(1, 8, 10)
    End Sub
#End Region

#Region " Benutzer wechseln, beenden "
    Private Sub txtSeekAuftr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub
    ''' <summary>
    ''' Pending table edits are flushed before frmAnlegen opens modally with NeuerBenutzer set. If
    ''' Beenden is still False when the dialog returns, the flag is cleared and the form closes with
    ''' a restart notice.
    ''' </summary>
    Private Sub mnuNewBen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewBen.Click
        If SaveTabZuz Then SaveTabelleZuz()
        If SavePersonen Then SaveTabellePers()
        NeuerBenutzer = True
        Dim frm As New frmAnlegen
        frm.ShowDialog()
        If Beenden = False Then
            NeuerBenutzer = False
            MessageBox.Show("Das Programm wird jetzt geschlossen!" + vbCrLf + _
              "Starten Sie das Programm anschließend neu und wählen Sie den neuen Benutzer aus.", _
              "Benutzer anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Shutdown order: the combo list goes to ListeZuz.txt under PfadKonten, then the options, then
    ''' any tables flagged as changed, and the window geometry last.
    ''' </summary>
    Private Sub ProgrammBeenden()
        Dim file As Integer

        If edBrutto Then edBrutto = False
        Dim PfZuz As String = PfadKonten + "ListeZuz.txt"
        ComboZuz_Save(PfZuz)
        SaveOptionen()

        If SaveTabZuz Then SaveTabelleZuz()
        If SavePersonen Then SaveTabellePers()
        Try
            ' The old geometry file is deleted and rewritten. WriteLine stores width, height, top
            ' and left as one comma-separated record, so any reader must expect this order. On
            ' error the handle is closed and a message shown, and shutdown continues.
            w = Width : h = Height : t = Top : l = Left
            If My.Computer.FileSystem.FileExists(pFormInfo) Then Kill(pFormInfo)
            file = FreeFile()
            FileOpen(file, pFormInfo, OpenMode.Output)
            WriteLine(file, w, h, t, l)
            FileClose(file)
        Catch Exception As Exception
            FileClose(file)
            MessageBox.Show("Fehler bei Speicherung der Daten")
        End Try

        ' After a half-second pause the form is closed and Application.Exit is also called, per
        ' the existing note.
        Thread.Sleep(500)
        Close()                                                 'Beendet das Programm
        Application.Exit()                                      'nötig für Mitgl. ersetzen
    End Sub
    Private Sub mnuEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnde.Click
        ProgrammBeenden()
    End Sub
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        frmInfo.ShowDialog()
    End Sub
    Private Sub tabLabor_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs)
        Dim ascii As Integer
        ' Row 1 is skipped, so any key is accepted there and SaveTabZuz is not set. Columns below
        ' 5 are likewise unfiltered.
        If e.Row = 1 Then Exit Sub
        If e.Col > 5 Then
            ' Columns after 5 take comma, minus, period, backspace and the digits. Every other key
            ' is swallowed through e.Handled.
            Select Case Asc(e.KeyChar)
                Case 44, 45, 46
                    SaveTabZuz = True
                Case 8, 48 To 57
                    SaveTabZuz = True
                Case Else : e.Handled = True
            End Select
        ElseIf e.Col = 5 Then
            ' Column 5 accepts '-', '<', '>', digits and backspace. In the ElseIf, And binds
            ' tighter than Or, so it reads as (48–57) Or backspace.
            ascii = Asc(e.KeyChar)
            If ascii = 45 Or ascii = 60 Or ascii = 62 Then
                SaveTabZuz = True
            ElseIf ascii >= 48 And ascii <= 57 Or ascii = 8 Then
                SaveTabZuz = True
            Else : e.Handled = True
            End If

        End If
    End Sub
#End Region

#Region " kleine Programmreste "
    ''' <summary>
    ''' Wired to mnuSpLfdNr. Each click toggles column 1's visibility.
    ''' </summary>
    Private Sub mnuSpTageszeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpLfdNr.Click
        grdZuzahlung.Cols(1).Visible = Not grdZuzahlung.Cols(1).Visible      'Zuzahlungsdatum
    End Sub
    Private Sub mnuSpAnm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpAnm.Click
        grdZuzahlung.Cols(7).Visible = Not grdZuzahlung.Cols(7).Visible      'Anmerkung
    End Sub
    ''' <summary>
    ''' Overwrites the currently selected row rather than appending. A name of "" or a single space
    ''' is rejected, but other whitespace passes. With only the header row present, nothing is
    ''' written, yet SaveTabellePers still runs.
    ''' </summary>
    Private Sub btnMitglieder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMitglieder.Click
        edBrutto = False
        Dim id As Integer = 0
        Try           'Daten in Tabelle speichern
            If txtMitglName.Text = "" Or txtMitglName.Text = " " Then
                MessageBox.Show("Geben Sie einen Namen ein !  ", "Mitglieder anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtMitglName.Focus()
                Exit Sub
            End If
            btnMitglieder.BackColor = Color.WhiteSmoke
            With tabPersonen
                If .Rows.Count > 1 Then
                    id = .Row
                    .SetData(id, 1, lblStatus.Text)
                    .SetData(id, 2, txtMitglName.Text)
                    ' Column 3 is always reset to "frei" on every write.
                    .SetData(id, 3, "frei")
                    .SetData(id, 4, txtVers.Text)
                    .SetData(id, 5, txtKk.Text)
                    .SetData(id, 6, lblBrutto.Text)
                    .SetData(id, 7, txtEink1.Text)
                    .SetData(id, 8, txtEink2.Text)
                    .SetData(id, 9, txtEink3.Text)
                    .SetData(id, 10, txtEink4.Text)
                    .SetData(id, 11, txtEink5.Text)
                End If
            End With
            SavePersonen = True
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Personendaten speichern. " + ex.Message)
        End Try
        tabPersonen.AutoSizeCols(1, 6, 10)
        SaveTabellePers()
    End Sub
    ''' <summary>
    ''' Appends the entry fields as a row. If only the header exists, one row is added. If the last
    ''' row's column 1 is filled, another is added, so an empty last row is reused. Example: 3 rows
    ''' with row 2 filled gives 4 rows and writes row 3. A single header row gives 2 rows, and the
    ''' new empty row 1 is written.
    ''' </summary>
    Private Sub SaveTabPersonen()
        Dim id As Integer = 0
        Try
            If txtMitglName.Text = "" Or txtMitglName.Text = " " Then
                MessageBox.Show("Geben Sie einen Namen ein !  ", "Mitglieder anlegen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtMitglName.Focus()
                Exit Sub
            End If
            btnMitglieder.BackColor = Color.WhiteSmoke
            With tabPersonen
                If .Rows.Count = 1 Then .Rows.Count += 1
                ' GetData returns an object. For a new row it is Nothing, which VB compares as
                ' equal to "", so no extra row is added.
                If .GetData(.Rows.Count - 1, 1) <> "" Then .Rows.Count += 1
                If .Rows.Count > 1 Then
                    id = .Rows.Count - 1
                    .SetData(id, 1, lblStatus.Text)
                    .SetData(id, 2, txtMitglName.Text)
                    .SetData(id, 3, "frei")
                    .SetData(id, 4, txtVers.Text)
                    .SetData(id, 5, txtKk.Text)
                    .SetData(id, 6, lblBrutto.Text)
                    .SetData(id, 7, txtEink1.Text)
                    .SetData(id, 8, txtEink2.Text)
                    .SetData(id, 9, txtEink3.Text)
                    .SetData(id, 10, txtEink4.Text)
                    .SetData(id, 11, txtEink5.Text)
                End If
                If .Rows.Count > 1 Then .Row = .Rows.Count - 1
            End With
            SavePersonen = True
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul SaveTabPersonen" + ex.Message)
        End Try
        tabPersonen.AutoSizeCols(1, 6, 10)
        ' Row and RowSel both move to the last row, so the appended entry ends up selected even if
        ' the Try failed.
        If tabPersonen.Rows.Count > 1 Then
            tabPersonen.Row = tabPersonen.Rows.Count - 1
            tabPersonen.RowSel = tabPersonen.Rows.Count - 1
        End If
        SaveTabellePers()
    End Sub
#End Region

End Class
