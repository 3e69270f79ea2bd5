' Handles entry, display settings and chart preparation on the medication and blood-pressure grids
' of frmMediDatErf. Two checkboxes show or hide grid columns. Their states are kept in
' ShowPrZuz.dat under PfadUser: SavePreisMed writes the file on each change and LadePreisMed reads
' it back. The chart handlers copy visible tabBlutdruck rows into tabDia, thinning them when there
' are many. They set shared range and average fields and AnzMessw before opening a modal chart
' form. The txtZuz key filter limits typing to digits, minus, backspace and a comma decimal
' separator.
Imports C1.Win.C1FlexGrid

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    Private Sub txtZuz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZuz.KeyPress
        With txtZuz
            Select Case Asc(e.KeyChar)
                ' A period is turned into a comma, so both keys give the comma decimal separator.
                ' IndexOf < 1 is true when the text has no comma, or only a comma at position 0; a
                ' comma at any later position makes the key be rejected.
                Case 44, 46
                    If e.KeyChar = "."c Then e.KeyChar = ","c
                    If .Text.IndexOf(",") < 1 Then
                        'erste Stelle oder vor Dezimalpunkt nur ein Nullwert
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                ' Digits, backspace (8) and minus (45) pass through, and any of them enables
                ' btnMedikamente and colours it green. Minus is accepted at any position.
                Case 48 To 57, 8, 45
                    'allowOnly numeric + [BS]+ minus
                    btnMedikamente.Enabled = True
                    btnMedikamente.BackColor = Color.LightGreen
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub chkPreis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPreis.CheckedChanged
        txtPreis.Enabled = chkPreis.Checked
        ' In night mode (nachts) the matching column is 10 in tabMedikPlusN. Otherwise it is 9 in
        ' tabMedik. Either way the new state is saved straight away.
        If nachts Then
            tabMedikPlusN.Cols(10).Visible = chkPreis.Checked
            SavePreisMed()
        Else
            tabMedik.Cols(9).Visible = chkPreis.Checked
            SavePreisMed()
        End If
    End Sub

    ''' <summary>
    ''' Saves both checkbox states immediately through SavePreisMed.
    ''' </summary>
    Private Sub chkPreis_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        SavePreisMed()
    End Sub

    Private Sub chkZuzahlung_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkZuzahlung.CheckedChanged
        txtZuz.Enabled = chkZuzahlung.Checked
        ' The co-payment column is 11 in tabMedikPlusN and 10 in tabMedik, which is one higher
        ' than the chkPreis column in each grid.
        If nachts Then
            tabMedikPlusN.Cols(11).Visible = chkZuzahlung.Checked
            SavePreisMed()
        Else
            tabMedik.Cols(10).Visible = chkZuzahlung.Checked
            SavePreisMed()
        End If
    End Sub

    Private Sub chkZuzahlung_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        SavePreisMed()
    End Sub

    ''' <summary>
    ''' Writes one line with both flags using WriteLine, which Input in LadePreisMed reads back in
    ''' the same order. PfadUser is joined directly to the file name, so it must end with a path
    ''' separator.
    ''' </summary>
    Private Sub SavePreisMed()
        Dim f As Integer
        Dim PathUserFileN As String
        PathUserFileN = PfadUser
        PathUserFileN &= "ShowPrZuz.dat"
        ' The old file is deleted before writing. If opening or writing then fails, only a message
        ' is shown and no file remains. The next LadePreisMed call then recreates it with both
        ' flags False.
        If My.Computer.FileSystem.FileExists(PathUserFileN) Then
            Kill(PathUserFileN)
        End If
        f = FreeFile()
        Try
            FileOpen(f, PathUserFileN, OpenMode.Output)
            WriteLine(f, chkPreis.Checked, chkZuzahlung.Checked)
            FileClose(f)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Schreiben der Datei ShowPrZuz.dat")
        End Try

    End Sub

    Private Sub LadePreisMed()
        Dim f As Integer
        Dim PathUserFileN As String
        PathUserFileN = PfadUser
        PathUserFileN &= "ShowPrZuz.dat"

        ' Both flags default to False. These defaults are used when the file is missing, and they
        ' are also written back if reading fails before a value is read.
        Dim tOk, tZuz As Boolean
        tOk = False
        tZuz = False
        Try
            f = FreeFile()
            If My.Computer.FileSystem.FileExists(PathUserFileN) Then
                FileOpen(f, PathUserFileN, OpenMode.Input)
                Input(f, tOk)
                Input(f, tZuz)
                FileClose(f)
                ' Setting Checked raises CheckedChanged when the value changes. That handler runs
                ' SavePreisMed, which rewrites the file with the values just loaded; this is
                ' harmless because the file is already closed.
                chkPreis.Checked = tOk
                chkZuzahlung.Checked = tZuz
                txtPreis.Enabled = tOk
                txtZuz.Enabled = tZuz
                ' Only tabMedik columns are set here; TabMediPlusNachtsEinr sets those of tabMedikPlusN.
                tabMedik.Cols(9).Visible = tOk
                tabMedik.Cols(10).Visible = tZuz
            Else
                chkPreis.Checked = tOk
                chkZuzahlung.Checked = tZuz
                txtPreis.Enabled = tOk
                txtZuz.Enabled = tZuz
                tabMedik.Cols(9).Visible = tOk
                tabMedik.Cols(10).Visible = tZuz
                'Datei nicht vorhanden
                FileOpen(f, PathUserFileN, OpenMode.Output)
                WriteLine(f, tOk, tZuz)
                FileClose(f)
            End If
        Catch ex As Exception
            ' On a read error the checkboxes and columns are left unchanged. The file is rewritten
            ' with whatever was read into tOk and tZuz before the failure, which may be the False
            ' defaults.
            MessageBox.Show("Fehler beim Lesen der Datei ShowPrZuz.dat", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            FileClose(f)
            FileOpen(f, PathUserFileN, OpenMode.Output)
            WriteLine(f, tOk, tZuz)
            FileClose(f)
        End Try
    End Sub

    Private Sub tlbTypHiLo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbTypHiLo.Click
        'Blutdruck Hi/Lo
        If tabBlutdruck.Rows.Count < 3 Then Exit Sub
        tabDia.Rows.Count = 2
        Dim Counter, diaZei As Integer
        Counter = 0
        diaZei = 0
        Anz = 0
        With tabBlutdruck
            .Redraw = False
            For Counter = 2 To .Rows.Count - 1
                If .Rows(Counter).Visible = True Then Anz += 1
            Next
            .Redraw = True
            ' The Min and Max results over columns 3 and 4 are truncated with Int. Two is then
            ' taken off to leave a margin below the plotted range. Unlike tlbDiagramm, these
            ' averages are not passed AggregateFlags.ExcludeHidden.
            maxO = Int(.Aggregate(AggregateEnum.Max, 2, 3, .Rows.Count - 1, 3)) - 2
            minO = Int(.Aggregate(AggregateEnum.Min, 2, 3, .Rows.Count - 1, 3)) - 2
            minU = Int(.Aggregate(AggregateEnum.Min, 2, 4, .Rows.Count - 1, 4)) - 2
            duO = Int(.Aggregate(AggregateEnum.Average, 2, 3, .Rows.Count - 1, 3))
            duU = Int(.Aggregate(AggregateEnum.Average, 2, 4, .Rows.Count - 1, 4))
        End With

        With tabDia
            ' Above 40 visible rows, Dialog2 is shown. Cancel returns with tabDia already emptied.
            ' Otherwise Ausw decides between thinning and copying every visible row.
            If Anz > 40 Then
                Dim dlg As New Dialog2
                dlg.ShowDialog()
                If dlg.DialogResult = DialogResult.Cancel Then Return
                If Ausw = True Then
                    Dim k As Integer = 0
                    .Redraw = False
                    ' Thinned to 40 readings spread evenly over all shown rows: the k-th shown row
                    ' is taken when (k - 1) * 39 Mod (Anz - 1) < 39, true for the first, the last
                    ' and 38 between.
                    For Counter = 2 To tabBlutdruck.Rows.Count - 1
                        If tabBlutdruck.Rows(Counter).Visible = True Then k += 1
                        ' Example: Anz = 79 gives Mod 78, and (k - 1) * 39 Mod 78 is 0 for odd k
                        ' and 39 for even k. So rows k = 1, 3, ..., 79 are taken, which is 40
                        ' readings.
                        If tabBlutdruck.Rows(Counter).Visible = True And ((k - 1) * 39) Mod (Anz - 1) < 39 Then
                            .Rows.Count += 1
                            diaZei = .Rows.Count - 1
                            .SetData(diaZei, 2, tabBlutdruck.GetData(Counter, 2))
                            .SetData(diaZei, 3, tabBlutdruck.GetData(Counter, 3))
                            .SetData(diaZei, 4, tabBlutdruck.GetData(Counter, 4))
                            ' Guard stopping the copy once tabDia holds more than 40 rows beyond
                            ' its two leading rows.
                            If tabDia.Rows.Count > 42 Then
                                Exit For
                            End If
                        End If
                    Next
                    .Redraw = True
                Else
                    .Redraw = False
                    For Counter = 2 To tabBlutdruck.Rows.Count - 1
                        If tabBlutdruck.Rows(Counter).Visible = True Then
                            .Rows.Count += 1
                            diaZei = .Rows.Count - 1
                            .SetData(diaZei, 2, tabBlutdruck.GetData(Counter, 2))
                            .SetData(diaZei, 3, tabBlutdruck.GetData(Counter, 3))
                            .SetData(diaZei, 4, tabBlutdruck.GetData(Counter, 4))
                        End If
                    Next
                    .Redraw = True
                End If
            Else
                .Redraw = False
                For Counter = 2 To tabBlutdruck.Rows.Count - 1
                    If tabBlutdruck.Rows(Counter).Visible = True Then
                        .Rows.Count += 1
                        diaZei = .Rows.Count - 1
                        .SetData(diaZei, 2, tabBlutdruck.GetData(Counter, 2))
                        .SetData(diaZei, 3, tabBlutdruck.GetData(Counter, 3))
                        .SetData(diaZei, 4, tabBlutdruck.GetData(Counter, 4))
                    End If
                Next
                .Redraw = True
            End If
        End With
        ' AnzMessw is the index of the last tabDia row, which is one more than the number of
        ' copied readings. For example, 40 copied rows give Rows.Count 42 and AnzMessw 41.
        AnzMessw = tabDia.Rows.Count - 1
        Dim NeueForm As New frmDiagrHiLo
        NeueForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' btnSelected_Click runs first, so its effect on tabBlutdruck is in place before the Hi/Lo
    ''' chart counts and copies visible rows.
    ''' </summary>
    Private Sub DiagrammBlutdruckHiLONurAusgwählteZeilenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbHiLoNurAusw.Click
        btnSelected_Click(Nothing, Nothing)
        tlbTypHiLo_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same flow as tlbTypHiLo, but it also covers columns 5 and 6 and opens frmDiagrAlle instead
    ''' of frmDiagrHiLo.
    ''' </summary>
    Private Sub tlbDiagramm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbDiagramm.Click
        If tabBlutdruck.Rows.Count < 3 Then Exit Sub
        tabDia.Rows.Count = 2
        Dim Counter, diaZei As Integer
        Counter = 0
        diaZei = 0
        Anz = 0
        With tabBlutdruck
            .Redraw = False
            For Counter = 2 To .Rows.Count - 1
                If .Rows(Counter).Visible = True Then Anz += 1
            Next
            .Redraw = True
            minO = Int(.Aggregate(AggregateEnum.Min, 2, 3, .Rows.Count - 1, 3)) - 2
            minU = Int(.Aggregate(AggregateEnum.Min, 2, 4, .Rows.Count - 1, 4)) - 2
            minP = Int(.Aggregate(AggregateEnum.Min, 2, 5, .Rows.Count - 1, 5)) - 2
            ' Column 6 gets a margin of 1 on both sides (minG, maxG), while the lower bounds of
            ' columns 3 to 5 are reduced by 2. The averages here skip hidden rows via
            ' ExcludeHidden.
            minG = Int(.Aggregate(AggregateEnum.Min, 2, 6, .Rows.Count - 1, 6)) - 1
            maxG = Int(.Aggregate(AggregateEnum.Max, 2, 6, .Rows.Count - 1, 6)) + 1
            duO = Int(.Aggregate(AggregateEnum.Average, 2, 3, .Rows.Count - 1, 3, AggregateFlags.ExcludeHidden))
            duU = Int(.Aggregate(AggregateEnum.Average, 2, 4, .Rows.Count - 1, 4, AggregateFlags.ExcludeHidden))
            duP = Int(.Aggregate(AggregateEnum.Average, 2, 5, .Rows.Count - 1, 5, AggregateFlags.ExcludeHidden))
        End With

        With tabDia
            ' The prompt starts above 42 readings here; thinning takes 40 spread over all of them.
            If Anz > 42 Then
                Dim dlg As New Dialog2
                dlg.ShowDialog()
                If dlg.DialogResult = DialogResult.Cancel Then Return
                If Ausw = True Then
                    Dim k As Integer = 0
                    .Redraw = False
                    For Counter = 2 To tabBlutdruck.Rows.Count - 1
                        If tabBlutdruck.Rows(Counter).Visible = True Then k += 1
                        ' Uses the same selection test as tlbTypHiLo. For example, Anz = 118 gives
                        ' Mod 117, and because 39 divides 117, every third shown row is taken (k =
                        ' 1, 4, ..., 118), which is 40 readings.
                        If tabBlutdruck.Rows(Counter).Visible = True And ((k - 1) * 39) Mod (Anz - 1) < 39 Then
                            .Rows.Count += 1
                            diaZei = .Rows.Count - 1
                            .SetData(diaZei, 2, tabBlutdruck.GetData(Counter, 2))
                            .SetData(diaZei, 3, tabBlutdruck.GetData(Counter, 3))
                            .SetData(diaZei, 4, tabBlutdruck.GetData(Counter, 4))
                            .SetData(diaZei, 5, tabBlutdruck.GetData(Counter, 5))
                            .SetData(diaZei, 6, tabBlutdruck.GetData(Counter, 6))
                            ' The cap is one row higher than in tlbTypHiLo, so the copy stops only
                            ' after more than 41 readings.
                            If tabDia.Rows.Count > 43 Then
                                Exit For
                            End If
                        End If
                    Next
                    .Redraw = True
                Else
                    .Redraw = False
                    For Counter = 2 To tabBlutdruck.Rows.Count - 1
                        If tabBlutdruck.Rows(Counter).Visible = True Then
                            .Rows.Count += 1
                            diaZei = .Rows.Count - 1
                            .SetData(diaZei, 2, tabBlutdruck.GetData(Counter, 2))
                            .SetData(diaZei, 3, tabBlutdruck.GetData(Counter, 3))
                            .SetData(diaZei, 4, tabBlutdruck.GetData(Counter, 4))
                            .SetData(diaZei, 5, tabBlutdruck.GetData(Counter, 5))
                            .SetData(diaZei, 6, tabBlutdruck.GetData(Counter, 6))
                        End If
                    Next
                    .Redraw = True
                End If
            Else
                .Redraw = False
                For Counter = 2 To tabBlutdruck.Rows.Count - 1
                    If tabBlutdruck.Rows(Counter).Visible = True Then
                        .Rows.Count += 1
                        diaZei = .Rows.Count - 1
                        .SetData(diaZei, 2, tabBlutdruck.GetData(Counter, 2))
                        .SetData(diaZei, 3, tabBlutdruck.GetData(Counter, 3))
                        .SetData(diaZei, 4, tabBlutdruck.GetData(Counter, 4))
                        .SetData(diaZei, 5, tabBlutdruck.GetData(Counter, 5))
                        .SetData(diaZei, 6, tabBlutdruck.GetData(Counter, 6))
                    End If
                Next
                .Redraw = True
            End If
        End With

        ' As in tlbTypHiLo, AnzMessw is Rows.Count - 1, and frmDiagrAlle is opened modally only
        ' after tabDia and the range fields are filled.
        AnzMessw = tabDia.Rows.Count - 1
        Dim NeueForm As New frmDiagrAlle
        NeueForm.ShowDialog()
    End Sub

End Class
