''' <summary>
''' Dialog for choosing a month filter and a time-of-day filter; its selection handlers store the
''' choice in the shared variables FiMo, FiMonat and FiAnm rather than returning it. Load resets
''' FiMo to -1 and fills the time-of-day list from the main form, and OK asks whether the user wants
''' to make up a missing choice before closing with OK.
''' </summary>
Public Class frmDialog


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' 22.01.2016

        If FiMo = -1 Then
            If MessageBox.Show("Sie haben keinen Monat ausgewählt !" & vbNewLine & _
            "Wollen Sie jetzt einen Monat auswählen ?", "Filter Monat", _
             MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                cboMonat.Focus()
                Exit Sub
            End If
        End If
        ' An empty text or the text "Filter Monat" both count as no time-of-day filter.
        If FiAnm = "" Or FiAnm = "Filter Monat" Then
            If MessageBox.Show("Sie haben keinen Filter Tageszeit ausgewählt !" & vbNewLine & _
            "Wollen Sie jetzt einen Filter Tageszeit auswählen ?", "Filter Tageszeit", _
              MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                ' Cleared so that the next OK click still treats this filter as unset.
                FiAnm = ""
                cboTageszeit.Focus()
                Exit Sub
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboMonat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonat.SelectedIndexChanged
        ' 22.01.2016
        FiMo = cboMonat.SelectedIndex
        FiMonat = cboMonat.Text
    End Sub

    Private Sub cboTageszeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTageszeit.SelectedIndexChanged
        ' 22.01.2016
        FiAnm = cboTageszeit.Text
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' 22.01.2016
        FiMo = -1   ' für Abfragen
        Dim zaehler As Integer = 0
        With cboTageszeit
            Try
                .Items.Clear()
                ' Copies the entries item by item from the main form's list, so both lists offer
                ' the same choices.
                For zaehler = 0 To frmMediDatErf.cboTageszeit.Items.Count - 1
                    .Items.Add(frmMediDatErf.cboTageszeit.Items(zaehler))
                Next zaehler
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Tageszeit")
            End Try
        End With
    End Sub


End Class
