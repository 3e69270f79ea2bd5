Imports C1.Win.C1FlexGrid

''' <summary>
''' Appointments of the opened user: date, time and text; add and delete. Each change is saved at
''' once to PfadUser\Termine\nBenutzer-Termine.dat, the grid text file that
''' frmMediDatErf.SucheNachTerminen reads at start (column 2 date, 3 time, 4 text).
''' </summary>
Public Class frmTermine

    ''' <summary>
    ''' Built on each use from PfadUser and nBenutzer, so load and save always follow the currently
    ''' opened user.
    ''' </summary>
    Private ReadOnly Property Datei As String
        Get
            Return PfadUser & "Termine\" & nBenutzer & "-Termine.dat"
        End Get
    End Property

    Private Sub frmTermine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With grdTermine
            ' Column 0 is the fixed row header and is not saved; column 1 holds the weekday.
            .Cols.Fixed = 1
            .Rows.Fixed = 1
            ' Only the header row at first: with no file, or a load that fails, the list starts
            ' empty.
            .Rows.Count = 1
            .Cols.Count = 5
            .AllowEditing = False
            .ExtendLastCol = True
            .SelectionMode = SelectionModeEnum.Row
            Try
                ' Tab-separated Unicode text, the same format and encoding SaveTermine writes.
                If My.Computer.FileSystem.FileExists(Datei) Then .LoadGrid(Datei, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            Catch ex As Exception
                MessageBox.Show("Fehler beim Laden der Termine " & ex.Message, "Termine", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
            ' Set again after loading, so a file with a different column count still has the five
            ' columns the captions and SetData calls below use.
            .Cols.Count = 5
            .Cols(1).Caption = "Tag"
            .Cols(2).Caption = "Datum"
            ' With the Date type, the sort in btnNeu_Click orders by calendar date rather than by
            ' the text of the dates.
            .Cols(2).DataType = GetType(Date)
            .Cols(3).Caption = "Uhrzeit"
            .Cols(4).Caption = "Termin"
            .Cols(0).Width = 16
            ' Columns 1 to 3 fit their content plus 10 pixels; ExtendLastCol stretches column 4
            ' over the rest.
            .AutoSizeCols(1, 3, 10)
        End With
        dtpDatum.Value = Date.Today
        dtpUhrzeit.Value = Date.Today.AddHours(9)
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        If txtText.Text.Trim = "" Then
            MessageBox.Show("Geben Sie einen Text für den Termin ein!", "Termine", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtText.Focus()
            Exit Sub
        End If
        Dim R As Integer
        With grdTermine
            .Rows.Count += 1
            R = .Rows.Count - 1
            .SetData(R, 1, Format(dtpDatum.Value, "ddd"))
            .SetData(R, 2, dtpDatum.Value.Date)
            ' Zero-padded 24-hour text sorts correctly as a string: "09:00" comes before "14:30".
            .SetData(R, 3, Format(dtpUhrzeit.Value, "HH:mm"))
            .SetData(R, 4, txtText.Text.Trim)
            ' Sorts by date and then by time, so two appointments on 03.05. at "14:30" and "09:00"
            ' end up with 09:00 first.
            .Sort(SortFlags.Ascending, 2, 3)
            .AutoSizeCols(1, 3, 10)
        End With
        txtText.Text = ""
        SaveTermine()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        With grdTermine
            ' Catches both no selection and the fixed header row.
            If .Row < .Rows.Fixed Then
                MessageBox.Show("Wählen Sie zuerst einen Termin in der Liste aus!", "Termine", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("Soll der Termin vom " & .GetData(.Row, 2) & " (" & .GetData(.Row, 4) & ") gelöscht werden?", "Termine", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                .Rows.Remove(.Row)
                SaveTermine()
            End If
        End With
    End Sub

    Private Sub SaveTermine()
        Try
            ' A new user may not have the Termine folder yet, and SaveGrid needs it to exist.
            If Not IO.Directory.Exists(PfadUser & "Termine") Then IO.Directory.CreateDirectory(PfadUser & "Termine")
            grdTermine.SaveGrid(Datei, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Speichern der Termine " & ex.Message, "Termine", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
