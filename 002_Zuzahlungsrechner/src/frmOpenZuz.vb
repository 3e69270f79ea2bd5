''' <summary>
''' Dialog that lists the .zuz files in PfadBenutzer, returns the picked file name through the
''' shared NameZuz, and closes with OK only when that name starts with a year from 1000 to 3000;
''' Cancel sets the shared AbbrJahr flag.
''' </summary>
Public Class frmOpenZuz
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If lstZuz.SelectedItem IsNot Nothing Then
            NameZuz = lstZuz.SelectedItem.ToString()
        Else
            NameZuz = ""
        End If
        ' Val reads only the leading number, so "2024.zuz" yields 2024 and passes, while an empty
        ' selection yields 0 and keeps the dialog open.
        If (NameZuz = "" Or Val(NameZuz) < 1000 Or Val(NameZuz) > 3000) Then
            MessageBox.Show("Ungültige Jahreszahl!" & vbCrLf & "Die Zahl mus 4-stellig sein z.B.: " & Date.Today.Year + 1, "Meldung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        AbbrJahr = True
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmOpenZuz_Load(sender As Object, e As EventArgs) Handles Me.Load

        lblHinweis.Text = "Wählen Sie aus der Liste eine Datei aus und klicken Sie auf den Button" & vbCrLf & " [Auswahl übernehmen]"

        lstZuz.Items.Clear()
        Dim Eintrag As String
        ' Subfolders are not searched, and paths are cut to bare file names.
        For Each foundFile In My.Computer.FileSystem.GetFiles(PfadBenutzer, FileIO.SearchOption.SearchTopLevelOnly, "*.zuz")
            Eintrag = foundFile
            Eintrag = IO.Path.GetFileName(Eintrag)
            lstZuz.Items.Add(Eintrag)
        Next


        ' With no files nothing gets selected, so OK always fails validation.
        If lstZuz.Items.Count > 0 Then
            lstZuz.SelectedIndex = 0
            lblBenutzer.Text = lstZuz.SelectedItem.ToString
        End If


    End Sub
End Class
