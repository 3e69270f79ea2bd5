' Sets up and loads a per-user co-payment ledger. On Load it reads the options and window
' geometry, builds the user folder and a subfolder under PfadKonten, reads two allowance values,
' and opens or creates the current year's tab-separated grid file. After the co-payment, persons
' and print grids are set up and filled, TabelleZuzAktualisieren derives the total and the remark
' list from the co-payment grid. Year switching reuses the same loading path through ZuzJahrLaden.
' SaveTabZuz marks unsaved edits, which ZuzJahrLaden writes before it swaps tables.
Imports System.Text
Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enabled by TabelleZuzAktualisieren only when the co-payment grid holds at least one data
    ''' row.
    ''' </summary>
    Public WithEvents btnEditZuz As System.Windows.Forms.Button

#Region "Variable"
#End Region

    ''' <summary>
    ''' Runs each time the form gains focus, not just once, so the gross total and the button colour
    ''' are recomputed from the current grids on every activation.
    ''' </summary>
    Private Sub frmZuz_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If newBenutzer = True Then
            TabControl1.SelectTab(1)
        End If

        ' Row 0 is the header, so a count above 1 means data rows exist. Aggregate sums column 6
        ' from row 1 to the last row.
        If tabPersonen.Rows.Count > 1 Then
            lblBruttoGes.Text = tabPersonen.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, 6, tabPersonen.Rows.Count - 1, 6, C1.Win.C1FlexGrid.AggregateFlags.None)
        End If

        ' Val gives 0 for text with no leading number, so an empty total leaves the colour as it
        ' was. Both sides of And are evaluated, and nothing here sets the colour back.
        If Val(txtSumme.Text) > 0 And lblBruttoGes.Text > 0 Then
            Button1.BackColor = Color.LightGreen
        End If
    End Sub

#Region "Load Form "
    ''' <summary>
    ''' The order matters: options and form info are read first because the grid setup uses the font
    ''' and colour values. The user folder must exist before any path is built from PfadBenutzer.
    ''' </summary>
    Private Sub frmZuz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fhdl As Integer
        Dim pFBetr As String
        Dim aktJahr As Integer = Date.Today.Year

        xStart = True
        LadeOptionen()
        LadeFormInfo()

        ' Keeps only the bare name, so a value such as x\Konto1.dat becomes Konto1, which then
        ' names the user folder.
        KontoName = IO.Path.GetFileNameWithoutExtension(KontoName)
        PfadBenutzer = PfadKonten & KontoName

        'Verzeichnis Benutzer anlegen, wenn nicht vorhanden
        If PfadBenutzer.EndsWith("\") = False Then PfadBenutzer = PfadBenutzer & "\"
        If IO.Directory.Exists(PfadBenutzer) = False Then IO.Directory.CreateDirectory(PfadBenutzer)

        ' A second folder inside the user folder is built the same way: a trailing backslash is
        ' added and it is created only if missing.
        PfadDokumente = PfadBenutzer & "Belege"
        If PfadDokumente.EndsWith("\") = False Then PfadDokumente = PfadDokumente & "\"
        If IO.Directory.Exists(PfadDokumente) = False Then IO.Directory.CreateDirectory(PfadDokumente)

        PfadPersonen = PfadBenutzer & "Personen.dat"

        ' The allowance file lies under PfadKonten, shared by every account rather than per user.
        ' It holds freibtrE first and freibtrK second. When it is missing or unreadable, both fall
        ' back to the labels' current text.
        pFBetr = PfadKonten & "Freibetraege.dat"
        If My.Computer.FileSystem.FileExists(pFBetr) Then
            fhdl = FreeFile()
            Try
                FileOpen(fhdl, pFBetr, OpenMode.Input)
                Input(fhdl, freibtrE)
                Input(fhdl, freibtrK)
                FileClose(fhdl)
                lblFreiBetrEhe.Text = freibtrE.ToString
                lblFreibetrKind.Text = freibtrK.ToString
            Catch ex As Exception
                ' Closes the file number in the error path as well, so FreeFile can hand it out
                ' again.
                FileClose(fhdl)
                freibtrE = lblFreiBetrEhe.Text
                freibtrK = lblFreibetrKind.Text
                MessageBox.Show("Fehler beim Lesen der Freibeträge" & vbCrLf & ex.Message)
            End Try
        Else
            freibtrE = lblFreiBetrEhe.Text
            freibtrK = lblFreibetrKind.Text
        End If

        Me.Text = PfadBenutzer

        ' For a year Y the table is Y-Zuzahlungen.zuz inside the user folder.
        PfadTabelleZuz = PfadBenutzer & aktJahr & "-Zuzahlungen.zuz"
        ' The grid must have its 8 columns and one fixed row before it is loaded from or saved to
        ' the file.
        TabelleZuzEinrichten()

        If My.Computer.FileSystem.FileExists(PfadTabelleZuz) Then
            LadeTabelleZuz()
            lblTabZuzJahr.Text = "Tabelle: " & aktJahr & "-Zuzahlungen.zuz"
        Else
            Try
                ' With no file for the year yet, the header-only grid is written as Unicode
                ' tab-separated text, so a file exists for later saves and year switches.
                grdZuzahlung.SaveGrid(PfadTabelleZuz, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.None, System.Text.Encoding.Unicode)
            Catch ex As Exception
                MessageBox.Show("Fehler bei speichern der Tabelle Zuzahlung" & ex.Message)
            End Try
            ' Sizes columns 1 to 7 to their content plus 20 pixels of extra space.
            grdZuzahlung.AutoSizeCols(1, 7, 20)
        End If

        TabPersonenEinrichten()
        TabDruckEinrichten()
        ' The persons table is loaded only when its file exists; otherwise the grid stays as
        ' TabPersonenEinrichten left it.
        If My.Computer.FileSystem.FileExists(PfadPersonen) Then LadeTabPersonen()

        TabelleZuzAktualisieren()


        ' The member list appears only with at least two data rows (Count above 2 with one
        ' header). Names come from column 2, skipping empty and single-space cells.
        If tabPersonen.Rows.Count > 2 Then
            cboMitglName.Visible = True
            txtAuswMitgl.Visible = True
            With cboMitglName
                Dim i As Integer
                Dim f As String
                Try
                    f = ""
                    .Items.Clear()
                    For i = 1 To tabPersonen.Rows.Count - 1
                        f = tabPersonen.GetData(i, 2)
                        If f <> "" And f <> " " Then .Items.Add(tabPersonen.GetData(i, 2))
                    Next i
                Catch ex As Exception
                    MessageBox.Show("Fehler beim Lesen der Liste Personen")
                End Try
            End With
        End If

        LadeBenutzer()

        ' This list file also lies under PfadKonten, so every account reads the same entries.
        Dim pListe As String = PfadKonten & "ListeZuz.txt"
        ComboZuz_Read(pListe)
        RegisterZuzAktualisieren()
        ' xStart is lowered only after all loading, so any code reading it sees True for the whole
        ' load sequence.
        xStart = False

    End Sub

    ''' <summary>
    ''' Shows the sum and the remark list of the co-payment table just loaded.
    ''' </summary>
    Private Sub TabelleZuzAktualisieren()
        With grdZuzahlung
            If .Rows.Count > 1 Then
                ' Sums column 6, the amount column that uses the numeric editor. The Double result
                ' is then reformatted.
                txtSumme.Text = .Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, 6, .Rows.Count - 1, 6, C1.Win.C1FlexGrid.AggregateFlags.None)
                ' The Standard format gives two decimals with group separators in the current
                ' culture; for example, 1234.5 becomes 1.234,50 under German settings.
                txtSumme.Text = Format(txtSumme.Text, "Standard")
                lblZuzahlung.Text = txtSumme.Text
                btnEditZuz.Enabled = True
            Else
                ' A table without rows (a new year) sums to nothing.
                txtSumme.Text = "0,00"
                lblZuzahlung.Text = txtSumme.Text
                btnEditZuz.Enabled = False
            End If
        End With

        With cboAnmerkung
            Dim i As Integer
            Dim f As String
            Try
                f = ""
                .Items.Clear()
                ' Column 7 holds the remarks. Every data row is read, and empty or single-space
                ' cells are skipped.
                For i = 1 To grdZuzahlung.Rows.Count - 1
                    f = grdZuzahlung.GetData(i, 7)
                    If f <> "" And f <> " " Then .Items.Add(grdZuzahlung.GetData(i, 7))
                Next i
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Anmerkung")
            End Try
        End With

        'Doppelte Einträge löschen
        With cboAnmerkung.Items
            Dim i As Integer
            ' With no items the upper bound is -1, which gives an empty array. The items are
            ' copied, cleared and re-added only on first sight, so A, B, A becomes A, B in
            ' first-seen order.
            Dim Check(.Count - 1) As String

            .CopyTo(Check, 0)
            .Clear()

            For i = 0 To Check.Length - 1
                If Not .Contains(Check(i)) Then .Add(Check(i))
            Next
        End With
    End Sub
#End Region

#Region "Jahr wechseln"
    ''' <summary>
    ''' Opens the year table chosen in frmOpenZuz; on cancel the open table stays.
    ''' </summary>
    Private Sub mnuOpenOldYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenOldYear.Click, btnFiltJahr.Click
        ' Using disposes the dialog once it closes. ZuzJahrLaden takes the table name from
        ' NameZuz.
        Using frmJahr As New frmOpenZuz
            If frmJahr.ShowDialog() = DialogResult.OK Then ZuzJahrLaden()
        End Using
    End Sub

    Private Sub mnuNeuesJahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNeuesJahr.Click
        ' Val keeps only the leading digits of the entry, so 1999x gives 1999. The prompt's
        ' default is the year after the current one.
        Dim jahr As Integer = Val(InputBox("Jahr der neuen Tabelle (4-stellig):", "Neues Jahr anlegen", Date.Today.Year + 1))
        ' Cancel gives 0; as in frmOpenZuz only the years 1000 to 3000 are taken.
        If jahr < 1000 Or jahr > 3000 Then Exit Sub
        NameZuz = jahr & "-Zuzahlungen.zuz"
        ZuzJahrLaden()
    End Sub

    ''' <summary>
    ''' Saves the open table if changed, then loads the table NameZuz of PfadBenutzer; a year
    ''' without a file gets an empty one first, as Load does for the current year.
    ''' </summary>
    Private Sub ZuzJahrLaden()
        ' Saving must happen before PfadTabelleZuz changes; otherwise pending edits would go into
        ' the other year's file. The flag is then cleared so the new table starts unchanged.
        If SaveTabZuz Then SaveTabelleZuz()
        SaveTabZuz = False
        PfadTabelleZuz = PfadBenutzer & NameZuz
        If Not My.Computer.FileSystem.FileExists(PfadTabelleZuz) Then
            ' Cutting the grid to its header row means the file written for a new year carries no
            ' rows from the table shown before.
            grdZuzahlung.Rows.Count = 1
            SaveTabelleZuz()
        End If
        LadeTabelleZuz()
        lblTabZuzJahr.Text = "Tabelle: " & NameZuz
        TabelleZuzAktualisieren()
        ButtonsReset()
    End Sub
#End Region

#Region "Form Infos"
    ''' <summary>
    ''' Reads width, height, top and left in that order from FormInfo.dat under PfadUser. Without
    ''' the file, the designer size and position stay.
    ''' </summary>
    Private Sub LadeFormInfo()
        Dim fhdl As Integer

        pFormInfo = PfadUser & "FormInfo.dat"
        Try
            If My.Computer.FileSystem.FileExists(pFormInfo) Then
                fhdl = FreeFile()
                FileOpen(fhdl, pFormInfo, OpenMode.Input)
                Input(fhdl, w)
                Input(fhdl, h)
                Input(fhdl, t)
                Input(fhdl, l)
                FileClose(fhdl)
                Me.Width = w
                Me.Height = h
                Me.Top = t
                Me.Left = l
            End If
        Catch ex As Exception
            FileClose(fhdl)
            MessageBox.Show("Fehler bei Erstellung von FormInfo.dat")
        End Try

    End Sub
#End Region

#Region "Tabellen einrichten"

    ''' <summary>
    ''' Builds the style myStyle from tFont, tFSize and tFBold. When tFont is not installed, the
    ''' user is told and Arial is used instead.
    ''' </summary>
    Private Sub TabelleZuzEinrichten()

        Dim g As C1.Win.C1FlexGrid.C1FlexGrid
        g = grdZuzahlung
        Dim RowC As C1.Win.C1FlexGrid.CellStyle

        RowC = g.Styles.Add("myStyle")
        Try
            If tFBold Then
                RowC.Font = New Font(tFont, tFSize, FontStyle.Bold)
            Else
                RowC.Font = New Font(tFont, tFSize, FontStyle.Regular)
            End If
        Catch ex As Exception
            If SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & tFont &
                                                                    " existiert nicht" & vbCrLf &
                                                                    "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try
        Try
            If SystemFontExists(tFont) = False Then tFont = "Arial"
            grdZuzahlung.Font = New Font(tFont, 9, FontStyle.Regular)
        Catch ex As Exception
            If SystemFontExists(tFont) = False Then MessageBox.Show("Die ausgewählte Schrift " & tFont &
                                                                    " existiert nicht" & vbCrLf &
                                                                    "Wählen Sie über Menü Optionenen eine andere Schrift aus")
        End Try

        With g
            .ScrollBars = ScrollBars.Both
            .AllowDelete = False
            .HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
            .Styles.Highlight.BackColor = Color.LightGreen
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.EmptyArea.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox

            .KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
            .FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Light

            ' The grid font ends up as the style font, replacing the 9-point font set above.
            .Font = RowC.Font
            .ForeColor = Color.Black
            .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
            .BorderStyle = Border
            .Styles.Normal.Border.Style = Linien

            .ExtendLastCol = True

            ' Column 0 is the row header and column 1 is hidden, so columns 2 to 7 show data.
            .Cols.Count = 8

            .Rows.Fixed = 1
            ' Setting the count to 1 drops every data row and keeps only the header.
            .Rows.Count = 1

            .Cols(1).Visible = False
            .Styles.Normal.WordWrap = True

            ' Only fixed cells may merge, so equal neighbouring values in data rows stay separate.
            .AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.FixedOnly
            .AutoSizeCols(1, 7, 10)

            editorTxt.MaxLength = 100
            editorTxt.BorderStyle = BorderStyle.None
            editorTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left

            ' The amount editor allows at most 10 characters, right-aligned. Text columns 3, 4 and
            ' 7 take up to 100 characters, and columns 2 and 5 keep the grid's default editor.
            editorBetrTxt.MaxLength = 10
            editorBetrTxt.BorderStyle = BorderStyle.None
            editorBetrTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

            .Cols(3).Editor = editorTxt
            .Cols(4).Editor = editorTxt
            .Cols(6).Editor = editorBetrTxt
            .Cols(7).Editor = editorTxt
        End With

    End Sub

#End Region

#Region "Dummy Tabelle Optionen"
    ''' <summary>
    ''' Fills TabOpt with fixed sample rows in the colour, border and line settings from the
    ''' options. Only two of its nine data rows get values.
    ''' </summary>
    Private Sub TabOptionen()

        Dim g As C1.Win.C1FlexGrid.C1FlexGrid
        g = TabOpt

        With g
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
            .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
            .BorderStyle = Border
            .Styles.Normal.Border.Style = Linien

            .ExtendLastCol = True

            .Cols.Count = 4

            .Rows.Fixed = 1
            .Rows.Count = 10

            .SetData(0, 1, "Nr")
            .SetData(0, 2, "Datum")
            .SetData(0, 3, "Name Versicherter")
            .SetData(1, 1, "1")
            .SetData(1, 2, "01.10.2016")
            .SetData(1, 3, "Hans")
            .SetData(2, 1, "2")
            .SetData(2, 2, "01.10.2016")
            .SetData(2, 3, "Anna")
            .AutoSizeCols(1, 3, 10)

        End With
    End Sub

#End Region


End Class
