' Collects blood pressure, pulse and weight readings into tabBlutdruck and loads and saves each of
' the form's C1FlexGrid tables as tab-separated Unicode text files. The files are named by the
' form's Pfad fields. Each load method first resets the grid's row count, so an empty path or a
' missing file leaves a bare grid. Several save methods first remove rows or columns that hold no
' values. The entry handler writes a row, sorts by date, and calls SaveTabelle so the file matches
' the grid after every reading.
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    Private Sub btnBlutdrWerte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlutdrWerte.Click
        'Blutdruck und Puls und Gewicht Daten in Tabelle  

        Dim R As Integer

        ' Rows.Count includes the two top rows, which LadeTabelle keeps, so a count of 7 or more
        ' stops the entry before anything is written and opens frmInfo modally.
        If tabBlutdruck.Rows.Count > 6 Then
            MessageBox.Show("In der DEMO - Version können maximal 5 Werte (Zeilen) eingegeben werden!", "Einschränkung DEMO - Version", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                        MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, _
                                        False)
            frmInfo.ShowDialog()
            Exit Sub
        End If
        R = 0
        Dim MSG As String = ""
        Try
            ' The check compares the text with "0" only, which is the value these boxes are reset
            ' to after each saved reading.
            If txtObWert.Text = "0" Then
                MSG = "Geben Sie im Eingabefeld [Oberer Wert] einen Wert ein !  " & ControlChars.NewLine & "Wenn Sie nur das Gewicht erfassen wollen, geben Sie den ermittelten Durchschnittswert ein."
                MessageBox.Show(MSG, "Blutdruckwerte eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtObWert.Focus()
                Exit Sub
            End If
            If txtUntWert.Text = "0" Then
                MSG = "Geben Sie im Eingabefeld [Unterer Wert] einen Wert ein !  " & ControlChars.NewLine & "Wenn Sie nur das Gewicht erfassen wollen, geben Sie den ermittelten Durchschnittswert ein."
                MessageBox.Show(MSG, "Blutdruckwerte eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtUntWert.Focus()
                Exit Sub
            End If


            With tabBlutdruck
                ' A grid holding only its two top rows gets its first data row at index 2.
                If .Rows.Count = 2 Then
                    .Rows.Count += 1
                End If
                ' A last row whose column 3 is still 0 or unset is reused rather than appended to.
                ' For example, with Rows.Count 5 and 120 in row 4, the count becomes 6 and R is 5.
                If .GetData(.Rows.Count - 1, 3) <> 0 Then
                    .Rows.Count += 1
                End If


                If .Rows.Count > 1 Then
                    R = .Rows.Count - 1

                    ' Column 1 receives the row index R as a running number, written before the
                    ' sort below reorders the rows.
                    .SetData(R, 1, R)
                    .SetData(R, 2, DatumMessung.Value)
                    .SetData(R, 3, txtObWert.Text)
                    .SetData(R, 4, txtUntWert.Text)
                    .SetData(R, 5, txtPuls.Text)
                    ' A weight that is not a number throws here. The Catch shows a message, drops
                    ' the half-filled row and leaves the sub.
                    .SetData(R, 6, CDbl(txtGewicht.Text))
                    .SetData(R, 7, cboMoMiAb.Text)
                    If txtAnmerkung.Text = Nothing Then
                        txtAnmerkung.Text = ""
                    End If
                    .SetData(R, 8, txtAnmerkung.Text)
                End If
                If .Rows.Count > 2 Then .Row = .Rows.Count - 2
            End With
            ' The button is greyed out only when the row was written, because the Catch path exits
            ' before reaching this line.
            btnBlutdrWerte.Enabled = False
            btnBlutdrWerte.BackColor = Color.WhiteSmoke
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Eingabe Blutdruckwerte " & ex.Message)
            ' R is still 0 if the failure came before a row was chosen, so then nothing is
            ' removed. Otherwise only the row just filled is removed.
            If R > 1 AndAlso R < tabBlutdruck.Rows.Count Then tabBlutdruck.RemoveItem(R)
            Exit Sub
        End Try


        tabBlutdruck.AutoSizeCols(1, 8, 10)
        ' Sorting on column 2, the measurement date, puts the newest reading last, which is why
        ' the last row is selected next.
        tabBlutdruck.Sort(SortFlags.Ascending, 2)
        If tabBlutdruck.Rows.Count > 2 Then
            tabBlutdruck.Row = tabBlutdruck.Rows.Count - 1
            tabBlutdruck.RowSel = tabBlutdruck.Rows.Count - 1
        End If
        SaveTab = False
        MinMaxErmittteln()
        ' SaveTabelle drops rows whose column 3 is 0 and writes the file, after MinMaxErmittteln
        ' has run on the sorted grid.
        SaveTabelle()
        ' Weight and time of day keep their values for the next reading; only these four fields
        ' are cleared.
        txtObWert.Text = "0"
        txtUntWert.Text = "0"
        txtPuls.Text = "0"
        txtAnmerkung.Text = ""

        Dim X As Integer

        If newEintr Then
            newEintr = False
            cboTageszeit.Items.Add(cboMoMiAb.Text)

            ' The new time-of-day entry is added first, and then the list is rebuilt without
            ' duplicates, keeping first occurrences in order. For example, morgens, abends,
            ' morgens becomes morgens, abends.
            With cboTageszeit.Items
                Dim arr(.Count - 1) As String
                .CopyTo(arr, 0)
                .Clear()
                X = 0
                For X = 0 To arr.Length - 1
                    If Not .Contains(arr(X)) Then .Add(arr(X))
                Next
            End With
        End If

        DatumMessung.Focus()
        If tabBlutdruck.Rows.Count > 2 Then
            tabBlutdruck.Row = tabBlutdruck.Rows.Count - 1
            tabBlutdruck.RowSel = tabBlutdruck.Rows.Count - 1
        End If
    End Sub

    Private Sub SaveTabZucker()

        Try
            ' Any save failure is only shown in a message box and is not passed on to the caller.
            tabZucker.SaveGrid(PfadTabZucker, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle Zuckerwerte" & ex.Message)
        End Try

    End Sub

    Private Sub SaveTabelle()
        tabBlutdruck.Refresh()

        Dim X As Integer

        Dim Rowanz As Integer
        Rowanz = tabBlutdruck.Rows.Count - 1

        ' Redraw stays off while rows are removed, so the grid is repainted once afterwards.
        tabBlutdruck.Redraw = False

        ' Rowanz is fixed before the loop, so the check on the current count stops the loop once
        ' removals have shortened the grid. Lowering X after a removal makes the row that moved up
        ' get checked. For example, if row 3 of rows 2 to 5 is 0, X goes back to 2, and the next
        ' pass checks the old row 4.
        For X = 2 To Rowanz
            If X >= tabBlutdruck.Rows.Count Then Exit For
            If tabBlutdruck(X, 3) = 0 Then
                tabBlutdruck.RemoveItem(X)
                X -= 1
            End If
        Next
        tabBlutdruck.Redraw = True

        Try
            tabBlutdruck.SaveGrid(PfadTabelle, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
        End Try

    End Sub

    Private Sub SaveTabMedik()
        With tabMedik
            .Refresh()
            Try
                tabMedik.SaveGrid(PfadMedik, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            Catch ex As Exception
                MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
            End Try
        End With

    End Sub

    Private Sub SaveTabMedikPlus()

        With tabMedikPlusN
            .Refresh()
            Try
                tabMedikPlusN.SaveGrid(PfadMedikPlus, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            Catch ex As Exception
                MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
            End Try
        End With

    End Sub

    Private Sub LadeTabMedik()
        tabMedikPlusN.Visible = False
        tabMedik.Visible = True
        tabMedik.Dock = DockStyle.Fill


        ' Only the header row is kept. With an empty path, the column count and sizing below are
        ' skipped as well.
        tabMedik.Rows.Count = 1

        If PfadMedik = "" Then
            Exit Sub
        End If

        Try
            If My.Computer.FileSystem.FileExists(PfadMedik) Then
                tabMedik.LoadGrid(PfadMedik, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bem laden Tabelle Medizin " & ex.Message)
        End Try

        ' Forcing 11 columns after loading cuts a wider file or pads a narrower one, so the layout
        ' stays the same whatever the file holds.
        tabMedik.Cols.Count = 11
        tabMedik.AutoSizeCols(1, 10, 10)

    End Sub

    Private Sub LadeTabMedikPlusN()

        tabMedik.Visible = False
        tabMedikPlusN.Visible = True
        tabMedikPlusN.Dock = DockStyle.Fill
        tabMedikPlusN.Rows.Count = 1

        If PfadMedikPlus = "" Then
            Exit Sub
        End If

        Try
            If My.Computer.FileSystem.FileExists(PfadMedikPlus) Then
                tabMedikPlusN.LoadGrid(PfadMedikPlus, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bem laden Tabelle Medizin " & ex.Message)
        End Try

        tabMedikPlusN.Cols.Count = 12
        tabMedikPlusN.AutoSizeCols(1, 11, 10)
        ' These lines are reached only when PfadMedikPlus is set; otherwise the night controls
        ' keep their previous visibility.
        lblNachts.Visible = nachts
        txtMedNa.Visible = nachts
        cboDosisNa.Visible = nachts
    End Sub

    Private Sub LadeTabelle()

        With tabBlutdruck
            ' Two top rows are kept, and data rows start at index 2, matching the click handler
            ' and SaveTabelle.
            .Rows.Count = 2

            If PfadTabelle = "" Then
                Exit Sub
            End If

            Try
                If My.Computer.FileSystem.FileExists(PfadTabelle) Then
                    .LoadGrid(PfadTabelle, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler bem laden Tabelle Blutdruck " & ex.Message)
            End Try

            .AutoSizeCols(1, 8, 10)
            ' The same date sort as after an entry, so a loaded file shows readings in date order
            ' even if it was saved otherwise.
            .Sort(SortFlags.Ascending, 2)


        End With
    End Sub

    Private Sub SaveTabLaborWerte()

        Dim ProgrStp As Integer
        Dim Y As Integer
        Dim Xm As Integer
        Dim leer As Boolean = False

        ' ProgrStp records the step reached and is shown in the error message: 20 while columns
        ' are being removed, 21 after that finished.
        ProgrStp = 0
        tabLabor.Refresh()

        ProgrStp = 20
        ' With NoSpEntf set, the columns are written unchanged. Otherwise any column from 6 onward
        ' with no numeric value in rows 2 and below is removed. Columns 0 to 5 are never removed.
        If NoSpEntf = False Then
            Try
                Xm = tabLabor.Cols.Count - 1

                For X As Integer = 6 To Xm
                    leer = False
                    If X >= tabLabor.Cols.Count Then Exit For

                    For Y = 2 To tabLabor.Rows.Count - 1
                        ' leer becomes True as soon as one numeric cell is found, so a column
                        ' stays only if it holds at least one number.
                        If IsNumeric(tabLabor.GetData(Y, X)) Then
                            leer = True
                            Exit For
                        End If
                    Next
                    If leer = False Then
                        tabLabor.Cols.Remove(X)
                        ' Lowering X makes the column that moved into place get checked. Xm is
                        ' fixed at the start, so the check at the top of the loop ends the loop
                        ' after removals.
                        X -= 1
                    End If
                Next
                ProgrStp = 21
            Catch ex As Exception
                MessageBox.Show("Fehler in Modul  leere Spalten loeschen Fehler-Nr. ist: " & ProgrStp & "    " & ex.Message)
            End Try
        End If
        ProgrStp = 22
        Try
            tabLabor.SaveGrid(PfadTabBlutw, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            ProgrStp = 23
        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
        End Try
    End Sub

    Private Sub SaveTabNierenWerte()

        Dim Im As Integer
        Dim Xm As Integer
        Dim leer As Boolean = False

        tabNiere.Refresh()
        ' Same column removal as SaveTabLaborWerte, but rows are scanned from 1, it always runs,
        ' and a failure here passes silently before the grid is still saved.
        Try
            Xm = tabNiere.Cols.Count - 1

            For X As Integer = 6 To Xm
                leer = False
                If X >= tabNiere.Cols.Count Then Exit For

                For Im = 1 To tabNiere.Rows.Count - 1
                    If IsNumeric(tabNiere.GetData(Im, X)) Then
                        leer = True
                        Exit For
                    End If
                Next
                If leer = False Then
                    tabNiere.Cols.Remove(X)
                    X -= 1
                End If
            Next
        Catch ex As Exception
        End Try

        Try
            tabNiere.SaveGrid(PfadNiere, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)

        End Try

    End Sub

    Private Sub LadeTabNierenWerte()

        'Tabelle wird durch daten eines beliebigen patienten geladen
        '**************************************************************************
        Dim X As Integer

        ' If PfadNiere is empty, the grid is left with 40 rows, and the column setup below does
        ' not run.
        tabNiere.Rows.Count = 40

        If PfadNiere = "" Then Exit Sub
        Try
            If My.Computer.FileSystem.FileExists(PfadNiere) Then
                tabNiere.LoadGrid(PfadNiere, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)

            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bem laden Tabelle Nierenwerte " & ex.Message)
        End Try
        With tabNiere
            .AutoSizeCols(1, .Cols.Count - 1, 2)

            ' Value columns from 6 onward are read-only, are right-aligned, and get the edWert
            ' editor. The fixed-style alignment is reassigned on each pass with the same value.
            For X = 6 To .Cols.Count - 1
                .Cols(X).AllowEditing = False
                .Cols(X).Editor = edWert
                .Cols(X).Style.TextAlign = TextAlignEnum.RightCenter
                .Styles.Fixed.TextAlign = TextAlignEnum.CenterCenter
                .Cols(X).Caption = "<       >"
            Next
            ' Column 1 decides visibility. Rows from 3 onward whose column 1 equals False are
            ' hidden, and rows 0 to 2 always stay visible.
            For X = 3 To .Rows.Count - 1
                If .GetData(X, 1) = False Then
                    .Rows(X).Visible = False
                End If
            Next
        End With

    End Sub

    Private Sub LadeTabZuckerWerte()
        'Tabelle wird durch daten eines beliebigen patienten geladen
        '**************************************************************************

        tabZucker.Rows.Count = 1
        tabZucker.Cols.Count = 8


        If PfadTabZucker = "" Then Exit Sub
        Try
            If My.Computer.FileSystem.FileExists(PfadTabZucker) Then
                tabZucker.LoadGrid(PfadTabZucker, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bem laden Tabelle Nierenwerte " & ex.Message)
        End Try
        With tabZucker
            ' A file with 9 columns is trimmed to 8, while other counts are kept as loaded.
            If .Cols.Count = 9 Then .Cols.Count = 8
            ' The last two columns are left out of sizing. With 8 columns, only columns 1 to 5 are
            ' sized.
            .AutoSizeCols(1, .Cols.Count - 3, 22)
        End With
    End Sub

    Private Sub LadePfadTabDiabetes()
        With tabDiabetes
            .Rows.Count = 1
            ' Only the path check uses PfadTabDiabetes, and the file actually read is
            ' PfadTabHbA1c.
            If PfadTabDiabetes = "" Then Exit Sub

            Try
                If My.Computer.FileSystem.FileExists(PfadTabHbA1c) Then
                    tabDiabetes.LoadGrid(PfadTabHbA1c, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
                End If
                tabDiabetes.AutoSizeCols(1, .Cols.Count - 1, 22)
                ' Columns 2 and 3 use the edWert editor and right alignment, and the rows are then
                ' sorted on column 1. Any failure here, such as a missing column, ends in the
                ' message below.
                .Cols(2).Editor = edWert
                .Cols(2).Style.TextAlign = TextAlignEnum.RightCenter
                .Cols(3).Editor = edWert
                .Cols(3).Style.TextAlign = TextAlignEnum.RightCenter
                .Styles.Fixed.TextAlign = TextAlignEnum.CenterCenter
                .Sort(SortFlags.Ascending, 1)

            Catch ex As Exception
                MessageBox.Show("Fehler bem laden Tabelle HbA1c-Wert " & ex.Message)
            End Try
        End With
    End Sub

End Class
