' Handles part of a copayment refund calculator form. It deletes copayment rows, switches the
' person table in and out of edit mode, computes a load limit and refund from incomes and
' allowances, fills a letter grid, prints it, and stores settings when check boxes change.
' ZuzBerechnen is the central calculation: deleting rows, Button1 and btnAntrag all run it. It
' reads the copayment total from txtSumme, which the delete handler keeps equal to the sum of
' grdZuzahlung column 6. Form-level fields such as kind, freibtrE, freibtrK, algII, chronk and
' ehep are shared with the rest of the class. btnAntrag must run before btnDruckAntrag, since
' printing only outputs what tabDrucken already holds.
Option Strict Off
Option Explicit On
Imports System
Imports C1.Win.C1FlexGrid.Util
Imports System.IO
Imports System.Drawing.Printing
Imports System.ComponentModel
Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serves both the menu entry and the delete button. Row 0 is the header, so the guards need at
    ''' least one data row, a current data row and a non-empty selection before asking for
    ''' confirmation.
    ''' </summary>
    Private Sub mnuZuzDelRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZuzDelRow.Click, btnDelZuz.Click

        If grdZuzahlung.Rows.Count < 2 Then Exit Sub
        If grdZuzahlung.Row < 1 Then Exit Sub
        If grdZuzahlung.Rows.Selected.Count = 0 Then Exit Sub

        If MessageBox.Show("Soll die Auswahl wirklich gelöscht werden?" + vbCrLf + "ACHTUNG ! Die gelöschten Zeilen können nicht wiederhergestellt werden.", "Zeilen löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If

        Dim r As C1.Win.C1FlexGrid.Row
        For Each r In grdZuzahlung.Rows.Selected
            grdZuzahlung.Rows.Remove(r)
        Next
        ' Marks the copayment table as changed so it is saved elsewhere.
        SaveTabZuz = True

        With Me.grdZuzahlung
            If .Rows.Count > 1 Then
                ' Recomputes the copayment total over data rows 1 to the last row of column 6.
                ' Example: rows holding 10, 25.5 and 4.5 give 40, which "Standard" formatting
                ' turns into "40,00" under a German culture.
                Me.txtSumme.Text = .Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, 6, _
                                              .Rows.Count - 1, 6, _
                                              C1.Win.C1FlexGrid.AggregateFlags.None)
                Me.txtSumme.Text = Format(txtSumme.Text, "Standard")

                Me.lblZuzahlung.Text = txtSumme.Text
                Me.btnEditZuz.Enabled = True
            Else
                ' With only the header left, the total is reset directly, because Aggregate would
                ' get an empty range.
                Me.txtSumme.Text = "0,00"
            End If
        End With

        ' Runs the calculation again so the refund reflects the new total read from txtSumme.
        Call ZuzBerechnen()
    End Sub

    ''' <summary>
    ''' Toggles edit mode on tabPersonen columns 1 to 7 according to the toolbar button's Checked
    ''' state. tabEd records the mode for code elsewhere in the class. Turning edit mode off saves
    ''' the table through SaveTabellePers.
    ''' </summary>
    Private Sub tlbEdLabWert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbEdTabPers.Click

        Dim c As Integer = 0
        Dim WertEd As String
        With Me.tabPersonen
            If Me.tlbEdTabPers.Checked = True Then
                tabEd = True
                For c = 1 To 7
                    .Cols(c).AllowEditing = True
                Next c
                .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                Me.tlbEdTabPers.Text = "Editieren beenden"
                Me.Button2.Text = "Editieren beenden"
                MessageBox.Show("Die Werte in der Tabelle können jetzt editiert werden. ", "Tabelle editieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Puts the cursor into column 7 of the last row and opens the editor, so typing
                ' can start at once.
                .Select(.Rows.Count - 1, 7)
                .StartEditing(.Rows.Count - 1, 7)

                ' Selects the existing text in edTxt, so a new value replaces the old one. This is
                ' skipped when the cell is empty.
                WertEd = .GetData(.Rows.Count - 1, 7)
                If Not IsNothing(WertEd) Then
                    Me.edTxt.SelectionStart = 0
                    Me.edTxt.SelectionLength = WertEd.Length
                End If

                .ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.Never
                ' Uses wider column padding while editing (25 against 10 in normal mode), giving
                ' the editor more space.
                .AutoSizeCols(1, .Cols.Count - 1, 25)

                ' Clears the ListBox-mode row selection so no row stays highlighted while editing.
                For c = 1 To (.Rows.Count - 1)
                    .Rows(c).Selected = False
                Next
                Exit Sub
            Else
                tabEd = False
                For c = 1 To 7
                    .Cols(c).AllowEditing = False
                Next c
                Me.tlbEdTabPers.Text = "Tabelle editieren"
                Me.Button2.Text = "Tabelle editieren"
                .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
                .ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.WithFocus
                .AutoSizeCols(1, .Cols.Count - 1, 10)
                SaveTabellePers()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Button twin of tlbEdTabPers: flips the toolbar button, so both stay in step.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.tlbEdTabPers.Checked = Not Me.tlbEdTabPers.Checked
        tlbEdLabWert_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Computes the load limit and refund. The copayment total comes from txtSumme and must be text
    ''' that CDbl can parse. Without Sozialhilfe, income is the gross sum of tabPersonen column 6
    ''' minus the allowances. With Sozialhilfe, income is algII and no allowances apply. The limit
    ''' is that income times lblProzent percent, and the refund is the part of the copayments above
    ''' the limit, never below 0.
    ''' </summary>
    Private Sub ZuzBerechnen()
        Dim GesBrutto As Double = 0
        Dim GesZuz As Double = CDbl(Me.txtSumme.Text)

        If Me.chkSozialhilfe.Checked = False Then
            With Me.tabPersonen
                If .Rows.Count > 1 Then
                    ' Adds up the gross income in column 6 over all person rows. If only the
                    ' header row exists, GesBrutto stays 0.
                    GesBrutto = .Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, 6, _
                                            .Rows.Count - 1, 6, _
                                            C1.Win.C1FlexGrid.AggregateFlags.None)
                End If
            End With

            Me.lblZuzahlung.Text = GesZuz
            Me.txtBruttoGesamt.Text = GesBrutto
            Me.lblAnzKinder.Text = kind
            Me.lblAnzEhep.Text = IIf(Me.chkEhePart.Checked, "1", "0")

            ' The spouse allowance freibtrE only counts when the spouse check box is set.
            If Me.lblAnzEhep.Text <> "0" Then
                Me.lblSumEhep.Text = freibtrE
            Else
                Me.lblSumEhep.Text = 0
            End If

            Me.lblFreibetrKind.Text = freibtrK
            ' Multiplies the child allowance by the number of children. Example: freibtrK 8000
            ' with kind 2 gives 16000.
            Me.lblSumFreibKind.Text = freibtrK * kind

            ' Example: gross 30000, spouse allowance 6000 and child allowances 16000 give 8000.
            Me.lblZwischenSum.Text = GesBrutto - (CDbl(lblSumFreibKind.Text) + CDbl(lblSumEhep.Text))

            If CDbl(Me.lblZwischenSum.Text) > 0 Then
                ' Example: with an intermediate sum of 8000 and lblProzent 2, the limit is 8000 /
                ' 100 * 2 = 160. With lblProzent 1, set by chkCronKrank, it is 80.
                Me.lblBelastungsgrenze.Text = CDbl(Me.lblZwischenSum.Text) / 100 * CInt(Me.lblProzent.Text)
            Else
                ' Allowances above the income leave no limit.
                Me.lblBelastungsgrenze.Text = 0
            End If

            ' With no copayments the refund is 0, and the red/green colouring is left unchanged.
            If GesZuz = 0 Then
                Me.lblErstattung.Text = 0
                Me.lblZuzahlung.Text = GesZuz

                If CDbl(Me.lblBelastungsgrenze.Text) <= 0 Then
                    Me.lblBelastungsgrenze.Text = 0
                Else
                    Me.lblBelastungsgr.Text = lblBelastungsgrenze.Text
                End If
            Else
                ' Example: copayments of 250 against a limit of 160 refund 90, shown in green.
                ' Copayments of 100 give -60, which is clamped to 0 and shown in red.
                Me.lblErstattung.Text = GesZuz - CDbl(lblBelastungsgrenze.Text)

                If CDbl(Me.lblErstattung.Text) < 0 Then
                    Me.lblErstattung.Text = 0
                End If

                If CDbl(Me.lblErstattung.Text) <= 0 Then
                    Me.lblErstattung.BackColor = System.Drawing.Color.Red
                Else
                    Me.lblErstattung.BackColor = System.Drawing.Color.LightGreen
                End If
                Me.lblZuzahlung.Text = GesZuz
                Me.lblBelastungsgr.Text = lblBelastungsgrenze.Text
            End If
        Else
            Me.lblZuzahlung.Text = GesZuz
            ' The Sozialhilfe path takes algII as both the gross total and the intermediate sum,
            ' and zeroes the spouse and child figures.
            Me.txtBruttoGesamt.Text = algII
            Me.lblAnzEhep.Text = "0"
            Me.lblAnzKinder.Text = "0"
            Me.lblSumEhep.Text = "0,00"
            Me.lblFreibetrKind.Text = "0,00"
            Me.lblSumFreibKind.Text = "0,00"
            Me.lblZwischenSum.Text = algII

            If CDbl(Me.lblZwischenSum.Text) > 0 Then
                Me.lblBelastungsgrenze.Text = CDbl(Me.lblZwischenSum.Text) / 100 * CInt(Me.lblProzent.Text)
            Else
                Me.lblBelastungsgrenze.Text = 0
            End If

            If GesZuz = 0 Then
                Me.lblErstattung.Text = 0
                Me.lblZuzahlung.Text = GesZuz

                If CDbl(Me.lblBelastungsgrenze.Text) <= 0 Then
                    Me.lblBelastungsgrenze.Text = 0
                Else
                    Me.lblBelastungsgr.Text = lblBelastungsgrenze.Text
                End If
            Else
                Me.lblErstattung.Text = GesZuz - CDbl(lblBelastungsgrenze.Text)

                If CDbl(Me.lblErstattung.Text) < 0 Then
                    Me.lblErstattung.Text = 0
                End If

                If CDbl(Me.lblErstattung.Text) <= 0 Then
                    Me.lblErstattung.BackColor = System.Drawing.Color.Red
                Else
                    Me.lblErstattung.BackColor = System.Drawing.Color.LightGreen
                End If
                Me.lblZuzahlung.Text = GesZuz
                Me.lblBelastungsgr.Text = lblBelastungsgrenze.Text
            End If
        End If

        ' The calculations above store plain numbers as text. These lines convert each display
        ' value to "Standard" format, with digit grouping and two decimals. The values must be
        ' numeric text at this point.
        Me.lblBelastungsgr.Text = Format(Me.lblBelastungsgr.Text, "Standard")
        Me.lblErstattung.Text = Format(Me.lblErstattung.Text, "Standard")
        Me.lblBelastungsgrenze.Text = Format(Me.lblBelastungsgrenze.Text, "Standard")
        Me.lblFreibetrKind.Text = Format(Me.lblFreibetrKind.Text, "Standard")
        Me.lblSumFreibKind.Text = Format(Me.lblSumFreibKind.Text, "Standard")
        Me.lblZwischenSum.Text = Format(Me.lblZwischenSum.Text, "Standard")
        Me.lblSumFreibKind.Text = Format(Me.lblSumFreibKind.Text, "Standard")
        Me.lblSumEhep.Text = Format(Me.lblSumEhep.Text, "Standard")
        Me.lblFreiBetrEhe.Text = Format(Me.lblFreiBetrEhe.Text, "Standard")
        Me.txtBruttoGesamt.Text = Format(Me.txtBruttoGesamt.Text, "Standard")
        Me.txtSumZuzahlungen.Text = Format(Me.txtSumZuzahlungen.Text, "Standard")
        Me.lblZuzahlung.Text = Format(Me.lblZuzahlung.Text, "Standard")
    End Sub

    ''' <summary>
    ''' Triggers the calculation by hand, for example after changing check boxes or the child count,
    ''' since those handlers do not recalculate.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call ZuzBerechnen()
    End Sub

    ''' <summary>
    ''' Opens the allowance dialog modally. After it closes, the labels are brought in line with
    ''' freibtrE and freibtrK, assuming the dialog updated them. The refund is not recalculated
    ''' here.
    ''' </summary>
    Private Sub mnuFreiBetrAnp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFreiBetrAnp.Click
        frmFreibetraege.ShowDialog()

        If freibtrE <> CDbl(Me.lblFreiBetrEhe.Text) Then
            Me.lblFreiBetrEhe.Text = freibtrE.ToString()
        End If

        If freibtrK <> CDbl(Me.lblFreibetrKind.Text) Then
            Me.lblFreibetrKind.Text = freibtrK.ToString()
        End If
    End Sub
    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Dim filepath As String

        ' Looks for the help page in the Hilfe folder next to the executable. If the file is
        ' missing, the click does nothing.
        filepath = My.Application.Info.DirectoryPath & "\Hilfe\index.htm"
        If System.IO.File.Exists(filepath) Then
            Call New ModulBildAnzeigen().StartEx(filepath)
        End If

    End Sub

    ''' <summary>
    ''' Lays out the letter grid as 45 rows and 5 columns, which covers rows 1 to 43 written by
    ''' btnAntrag. Columns 0 and 4 are narrow margins, column 1 holds labels, column 2 holds amounts
    ''' and column 3 holds the address block.
    ''' </summary>
    Private Sub TabDruckEinrichten()
        With tabDrucken
            .Width = 860
            .Rows.Count = 45
            .Cols.Count = 5

            .Styles("Normal").WordWrap = True
            .ScrollBars = ScrollBars.Vertical
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes

            .Cols(0).Width = 20
            .Cols(1).Width = 260
            .Cols(2).Width = 90
            .Cols(3).Width = 270
            .Cols(4).Width = 10

            .Rows(0).HeightDisplay = 20

            .FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Light
        End With
    End Sub

    Private Sub btnAntrag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAntrag.Click
        ' Recalculates first, so the amounts copied from the labels below are current.
        Call ZuzBerechnen()
        Dim i As Short

        With tabDrucken
            .SetData(1, 3, nam)
            .SetData(2, 3, stra)
            .SetData(3, 3, ort)

            .SetData(5, 3, "Bank: " & bnknam)
            .SetData(6, 3, "Ort: " & bnkort)
            .SetData(7, 3, "IBAN: " & Me.txtIban.Text)
            .SetData(8, 3, "BIC: " & bic)

            .SetData(10, 3, Today.ToLongDateString)

            .SetData(12, 1, kk)
            .SetData(13, 1, kkstr)
            .SetData(14, 1, kkort)

            ' The applicant is the account holder: the "Mitglied" row's number, not the shown person's.
            For i = 1 To tabPersonen.Rows.Count - 1
                ' If several rows have the status "Mitglied", the last one is written, because
                ' each match overwrites row 20.
                If tabPersonen.GetData(i, 1) = "Mitglied" Then .SetData(20, 1, "Vers.-Nr.: " & tabPersonen.GetData(i, 4))
            Next

            ' Rows.Count > 2 means at least two person rows, so a spouse line is only looked for
            ' when someone besides the member exists.
            If tabPersonen.Rows.Count > 2 Then
                For i = 1 To tabPersonen.Rows.Count - 1
                    If tabPersonen.GetData(i, 1) = "Ehepartner" Then .SetData(21, 1, "Vers..-Nr.: Ehepartner  " & tabPersonen.GetData(i, 4))
                Next
            End If

            .SetData(23, 1, "Sehr geehrte Damen und Herren,")
            .SetData(25, 1, "Antrag auf Zuzahlungs-Erstattung:")

            .SetData(27, 1, "Brutto Familien - Einkommen:")
            .SetData(27, 2, Me.txtBruttoGesamt.Text)

            .SetData(28, 1, "Freibetrag für Ehepartner:")
            .SetData(28, 2, Me.lblSumEhep.Text)

            ' Row 29 is written only when kind is at least 1, with singular or plural wording.
            ' When kind is 0, the row is not written at all.
            If kind = 1 Then
                .SetData(29, 1, "Freibetrag für 1 Kind:")
                .SetData(29, 2, Me.lblSumFreibKind.Text)
            ElseIf kind > 1 Then
                .SetData(29, 1, "Freibetrag für " & kind & " Kinder:")
                .SetData(29, 2, Me.lblSumFreibKind.Text)
            End If

            .SetData(30, 1, "Brutto gesamt abzüglich Freibeträge:")
            .SetData(30, 2, Me.lblZwischenSum.Text)

            .SetData(33, 1, "geleistet Zuzahlungen:")
            .SetData(33, 2, Me.lblZuzahlung.Text)

            .SetData(35, 1, "Belastungsgrenze:")
            .SetData(35, 2, Me.lblBelastungsgr.Text)

            .SetData(36, 1, "Erstattungsbetrag:")
            .SetData(36, 2, Me.lblErstattung.Text)

            .SetData(40, 1, "Mit freundlichen Grüßen!")

            .SetData(43, 1, nam)
        End With

        ' Colours the print button green as a sign that the letter is filled and ready to print.
        btnDruckAntrag.BackColor = Color.LightGreen
    End Sub

    Private Sub btnDruckAntrag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDruckAntrag.Click
        With Me.tabDrucken
            Dim pd As System.Drawing.Printing.PrintDocument
            ' Prints through the grid's own PrintDocument, so the printer and page settings chosen
            ' here apply to PrintGrid.
            pd = .PrintParameters.PrintDocument

            If PrintDialog1.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            Else
                pd.PrinterSettings = PrintDialog1.PrinterSettings
                With pd.DefaultPageSettings
                    .Landscape = False
                    ' Page margins are in hundredths of an inch, so the left margin is 2 inches
                    ' and the other margins 0.5 or 1 inch.
                    .Margins.Left = 200
                    .Margins.Right = 50
                    .Margins.Top = 100
                    .Margins.Bottom = 100
                End With

                .PrintParameters.FooterFont = New Drawing.Font(tFont, tFSize, FontStyle.Regular)

                .PrintParameters.PrintPreviewDialog.Width = Me.Width
                .PrintParameters.PrintPreviewDialog.Height = Me.Height
                ' Sizes the preview window to match the form and shows it at 100 % zoom.
                .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1
                ' FitToPage scales the grid to the page width. The grid is printed as "Antrag"
                ' with an empty header and footer, and output goes through the preview dialog.
                .PrintGrid("Antrag", C1.Win.C1FlexGrid.PrintGridFlags.FitToPage Or _
                                     C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog, "", "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' MouseClick fires only for mouse clicks, so toggling the box with the keyboard does not reach
    ''' this handler. Chronic illness lowers the percentage from 2 to 1, which ZuzBerechnen uses for
    ''' the load limit. The choice is saved at once.
    ''' </summary>
    Private Sub chkCronKrank_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkCronKrank.MouseClick
        If Me.chkCronKrank.Checked Then
            Me.lblProzent.Text = "1"
            chronk = True
            SaveBenutzer()
        Else
            Me.lblProzent.Text = "2"
            chronk = False
            SaveBenutzer()
        End If
    End Sub

    ''' <summary>
    ''' Sets the spouse count that decides whether ZuzBerechnen counts freibtrE, and saves the
    ''' choice. As with chkCronKrank, only mouse clicks reach this handler.
    ''' </summary>
    Private Sub chkEhePart_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkEhePart.MouseClick
        If Me.chkEhePart.Checked Then
            Me.lblAnzEhep.Text = "1"
            ehep = True
            SaveBenutzer()
        Else
            Me.lblAnzEhep.Text = "0"
            ehep = False
            SaveBenutzer()
        End If
    End Sub

    Private Sub lblKinder_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles lblKinder.Validating
        ' kind, which ZuzBerechnen and the letter use, follows every change (ValueChanged); it is
        ' saved when the control loses focus.
        kind = System.Convert.ToInt16(lblKinder.Value)
        Me.lblAnzKinder.Text = kind.ToString()
        SaveBenutzer()
    End Sub

    Private Sub lblKinder_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblKinder.ValueChanged
        Me.lblAnzKinder.Text = lblKinder.Value
        kind = lblKinder.Value
    End Sub

    Private Sub tabPersonen_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabPersonen.MouseClick

        ' MouseRow is 0 on the header and negative outside the rows, and neither of those shows a
        ' person.
        If tabPersonen.MouseRow <= 0 Then
            Exit Sub
        End If
        PersonAnzeigen(tabPersonen.MouseRow)
    End Sub

    Private Sub cboMitglName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMitglName.SelectedIndexChanged
        ' The code itself sets cboMitglName.Text to the name already shown; that loads nothing.
        If cboMitglName.SelectedIndex < 0 Or cboMitglName.Text = txtMitglName.Text Then Exit Sub
        Dim i As Integer
        ' Searches by name in column 2 and shows the first match. Among duplicate names, only the
        ' first row can be reached from the combo box.
        For i = 1 To tabPersonen.Rows.Count - 1
            If tabPersonen.GetData(i, 2) = cboMitglName.Text Then
                tabPersonen.Row = i
                PersonAnzeigen(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows row i of tabPersonen in the person fields.
    ''' </summary>
    Private Sub PersonAnzeigen(ByVal i As Integer)
        ' Column map: 1 is status, 2 name, 4 insurance number, 5 insurer, 6 gross income (also
        ' summed by ZuzBerechnen) and 7 to 11 the single income parts. Column 3 is not shown.
        With Me.tabPersonen
            .RowSel = i

            Me.lblStatus.Text = .GetData(i, 1)
            Me.txtMitglName.Text = .GetData(i, 2)
            Me.txtVers.Text = .GetData(i, 4)
            Me.txtKk.Text = .GetData(i, 5)
            Me.lblBrutto.Text = .GetData(i, 6)
            Me.txtEink1.Text = .GetData(i, 7)
            Me.txtEink2.Text = .GetData(i, 8)
            Me.txtEink3.Text = .GetData(i, 9)
            Me.txtEink4.Text = .GetData(i, 10)
            Me.txtEink5.Text = .GetData(i, 11)

            ' Makes the shown amounts uniform with two decimals. These fields must hold numeric
            ' text for the formatting to apply.
            Me.txtEink1.Text = Format(Me.txtEink1.Text, "Standard")
            Me.txtEink2.Text = Format(Me.txtEink2.Text, "Standard")
            Me.txtEink3.Text = Format(Me.txtEink3.Text, "Standard")
            Me.txtEink4.Text = Format(Me.txtEink4.Text, "Standard")
            Me.txtEink5.Text = Format(Me.txtEink5.Text, "Standard")
            Me.lblBrutto.Text = Format(Me.lblBrutto.Text, "Standard")

            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox

            ' Deleting a person only makes sense once one is shown, so the button is enabled and
            ' highlighted here.
            Me.btnDelPerson.Enabled = True
            Me.btnDelPerson.BackColor = Color.LightCoral
        End With
    End Sub
    Private Sub txtEink1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEink1.KeyDown
        ' Enter jumps to the next income field. Suppressing the key press stops the text box from
        ' handling Enter itself.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Me.txtEink2.Focus()
        End If
    End Sub

    Private Sub txtEink1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEink1.GotFocus
        ' Selects the whole content on focus, so a new amount overwrites the old one.
        Me.txtEink1.SelectionStart = 0
        Me.txtEink1.SelectionLength = txtEink1.TextLength
    End Sub

End Class
