Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Util
Imports C1.Win.C1Chart


Imports System.IO
Imports System.Security.Cryptography.RIPEMD160
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Net.Mail


Imports Microsoft.Win32
Imports System.Net.NetworkInformation
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Linq
Imports System.Collections.Generic

Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

#Region "Deklaration"

#End Region

    Private Sub tlbDiagrNiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbDiagrNiere.Click
        If tabNiere.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Zeile ausgewählt!" & vbNewLine & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)")
            Exit Sub
        End If
        If tabNiere.Rows.Selected.Count > 1 Then
            MessageBox.Show("Es kann nur 1 Zeile ausgewählt werden.", "Diagramm Nierenwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        'Anzahl Spalten kleiner 2 (Spalte "Laborwert" in der zu überprüfenden Tab. soll ignoriert werden)
        If tabNiere.Cols.Count < 7 Then
            MessageBox.Show("Um ein Diagramm anzuzeigen müssen mindestens 2 Spalten mit Daten vorhanden sein!", "Diagramm Nierenwerte", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        'Zeilen auswahl
        If rAuswNiere = 0 Then
            MessageBox.Show("Es ist keine Zeile ausgewählt!" + vbNewLine + "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)")
            Exit Sub
        End If
        Dim ZSW As String
        Dim sZahl As String
        ZSW = ""
        sZahl = ""
        With Me.tabNiere
            ' Value columns start at index 6, so the average covers columns 6 to the last column
            ' of the chosen row.
            Me.txtDuNi.Text = .Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Average, rAuswNiere, 6, rAuswNiere, .Cols.Count - 1)
            'Rechenergebnis Format auf 2 Nachkommastellen herabsetzen (anzeigen)
            Me.txtDuNi.Text = Format(Me.txtDuNi.Text, "Standard")
            'Ausgewählte Zeile auf leere Zell(en) überprüfen
            If Me.txtDuNi.Text = Format(0, "Standard") Then
                MessageBox.Show("In der ausgewählten Zeile konnten keine Laborwerte gefunden werden!", "Laborwerte Niere", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim s As String
            Dim j As Integer
            Dim res As Boolean = False
            s = "In der ausgwählten Zeile befinden sich Spalten ohne numerischen Wert!" & vbCrLf
            s += "Wählen Sie nur Zeilen mit gültigen Laborwerten aus." & vbCrLf
            s += "Fehlende Werte können durch den ermittelten Durchschnittswert ersetzt werden." & vbCrLf & "Siehe Button [Durchschnittswert ermitteln]" & vbCrLf
            s += vbCrLf & "Sollen jetzt die leeren Felder durch den Durchschnittswert ersetzt werden?"

            ' The question comes at the first non-numeric cell, before any cell has changed, so No
            ' leaves the row as it was. After Yes it is not asked again, and every non-numeric
            ' cell, hidden or not, gets the average text.
            For j = 6 To .Cols.Count - 1
                If Not IsNumeric(.GetData(rAuswNiere, j)) Then
                    If res = False Then
                        res = MessageBox.Show(s, "Laborwerte Niere", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes
                        If res = True Then
                        Else
                            Exit Sub
                        End If
                    End If
                    .SetData(rAuswNiere, j, Me.txtDuNi.Text)
                End If
            Next
        End With 'durchschnitt endet
        ' These shared values are reset first because max is only ever raised and dWertA is summed
        ' below. Values left from the previous chart would otherwise carry over.
        uW = 0
        oW = 0
        dWertA = 0
        max = 0

        'globals für das form DiagramNiereLab
        DiagrNiere = True
        ' From here the chart uses the cursor row, which replaces the value of rAuswNiere checked
        ' above. Columns 2 and 4 of that row go to tAuswLab and eAuswLab.
        rAuswNiere = Me.tabNiere.Row
        tAuswLab = Me.tabNiere.GetData(rAuswNiere, 2)
        eAuswLab = Me.tabNiere.GetData(rAuswNiere, 4)


        'Anzahl Spalten kleiner 2 (Spalte "Laborwert" in der zu überprüfenden Tab. soll ignoriert werden)
        If Me.tabNiere.Cols.Count < 7 Then Exit Sub
        'Hinweis nur 'angehakte' Spalten dürfen Übergeben werden

        Dim x As Integer = 0
        Dim m As Integer = 0
        Anz = 0

        '********************* Anz ermitteln *********************
        With tabNiere
            ' Anz counts every value column from 6 on and is the divisor of dWertA below. The
            ' min/max loops read every column from 6 on.
            For x = 6 To .Cols.Count - 1
                Anz += 1
            Next
            '********************* Anz ermitteln ****END*****************
        End With

        Dim hi As String
        With tabNiere
            ' uSp makes x + 6 run over all value columns: with 10 columns, uSp is 3 and columns 6
            ' to 9 are read.
            Dim uSp As Integer = .Cols.Count - 7

            'man ermittelt den höchsten Wert aus der ausgewählten Zeile
            'Zeilen auswahl schon oben getroffen
            'Spaltenauswahl
            For x = 0 To uSp
                hi = .GetData(rAuswNiere, x + 6)
                'negative Werte auf positiv umwandeln
                If Not IsNothing(hi) Then
                    ' Dropping every minus sign makes the comparison use magnitudes, so "-2,5"
                    ' counts as 2,5. CDbl parses with the current culture, and an empty cell
                    ' converts to 0.
                    hi = hi.Replace("-", "")
                End If
                'höchsten Wert ermitteln
                If CDbl(hi) > max Then
                    max = CDbl(hi)
                End If
            Next x
            ' The minimum starts at the maximum so that any smaller value replaces it.
            minWertA = max

            For x = 0 To uSp
                hi = .GetData(rAuswNiere, x + 6)
                'negative Werte auf positiv umwandeln
                If Not IsNothing(hi) Then
                    hi = hi.Replace("-", "")
                End If
                'kleinen Wert ermitteln
                If CDbl(hi) < minWertA Then
                    minWertA = CDbl(hi)
                End If
                'Durchschnitt Wert ermitteln
                dWertA += CDbl(hi)
            Next x
        End With
        ' Example: max 80 and smallest value 50 give minWertA = 50 - 8 = 42.
        minWertA = minWertA - (max / 10)
        ' Example: values 40, 50 and 60 in three value columns give dWertA = 150 / 3 = 50.
        dWertA = dWertA / Anz
        'Rechenergebnis Format auf 2 Nachkommastellen herabsetzen (anzeigen)
        dWertA = Format(dWertA, "Standard")

        Dim q As Integer = 0
        Dim n As Integer = 0
        Dim suche As String = "-"
        Dim de As Double = 0
        Dim sZiel As Char() = {"1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "0"c}
        Try
            With tabNiere
                ZSW = .GetData(rAuswNiere, 5)

                'Test ob String die Zeichen enthält (siehe sZiel)
                If ZSW.IndexOfAny(sZiel) > -1 Then

                    ' Val reads only the leading number and takes only a period as decimal point,
                    ' which is why commas become periods. "3,5 - 5,1" gives 3.5 as the lower
                    ' bound, while "< 60" gives 0 because it starts with a non-digit.
                    sZahl = ZSW

                    'im Orignial Komma gegen Punkt austauschen
                    sZahl = sZahl.Replace(",", ".")

                    'Ergebnis falls eine Zahl im String wäre
                    'Also Gleitkomma als Double übergeben
                    de = Val(sZahl).ToString

                    'Test ob String mit - getrennt ist
                    If ZSW.Contains(suche) Then
                        'Alle Zeichen bis Minus löschen (also Kommazahl vorher abschneiden)
                        'getrennte Werte der Niere kommen aus der Tabelle
                        'durchsuchen der Zelle von vorne bis
                        n = ZSW.IndexOf("-")
                        n += 1
                        'oberen Wert ermitteln
                        ZSW = ZSW.Remove(0, n)
                        ' TrimStart with an empty array trims leading white space, so extra blanks
                        ' after the dash do not reach Val.
                        ZSW = ZSW.TrimStart(New [Char]() {})
                        'Formatieren und Punkt statt Komma einsetzen
                        'Wert auffrischen
                        ZSW = ZSW.Replace(",", ".")
                        'Das hier ist unser oberer wert der Zahl (Kommazahl)
                        oW = Val(ZSW)

                    ElseIf ZSW.Contains("<") Then
                        '< 60
                        n = ZSW.IndexOf("<")
                        'Schritt nach Kürzerzeichen ist Ziffer
                        n += 1
                        'oberen Wert ermitteln
                        ZSW = ZSW.Remove(0, n)
                        ' For "< 60" the sign is at index 0, so the removal above drops the sign
                        ' and leaves " 60". TrimStart with an empty array removes any leading
                        ' white space.
                        ZSW = ZSW.TrimStart(New [Char]() {})
                        'Formatieren und Punkt statt Komma einsetzen
                        'Wert auffrischen
                        ZSW = ZSW.Replace(",", ".")
                        'Das hier ist unser oberer wert der Zahl (Kommazahl)
                        oW = Val(ZSW)
                    End If
                End If

                'Das hier ist unser unterer wert der Zahl (Kommazahl)
                uW = de
            End With
        Catch ex As Exception
            ' A parsing error is only shown; the chart still opens afterwards with the bounds set
            ' up to that point.
            MessageBox.Show(ex.ToString)
        End Try
        ' The chart form is shown modally, so DiagrNiere is set back to False only after it
        ' closes.
        Dim fD As New frmDiagrLab
        fD.ShowDialog()
        'Button Laborwerte Diagramme ist entweder disabled
        'oder man kommt von einem der ‚anderen Diagrammbutton‘ zurück
        DiagrNiere = False
    End Sub

    Private Sub tlbPrintNiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPrintNiere.Click
        Dim y As Integer = 0
        Dim alteWerte As Boolean = False
        ' More than 9 columns means at least four value columns (6 to 9), which is when the hint
        ' about hiding old values appears.
        If tabNiere.Cols.Count > 9 Then
            Dim s As String
            s = "Sie können alte Messwerte auch über  den Button" & vbCrLf
            s += "[Alte Werte ein/ausblenden]  vorab ausblenden." & vbCrLf & vbCrLf
            s += "HINWEIS: " & vbCrLf & "Siehe auch Register  [Optionen]  Einstellungen drucken Tabelle"
            MessageBox.Show(s, "Laborwerte drucken", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        'die nicht zu druckenden Spalten ausblenden
        If frmOptionen.optAlleLabNi.Checked Then
            'alle Spalten sichtbar setzen
            For y = 6 To Me.tabNiere.Cols.Count - 1
                ' The all-columns option makes every column from 6 on visible and leaves them so
                ' after printing.
                Me.tabNiere.Cols(y).Visible = True
            Next y
        ElseIf frmOptionen.opt1SpLabNi.Checked Then 'nur die  letzte Spalte drucken
            ' The 1, 2 and 3 column options hide every column from 7, 8 or 9 on, so columns 6, 6
            ' to 7 or 6 to 8 remain.
            For y = 7 To Me.tabNiere.Cols.Count - 1
                Me.tabNiere.Cols(y).Visible = False
            Next y
            ' alteWerte makes the end of this method show every column from 7 on again, including
            ' columns hidden before printing.
            alteWerte = True 'sollen alle Versionen wieder angezeigt werden
        ElseIf frmOptionen.opt2SpLabNi.Checked Then 'die letzten 2 Spalten drucken
            For y = 8 To Me.tabNiere.Cols.Count - 1
                Me.tabNiere.Cols(y).Visible = False
            Next y
            alteWerte = True 'sollen alle Versionen wieder angezeigt werden
        ElseIf frmOptionen.opt3SpLabNi.Checked Then 'die letzten 3 Spalten drucken
            For y = 9 To Me.tabNiere.Cols.Count - 1
                Me.tabNiere.Cols(y).Visible = False
            Next y
            alteWerte = True 'sollen alle Versionen wieder angezeigt werden
        End If
        'Das Bericht erstellen (nur anzeigen)
        If frmOptionen.optSwLabNi.Checked And AbwAnzNi = True Then
            'ohne Event durchgehackt
            btnWerteZuHoch_Click(Nothing, Nothing)
        End If
        'Hintergrund Farbe soll temp. weiss sein (spart Druckertinte)
        If frmOptionen.optSwLabNi.Checked Then
            ' Backgrounds turn white only for black-and-white printing. Afterwards they are set to
            ' WhiteSmoke and fr, fg, fb, not to the colors they had before.
            Me.tabNiere.Styles.Frozen.BackColor = Color.White
            Me.tabNiere.Styles.Fixed.BackColor = Color.White
            Me.tabNiere.Styles.Alternate.BackColor = Color.White
        End If
        Dim ueb As String = KontoName 'zur vorübergehenden Nutzung frei
        Dim sLab As String
        sLab = (("Nierenwerte vom: ") + Now().Date.ToShortDateString)

        With Me.tabNiere
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            ' Selector column 0 and header row 0 are hidden only for printing and shown again
            ' below.
            .Cols(0).Visible = False
            .Rows(0).Visible = False
            .AutoSizeCols(1, .Cols.Count - 1, 6)
        End With

        Dim doc As PrintDocument
        doc = tabNiere.PrintParameters.PrintDocument
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            If frmOptionen.optSwLabNi.Checked Then
                Me.tabNiere.Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                Me.tabNiere.Styles.Frozen.BackColor = Color.WhiteSmoke
                Me.tabNiere.Styles.Fixed.BackColor = Color.WhiteSmoke
            End If
            Me.tabNiere.BorderStyle = Border
            Me.tabNiere.Cols(0).Visible = True
            Me.tabNiere.Rows(0).Visible = True
            If alteWerte = True Then
                For y = 7 To Me.tabNiere.Cols.Count - 1
                    Me.tabNiere.Cols(y).Visible = True
                Next y
            End If
            Exit Sub
        End If
        doc.PrinterSettings = PrintDialog1.PrinterSettings

        ' Margins are in hundredths of an inch: 150 is 1.5 inches on the left and 200 is 2 inches
        ' top and bottom. The right margin keeps its default.
        Dim ps As PageSettings = doc.DefaultPageSettings
        ps.Landscape = False
        ps.Margins.Left = 150
        ps.Margins.Top = 200
        ps.Margins.Bottom = 200
        With Me.tabNiere
            .PrintParameters.FooterFont = New Font(tFont, tFSize, FontStyle.Regular)
            .PrintParameters.PrintPreviewDialog.Width = Me.Width
            .PrintParameters.PrintPreviewDialog.Height = Me.Height
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1
            ' PrintGrid fills {0} with the page number and {1} with the page count. The tab
            ' separates the account name from the page text in the footer.
            .PrintGrid("Nierenwerte", PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog, sLab, ueb & vbTab & "Seite {0} von {1}")

            'Hintergrund Farbe wieder von Weiss auf alte Farbe ändern
            If frmOptionen.optSwLabNi.Checked Then
                .Styles.Alternate.BackColor = Color.FromArgb(fr, fg, fb)
                .Styles.Frozen.BackColor = Color.WhiteSmoke
                .Styles.Fixed.BackColor = Color.WhiteSmoke
            End If
            'die ausgeblendeten Spalten wieder einblenden
            .BorderStyle = Border
            .Cols(0).Visible = True
            .Rows(0).Visible = True
        End With

        'alle alten Spalten wieder einblenden
        If alteWerte = True Then 'sollen alle Versionen wieder angezeigt werden
            'alle Spalten sichtbar setzen
            For y = 7 To Me.tabNiere.Cols.Count - 1
                Me.tabNiere.Cols(y).Visible = True
            Next y
        End If
    End Sub

    Private Sub btnLabInsertZeile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabInsertZeile.Click
        If Me.tabLabor.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es ist keine Zeile (Laborwert) ausgewählt!" & vbNewLine & "Auswahl Zeile über die Selektoren (Spalte ganz links in der Tabelle)")
            Exit Sub
        End If
        Dim i As Integer
        'Einfügen ab der Zeile 2
        If tabLabor.Row < 2 Then
            MessageBox.Show("Über Zeile 1kann keine Zeile eingefügt werden.", "Zeilen einfügen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        'Zeile einfügen
        i = tabLabor.Row
        ' Rows.Insert puts the new row at the cursor position and pushes the current row down.
        ' Rows 0 and 1 stay on top because a cursor row below 2 is refused above.
        Me.tabLabor.Rows.Insert(i)
        ' Column 1 is set True to mark the new row, as in btnNewRow_MouseClick.
        Me.tabLabor.SetData(i, 1, True)
        SaveLabor = True
    End Sub

    Private Sub btnNewRow_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNewRow.MouseClick
        ' Raising Rows.Count appends one empty row at the bottom, whose index is Rows.Count - 1.
        Me.tabLabor.Rows.Count = Me.tabLabor.Rows.Count + 1
        'Zeile markieren
        Me.tabLabor.SetData(Me.tabLabor.Rows.Count - 1, 1, True)
        SaveLabor = True
    End Sub

    Private Sub PrintSchwWeiReset()
        'ab der Zeile 4 und ab der Spalte 6
        Dim i As Integer = 0
        Dim j As Integer
        Dim Farb As CellRange
        Dim zsw As String = ""
        Try
            With tabLabor
                ' Only rows from 3 and columns from 6 are touched. Cells whose value is Nothing
                ' keep their style, and StyleNew gives every other cell its own style with black
                ' text.
                For i = 3 To .Rows.Count - 1 'ab Zeile 3
                    For j = 6 To .Cols.Count - 1 'ab Spalte 6
                        zsw = .GetData(i, j)
                        If Not IsNothing(zsw) Then 'alle Zellen an Farbe wechseln
                            Farb = .GetCellRange(i, j, i, j)
                            Farb.StyleNew.ForeColor = Color.Black
                        End If
                    Next j
                Next i
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        '# Ende schwarz drucken
    End Sub

    Private Sub mnuOldWertDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOldWertDel.Click
        'Frage und 'bestätigungsabfrage' ob Werte gelöscht werden sollen
        If Me.tabLabor.Cols.Count < 6 Then
            MessageBox.Show("Es sind keine alten Laborwerte zum löschen vorhanden!", "Alte Werte löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("Sollen die alten Laborwerte wirklich gelöscht werden?" & vbNewLine & _
                          "(Alternativ können Sie die Spalten mit den alten Werten auch nur ausblenden.)", "Alte Werte löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Only selected columns with index above 6 are removed, so the fixed columns and value
        ' column 6 always stay.
        For Each c As Column In Me.tabLabor.Cols.Selected
            If c.Index > 6 Then
                Me.tabLabor.Cols.Remove(c.Index)
            End If
        Next c
        ' SaveLabor is set even when no selected column qualified.
        SaveLabor = True
    End Sub

    Private Sub mnuOldWeDelNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOldWeDelNi.Click
        'Frage und Bestätigungsabfrage ob Werte gelöscht werden sollen
        'oder ausgeblendet
        If Me.tabNiere.Cols.Count < 6 Then
            MessageBox.Show("Es sind keine alten Laborwerte zum löschen vorhanden!", "Alte Werte löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("Sollen die alten Laborwerte wirklich gelöscht werden?" & vbNewLine & _
                          "(Alternativ können Sie die Spalten mit den alten Werten auch nur ausblenden.)", "Alte Werte löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Same rule as for tabLabor: columns up to index 6 are never removed.
        For Each c As Column In Me.tabNiere.Cols.Selected
            If c.Index > 6 Then
                Me.tabNiere.Cols.Remove(c.Index)
            End If
        Next c
        Me.SaveNiere = True
    End Sub

    Private Sub AuswRegister()
        ' Every tab button is hidden first, so only the buttons of the current register show. A
        ' register value outside 0 to 5 leaves all of them hidden.
        tlbPrint.Visible = False
        tlbDiagramm.Visible = False
        tlbHiLo.Visible = False
        tlbDiagrLab.Visible = False
        tlbPrintLaborWerte.Visible = False
        tlbPrintMediPlan.Visible = False
        tlbPrintNiere.Visible = False
        tlbDiagrNiere.Visible = False
        tlbPrintZucker.Visible = False
        tlbDiagrZucker.Visible = False
        tlbPrintDiab.Visible = False
        tlbDiagrHbA1c.Visible = False
        'Nicht verwendete Buttons unsichtbar
        Select Case register
            Case 0 'Blutdruck
                tlbPrint.Visible = True
                tlbDiagramm.Visible = True
                tlbHiLo.Visible = True
                'letzte Blutdruckwert ist aktuell
                'Aktuelle Ausgewählten Zeile (Datum oder Auswahlzeile)
                If Me.tabBlutdruck.Rows.Count > 3 Then
                    ' With more than three rows the cursor moves to the last row.
                    Me.tabBlutdruck.Row = Me.tabBlutdruck.Rows.Count - 1
                End If
            Case 1 'Laborwerte
                tlbPrintLaborWerte.Visible = True
                tlbDiagrLab.Visible = True
            Case 2 'Nierenwerte/EFR
                tlbPrintNiere.Visible = True
                tlbDiagrNiere.Visible = True
            Case 3 'Zuckerwerte
                tlbPrintZucker.Visible = True
                tlbDiagrZucker.Visible = True
            Case 4 'HbA1c-Werte
                tlbPrintDiab.Visible = True
                tlbDiagrHbA1c.Visible = True
            Case 5 ' Mediplan
                tlbPrintMediPlan.Visible = True
        End Select
    End Sub

    Private Sub mnuBmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBmi.Click
        LadeFormBmi()
    End Sub

    Private Sub mnuLoadDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadDok.Click
        'nachfragen ob Dok angezeigt werden soll
        'Find selected File
        DokHolenAusDatei()

        ' An empty newDok means no file was picked.
        If newDok = "" Then
            Exit Sub
        End If
        'Dialogfenster in dem Dokname ermittelt wird und welches zu Anzeigen ist
        Dim fddn As New frmDialogDokname
        fddn.ShowDialog()
        If fddn.DialogResult = DialogResult.Cancel Then
            Exit Sub
        End If
        'True wenn kein Name ausgewählt wurde
        If newDok = "" Then Exit Sub
        'Umbenennung und Kopie im Docs Verzeichnis
        GlobalModGiro.DokName += "_" & GlobalModGiro.DokDate
        'der Name ohne die Punkte trennen
        GlobalModGiro.DokName = (GlobalModGiro.DokName.Replace(".", ""))
        'Dateiobjecterweiterung holen zur Prog. Speicherung
        Dim sExt As String = My.Computer.FileSystem.GetFileInfo(newDok).Extension
        ' Dots are removed before the extension is appended, so only the extension keeps its dot:
        ' "a.b" becomes "ab_" plus DokDate plus ".pdf". Dots in DokDate are removed as well.
        GlobalModGiro.DokName += sExt

        'Benannte Datei verschieben in Docs
        If Not GlobalModGiro.PfadDokumente.EndsWith("\") Then GlobalModGiro.PfadDokumente += "\"
        FullPfadDok = GlobalModGiro.PfadDokumente & GlobalModGiro.DokName
        ' File.Copy keeps a file of the same name in the document folder and leaves the source
        ' file in place. Any copy error, that one too, ends up in the warning below.
        Try
            System.IO.File.Copy(newDok, FullPfadDok, False)

            'At this stage we can check the copied file exists and show it
            If My.Computer.FileSystem.FileExists(FullPfadDok) Then


                ' The question is asked only when the copied file exists.
                If MessageBox.Show("Soll das Dokument jetzt geöffnet werden? ", "Dokument anzeigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    If FullPfadDok <> "" Then
                        If My.Computer.FileSystem.FileExists(FullPfadDok) Then
                            If FullPfadDok <> "" Then
                                If My.Computer.FileSystem.FileExists(FullPfadDok) Then
                                    Try
                                        Dim IBA As New ModulBildAnzeigen
                                        IBA.StartEx(FullPfadDok)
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
            MessageBox.Show("Fehler beim kopieren von Datei " & newDok & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
