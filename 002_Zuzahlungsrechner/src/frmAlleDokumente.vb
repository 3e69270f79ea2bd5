' Manages a folder of document files. It lists the top-level files of PfadDokumente in lstDocs and
' mirrors them into the tabDokumente grid, with a running number, a date parsed from the file
' name, and the name itself. After adding, deleting or renaming, the handlers rescan the folder
' into lstDocs and rebuild the grid through DokumenteAnzeigen, so the grid is always built from
' lstDocs. Added and renamed files get the layout name, underscore, date without dots, then the
' original extension, which is the layout the date parsing expects. Clicks in either control move
' the selection in the other by matching file names, and opening a document hands its full path to
' ModulBildAnzeigen.StartEx.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid

Public Class frmAlleDokumente


    Private xDok As String = ""
    ''' <summary>
    ''' Holds the folder of the file last picked in btnNewDok. It is offered as the dialog's start
    ''' folder on the next pick while the document folder exists.
    ''' </summary>
    Dim LastPfad As String = ""
    Private auswRow As Integer = 0

    ''' <summary>
    ''' Copies frmZuz's size and position so this form opens over it, lists the folder, and prepares
    ''' the grid. When files exist, it selects the first entry and fills the grid; with no files,
    ''' only the add button is highlighted.
    ''' </summary>
    Private Sub frmAlleDokumente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Height = frmZuz.Height
        Me.Width = frmZuz.Width
        Me.Top = frmZuz.Top
        Me.Left = frmZuz.Left

        lstDocs.Items.Clear()
        Dim pfad As String
        ' Only top-level files of any extension are read. GetFileName strips the folder, so the
        ' list holds bare names, which every handler later joins back to PfadDokumente by plain
        ' concatenation.
        For Each pfad In My.Computer.FileSystem.GetFiles(PfadDokumente, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            pfad = System.IO.Path.GetFileName(pfad)
            lstDocs.Items.Add(pfad)
        Next
        lblPfad.Text = "Pfad zu den Dokumenten: " & vbCrLf & PfadDokumente


        ' Must run before DokumenteAnzeigen, because it creates the five columns that SetData
        ' writes to.
        Call TabDoksEinrichten()


        If lstDocs.Items.Count = 0 Then
            lstDocs.Enabled = False
            Label2.Text = "Es sind noch keine Dokument vorhanden!"
            btnNewDok.BackColor = Color.LightGreen
        Else
            Label3.Text = "Wählen Sie ein Dokument aus der Liste aus und klicken anschließend auf den Button [Dokument anzeigen]"
            lstDocs.Enabled = True
            lstDocs.SelectedIndex = 0
            xDok = lstDocs.SelectedItem
            ' GetFileNameWithoutExtension keeps only the part after the last separator, without
            ' its extension. With a folder ending in a backslash, "Laborbefund_01012016.pdf" shows
            ' as "Laborbefund_01012016".
            xDok = IO.Path.GetFileNameWithoutExtension(PfadDokumente & xDok)
            Label2.Text = "Auswahl Dokumnet ist: " & xDok
            btnZeigeDok.BackColor = Color.LightGreen
            Call DokumenteAnzeigen()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from lstDocs, with one row per non-empty entry holding its 1-based list
    ''' position, the date parsed from the name, and the name. Entries whose date can't be read get
    ''' no date and one message box each. Afterwards the cells are styled and the rows sorted by
    ''' date; an error while filling only sets Label2 to "Fehler!".
    ''' </summary>
    Private Sub DokumenteAnzeigen()
        Dim strDatei As String = ""
        Dim s As String
        Dim punkte As String = ""
        Dim i As Integer = 0
        Dim auswRow As Integer = 0

        With tabDokumente
            Try
                ' Keeps only the fixed header row, so every call starts from an empty grid.
                .Rows.Count = 1
                s = ""
                For i = 0 To lstDocs.Items.Count - 1

                    strDatei = lstDocs.Items(i)
                    If strDatei <> "" Then
                        .Rows.Count = .Rows.Count + 1
                        Dim r As Integer = .Rows.Count - 1
                        ' Column 1 gets the list position plus one, so the third list entry shows
                        ' 3.
                        .SetData(r, 1, i + 1)
                        s = strDatei

                        ' Reads the 8 characters in front of the last 4, which assumes a 3-letter
                        ' extension: "Laborbefund_01012016.pdf" (24 chars) gives "01012016" from
                        ' index 12. A name shorter than 12 characters gets an empty date.
                        If s.Length >= 12 Then
                            s = s.Substring(s.Length - 12, 8)
                            punkte = s.Substring(0, 2) & "."
                            punkte &= s.Substring(2, 2) & "."
                            ' For example, "01012016" becomes "01.01.2016", which IsDate checks
                            ' under the current culture before CDate stores it as a Date.
                            punkte &= s.Substring(4, 4)
                        Else
                            punkte = ""
                        End If
                        If IsDate(punkte) = True Then
                            .SetData(r, 2, CDate(punkte))
                        Else
                            ' Remembers the list index of the last entry without a readable date.
                            ' Such rows keep column 2 empty.
                            auswRow = i
                            Dim xtramsg = "Aus dem Dateinamen " & strDatei & " konnte kein Datum ermittelt werden! " & vbCrLf
                            xtramsg &= "Der Dateiname wurden wahrscheinlich umbenannt." & vbCrLf
                            xtramsg &= "Der Dateiname sollte folgendes Format haben:" & vbCrLf
                            xtramsg &= "[Name + Datum]  Beispiel: " & vbCrLf
                            xtramsg &= "[Laborbefund_01012016.pdf]"
                            MessageBox.Show(xtramsg, "Datum ermitteln", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .SetData(r, 3, strDatei)
                    End If
                Next i

                ' A failed entry at index 0 leaves auswRow at 0, the same as no failure, so the
                ' selection then stays where it was.
                If auswRow > 0 Then
                    lstDocs.SelectedIndex = auswRow
                End If
                ' Data rows 1 to last, columns 0 to 3, get 9 pt regular Verdana. The header row
                ' across all five columns gets 10 pt bold dark blue.
                Dim rng As CellRange = .GetCellRange(1, 0, .Rows.Count - 1, 3)
                rng.StyleNew.Font = New System.Drawing.Font("Verdana", 9, FontStyle.Regular)
                rng.StyleNew.WordWrap = True
                rng.StyleNew.ForeColor = Color.Black
                rng = .GetCellRange(0, 0, 0, 4)
                rng.StyleNew.ForeColor = Color.DarkBlue
                rng.StyleNew.Font = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)
            Catch ex As Exception
                Label2.Text = "Fehler!"
            End Try

        End With

        With tabDokumente
            ' Column 2 holds dates, so this sorts chronologically. Grid rows then no longer
            ' follow the order of lstDocs, which is why the handlers match rows by the file name in
            ' column 3.
            .Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, 2)
            ' Fits columns 1 to 3 to the content of all rows, header included, adding 22 pixels to
            ' each width.
            .AutoSizeCols(0, 1, tabDokumente.Rows.Count - 1, 3, 22, AutoSizeFlags.None)
        End With

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Hides the row header column and column 4, and whitens the fixed style, only for printing.
    ''' All three are restored after the dialog, whether the user printed or cancelled.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        With tabDokumente
            .Styles.Fixed.BackColor = Color.White
            .Cols(0).Visible = False
            .Cols(4).Visible = False
            ' The grid's own PrintDocument is configured here, so PrintGrid uses the chosen
            ' printer, portrait layout and these margins.
            Dim pd As System.Drawing.Printing.PrintDocument = .PrintParameters.PrintDocument
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Else
                pd.PrinterSettings = PrintDialog1.PrinterSettings
                With pd.DefaultPageSettings
                    .Landscape = False
                    ' PrintDocument margins are in hundredths of an inch, so 150 gives 1.5 inches
                    ' on the left and 200 gives 2 inches at the top.
                    .Margins.Left = 150
                    .Margins.Top = 200
                    .Margins.Right = 50
                    .Margins.Bottom = 50
                End With

                .PrintParameters.PrintPreviewDialog.Width = 800                ' set size of Print Preview Dialog
                .PrintParameters.PrintPreviewDialog.Height = 800                ' set size of Print Preview Dialog
                .PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True                ' Set the Zoom option that typically applies to Print Preview Controls.

                ' Prints under the title "Dokumente", scaled to page width, with preview and print
                ' dialogs. The two empty strings leave header and footer blank.
                .PrintGrid("Dokumente", PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, "", "")
            End If
            .Styles.Fixed.BackColor = Color.WhiteSmoke
            .Cols(0).Visible = True
            .Cols(4).Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Switches light gray horizontal lines between rows on or off through the Normal cell style.
    ''' </summary>
    Private Sub chkLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLines.CheckedChanged
        If chkLines.Checked = True Then
            tabDokumente.Styles.Normal.Border.Style = BorderStyleEnum.Flat
            tabDokumente.Styles.Normal.Border.Direction = BorderDirEnum.Horizontal
            tabDokumente.Styles.Normal.Border.Color = System.Drawing.Color.LightGray
        Else
            tabDokumente.Styles.Normal.Border.Style = BorderStyleEnum.None
        End If
    End Sub

    ''' <summary>
    ''' Reduces the selection to the single cell at the top-left of the new range, that is, the new
    ''' cursor position.
    ''' </summary>
    Private Sub tabDokumente_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabDokumente.AfterRowColChange

        Dim newCol As Integer = e.NewRange.c1
        Dim newRow As Integer = e.NewRange.r1

        tabDokumente.Select(newRow, newCol)

    End Sub

    ''' <summary>
    ''' Lays out five columns: 0 is the fixed row header, 1 the running number, 2 the date, 3 the
    ''' file name, and 4 a narrow column with centred image alignment and no caption. Row selection
    ''' with the highlight always on keeps the current document marked while focus is elsewhere.
    ''' </summary>
    Private Sub TabDoksEinrichten()
        With tabDokumente
            'Anzahl Spalten und Reihen festlegen
            .Rows.Count = 1
            .Cols.Count = 5
            .Cols.Fixed = 1
            .Rows.Fixed = 1     ' erste Zeile einfrieren, damit feste Beschriftung
            .Styles("Normal").WordWrap = True
            ' Darstellung:
            .ScrollBars = ScrollBars.Both
            .ExtendLastCol = False
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle

            .Styles.Highlight.BackColor = System.Drawing.Color.LightGreen
            .Styles.Highlight.ForeColor = System.Drawing.Color.Black

            .Cols(0).WidthDisplay = 30
            .Cols(1).WidthDisplay = 77
            .Cols(2).WidthDisplay = 100
            .Cols(3).WidthDisplay = 444
            .Cols(4).WidthDisplay = 20
            .Cols(1).Caption = "Lfd.-Nr"
            .Cols(2).Caption = "Datum"
            .Cols(3).Caption = "Dateiname"
            Dim i As Short
            For i = 1 To 3
                .Cols(i).DataType = GetType(String)
            Next i
            ' Replaces the String type the loop gave column 2, so dates are stored, shown and
            ' sorted as Date values.
            .Cols(2).DataType = GetType(Date)
            .Cols(1).TextAlign = TextAlignEnum.LeftCenter                        'Nr Spalte
            .Cols(2).TextAlign = TextAlignEnum.LeftCenter
            .Cols(3).TextAlign = TextAlignEnum.LeftCenter
            .Cols(4).TextAlign = TextAlignEnum.LeftCenter
            .Cols(4).ImageAlign = ImageAlignEnum.CenterCenter

            .FocusRect = FocusRectEnum.Light
            .HighLight = HighLightEnum.Always

            .SelectionMode = SelectionModeEnum.Row
            .KeyActionTab = KeyActionEnum.MoveAcross
            .KeyActionEnter = KeyActionEnum.MoveDown

        End With

    End Sub



    ''' <summary>
    ''' Opens the entry selected in lstDocs, not the grid row. Nothing happens without a selection
    ''' or when the file no longer exists. The path is built by concatenation, so PfadDokumente must
    ''' end with a backslash.
    ''' </summary>
    Private Sub btnZeigeDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeigeDok.Click
        Dim ThisFile As String
        If lstDocs.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            ThisFile = PfadDokumente & lstDocs.Items(lstDocs.SelectedIndex)

        End If
        If My.Computer.FileSystem.FileExists(ThisFile) = False Then
        Else
            If ThisFile <> "" Then
                If My.Computer.FileSystem.FileExists(ThisFile) Then
                    Try
                        Dim xImage As New ModulBildAnzeigen
                        xImage.StartEx(ThisFile)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors a grid click into lstDocs. MouseRow is 0 on the header and negative outside any row,
    ''' and both are ignored.
    ''' </summary>
    Private Sub tabDokumente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabDokumente.MouseClick
        If tabDokumente.MouseRow <= 0 Then
            Exit Sub
        End If

        Dim strName As String = tabDokumente.GetData(tabDokumente.MouseRow, 3)
        Dim anzeigen As String = ""
        Dim i As Integer = 0
        Try
            ' SelectedIndex is set on each step, so the list ends on the matching entry, or on the
            ' last entry when no name matches. That last name then also appears in Label2. Any
            ' exception is swallowed.
            For i = 0 To lstDocs.Items.Count - 1
                lstDocs.SelectedIndex = i
                anzeigen = lstDocs.SelectedItem
                If anzeigen = strName Then
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try


        Label2.Text = "Auswahl Beleg ist: " & vbCrLf & anzeigen

    End Sub

    ''' <summary>
    ''' Copies a chosen file into the document folder under a new name and optionally opens it. It
    ''' then rescans the folder and rebuilds the grid, even when the copy failed.
    ''' </summary>
    Private Sub btnNewDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDok.Click
        Dim quelle As String = ""
        Dim ziel As String = ""

        OpenFileDialog1.Filter = "Dokument (*.PDF)|*.pdf|Ritch Text(*.rtf)|*.rtf|Alle Dateien(*.*)|*.*"
        If IO.Directory.Exists(PfadDokumente) Then
            OpenFileDialog1.InitialDirectory = LastPfad
        Else
            OpenFileDialog1.InitialDirectory = "C:\"
        End If

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            ' Opening the chosen file for reading and closing it again throws when the file can't
            ' be opened. This sits outside any Try, so such an exception leaves the handler.
            Dim f As New IO.StreamReader(OpenFileDialog1.FileName)
            quelle = OpenFileDialog1.FileName
            DokName = quelle
            ' GetDirectoryInfo on the file's path, followed by Parent, yields the folder that
            ' contains the chosen file.
            LastPfad = My.Computer.FileSystem.GetDirectoryInfo(quelle).Parent.FullName
            f.Close()


            ' The dialog is shown modally. Unless it closes with Cancel, the new name is built
            ' from whatever DokName and DokDate hold afterwards.
            Dim ff As New frmDialogDokname
            ff.ShowDialog()
            If ff.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            DokName = DokName & "_" & DokDate
            ' For example, DokName "Laborbefund" and DokDate "01.01.2016" give
            ' "Laborbefund_01.01.2016", then "Laborbefund_01012016", and with ".pdf"
            ' "Laborbefund_01012016.pdf", the layout DokumenteAnzeigen reads dates from. Every dot
            ' is removed, so a dot in the name part goes too; the extension is appended afterwards
            ' to keep its own dot.
            DokName = DokName.Replace(".", "")
            Dim nameExt As String = My.Computer.FileSystem.GetFileInfo(quelle).Extension
            DokName &= nameExt


            ' Lets the plain concatenation below yield a path inside the folder. The change to
            ' PfadDokumente stays for later handlers.
            If Not PfadDokumente.EndsWith("\") Then
                PfadDokumente &= "\"
            End If


            ziel = PfadDokumente & DokName
            Try
                ' With overwrite set to False, an existing file of the same name in the document
                ' folder is kept; the copy fails with the message below.
                System.IO.File.Copy(quelle, ziel, False)
                ' The nested checks all test the same path, so the prompt appears only once the
                ' copied file exists.
                If My.Computer.FileSystem.FileExists(ziel) Then
                    If MessageBox.Show("Soll das Dokument jetzt geöffnet werden? ", "Dokument anzeigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        If ziel <> "" Then
                            If My.Computer.FileSystem.FileExists(ziel) Then
                                If ziel <> "" Then
                                    If My.Computer.FileSystem.FileExists(ziel) Then
                                        Try
                                            Dim xImage As New ModulBildAnzeigen
                                            xImage.StartEx(ziel)
                                        Catch ex As Exception
                                            MessageBox.Show(ex.Message)
                                        End Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler beim kopieren von Datei " & quelle & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            lstDocs.Items.Clear()
            Dim pfad As String
            For Each pfad In My.Computer.FileSystem.GetFiles(PfadDokumente, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                pfad = System.IO.Path.GetFileName(pfad)
                lstDocs.Items.Add(pfad)
            Next

            Call DokumenteAnzeigen()


        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected list entry after confirmation, then rebuilds list and grid, stores the
    ''' name in AuswKonto, and clears Label2. Declining exits before the refresh. A file that no
    ''' longer exists skips the prompt and is only refreshed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lstDocs.Items.Count > 0 Then
            AuswKonto = lstDocs.SelectedItem
        Else
            Exit Sub
        End If
        Try
            Dim verb As String = PfadDokumente & AuswKonto
            If My.Computer.FileSystem.FileExists(verb) Then
                If MessageBox.Show("Soll das Dokument [" & AuswKonto & "] wirklich gelöscht werden?", "Dokument löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    ' Kill removes the file directly rather than moving it to the recycle bin.
                    Kill(verb)
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Löschen des Dokuments  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        lstDocs.Items.Clear()
        Dim pfad As String
        For Each pfad In My.Computer.FileSystem.GetFiles(PfadDokumente, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            pfad = System.IO.Path.GetFileName(pfad)
            lstDocs.Items.Add(pfad)
        Next
        Call DokumenteAnzeigen()
        Label2.Text = ""
    End Sub

    ''' <summary>
    ''' Renames the selected file to the same name-and-date layout as btnNewDok. It refuses when the
    ''' target name already exists, and after an attempted rename it rescans and rebuilds.
    ''' </summary>
    Private Sub btnUmbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmbenennen.Click
        Dim quelle As String = ""
        Dim neuerName As String = ""

        If lstDocs.SelectedItems.Count = 0 Then
            MessageBox.Show("Es ist kein Dokument in der Liste ausgewählt!" & vbCrLf & "Wählen Sie zuerst ein Dokument aus der Liste aus", "Dokument umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf lstDocs.SelectedIndex = -1 Then
            MessageBox.Show("Es ist kein Dokument in der Liste ausgewählt!" & vbCrLf & "Wählen Sie zuerst ein Dokument aus der Liste aus", "Dokument umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        Else
            quelle = lstDocs.SelectedItem
            ' Here DokName starts as the bare list entry with its extension, such as
            ' "Laborbefund_01012016.pdf". The extension is taken from quelle and appended after
            ' the dots are removed.
            DokName = quelle
            Dim ff As New frmDialogDokname
            ff.ShowDialog()
            If ff.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            DokName = DokName & "_" & DokDate
            DokName = DokName.Replace(".", "")
            Dim nameExt As String = My.Computer.FileSystem.GetFileInfo(quelle).Extension
            DokName &= nameExt

            If Not PfadDokumente.EndsWith("\") Then
                PfadDokumente &= "\"
            End If


            Dim ziel As String = ""
            If lstDocs.SelectedIndex <> -1 Then
                ziel = lstDocs.SelectedItem
            End If
            ' RenameFile takes the full path of the existing file but only a bare new name. So
            ' ziel is the folder plus the old entry, while DokName carries no folder.
            ziel = PfadDokumente & quelle

            Try
                ' The check uses the new name in the same folder, so a rename never overwrites.
                ' Choosing the file's current name also counts as existing.
                If My.Computer.FileSystem.FileExists(PfadDokumente & DokName) Then
                    MessageBox.Show("Ein Dokument mit dem Namen " & vbCrLf & DokName & vbCrLf & "existiert bereits!" & vbCrLf & "Ändern Sie den Dokumentennamenn.", "Dokument umbenennen anlegen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    My.Computer.FileSystem.RenameFile(ziel, DokName)
                End If

            Catch ex As Exception
                MessageBox.Show("Fehler bei Dokument umbennen " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            lstDocs.Items.Clear()
            Dim pfad As String
            For Each pfad In My.Computer.FileSystem.GetFiles(PfadDokumente, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                pfad = System.IO.Path.GetFileName(pfad)
                lstDocs.Items.Add(pfad)
            Next
            Call DokumenteAnzeigen()
        End If

    End Sub


    ''' <summary>
    ''' Looks for the grid row whose file name matches the clicked list entry. After the loop, i is
    ''' that row or, when nothing matched, Rows.Count; for example, 4 with three data rows.
    ''' </summary>
    Private Sub lstDocs_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDocs.MouseClick


        Dim strName As String = lstDocs.SelectedItem
        Dim anzeigen As String = ""
        Dim i As Integer = 0
        Try
            For i = 1 To tabDokumente.Rows.Count - 1
                anzeigen = tabDokumente.GetData(i, 3)
                If strName = anzeigen Then
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try


        ' i is the grid row whose column 3 equals the selected list entry. The grid only moves
        ' when it already has a data row as current row and a matching row was found.
        If tabDokumente.Row <= 0 OrElse i >= tabDokumente.Rows.Count Then
        Else
            tabDokumente.HighLight = HighLightEnum.Always
            tabDokumente.Focus()
            tabDokumente.Row = i
        End If


    End Sub

    ''' <summary>
    ''' Opens the document in the grid's current row by its file name in column 3, independent of
    ''' the lstDocs selection. It does nothing if that path doesn't exist.
    ''' </summary>
    Private Sub tabDokumente_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDokumente.DoubleClick
        Dim t As String
        Dim dok As String = tabDokumente.GetData(tabDokumente.Row, 3)

        t = PfadDokumente & dok

        If My.Computer.FileSystem.FileExists(t) Then
            If t <> "" Then
                If My.Computer.FileSystem.FileExists(t) Then
                    Try
                        Dim xImage As New ModulBildAnzeigen
                        xImage.StartEx(t)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub
End Class
