' Lists the documents stored in the folder PfadDokumente, shows them in a list box and in a grid
' sorted by a date read from each file name, and lets the user add, rename, delete, open and print
' them. A document may have a plain-text comment stored beside it as a .dat file with the same
' base name, and .dat files are left out of every listing. The field sFilename names the comment
' file that the text box rtfAnm belongs to, and newDoc marks unsaved typing. A pending comment
' therefore has to be written by SaveNewDoc before sFilename is pointed at another document, which
' is why several handlers call SaveNewDoc when newDoc is set. After each change on disk the list
' is first rebuilt from the folder, and DokumenteAnzeigen then rebuilds the grid from the list, so
' the grid never reads the folder itself.
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.File
Public Class frmAlleDokumente

    ''' <summary>
    ''' Base name, without extension, of the document selected when the form loads; it is used only
    ''' in the Load handler.
    ''' </summary>
    Dim xDok As String = ""
    ''' <summary>
    ''' Folder of the last file picked in btnNewDok_Click, where the next open dialog starts; it is
    ''' empty until the first pick.
    ''' </summary>
    Dim LastPfad As String = ""
    Dim auswRow As Integer = 0
    ''' <summary>
    ''' Set by any key press in rtfAnm and cleared after SaveNewDoc, so it marks comment text not
    ''' yet written to the file named by sFilename.
    ''' </summary>
    Dim newDoc As Boolean = False
    ''' <summary>
    ''' Bare name of the .dat comment file for the current document, built from the document's base
    ''' name; SaveNewDoc writes to it and then empties it.
    ''' </summary>
    Dim sFilename As String = ""

    Private Sub frmAlleDokumente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form takes the size and position of frmMediDatErf, so it opens exactly over it.
        Me.Height = frmMediDatErf.Height
        Me.Width = frmMediDatErf.Width
        Me.Top = frmMediDatErf.Top
        Me.Left = frmMediDatErf.Left

        ' Liste mit Dokumente erstellen
        lstDocs.Items.Clear()
        Dim tmp As String

        ' Only the top level of the folder is read, and each file name goes into lstDocs without
        ' its path.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(PfadDokumente, _
                 FileIO.SearchOption.SearchTopLevelOnly, "*.*")

            ' The extension test is case-sensitive, so only files ending in lowercase .dat are
            ' treated as comment files and hidden.
            If My.Computer.FileSystem.GetFileInfo( _
                foundFile).Extension = ".dat" Then
                ' Do nothing
            Else
                tmp = IO.Path.GetFileName(foundFile)
                lstDocs.Items.Add(tmp)
            End If
        Next

        ' PfadDokumente is used as a prefix by plain concatenation throughout, so it must end with
        ' a backslash for the paths to be valid.
        lblPfad.Text = "Pfad zu den Dokumenten: " & vbCrLf & PfadDokumente
        'Tabelle einrichten
        Call TabDoksEinrichten()

        If lstDocs.Items.Count = 0 Then
            'Kein Dokument in der Liste
            lstDocs.Enabled = False
            Label2.Text = "Es sind noch keine Dokument vorhanden!" & vbCrLf
            btnNewDok.BackColor = Color.LightGreen
        Else
            'Grid füllen
            Label3.Text = "Wählen Sie ein Dokument aus der Liste aus und klicken anschließend auf den Button [Dokument anzeigen]"
            lstDocs.Enabled = True
            lstDocs.SelectedIndex = 0
            ' The first item becomes the document whose comment is shown at start: for
            ' "Laborbefund_01012016.pdf", xDok becomes "Laborbefund_01012016" and sFilename
            ' "Laborbefund_01012016.dat".
            xDok = lstDocs.SelectedItem()
            xDok = IO.Path.GetFileNameWithoutExtension(PfadDokumente & xDok)
            sFilename = xDok & ".dat"


            ' Button1 opens an empty comment box; it is colored green only when the chosen
            ' document has no comment file yet.
            If My.Computer.FileSystem.FileExists(PfadDokumente & sFilename) Then
                'Kommentare laden und zeigen
                Call OpenKommentar()

                Button1.Enabled = True
                Button1.BackColor = Color.WhiteSmoke
                Button1.Enabled = False
            Else
                rtfAnm.Text = ""
                rtfAnm.Visible = False
                Button1.Enabled = True
                Button1.BackColor = Color.LightGreen
            End If
            Label2.Text = "Auswahl Dokumnet ist: " & xDok
            btnZeigeDok.BackColor = Color.LightGreen
            ' The grid is filled only when the list has entries; with an empty folder it keeps
            ' just the header row from TabDoksEinrichten.
            Call DokumenteAnzeigen()
        End If
        If lstDocs.Items.Count = 0 Then
            Button1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from lstDocs, not from the folder, so the list must be current before this
    ''' is called. Each non-empty item gets a row with its 1-based list position in column 1, a date
    ''' parsed from its name in column 2 and the file name in column 3. The rows are then sorted by
    ''' date and the columns sized to their content.
    ''' </summary>
    Private Sub DokumenteAnzeigen()
        Dim foundFile As String = ""

        Dim Sek As C1.Win.C1FlexGrid.SortFlags
        Dim i As Integer
        Dim x As String = ""
        Dim j As Integer = 0
        Dim k As Integer = 0

        With tabDokumente
            Try
                j = 0 : k = 0
                ' Setting Rows.Count to 1 drops every data row and keeps the header row, so
                ' repeated calls do not pile up rows.
                .Rows.Count = 1
                Dim abc As String = ""
                'Dateien befüllen
                For j = 0 To lstDocs.Items.Count - 1
                    foundFile = lstDocs.Items(j)
                    If foundFile = "" Then
                        'nicht definierter Pfad
                    Else
                        .Rows.Count = .Rows.Count + 1
                        i = .Rows.Count - 1
                        ' Column 1 gets the list position plus one; because the sort by date comes
                        ' afterwards, these numbers follow list order, not the order in which the
                        ' rows end up.
                        .SetData(i, 1, j + 1)
                        abc = foundFile
                        ' The date is cut from a fixed place at the end of the name: 8 characters
                        ' ending 4 before the end, so it assumes a three-letter extension. For
                        ' "Laborbefund_01012016.pdf" (24 characters), Substring(12, 8) gives
                        ' "01012016". A name shorter than 12 characters gets an empty date.
                        If abc.Length() >= 12 Then
                            abc = abc.Substring(abc.Length() - 12, 8)
                            ' The eight characters are regrouped as dd.MM.yyyy, so "01012016"
                            ' becomes "01.01.2016"; IsDate then decides under the current culture
                            ' whether this is a real date, and "32132016" would fail.
                            x = abc.Substring(0, 2) & "."
                            x = x & abc.Substring(2, 2) & "."
                            x = x & abc.Substring(4, 4)
                        Else
                            x = ""
                        End If
                        If IsDate(x) Then
                            .SetData(i, 2, CDate(x))
                        Else
                            ' k keeps the list index of the last file without a readable date, and
                            ' each such file raises its own message box.
                            k = j
                            Dim strInfo2 As String = "Aus dem Dateinamen " & foundFile & " konnte kein Datum ermittelt werden! " & vbCrLf & _
                            "Der Dateiname wurden wahrscheinlich umbenannt." & vbCrLf & _
                            "Der Dateiname sollte folgendes Format haben:" & vbCrLf & _
                             "[Name + Datum]  Beispiel: " & vbCrLf & "[Laborbefund_01012016.pdf]"
                            MessageBox.Show(strInfo2, "Datum ermitteln", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        .SetData(i, 3, foundFile)
                    End If
                Next j
                ' Index 0 is never selected here, so a first file without a date leaves the list
                ' selection unchanged.
                If k > 0 Then
                    lstDocs.SelectedIndex = k
                End If

                'Zellen formatieren
                Dim chCellRange As C1.Win.C1FlexGrid.CellRange
                ' The body style covers the data rows from row 1 down in columns 0 to 3; header
                ' row 0 gets its own bold style below across all five columns.
                chCellRange = tabDokumente.GetCellRange(1, 0, tabDokumente.Rows.Count - 1, 3)
                chCellRange.StyleNew.Font = New Font("Verdana", 9, FontStyle.Regular)
                chCellRange.StyleNew.WordWrap = True
                chCellRange.StyleNew.ForeColor = Color.Black
                'Caption formatiern
                chCellRange = tabDokumente.GetCellRange(0, 0, 0, 4)
                chCellRange.StyleNew.ForeColor = Color.DarkBlue
                chCellRange.StyleNew.Font = New Font("Verdana", 10, FontStyle.Bold)
            Catch ex As Exception
                ' A failure while filling stops the fill early and only shows "Fehler!"; sorting
                ' and sizing below still run on the rows already added.
                Label2.Text = "Fehler!"
            End Try
        End With

        ' Ascending order puts the oldest date first.
        Sek = C1.Win.C1FlexGrid.SortFlags.Ascending
        ' The sort runs on column 2, whose data type is Date (set in TabDoksEinrichten), so the
        ' rows follow the calendar. Rows whose date could not be read keep an empty cell.
        tabDokumente.Sort(Sek, 2)

        ' Spaltenbreite optimieren
        tabDokumente.AutoSizeCols(0, 1, tabDokumente.Rows.Count - 1, 3, 22, C1.Win.C1FlexGrid.AutoSizeFlags.None)
    End Sub

    ''' <summary>
    ''' A comment still being typed is written before the form closes; without this call it would be
    ''' lost.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If newDoc Then
            Call SaveNewDoc()
            newDoc = False
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the grid through its own print preview. Columns 0 and 4 are hidden and the header
    ''' background turned white only for the printout, and both the cancel path and the normal path
    ''' restore them, so any new exit must restore them too.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        '********************************************************************************
        '*                         Liste mit Dokumenten drucken                         *
        '********************************************************************************
        With tabDokumente
            .Styles.Fixed.BackColor = Color.White
            .Cols(0).Visible = False
            .Cols(4).Visible = False
            ' currentPageSetup is the grid's own PrintDocument, so the printer and margins set on
            ' it below are the ones PrintGrid uses.
            Dim currentPageSetup As PrintDocument = .PrintParameters.PrintDocument

            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                .Styles.Fixed.BackColor = Color.WhiteSmoke
                .Cols(0).Visible = True
                .Cols(4).Visible = True
                Exit Sub
            End If

            currentPageSetup.PrinterSettings = PrintDialog1.PrinterSettings
            With currentPageSetup.DefaultPageSettings
                .Landscape = False
                ' PrintDocument margins are in hundredths of an inch, so the left margin is 1.5
                ' inches and the top margin 2 inches.
                .Margins.Left = 150
                .Margins.Top = 200
                .Margins.Right = 50
                .Margins.Bottom = 50
            End With

            'seitenformat optimieren
            .PrintParameters.PrintPreviewDialog.Width = 800
            .PrintParameters.PrintPreviewDialog.Height = 800
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True

            ' FitToPageWidth scales the visible columns to the paper width, ExtendLastCol
            ' stretches the last visible column into the space left over, and ShowPreviewDialog
            ' shows the preview sized above instead of printing straight away.
            Dim flags As C1.Win.C1FlexGrid.PrintGridFlags = C1.Win.C1FlexGrid.PrintGridFlags.FitToPageWidth Or C1.Win.C1FlexGrid.PrintGridFlags.ExtendLastCol Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog

            ' "Dokumente" is the print document name; the two empty strings leave the page header
            ' and footer blank.
            .PrintGrid("Dokumente", flags, "", "")

            .Styles.Fixed.BackColor = Color.WhiteSmoke
            .Cols(0).Visible = True
            .Cols(4).Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Toggles light-gray horizontal lines between grid rows by changing the Normal style, which
    ''' every data cell inherits.
    ''' </summary>
    Private Sub chkLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLines.CheckedChanged
        If chkLines.Checked = True Then
            With tabDokumente
                .Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Flat
                .Styles.Normal.Border.Direction = C1.Win.C1FlexGrid.BorderDirEnum.Horizontal
                .Styles.Normal.Border.Color = Color.LightGray
            End With
        Else
            With tabDokumente
                .Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
            End With
        End If
    End Sub

    ''' <summary>
    ''' Selects the top-left cell of the new range again; with SelectionMode set to Row in
    ''' TabDoksEinrichten, this keeps the whole row highlighted.
    ''' </summary>
    Private Sub tabDokumente_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles tabDokumente.AfterRowColChange
        '********************************************************************************
        'Die Funktion wird ausgeofort                                                   *
        '********************************************************************************
        Dim col, row As Integer
        col = e.NewRange.c1
        row = e.NewRange.r1
        tabDokumente.Select(row, col)
    End Sub
    ''' <summary>
    ''' Sets up the empty grid: five columns with column 0 as a fixed row header, one fixed header
    ''' row, fixed widths and captions, and whole-row selection. It must run before
    ''' DokumenteAnzeigen, because the Date type it gives column 2 is what makes the sort there
    ''' follow the calendar.
    ''' </summary>
    Private Sub TabDoksEinrichten()
        '********************************************************************************
        'Tabelle mit eigentlichen Daten einrichten                                      *
        '********************************************************************************
        Dim i As Short

        With tabDokumente
            '                                 Parameter der Spalten festlegen
            .Rows.Count = 1 ' anzahl Datenzeilen
            ' Spaltenanzahl, Gliederungsspalten
            .Cols.Count = 5

            ' feste Spaltenanzahl (Kopfzeile), Rahmen und Titel beim Scrollen 
            .Cols.Fixed = 1

            ' feste Anzahl von Zeilen, Rahmen und Titel beim Scrollen fixiert
            .Rows.Fixed = 1

            .Styles("Normal").WordWrap = True
            .ScrollBars = ScrollBars.Both
            .ExtendLastCol = False
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle

            'Hervorheben Farben einstellen
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black

            ' Höhe der Kopfzeile festlegen
            .Rows(0).HeightDisplay = 30

            ' Spaltenbreite festlegen
            .Cols(0).WidthDisplay = 30
            .Cols(1).WidthDisplay = 77        'Lfd.-Nr
            .Cols(2).WidthDisplay = 100       'Datum
            .Cols(3).WidthDisplay = 444       'Dateiname
            .Cols(4).WidthDisplay = 20

            ' überschriften in die 3 Spalten eintragen Spaltennamen (Überschriften)
            .Cols(1).Caption = "Lfd.-Nr"
            .Cols(2).Caption = "Datum"
            .Cols(3).Caption = "Dateiname"

            ' Ende Hauptformular Einrichtung

            For i = 1 To 3 ' Datentyp der Spalten 1 bis 3 festlegen
                .Cols(i).DataType = GetType(String)
            Next i
            ' Column 2 is switched to Date only after the loop has set it to String; in the
            ' reverse order the loop would overwrite it.
            .Cols(2).DataType = GetType(Date)

            .Cols(1).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            .Cols(2).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            .Cols(3).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            .Cols(4).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter

            .Cols(4).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter

            .FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Light
            .HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
            ' In row selection mode a click on any cell selects its whole row.
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
            .KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
            .KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        End With
    End Sub


    ''' <summary>
    ''' Opens the document selected in lstDocs through ModulBildAnzeigen.StartEx; nothing is opened
    ''' when no item is selected or the file no longer exists.
    ''' </summary>
    Private Sub btnZeigeDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeigeDok.Click
        If lstDocs.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim PfadDok As String
        PfadDok = PfadDokumente & lstDocs.Items(lstDocs.SelectedIndex)

        '                 Dokument anzeigen
        If My.Computer.FileSystem.FileExists(PfadDok) Then
            If PfadDok <> "" Then
                If My.Computer.FileSystem.FileExists(PfadDok) Then
                    Try
                        '                 Dokument anzeigen
                        Dim bildanzeigen As New ModulBildAnzeigen
                        bildanzeigen.StartEx(PfadDok)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
        ' The pending comment is saved after the document has been opened, still under the
        ' sFilename set by the last click.
        If newDoc Then
            Call SaveNewDoc()
            newDoc = False
        End If
    End Sub

    ''' <summary>
    ''' A click on a grid data row loads that document's comment and moves the list selection to the
    ''' same file. A click on the header row, where MouseRow is 0, or below the rows, where it is
    ''' -1, is ignored.
    ''' </summary>
    Private Sub tabDokumente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabDokumente.MouseClick
        If tabDokumente.MouseRow <= 0 Then Exit Sub
        Dim auswDok As String = tabDokumente.GetData(tabDokumente.MouseRow, 3)
        Dim ausw As String = ""
        Dim akt As Integer = 0
        ' Only the extension is swapped: a document named "Befund_31122015.rtf" pairs with
        ' "Befund_31122015.dat" in the same folder.
        sFilename = auswDok
        sFilename = IO.Path.GetFileNameWithoutExtension(sFilename)
        sFilename = sFilename & ".dat"
        Dim pfadFile As String = PfadDokumente & sFilename
        If My.Computer.FileSystem.FileExists(pfadFile) Then
            Call OpenKommentar()
            Button1.BackColor = Color.WhiteSmoke
        Else
            rtfAnm.Text = ""
            rtfAnm.Visible = False
            Button1.BackColor = Color.LightGreen
        End If


        Try
            ' Setting SelectedIndex from code raises no MouseClick, so lstDocs_MouseClick does not
            ' run here; if no item matches, the loop leaves the last item selected and ausw holds
            ' its name.
            For akt = 0 To lstDocs.Items.Count - 1
                lstDocs.SelectedIndex = akt
                ausw = lstDocs.SelectedItem()
                If ausw = auswDok Then Exit For
            Next
        Catch ex As Exception
        End Try
        Label2.Text = "Auswahl Dokument ist: " & vbCrLf & ausw
    End Sub

    ''' <summary>
    ''' Copies a file chosen by the user into PfadDokumente under a new name built from the name and
    ''' date asked for in frmDialogDokname. It then rebuilds the list and the grid and opens the
    ''' comment box for the new document.
    ''' </summary>
    Private Sub btnNewDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDok.Click
        ' A comment typed for the previous document is written first, and the box is then hidden
        ' and cleared so the new document starts without text.
        If newDoc Then
            Call SaveNewDoc()
            newDoc = False
            rtfAnm.Visible = False
            rtfAnm.Text = ""
            Button1.BackColor = Color.WhiteSmoke
        End If
        Dim quelldatei As String = ""
        Dim dokNameCopy As String = ""
        Dim dokNameNeu As String
        Dim dateiext As String = ""
        'Finding new name to save
        'Öffnet der Explorer zum anhängen
        'OpenFileDialog1.CheckFileExists  : nur zulässig wenn Häkchen IM Explorer gesetzt ist!!!
        OpenFileDialog1.Filter = "Dokument (*.PDF)|*.pdf|Ritch Text(*.rtf)|*.rtf|Alle Dateien(*.*)|*.*"
        If IO.Directory.Exists(PfadDokumente) Then
            OpenFileDialog1.InitialDirectory = LastPfad
        Else
            OpenFileDialog1.InitialDirectory = "C:\"
        End If

        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Button1.BackColor = Color.LightGreen
            Exit Sub
        Else
            'Select file hasbeen selected
            Dim MyReader As New System.IO.StreamReader(OpenFileDialog1.FileName)
            'Hier den Dateinamen festlegen
            quelldatei = OpenFileDialog1.FileName
            DokName = quelldatei
            ' GetDirectoryInfo on the file path and its Parent give the folder that holds the
            ' file, which becomes the start folder of the next dialog.
            LastPfad = My.Computer.FileSystem.GetDirectoryInfo(quelldatei).Parent.FullName
            MyReader.Close()

            'Der Dialog zur Abfrage nach dem Namen und Datum
            Dim fDia As New frmDialogDokname
            fDia.ShowDialog()

            'Name unddatum abfragen
            If fDia.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' DokDate is read after the dialog closes. Every dot in the combined name is then
            ' removed, so a date given as 01.01.2016 becomes 01012016, the eight-digit form that
            ' DokumenteAnzeigen reads back from the name.
            DokName = DokName & "_" & DokDate
            'natürlich alle Punkte entfernen
            DokName = DokName.Replace(".", "")
            dokNameNeu = DokName
            ' The comment file gets the dot-free base name plus .dat and the document gets the
            ' same base name plus the source extension, which keeps the pair linked by name.
            sFilename = DokName & ".dat"
            dateiext = My.Computer.FileSystem.GetFileInfo(quelldatei).Extension

            DokName = DokName & dateiext
            'Pfad nach Allerdocs verschieben und Namen anpassen
            If PfadDokumente.EndsWith("\") = False Then
                PfadDokumente = PfadDokumente & "\"
            End If
            dokNameCopy = PfadDokumente & DokName
            Try

                ' Overwrite is False, so a document already stored under the same new name is
                ' kept; the copy fails with the message below.
                System.IO.File.Copy(quelldatei, dokNameCopy, False)


                '                 Dokument anzeigen
                If My.Computer.FileSystem.FileExists(dokNameCopy) = True Then
                    ' The user decides whether the copy is opened at once; it is opened from its
                    ' new place in PfadDokumente, not from the source folder.
                    If MessageBox.Show("Soll das Dokument jetzt geöffnet werden? ", _
                        "Dokument anzeigen", _
                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        If dokNameCopy <> "" Then
                            If My.Computer.FileSystem.FileExists(dokNameCopy) Then
                                If dokNameCopy <> "" Then
                                    If My.Computer.FileSystem.FileExists(dokNameCopy) Then
                                        Try
                                            '                 Dokument anzeigen
                                            Dim bildanzeigen As New ModulBildAnzeigen
                                            bildanzeigen.StartEx(dokNameCopy)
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
                MessageBox.Show("Fehler beim kopieren von Datei " & quelldatei & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            'Liste mit Dokumenten leeren und neu aufbauen
            lstDocs.Items.Clear()

            ' The folder is read again so the copied file appears; this rebuild also runs when the
            ' copy failed and was reported above.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
                        PfadDokumente, _
                            FileIO.SearchOption.SearchTopLevelOnly, "*.*")

                If My.Computer.FileSystem.GetFileInfo( _
                    foundFile).Extension = ".dat" Then
                    ' Do nothing
                Else
                    Dim x As String = ""
                    x = IO.Path.GetFileName(foundFile)
                    lstDocs.Items.Add(x)

                End If
            Next
            Call DokumenteAnzeigen()
            ' rtfAnm shows a prompt naming the new document while sFilename already points at its
            ' .dat file; newDoc stays False until a key is pressed, so the prompt alone is never
            ' saved.
            If lstDocs.Items.Count > 0 Then
                Button1.Enabled = True
                rtfAnm.Visible = True
                Button1.BackColor = Color.LightGreen
                rtfAnm.Text = "Kommentar zu Dokument   [" & dokNameNeu & "]   eingeben."
            Else
                Button1.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the document selected in lstDocs after confirmation, together with the comment file
    ''' currently named by sFilename, and then rebuilds the list and the grid.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If newDoc Then
            Call SaveNewDoc()
            newDoc = False
        End If


        'Auswahl aus der Listenbox übernehmen
        If lstDocs.Items.Count > 0 Then
            ' When items exist but none is selected, SelectedItem is Nothing and the path below is
            ' just the folder; FileExists is then False and only the list is rebuilt.
            AuswKonto = lstDocs.SelectedItem()
        Else
            Exit Sub
        End If
        Dim DateiPfad As String

        Try
            DateiPfad = PfadDokumente & (AuswKonto)
            If My.Computer.FileSystem.FileExists(DateiPfad) Then
                If MessageBox.Show("Soll das Dokument [" & AuswKonto & "] wirklich gelöscht werden?", _
                    "Dokument löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                    '
                    'Löschen des Dokuments
                    Kill(DateiPfad)
                    rtfAnm.Text = ""
                    rtfAnm.Visible = False

                    'Datei auch vom Kommentar löschen
                    If My.Computer.FileSystem.FileExists(PfadDokumente & sFilename) Then
                        Kill(PfadDokumente & sFilename)
                    End If

                Else
                    ' Answering No leaves before the rebuild, so the list and grid stay as they
                    ' are.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei Löschen des Dokuments  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        'Liste neu erstellen
        lstDocs.Items.Clear()

        For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
                PfadDokumente, _
                    FileIO.SearchOption.SearchTopLevelOnly, "*.*")

            If My.Computer.FileSystem.GetFileInfo( _
                foundFile).Extension = ".dat" Then
                ' Do nothing
            Else
                foundFile = IO.Path.GetFileName(foundFile)
                lstDocs.Items.Add(foundFile)
            End If
        Next
        Call DokumenteAnzeigen()
        Label2.Text = ""

        If lstDocs.Items.Count > 0 Then
            Button1.Enabled = True

        Else
            Button1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Renames the selected document to a name built from the dialog's name and date, renames its
    ''' comment file to match, and rebuilds the list and the grid.
    ''' </summary>
    Private Sub btnUmbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmbenennen.Click
        If newDoc Then
            Call SaveNewDoc()
            newDoc = False
        End If
        Dim DokNameNur As String = ""
        Dim DokNameTmp As String = ""
        Dim dateiext As String = ""
        'Finding new name to save

        'Überprüfen ob eins ausgewählt wurde
        If lstDocs.SelectedItems.Count = 0 Then
            MessageBox.Show("Es ist kein Dokument in der Liste ausgewählt!" & vbCrLf & _
                            "Wählen Sie zuerst ein Dokument aus der Liste aus", _
                              "Dokument umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'Überprüfen ob eins ausgewählt wurde
        If lstDocs.SelectedIndex = -1 Then
            MessageBox.Show("Es ist kein Dokument in der Liste ausgewählt!" & vbCrLf & _
                            "Wählen Sie zuerst ein Dokument aus der Liste aus", "Dokument umbenennen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        DokNameNur = lstDocs.SelectedItem()
        DokName = DokNameNur

        Dim fDia As New frmDialogDokname
        fDia.ShowDialog()

        'Name unddatum abfragen
        If fDia.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Dots are removed after the date is appended, which also drops the dot of the old
        ' extension: if DokName still held "Befund.pdf" and DokDate were 01.01.2016, the result is
        ' "Befundpdf_01012016", and the extension read below turns it into
        ' "Befundpdf_01012016.pdf".
        DokName = DokName & "_" & DokDate
        DokName = DokName.Replace(".", "")

        'Kommentar Pfad und Name zusammenbauen
        Dim oldSKommentar As String

        'altenPfad vom Kommentar
        oldSKommentar = PfadDokumente & sFilename
        ' oldSKommentar, taken just above, still holds the old comment path; this order matters
        ' because sFilename now becomes the new comment name.
        sFilename = DokName & ".dat"
        ' GetFileInfo on the bare file name is used only to read its extension, so no full path is
        ' needed here.
        dateiext = My.Computer.FileSystem.GetFileInfo(DokNameNur).Extension
        DokName = DokName & dateiext


        If PfadDokumente.EndsWith("\") = False Then PfadDokumente = PfadDokumente & "\"
        Dim oldNamen As String = ""
        If lstDocs.SelectedIndex <> -1 Then
            oldNamen = lstDocs.SelectedItem
        End If
        oldNamen = PfadDokumente & DokNameNur

        Try
            'Neuen Pfad und Name auf Exist prüfen
            If My.Computer.FileSystem.FileExists(PfadDokumente & DokName) Then
                MessageBox.Show("Ein Dokument mit dem Namen " & vbCrLf & DokName & vbCrLf & _
                                "existiert bereits!" & vbCrLf & "Ändern Sie den Dokumentennamenn.", "Dokument umbenennen anlegen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Dokument umbenennen
            My.Computer.FileSystem.RenameFile(oldNamen, DokName)
            'Kommentardokument umbenennen
            If My.Computer.FileSystem.FileExists(oldSKommentar) Then
                ' RenameFile takes a new name rather than a path, so both files stay in
                ' PfadDokumente; the comment file is renamed only when it exists.
                My.Computer.FileSystem.RenameFile(oldSKommentar, sFilename)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler bei Dokument umbennen " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        'Liste nit Dokumenten erstellen
        lstDocs.Items.Clear()
        Dim tmp As String
        For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
                PfadDokumente, _
                    FileIO.SearchOption.SearchTopLevelOnly, "*.*")

            If My.Computer.FileSystem.GetFileInfo( _
                foundFile).Extension = ".dat" Then
                ' Do nothing
            Else
                tmp = IO.Path.GetFileName(foundFile)
                lstDocs.Items.Add(tmp)
            End If
        Next
        Call DokumenteAnzeigen()
    End Sub

    ''' <summary>
    ''' Double-clicking a list item opens that document the same way as btnZeigeDok, but without
    ''' saving a pending comment.
    ''' </summary>
    Private Sub lstDocs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDocs.DoubleClick
        Dim auswDok As String = lstDocs.SelectedItem()
        Dim PfadDok As String
        PfadDok = PfadDokumente & auswDok

        '                 Dokument anzeigen
        If My.Computer.FileSystem.FileExists(PfadDok) Then
            If PfadDok <> "" Then
                If My.Computer.FileSystem.FileExists(PfadDok) Then
                    Try
                        '                 Dokument anzeigen
                        Dim bildanzeigen As New ModulBildAnzeigen
                        bildanzeigen.StartEx(PfadDok)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A single click in the list shows the clicked document's comment and moves the grid's current
    ''' row to the row with the same file name.
    ''' </summary>
    Private Sub lstDocs_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDocs.MouseClick
        ' A comment typed for the previous document is saved under its name before sFilename moves on.
        If newDoc Then SaveNewDoc() : newDoc = False
        Dim auswDok As String = lstDocs.SelectedItem()
        sFilename = auswDok
        sFilename = IO.Path.GetFileNameWithoutExtension(sFilename)
        sFilename = sFilename & ".dat"
        Dim pfadFile As String = PfadDokumente & sFilename
        If My.Computer.FileSystem.FileExists(pfadFile) Then
            Call OpenKommentar()
            Button1.BackColor = Color.WhiteSmoke
        Else
            rtfAnm.Text = ""
            rtfAnm.Visible = False
            Button1.BackColor = Color.LightGreen
        End If
        Dim ausw As String = ""

        Dim akt As Integer = 0
        Try
            ' When no grid row matches, the For counter ends one past the last row, and the
            ' guard below leaves the grid row unchanged.
            For akt = 1 To tabDokumente.Rows.Count - 1
                ausw = tabDokumente.GetData(akt, 3)
                If auswDok = ausw Then Exit For
            Next
        Catch ex As Exception
        End Try

        ' The grid row is moved only when the grid already has a data row as its current row.
        If tabDokumente.Row > 0 Then
            tabDokumente.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
            tabDokumente.Focus()
            If akt >= tabDokumente.Rows.Count Then
                Exit Sub
            End If
            tabDokumente.Row = akt
        End If
    End Sub

    ''' <summary>
    ''' Opens the document named in column 3 of the grid's current row.
    ''' </summary>
    Private Sub tabDokumente_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDokumente.DoubleClick
        Dim auswDok As String = tabDokumente.GetData(tabDokumente.Row, 3)
        Dim PfadDok As String = PfadDokumente & auswDok

        '                 Dokument anzeigen
        If My.Computer.FileSystem.FileExists(PfadDok) Then
            If PfadDok <> "" Then
                If My.Computer.FileSystem.FileExists(PfadDok) Then
                    Try
                        '                 Dokument anzeigen
                        Dim bildanzeigen As New ModulBildAnzeigen
                        bildanzeigen.StartEx(PfadDok)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows an empty comment box for typing; the text is saved only after a key press has set
    ''' newDoc and a later action calls SaveNewDoc.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.BackColor = Color.LightGreen
        rtfAnm.Visible = True
        rtfAnm.Text = ""
        rtfAnm.Focus()
    End Sub

    Private Sub txtAnm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        newDoc = True
    End Sub

    ''' <summary>
    ''' Writes rtfAnm as plain text to the file named by sFilename in PfadDokumente, replacing any
    ''' existing file. With both sFilename and DokName empty it only colors Button1; with only
    ''' sFilename empty it derives sFilename from DokName and returns without writing.
    ''' </summary>
    Private Sub SaveNewDoc()
        Dim gespeichert As Boolean
        If sFilename = "" And DokName = "" Then
            Button1.BackColor = Color.LightGreen
            Exit Sub
        End If

        If sFilename = "" Then
            sFilename = DokName & ".dat"
            Exit Sub
        End If

        Dim pfadFile As String = PfadDokumente & sFilename

        Try
            If My.Computer.FileSystem.FileExists(pfadFile) Then
                Button1.BackColor = Color.WhiteSmoke
                ' The old file is deleted, and the method waits 100 milliseconds before SaveFile
                ' creates it anew.
                Kill(pfadFile)
                System.Threading.Thread.Sleep(100)
                rtfAnm.SaveFile(pfadFile, RichTextBoxStreamType.PlainText)
                gespeichert = True
            Else
                rtfAnm.SaveFile(pfadFile, RichTextBoxStreamType.PlainText)
                gespeichert = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
        ' sFilename is emptied after every write attempt, failed or not, so the next save needs a
        ' click or a new document to set it again.
        sFilename = ""
    End Sub

    ''' <summary>
    ''' Any key typed into the comment box marks the comment as changed.
    ''' </summary>
    Private Sub rtfAnm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtfAnm.KeyPress
        newDoc = True
    End Sub


    ''' <summary>
    ''' Makes the comment box visible and loads the .dat file named by sFilename as plain text; if
    ''' that file is missing, the box keeps its previous text.
    ''' </summary>
    Private Sub OpenKommentar()
        rtfAnm.Visible = True
        Try
            Dim pfadFile As String = PfadDokumente & sFilename
            If My.Computer.FileSystem.FileExists(pfadFile) Then
                rtfAnm.LoadFile(pfadFile, RichTextBoxStreamType.PlainText)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
