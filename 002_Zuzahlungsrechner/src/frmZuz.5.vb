' The form fills two C1FlexGrid tables, the persons grid tabPersonen and the co-payment grid
' grdZuzahlung, and loads and saves them as tab-separated Unicode text at paths held in
' GlobalModGiro. Each entry from the input fields is written into the last row of grdZuzahlung,
' the grid is sorted by date, saved, and column 6 is summed into txtSumme and lblZuzahlung. The
' kind list cboZuzahlung is read from a text file with Input, written back with WriteLine, and
' stripped of duplicates on reading. The flag newItem controls proper-casing and adding typed
' kinds, and cboMonat hides every row whose date lies outside the chosen month.
Imports C1.Win.C1FlexGrid
Imports System.Runtime

Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form


#Region "Form Load - Tabele"
    Private Sub TabPersonenEinrichten()

        ' style1 is stored in the grid's style collection, and its Font is later given to the
        ' whole grid; if creating the font throws, style1 keeps its default font.
        Dim style1 As C1.Win.C1FlexGrid.CellStyle = tabPersonen.Styles.Add("myStyle")
        Try

            If GlobalModGiro.tFBold = True Then
                style1.Font = New Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Bold)
            Else

                style1.Font = New Font(GlobalModGiro.tFont, GlobalModGiro.tFSize, FontStyle.Regular)
            End If


        Catch ex As Exception
            ' The message appears only when the font family is missing; any other exception here
            ' is swallowed.
            If SystemFontExists(GlobalModGiro.tFont) = False Then
                MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbCrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
            End If

        End Try
        Try
            ' A missing family is replaced by Arial in the global setting, so later font creation
            ' uses an existing family; the 9 point font set here is overwritten by style1.Font in
            ' the block below.
            If SystemFontExists(GlobalModGiro.tFont) = False Then
                GlobalModGiro.tFont = "Arial"
            End If
            With Me.tabPersonen

                ' sets the fonts
                Me.tabPersonen.Font = New System.Drawing.Font(GlobalModGiro.tFont, 9, FontStyle.Regular)

            End With

        Catch ex As Exception
            If SystemFontExists(GlobalModGiro.tFont) = False Then
                MessageBox.Show("Die ausgewählte Schrift " & GlobalModGiro.tFont & " existiert nicht" & vbCrLf & "Wählen Sie über Menü Optionenen eine andere Schrift aus")
            End If

        End Try

        With tabPersonen

            ' Verändert Sie me.header.col.count, werden Beschriftungen verschoben
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = BorderStyleEnum.None
            .Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            .Styles.Normal.Border.Color = Color.LightGray
            .SelectionMode = SelectionModeEnum.ListBox
            .KeyActionTab = KeyActionEnum.MoveAcross
            .FocusRect = FocusRectEnum.Light
            .Font = style1.Font
            .ForeColor = Color.Black
            .Styles.Alternate.BackColor = Color.FromArgb(lr, lg, lb)
            .BorderStyle = GlobalModGiro.Border
            .Styles.Normal.Border.Style = GlobalModGiro.Linien
            .ExtendLastCol = False
            ' Columns 7 to 11 stay hidden but still hold data: LadeTabPersonen reads them into the
            ' five income fields.
            .Cols.Count = 12
            .Rows.Fixed = 1


            ' Only the header row remains, so data rows always start at index 1.
            .Rows.Count = 1 ' Ist wichtig die anz.Spalten, beim ersten Start der Tabelle zu ermitteln, könnte auch Rows(1) sein !!!

            Dim i As Integer

            ' Blendet die Spalten aus
            ' stellt sicher, dass auch A,B,C angezeigt werden.
            For i = 7 To .Cols.Count - 1
                .Cols(i).Visible = False
            Next

            ' Columns 1 to 6 are sized to their content with 20 extra pixels.
            .AutoSizeCols(1, 6, 20)

            For i = 1 To 5
                .Cols(i).DataType = GetType(String)
            Next
            ' The visible columns are read-only; rows change only through the form's own code.
            For i = 1 To 6
                .Cols(i).AllowEditing = False
            Next

        End With
    End Sub
    ''' <summary>
    ''' Validates the three inputs, writes one row, sorts, saves and recalculates the total, in that
    ''' order.
    ''' </summary>
    Private Sub btnEingaben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEingaben.Click

        Dim iMyRow As Integer = 0
        'Einlesen der Daten aus den Eingabefeldern in die Tabelle.
        Try
            If cboNameMitgl.Text = "" Then
                MessageBox.Show("Wählen aus der ComboBox [Name Familienmitglied] einen Namen aus!" & "  ", "Zuzahlung eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.cboNameMitgl.Focus()

                Exit Sub

            End If
            If cboZuzahlung.Text = "" Then

                MessageBox.Show("Geben Sie im Eingabefeld [Zuzahlung] einen Text ein !" & "  ", "Zuzahlung eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.cboZuzahlung.Focus()
                Exit Sub
            End If

            ' The text "0" and any text that is not a number are rejected here; other text goes on
            ' to the conversion into a Double.
            If txtEuro.Text = "0" OrElse Not IsNumeric(txtEuro.Text) Then
                MessageBox.Show("Geben Sie im Eingabefeld [Zuzahlung in Euro] einen Text ein !" & "  ", "Zuzahlung eingeben", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.txtEuro.Focus()
                Exit Sub
            End If

            With grdZuzahlung
                ' nur wenn drr grid leer ist.
                ' 1. Satz einlesen
                If .Rows.Count = 1 Then
                    ' An empty grid gets its first data row here.
                    .Rows.Count = .Rows.Count + 1
                End If



                ' Nach dem Sortieren ist die letzte Zeile leer,alle Felder = 0, im Feld sort ist eventuell ein T per Zufall ?
                If .GetData(.Rows.Count - 1, 6) <> 0 Then
                    ' A new row is added only when the last row already holds a non-zero amount;
                    ' otherwise that row is overwritten. Example: header plus three entries gives
                    ' Rows.Count = 4; GetData(3, 6) = 12.5, so the count becomes 5 and the entry
                    ' goes into row 4.
                    .Rows.Count = .Rows.Count + 1
                End If

                If .Rows.Count > 1 Then

                    ' Column 1 receives the row index the entry had when it was written.
                    iMyRow = .Rows.Count - 1


                    .SetData(iMyRow, 1, iMyRow) 'eindeutige Nummer
                    ' The date goes in as a short date string, which LadeMonat later parses again
                    ' with IsDate.
                    .SetData(iMyRow, 2, DatumMessung.Value.ToShortDateString)

                    .SetData(iMyRow, 3, (Me.cboNameMitgl.Text))
                    .SetData(iMyRow, 4, (Me.cboZuzahlung.Text))
                    .SetData(iMyRow, 5, (Me.chkRezept.Checked))
                    ' Non-numeric text is rejected above, so this conversion receives a number.
                    .SetData(iMyRow, 6, CType(Me.txtEuro.Text, Double))

                    If Me.txtAnmerkung.Text = Nothing Then Me.txtAnmerkung.Text = "" ' Diese Anweisung, damit die Zeieln nach dem Sortieru noch angezeigt werden.

                    .SetData(iMyRow, 7, Me.txtAnmerkung.Text)

                End If
            End With

            ' The button stays off until the kind combo's dropdown closes or its text is
            ' proper-cased.
            btnEingaben.Enabled = False
            btnEingaben.BackColor = Color.WhiteSmoke

        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Eingabe Zuzahlung " & ex.Message)
        End Try

        grdZuzahlung.AutoSizeCols(1, 7, 20)

        Dim mySortFlags As SortFlags
        mySortFlags = SortFlags.Ascending
        ' xStart is true only for the duration of the sort, as it is around the row reset in
        ' LadeTabelleZuz.
        xStart = True
        Me.grdZuzahlung.Sort(mySortFlags, 2)
        xStart = False
        ' With the flag cleared, cboMonat_SelectedIndexChanged does not save again, because the
        ' grid is saved just below.
        SaveTabZuz = False

        SaveTabelleZuz()

        Me.txtAnmerkung.Text = ""

        With Me.grdZuzahlung

            If .Rows.Count > 1 Then
                ' Sums column 6 from row 1 to the last row; Format with "Standard" then applies
                ' the standard number format to the result.
                txtSumme.Text = .Aggregate(AggregateEnum.Sum, 1, 6, .Rows.Count - 1, 6, AggregateFlags.None)

                txtSumme.Text = Format(txtSumme.Text, "Standard")
                lblZuzahlung.Text = Me.txtSumme.Text
                btnEditZuz.Enabled = True


            End If

        End With
        Me.DatumMessung.Focus()

        ' After the ascending date sort the last row holds the latest date, which need not be the
        ' entry just made.
        If grdZuzahlung.Rows.Count > 1 Then grdZuzahlung.Row = grdZuzahlung.Rows.Count - 1

    End Sub

    ''' <summary>
    ''' Writes the whole grid in the same format LadeTabelleZuz reads; errors are shown and not
    ''' passed on.
    ''' </summary>
    Private Sub SaveTabelleZuz()

        Try

            Me.grdZuzahlung.SaveGrid(GlobalModGiro.PfadTabelleZuz, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)

        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Uses the same tab-separated Unicode format that LadeTabPersonen loads.
    ''' </summary>
    Private Sub SaveTabellePers()

        Try

            Me.tabPersonen.SaveGrid(GlobalModGiro.PfadPersonen, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            ' "Summe Brutto gesamt" follows every saved change of the persons.
            If tabPersonen.Rows.Count > 1 Then lblBruttoGes.Text = Format(tabPersonen.Aggregate(AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, AggregateFlags.None), "Standard")

        Catch ex As Exception
            MessageBox.Show("Fehler bei speichern der Tabelle" & ex.Message)
        End Try


    End Sub

    Private Sub LadeTabPersonen()

        ' Reducing to the header row first means that with an empty path or a missing file the
        ' grid ends up empty.
        Me.tabPersonen.Rows.Count = 1
        If GlobalModGiro.PfadPersonen = "" Then
        Else

            Try
                If My.Computer.FileSystem.FileExists(GlobalModGiro.PfadPersonen) Then

                    Me.tabPersonen.LoadGrid(GlobalModGiro.PfadPersonen, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)

                End If


            Catch ex As Exception
                MessageBox.Show("Fehler bem laden Tabelle Personen " & ex.Message)

            End Try


            Dim i As Integer

            i = 1
            With Me.tabPersonen
                .AutoSizeCols(1, 6, 20)
                If .Rows.Count > 1 Then
                    Dim j As Integer = 0
                    ' Looks for the first row whose status in column 1 is "Mitglied"; without one,
                    ' i stays 1. Example: row 1 "Partner", row 2 "Mitglied" gives i = 2.
                    For j = 1 To .Rows.Count - 1
                        If .GetData(j, 1) = "Mitglied" Then
                            i = j
                            Exit For
                        Else
                            i = 1
                        End If

                    Next j

                    lblStatus.Text = .GetData(i, 1)
                    txtMitglName.Text = .GetData(i, 2)
                    ' More than two rows means at least two persons, so the member selection is
                    ' shown.
                    If .Rows.Count > 2 Then
                        cboMitglName.Visible = True
                        txtAuswMitgl.Visible = True
                        cboMitglName.Text = txtMitglName.Text
                    End If

                    txtVers.Text = .GetData(i, 4)
                    txtKk.Text = .GetData(i, 5)
                    lblBrutto.Text = .GetData(i, 6)
                    txtEink1.Text = .GetData(i, 7)
                    Me.txtEink2.Text = .GetData(i, 8)
                    Me.txtEink3.Text = .GetData(i, 9)
                    Me.txtEink4.Text = .GetData(i, 10)
                    Me.txtEink5.Text = .GetData(i, 11)
                    Me.txtEink1.Text = Format(txtEink1.Text, "Standard")
                    Me.txtEink2.Text = Format(txtEink2.Text, "Standard")
                    Me.txtEink3.Text = Format(txtEink3.Text, "Standard")
                    Me.txtEink4.Text = Format(txtEink4.Text, "Standard")
                    Me.txtEink5.Text = Format(txtEink5.Text, "Standard")
                    Me.lblBrutto.Text = Format(lblBrutto.Text, "Standard")

                    ' The name list for entries is rebuilt from column 2 on every load, skipping
                    ' empty names.
                    With cboNameMitgl
                        Try
                            .Items.Clear()
                            For j = 1 To Me.tabPersonen.Rows.Count - 1
                                If Me.tabPersonen.GetData(j, 2) <> "" Then .Items.Add(Me.tabPersonen.GetData(j, 2))
                            Next
                        Catch ex As Exception
                            MessageBox.Show("Fehler beim Lesen der Liste Name Mitglied")
                        End Try
                    End With
                    cboNameMitgl.Text = Me.txtMitglName.Text
                End If
            End With
        End If
    End Sub


    Private Sub LadeTabelleZuz()
        ' xStart is true while the rows are removed.
        xStart = True
        grdZuzahlung.Rows.Count = 1
        xStart = False
        If GlobalModGiro.PfadTabelleZuz = "" Then
        Else

            Try
                If My.Computer.FileSystem.FileExists(GlobalModGiro.PfadTabelleZuz) Then

                    Me.grdZuzahlung.LoadGrid(GlobalModGiro.PfadTabelleZuz, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)

                End If
            Catch ex As Exception

                MessageBox.Show("Fehler bem laden Tabelle Zuzahlungen " & ex.Message)

            End Try
            ' The total in txtSumme is not recalculated after loading.
            Me.grdZuzahlung.AutoSizeCols(1, 7, 20)


        End If
    End Sub


#End Region


#Region "Combo Zuzahlung"

    Private Sub cboZuzahlung_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZuzahlung.DropDownClosed
        ' Re-enables entry after a kind has been picked from the list.
        btnEingaben.Enabled = True
    End Sub

    ''' <summary>
    ''' Proper-cases the kind only for new items and only while the caret is at position 0 or 1,
    ''' that is, after the first character. Example: typing "k" as the first character gives Start =
    ''' 1, the text becomes "K" and the caret goes back to 1.
    ''' </summary>
    Private Sub cboZuzahlung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZuzahlung.TextChanged
        ' übernimmt den eingegebenen Text in die Combo

        ' Zeigt an ob Combo ein neuer Eintrag ist
        If newItem = False Then Exit Sub

        ' Setting Text below raises TextChanged again; the static lock makes that nested call
        ' return at once.
        Static objLock As Boolean = False

        'schaltet sich selbst aus
        If objLock = True Then Exit Sub

        Dim cboIn As ComboBox
        Dim Start As Integer
        cboIn = DirectCast(cboZuzahlung, ComboBox)
        Start = cboIn.SelectionStart

        'Sperrt sich solange selbst, bis
        'der String verändert wurde
        If Start > 1 Then Exit Sub
        objLock = True
        cboIn.Text = StrConv(cboIn.Text, VbStrConv.ProperCase)
        'Text zurücksetzen. Kann erst
        'hier passieren, da der Text
        'bis hier noch unverändert ist
        'String verändert und Sperre
        'wieder aufheben
        cboIn.SelectionStart = Start 'Cursor reset
        'und raus
        objLock = False
        'disposen
        cboIn = Nothing

        ' Reached only through the proper-casing path; every earlier exit leaves the button as it
        ' was.
        btnEingaben.Enabled = True
    End Sub
    Private Sub cboZuzahlung_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboZuzahlung.LostFocus
        ' The typed text is added once as it stands; duplicates disappear only when ComboZuz_Read
        ' loads the list again.
        If newItem Then
            newItem = False
            cboZuzahlung.Items.Add(cboZuzahlung.Text)
        End If
        cboZuzahlung.SelectionLength = 0
    End Sub
    Private Sub DelName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelName.Click
        ' Removes the kind only from the combo; the file changes only when ComboZuz_Save runs.
        If Me.cboZuzahlung.SelectedIndex <> -1 Then
            Me.cboZuzahlung.Items.RemoveAt(cboZuzahlung.SelectedIndex)
            cboZuzahlung.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Input reads comma-delimited fields, and ComboZuz_Save writes each item with WriteLine in
    ''' quotes, so each line comes back as one item. An empty name exits at once; with a missing
    ''' file the current items stay and only the duplicate pass below runs.
    ''' </summary>
    Private Sub ComboZuz_Read(ByVal sFilename As String)

        Dim data As String = ""
        If sFilename = "" Then Exit Sub

        Dim sData As String()
        Dim s As Short
        Dim intFileNumber As Integer
        With cboZuzahlung
            If My.Computer.FileSystem.FileExists(sFilename) Then
                Try
                    .Items.Clear()
                    intFileNumber = FreeFile()
                    FileOpen(intFileNumber, sFilename, OpenMode.Input)

                    Do While Not EOF(intFileNumber)
                        Input(intFileNumber, data)

                        .Items.Add(data)

                    Loop

                    FileClose(intFileNumber)
                Catch ex As Exception
                    ' The file number is closed on failure as well, so a read error leaves no open
                    ' handle.
                    FileClose(intFileNumber)
                    MessageBox.Show("Fehler beim Lesen der Liste Ort")
                End Try
            End If
        End With

        ' Vorher werden die einzelnen Items aus der Combo kopiert
        ' und dann in die Combo eingelesen
        Dim objTempList As ComboBox.ObjectCollection = cboZuzahlung.Items
        ' objTempList is the combo's own item collection, so the Clear below empties the combo.
        ' Only the first copy of each entry is added back, which removes duplicates. An empty file
        ' gives ReDim sData(-1), an empty array, and the loop does nothing. The kind filter
        ' (cboFilterZuz) gets the same kinds.
        ReDim sData(objTempList.Count - 1)
        objTempList.CopyTo(sData, 0)
        objTempList.Clear()
        For s = 0 To sData.Length - 1
            If Not cboZuzahlung.Items.Contains(sData(s)) Then cboZuzahlung.Items.Add(sData(s)) : cboFilterZuz.Items.Add(sData(s))
        Next

        objTempList = Nothing
        ' ende

    End Sub

    ''' <summary>
    ''' OpenMode.Output replaces the file with the current items, one quoted line per item; any
    ''' error, including one from an empty name, is caught and shown.
    ''' </summary>
    Private Sub ComboZuz_Save(ByVal sFilename As String)
        Dim intFileNumber As Integer
        Dim iLen As Integer
        Try
            intFileNumber = FreeFile()

            FileOpen(intFileNumber, sFilename, OpenMode.Output)

            With cboZuzahlung
                For iLen = 0 To .Items.Count - 1
                    WriteLine(intFileNumber, .Items(iLen))
                Next
            End With

            'Die Datei schließen
            FileClose(intFileNumber)
        Catch ex As Exception
            FileClose(intFileNumber)
            MessageBox.Show("Fehler, " & vbCrLf & ex.Message)
        End Try

    End Sub


#End Region

#Region "Combo Datum"
    Private Sub DatumMessung_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatumMessung.CloseUp
        ' Closing the calendar, pressing Enter or leaving the date field each moves focus to the
        ' name combo.
        Me.cboNameMitgl.Focus()
    End Sub

    Private Sub DatumMessung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DatumMessung.KeyPress

        ' Keys.Enter has the value 13, the same code as the carriage return character from the
        ' Enter key.
        If Asc(e.KeyChar) = Keys.Enter Then
            cboNameMitgl.Focus()
        End If

    End Sub
    Private Sub DatumMessung_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DatumMessung.LostFocus
        Me.cboNameMitgl.Focus()
    End Sub

#End Region

#Region "ComboFilter"

    Private Sub cboMonat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonat.SelectedIndexChanged
        Dim i As Integer

        ' NoFiltern lets other code change the selection without filtering.
        If NoFiltern = True Then Exit Sub


        If SaveTabZuz = True Then
            SaveTabelleZuz()
        End If


        ' Index 0 shows every row; the grid is hidden during the loop so it is not redrawn for
        ' each row.
        If cboMonat.SelectedIndex = 0 Then
            Me.grdZuzahlung.Visible = False

            If Me.grdZuzahlung.Rows.Count > 1 Then

                For i = 1 To Me.grdZuzahlung.Rows.Count - 1
                    Me.grdZuzahlung.Rows(i).Visible = True
                Next
            End If

            Me.grdZuzahlung.Visible = True

        Else
            ' The index is compared directly with Date.Month in LadeMonat, so the entry at index 3
            ' stands for month 3.
            AuswMo = cboMonat.SelectedIndex
            LadeMonat()
            btnReset.Enabled = True
            btnReset.BackColor = Color.LightGreen

        End If
    End Sub

    ''' <summary>
    ''' Hides every row whose date month differs from AuswMo and shows the others.
    ''' </summary>
    Private Sub LadeMonat()

        Dim datum As Date = CType(System.DateTime.Now, Date)


        ' The short date string is converted back to a Date, so datum starts as today.
        datum = datum.ToShortDateString

        Dim i As Integer
        If Me.grdZuzahlung.Rows.Count > 1 Then
            Me.grdZuzahlung.Visible = False

            For i = 1 To Me.grdZuzahlung.Rows.Count - 1

                If IsDate(Me.grdZuzahlung.GetData(i, 2)) Then
                    ' A row without a readable date keeps the previous row's date, or today's for
                    ' row 1, and so is shown or hidden like that row.
                    datum = CType(Me.grdZuzahlung.GetData(i, 2), Date)

                End If


                ' Example: AuswMo = 3; a row dated in March stays visible, one dated in April is
                ' hidden.
                If datum.Month <> AuswMo Then
                    Me.grdZuzahlung.Rows(i).Visible = False
                Else
                    Me.grdZuzahlung.Rows(i).Visible = True

                End If
            Next
            Me.grdZuzahlung.Visible = True
        End If
    End Sub
#End Region

End Class
