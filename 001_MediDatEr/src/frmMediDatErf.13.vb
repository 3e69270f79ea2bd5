' Manages the lab-value table tabLabor, a C1FlexGrid, together with the menu actions for restart,
' info and exit. The table handlers delete rows and columns, average a row, colour values against
' their reference range, search, toggle editing and print. The grid layout is fixed throughout:
' column 0 holds the row selectors, column 2 is searched, column 5 holds the reference text and
' measured values start at column 6, with data rows from 3. SaveLabor marks the table as changed
' so ProgrammBeenden saves it on exit. AbwAnz records whether colouring is shown, and printing
' reads it. NoRoCoChg and noColCh are raised around selection changes made in code.
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid             ' Includes objects for table
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes the selected rows except rows 0 and 1, which are refused with a message; SaveLabor
    ''' is set afterwards even when every selected row was refused.
    ''' </summary>
    Private Sub btnDelZeileLab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelZeileLab.Click
        ' Rows are picked with the row selectors; with none picked the handler stops before asking
        ' for confirmation.
        If tabLabor.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Zeile (Laborwert) zum löschen ausgewählt!" & _
                        vbCrLf & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)")
            Exit Sub
        End If

        If MessageBox.Show("Soll die ausgewählte Zeile wirklich gelöscht werden?", "Zeile löschen", _
           MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim R As Row
        For Each R In tabLabor.Rows.Selected()
            If R.Index > 1 Then
                tabLabor.Rows.Remove(R.Index)
            ElseIf R.Index < 2 Then
                MessageBox.Show("Zeile  " & R.Index & "  kann nicht gelösch werden!", "Zeilen löschen", _
                   MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Next
        SaveLabor = True
    End Sub
    ''' <summary>
    ''' Averages row rAuswLab, not the selection, from column 6 to the last column into txtDuLab;
    ''' the selection test only checks that something is picked.
    ''' </summary>
    Private Sub btnDurchschnitt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDurchschnitt.Click

        If tabLabor.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Zeile (Laborwert) ausgewählt!" & _
                        vbCrLf & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)")
            Exit Sub
        End If
        With tabLabor
            txtDuLab.Text = .Aggregate(AggregateEnum.Average,
                                        rAuswLab, 6, _
                                        rAuswLab, .Cols.Count - 1, AggregateFlags.None)
            ' The named "Standard" format gives two decimal places with thousands separators.
            txtDuLab.Text = Format(txtDuLab.Text, "Standard")
        End With
    End Sub
    ''' <summary>
    ''' Toggles colouring of measured values against each row's reference; AbwAnz holds the state
    ''' and the button caption follows it, so each call reverses the previous one.
    ''' </summary>
    Private Sub btnLabWertZuHoch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabWertZuHoch.Click

        ' Below 7 columns there is no value column, since values start at column 6, so nothing is
        ' coloured or reset.
        If tabLabor.Cols.Count < 7 Then
            Exit Sub
        End If

        Dim AzWert, StZe, d As Integer
        Dim zk, dumm, st As String
        Dim refMin, refMax, AktWert As Double
        Dim sKill() As Char

        StZe = 0    ' Position String loeschen
        AzWert = 0
        st = "-"
        zk = ""
        dumm = ""
        refMax = 0
        AktWert = 0
        dumm = ""
        refMin = 0
        If AbwAnz = False Then
            AbwAnz = True
            btnLabWertZuHoch.Text = "Abweichungen ausblenden"

            ' Rows whose reference text contains no digit are skipped and keep their current
            ' colour.
            sKill = {"1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "0"c}

            ' Any exception ends the whole pass without a message, leaving the cells coloured so
            ' far as they are.
            Try
                With tabLabor
                    For AzWert = 3 To .Rows.Count - 1
                        zk = .GetData(AzWert, 5) & ""
                        ' Val reads only a dot as the decimal separator, so "3,5 - 5,0" becomes
                        ' "3.5 - 5.0" first.
                        zk = zk.Replace(",", ".")
                        If (zk.IndexOfAny(sKill) > -1) Then                  'Wert enthält eine Zahl
                            ' Val reads the leading number and stops at the first other character:
                            ' "3.5 - 5.0" gives 3.5, while "< 5" gives 0 because "<" stops it at
                            ' once.
                            refMin = Val(zk)
                            ' If the reference has none of "-", "<" or ">", zk keeps its single
                            ' number, and refMax equals refMin.
                            If zk.Contains(st) = True Then
                                StZe = zk.IndexOf("-")
                                StZe = StZe + 1
                                ' This removes everything up to and including the separator.
                                ' For "3.5 - 5.0" the dash is at index 4, StZe becomes 5 and 5
                                ' characters go; TrimStart then leaves "5.0" as the upper limit.
                                zk = zk.Remove(0, StZe)
                                zk = zk.TrimStart()          ' evtl. nachfolgende Leerzeichen entfernen
                            ElseIf zk.Contains("<") = True Then
                                ' For "< 5" refMin stays 0 and zk is cut to "5", so values above 5
                                ' turn red and only negative values can turn blue.
                                StZe = zk.IndexOf("<")
                                StZe = StZe + 1
                                zk = zk.Remove(0, StZe)
                                zk = zk.TrimStart()          ' evtl. nachfolgende Leerzeichen entfernen
                            ElseIf zk.Contains(">") = True Then
                                ' For ">= 60" the text after ">" is "= 60"; the "=" is trimmed and
                                ' Val gives refMin 60. Because zk still contains ">", the red test
                                ' is disabled, so such rows are only blue (below 60) or dark
                                ' green.
                                refMin = Val(zk.Substring(zk.IndexOf(">") + 1).TrimStart("="c))
                            End If
                            For d = 6 To .Cols.Count - 1
                                dumm = .GetData(AzWert, d)
                                If Not dumm = "" Then
                                    If Not IsNothing(dumm) Then
                                        ' IsNumeric and CDbl follow the current culture, while the
                                        ' reference goes through Val with a dot; on a
                                        ' comma-decimal system a cell "5,2" reads as 5.2.
                                        If IsNumeric(dumm) Then
                                            AktWert = CDbl(dumm)
                                            ' refMax is taken from zk, which is the upper limit
                                            ' left after the cutting above.
                                            refMax = Val(zk)
                                            ' Red above the upper limit, blue below the lower one,
                                            ' dark green in between; StyleNew gives the single
                                            ' cell its own style, so only that cell changes.
                                            If AktWert > refMax And Not zk.Contains(">") Then
                                                Dim rg As CellRange = .GetCellRange(AzWert, d, AzWert, d)
                                                rg.StyleNew.ForeColor = Color.Red
                                            ElseIf AktWert < refMin Then
                                                Dim rg As CellRange = .GetCellRange(AzWert, d, AzWert, d)
                                                rg.StyleNew.ForeColor = Color.Blue
                                            Else
                                                Dim rg As CellRange = .GetCellRange(AzWert, d, AzWert, d)
                                                rg.StyleNew.ForeColor = Color.DarkGreen
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next
                End With
            Catch ex As Exception
            End Try
        Else
            ' Switching off resets every non-empty cell from row 3 and column 6 onward to black.
            AbwAnz = False
            btnLabWertZuHoch.Text = "Abweichungen anzeigen"
            Try
                With tabLabor
                    For AzWert = 3 To .Rows.Count - 1
                        For d = 6 To .Cols.Count - 1
                            dumm = .GetData(AzWert, d)
                            If Not IsNothing(dumm) Then
                                Dim rg As CellRange = .GetCellRange(AzWert, d, AzWert, d)   ' Selektiere aktuelle Zelle
                                rg.StyleNew.ForeColor = Color.Black
                            End If
                        Next
                    Next
                    btnLabWertZuHoch.Enabled = True
                End With
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Adapts the table to the print options on frmOptionen, prints it through the grid's preview
    ''' dialog, and then restores the screen layout. The cancel path and the normal path repeat the
    ''' same restore steps, so a change to one needs the same change in the other.
    ''' </summary>
    Private Sub tlbPrintLaborWerte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                Handles tlbPrintLaborWerte.Click

        Dim NuTab As Boolean = False

        ' More than 9 columns means at least four value columns, so the user is told how to hide
        ' older ones.
        If tabLabor.Cols.Count > 9 Then
            Dim Mmg As String = "Sie können alte Messwerte auch über  den Button" & vbCrLf
            Mmg &= "[Alte Werte ein/ausblenden]  vorab ausblenden." & vbCrLf & vbCrLf
            Mmg &= "HINWEIS: " & vbCrLf
            Mmg &= "Siehe auch Register  [Optionen]  Einstellungen drucken Tabelle"
            MessageBox.Show(Mmg, "Laborwerte drucken", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Dim ia As Integer = 0
        ' The options leave all value columns visible, or only the first one, two or three (column
        ' 6, 6–7 or 6–8); NuTab records that columns were hidden.
        If frmOptionen.optAlleLabNi.Checked = True Then
            For ia = 6 To Me.tabLabor.Cols.Count - 1
                Me.tabLabor.Cols(ia).Visible = True
            Next
        ElseIf frmOptionen.opt1SpLabNi.Checked = True Then
            For ia = 7 To Me.tabLabor.Cols.Count - 1
                Me.tabLabor.Cols(ia).Visible = False
            Next
            NuTab = True
        ElseIf frmOptionen.opt2SpLabNi.Checked = True Then
            For ia = 8 To Me.tabLabor.Cols.Count - 1
                Me.tabLabor.Cols(ia).Visible = False
            Next
            NuTab = True
        ElseIf frmOptionen.opt3SpLabNi.Checked = True Then
            For ia = 9 To Me.tabLabor.Cols.Count - 1
                Me.tabLabor.Cols(ia).Visible = False
            Next
            NuTab = True
        End If

        ' Under this option colouring is switched off through the toggle handler so the print is
        ' black; it is not switched back on after printing, and AbwAnz stays False.
        If frmOptionen.optSwLabNi.Checked = True And AbwAnz = True Then
            btnLabWertZuHoch_Click(Nothing, Nothing)
        End If

        ' The same option also makes the frozen, fixed and alternating backgrounds white for
        ' printing.
        If frmOptionen.optSwLabNi.Checked = True Then
            Me.tabLabor.Styles.Frozen.BackColor = Color.White
            Me.tabLabor.Styles.Fixed.BackColor = Color.White
            Me.tabLabor.Styles.Alternate.BackColor = Color.White
        End If
        Dim uS, uss As String

        ' uS goes into the page footer and uss is the page header.
        uS = KontoName                                    ' Name  
        uss = "Laborwerte vom: " & Now.Date.ToShortDateString() ' Waehle akt. Datum

        With Me.tabLabor
            .BorderStyle = 0     'Border around control
            ' Column 0 (the selectors) and row 0 are hidden so they do not print.
            .Cols(0).Visible = False
            .Rows(0).Visible = False
            ' Sizes columns 1 to the last to their content, with 6 pixels of extra space each.
            .AutoSizeCols(1, .Cols.Count - 1, 6)
        End With

        Dim pdHandle1 As PrintDocument
        ' pdHandle1 is the grid's own PrintDocument, so settings made on it reach PrintGrid below.
        pdHandle1 = Me.tabLabor.PrintParameters.PrintDocument
        With Me.tabLabor
            pdHandle1 = .PrintParameters.PrintDocument
        End With

        ' Cancelling here puts the print-time changes above back.
        If PrintDialog1.ShowDialog() = DialogResult.Cancel Then
            With Me.tabLabor
                If frmOptionen.optSwLabNi.Checked = True Then
                    .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                    .Styles.Frozen.BackColor = Color.WhiteSmoke
                    .Styles.Fixed.BackColor = Color.WhiteSmoke
                End If
                .BorderStyle = Border     'Set original Border 
                .Cols(0).Visible = True
                .Rows(0).Visible = True
            End With
            If NuTab = True Then
                ' Starting at column 7 covers all three one-, two- and three-column options, since
                ' they hid columns from 7, 8 or 9 onward.
                For ia = 7 To Me.tabLabor.Cols.Count - 1
                    Me.tabLabor.Cols(ia).Visible = True
                Next
            End If
            Exit Sub
        End If

        ' The printer chosen in the dialog is copied into the grid's document.
        pdHandle1.PrinterSettings = PrintDialog1.PrinterSettings
        Dim pgs As PageSettings = pdHandle1.DefaultPageSettings
        pgs.Landscape = False
        ' Margins are in hundredths of an inch: 1.5 inches left and 2 inches top and bottom.
        ' Setting pgs to Nothing only drops the local reference; the settings stay on the
        ' document.
        pgs.Margins.Left = 150
        pgs.Margins.Top = 200
        pgs.Margins.Bottom = 200
        pgs = Nothing

        With Me.tabLabor
            .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True ' Sets zoom mode
            ' FitToPageWidth scales the grid to the page width. In the footer the tab separates
            ' the name from the page text, and PrintGrid fills {0} with the page number and {1}
            ' with the page count.
            .PrintGrid("Laborwerte", PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog, _
                uss, uS & vbTab & "Seite {0} von {1}")
            ' This is the same restore as on the cancel path: fr, fg and fb give the alternating
            ' row colour, and Border the original border style.
            If frmOptionen.optSwLabNi.Checked = True Then
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                .Styles.Frozen.BackColor = Color.WhiteSmoke
                .Styles.Fixed.BackColor = Color.WhiteSmoke
            End If
            .BorderStyle = Border     'Set original Border 
            .Cols(0).Visible = True
            .Rows(0).Visible = True
        End With
        If NuTab = True Then
            For ia = 7 To Me.tabLabor.Cols.Count - 1
                Me.tabLabor.Cols(ia).Visible = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' Deletes the value columns covered by the current cell selection; columns 0 to 5 are never
    ''' removed, and SaveLabor marks the table for saving on exit.
    ''' </summary>
    Private Sub btnDelSpLab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelSpLab.Click
        Dim si, ei As Integer

        With Me.tabLabor
            ' noColCh is raised only while columns c1 to c2 of the selection are marked as
            ' selected.
            noColCh = True
            Dim selection As CellRange = .Selection

            si = selection.c1
            ei = selection.c2
            For ia As Integer = si To ei
                Me.tabLabor.Cols(ia).Selected = True
            Next
            noColCh = False
        End With

        If Me.tabLabor.Cols.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Spalte (Laborwerte) zum löschen ausgewählt!" & _
                        vbCrLf & "Benutzen sie vor Auswahl den Button [Spaltenauswahl]  " & vbCrLf & _
                        "Auswahl Spalten über die Selektoren (ganz oben in der Tabelle)")
            Exit Sub
        End If
        ' ColSel is the last column of the selection; if it is below 6, the selection lies
        ' entirely in the fixed info columns.
        If Me.tabLabor.ColSel < 6 Then
            MessageBox.Show("Benutzen Sie den Button [Auswahl Spalte] (unten links). " & _
                            "Anschließend wählen Sie eine Spalte aus." & vbCrLf & _
                            "Die Spalten WERT, KÜRZEL, EINHEIT und REFERENZWERT können " & _
                            "nicht gelöscht werden!", "Spalten löschen", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MessageBox.Show("Soll die ausgewählte Spalte wirklich gelöscht werden?", _
            "Spalte löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim R As Column
        For Each R In Me.tabLabor.Cols.Selected()
            ' Columns 0 to 5 are skipped again here, because a selection may start left of column
            ' 6 and end to the right of it.
            If R.Index > 5 Then
                Me.tabLabor.Cols.Remove(R.Index)
            End If
        Next
        SaveLabor = True
    End Sub
    ''' <summary>
    ''' Selects the whole search text so that typing replaces it; the MouseClick handler does the
    ''' same.
    ''' </summary>
    Private Sub txtSeekAuftr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeekAuftr.GotFocus
        With txtSeekAuftr
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub
    ''' <summary>
    ''' KeyPress fires before the key's character reaches the box, so SucheWerte searches the old
    ''' text; TextChanged then searches again with the new text.
    ''' </summary>
    Private Sub txtSeekAuftr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSeekAuftr.KeyPress
        SucheWerte()
    End Sub
    Private Sub txtSeekAuftr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSeekAuftr.MouseClick
        With txtSeekAuftr
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub
    Private Sub txtSeekAuftr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeekAuftr.TextChanged
        ' NoRoCoChg stays raised while the current row is moved and is cleared at the end.
        NoRoCoChg = True
        Dim RowIndex As Integer
        With tabLabor
            .Col = 2
            ' FindRow searches column 2 from row 1, ignoring case, matching substrings and not
            ' wrapping; it returns -1 when nothing matches, and the > 0 test then leaves the
            ' position unchanged.
            RowIndex = .FindRow(txtSeekAuftr.Text, 1, 2, False, False, False)
            If RowIndex > 0 Then     'Searching result
                .TopRow = RowIndex
                .Row = RowIndex
                .RowSel = RowIndex
                If btnWeiterSuch.Enabled = False Then btnWeiterSuch.Enabled = True
            End If
        End With
        NoRoCoChg = False
    End Sub
    ''' <summary>
    ''' Continues the search from the row after the current one; CompareMethod.Text makes the match
    ''' ignore case.
    ''' </summary>
    Private Sub btnWeiterSuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeiterSuch.Click
        Dim RowIndex As Integer = -1
        Dim RowStart As Integer
        Dim Tes As String
        Dim ia As Integer
        NoRoCoChg = True
        With tabLabor
            .Col = 2            'Find in Column 2
            RowStart = .Row + 1 'Start with next Line        
            For ia = RowStart To .Rows.Count - 1
                Tes = .GetData(ia, 2)
                ' InStr returns 0 when nothing is found; with an empty search text it returns 1,
                ' so the next row matches.
                RowIndex = InStr(1, Tes, txtSeekAuftr.Text, CompareMethod.Text)
                If RowIndex > 0 Then Exit For
            Next
            ' When the loop ends without a match, ia equals Rows.Count and nothing moves; with 10
            ' rows and current row 9, the loop starts at 10 and does not run.
            If ia < .Rows.Count Then
                .TopRow = ia
                .Row = ia          'Go to Line
                .RowSel = ia
            End If
        End With
        NoRoCoChg = False
    End Sub
    ''' <summary>
    ''' Jumps to the first row, scanning from row 0, whose column 2 contains the search text,
    ''' ignoring case; it enables find-next even when nothing matches.
    ''' </summary>
    Private Sub SucheWerte()
        Dim RowIndex As Integer = -1
        Dim cS As String
        NoRoCoChg = True
        With tabLabor
            .Col = 2            'Find in Column 2
            For Each Ro As Row In .Rows
                cS = .GetData(Ro.Index, 2)                ' Read cellcontent
                RowIndex = InStr(1, cS, txtSeekAuftr.Text, CompareMethod.Text)
                If RowIndex > 0 Then                'Searching result
                    .TopRow = Ro.Index
                    .Row = Ro.Index                     'Go to Line
                    .RowSel = Ro.Index
                    Exit For
                End If
            Next
            btnWeiterSuch.Enabled = True      ' Enable find next
        End With
        NoRoCoChg = False
    End Sub
    ''' <summary>
    ''' Toggles editing of columns 2 onward; the button caption is the state, so it must equal the
    ''' literal compared here.
    ''' </summary>
    Private Sub btnEdTabLabor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdTabLabor.Click
        Dim txt As String
        With tabLabor
            Me.tabLabor.SelectionMode = SelectionModeEnum.ListBox
            ' tabEdLab is set True on every click and cleared only on the locking path.
            tabEdLab = True
            If btnEdTabLabor.Text = "Tabelle editieren" Then
                btnEdTabLabor.Text = "Tabelle sperren"
                For ia As Integer = 2 To .Cols.Count - 1
                    .Cols(ia).AllowEditing = True
                Next
                MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden.", _
                                "Tabelle editieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Editing opens on cell (3,3), and edTxt's text is then selected over the length
                ' of that cell's content.
                .Select(3, 3)
                .StartEditing(3, 3)
                txt = .GetData(3, 3)
                If Not IsNothing(txt) Then
                    edTxt.SelectionStart = 0
                    edTxt.SelectionLength = txt.Length
                End If
            Else
                tabEdLab = False
                btnEdTabLabor.Text = "Tabelle editieren"
                For ia As Integer = 2 To .Cols.Count - 1
                    .Cols(ia).AllowEditing = False
                Next
            End If
        End With
    End Sub

    '' Menue
    Private Sub BenutzerÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) Handles mnuBenOpen.Click
        ' oeffneHhb is set before Restart, which ends this instance and starts a new one; it keeps
        ' FormClosing from showing its message and calling End.
        oeffneHhb = True
        System.Windows.Forms.Application.Restart()
        System.Windows.Forms.Application.Exit()
    End Sub
    ''' <summary>
    ''' Saves the options and each table whose dirty flag is set, writes the window geometry, closes
    ''' the other forms and exits.
    ''' </summary>
    Private Sub ProgrammBeenden()
        SaveOptionen()
        If SaveTab = True Then SaveTabelle()
        If SaveTabZ = True Then SaveTabZucker()
        If SaveTabDia = True Then SaveTabHbA1c()
        If SaveLabor = True Then SaveTabLaborWerte()
        If SaveNiere = True Then SaveTabNierenWerte()
        If SaveMed = True Then SaveTabMedik()
        If SaveMedPlus = True Then SaveTabMedikPlus()
        Dim f As Integer
        Try
            w = Me.Width
            h = Me.Height
            t = Me.Top
            l = Me.Left
            ' The old file is deleted and written again; WriteLine stores width, height, top and
            ' left in that order, so whatever reads pFormInfo must use the same order.
            If My.Computer.FileSystem.FileExists(pFormInfo) = True Then Kill(pFormInfo)
            f = FreeFile()
            FileOpen(f, pFormInfo, OpenMode.Output)
            WriteLine(f, w, h, t, l)
            FileClose(f)
        Catch ex As Exception
            ' On failure the file is closed and shutdown continues; only the window geometry is
            ' left unsaved.
            FileClose(f)
            MessageBox.Show("Fehler bei Speicherung der Daten")
        End Try
        System.Threading.Thread.Sleep(200)
        frmOptionen.Close()
        frmAnlegen.Close()
        ' Set before Me.Close for the same reason as in the restart handler above.
        oeffneHhb = True
        Me.Close()
        System.Windows.Forms.Application.Exit()
    End Sub
    Private Sub mnuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnde.Click
        ProgrammBeenden()
    End Sub
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    InfoToolStripMenuItem.Click
        frmInfo.ShowDialog()
    End Sub
End Class
