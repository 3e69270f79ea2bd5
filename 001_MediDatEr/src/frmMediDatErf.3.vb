' The main data-entry window sets itself up at startup and runs its first-show tasks once. Load
' restores the saved window geometry, loads options and prices, and creates the user's report
' folder. It then builds each grid (blood pressure, medication, kidney, lab, sugar) before filling
' it, and only when that grid's file exists. Afterwards it derives pick-list entries from the
' blood-pressure grid and selects the starting tab. Activated uses the shared akt flag so that the
' appointment search and the initial focus run only on the first activation.
Imports System.IO
Imports C1.Win.C1FlexGrid
Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Window height, left and top as read from FormInfo.dat by LadeFormInfo; the width goes into
    ''' w, which is not declared in this class.
    ''' </summary>
    Dim h As Integer
    Dim l As Integer
    Dim t As Integer
    Private Sub frmMediDatErf_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the window regains focus, so akt limits this block to the
        ' first activation.
        If akt = False Then
            akt = True
            ' The form is shown before the appointment search, so whatever that search displays
            ' appears over a visible main window.
            Me.Show()
            If termin Then
                SucheNachTerminen()
            End If
            ' Tab 0 keeps the focus on the value field; Load selects tabs 1 to 5 through register
            ' itself.
            If register = 0 Then
                txtObWert.Focus()
            End If
        End If
    End Sub

    Private Sub frmMediDatErf_FormClosing(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The message is only informational: End then terminates the whole application, so closing
        ' this window always quits the program instead of just hiding the form. ProgrammBeenden and
        ' the restart set oeffneHhb: they close the window themselves.
        If oeffneHhb Then Exit Sub
        MessageBox.Show("Beenden Sie das Programm über den Button [Programm beenden] in der Toolbar" & vbCrLf & "oder über Menü Datei  /  Programm benden!", "Fenter schließen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End
    End Sub

    Private Sub frmMediDatErf_Load(sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' xStart is True for the whole of Load and is reset on its last line.
        xStart = True
        If lw = 2 Then
            mnuCopyToUsb.Visible = False
        Else
            mnuCopyToUsb.Visible = True
        End If
        GlobalModGiro.LadeOptionen()
        LadeFormInfo()
        LadePreisMed()
        ' Builds the per-user report folder, for example PfadUser & "Berichte-" & nBenutzer, and
        ' adds a trailing backslash so that file names can be appended directly.
        PfadDokumente = PfadUser & "Berichte-" & nBenutzer
        If Not PfadDokumente.EndsWith("\") Then PfadDokumente &= "\"
        If Not Directory.Exists(PfadDokumente) Then
            Directory.CreateDirectory(PfadDokumente)
        End If
        Me.Text = PfadUser & " " & KontoName
        ' Each grid is set up before its load call, so the columns exist when the stored rows are
        ' read in. Min/max values are only computed when data was loaded.
        TabelleEinrichten()
        If My.Computer.FileSystem.FileExists(PfadTabelle) Then
            LadeTabelle()
            MinMaxErmittteln()
        End If
        frmOptionen.LadeOptPrintMed()
        ' nachts chooses between two medication layouts, and each layout has its own set-up and
        ' load pair.
        If nachts Then
            TabMediPlusNachtsEinr()
            LadeTabMedikPlusN()
        Else
            TabMediPlanEinrichten()
            If My.Computer.FileSystem.FileExists(PfadMedik) Then LadeTabMedik()
        End If
        TabNiereEinrichten()
        If My.Computer.FileSystem.FileExists(PfadNiere) Then LadeTabNierenWerte()
        TabLaborEinrichten()
        If My.Computer.FileSystem.FileExists(PfadTabBlutw) Then LadeTabLaborWerte()
        TabDiabLabUndZuckEinrichten()
        If My.Computer.FileSystem.FileExists(PfadTabZucker) Then LadeTabZucker()
        If My.Computer.FileSystem.FileExists(PfadTabHbA1c) Then LadePfadTabDiabetes()

        aktDate = Date.Now
        ' Round-tripping through the short date string removes the time of day, leaving today at
        ' midnight.
        aktDate = CDate(aktDate.ToShortDateString)
        AuswMo = aktDate.Month
        tabBlutdruck.Redraw = False
        For i = 0 To tabBlutdruck.Cols.Count - 1
            tabBlutdruck.Cols(i).AllowEditing = False
        Next
        tabBlutdruck.Redraw = True
        ' Data rows begin at index 2, as the loops below show, so the count must exceed 2 before
        ' the last row can be read. That row's column 6 pre-fills the weight field when it is
        ' positive.
        If tabBlutdruck.Rows.Count > 2 Then
            If tabBlutdruck.GetData(tabBlutdruck.Rows.Count - 1, 6) > 0 Then
                txtGewicht.Text = CStr(tabBlutdruck.GetData(tabBlutdruck.Rows.Count - 1, 6))
            End If
        End If
        With cboTageszeit
            Try
                tabBlutdruck.Redraw = False
                For i = 2 To tabBlutdruck.Rows.Count - 1
                    If tabBlutdruck.GetData(i, 7) <> "" Then
                        .Items.Add(tabBlutdruck.GetData(i, 7))
                    End If
                Next
                tabBlutdruck.Redraw = True
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Tageszeit")
            End Try
        End With
        ' Removes duplicates while keeping the first occurrence of each entry: "morgens, abends,
        ' morgens" becomes "morgens, abends".
        With cboTageszeit.Items
            ' copy all items from combo box to an array
            Dim aux(.Count - 1) As String
            .CopyTo(aux, 0)
            .Clear()
            ' copy distinct items to array and then re-add them to combo box
            For i As Integer = 0 To aux.Length() - 1
                If Not .Contains(aux(i)) Then
                    .Add(aux(i))
                End If
            Next
        End With
        ' The remarks list is rebuilt from column 8 in the same way as the time-of-day list is
        ' built from column 7.
        With cboAnmerkung
            Try
                .Items.Clear()
                tabBlutdruck.Redraw = False
                For i = 2 To tabBlutdruck.Rows.Count - 1
                    If tabBlutdruck.GetData(i, 8) <> "" Then
                        .Items.Add(tabBlutdruck.GetData(i, 8))
                    End If
                Next
                tabBlutdruck.Redraw = True
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Anmerkung")
            End Try
        End With
        With cboAnmerkung.Items
            ' copy all items from combo box to an array
            Dim aux(.Count - 1) As String
            .CopyTo(aux, 0)
            .Clear()
            ' copy distinct items to array and then re-add them to combo box
            For i As Integer = 0 To aux.Length() - 1
                If Not .Contains(aux(i)) Then
                    .Add(aux(i))
                End If
            Next
        End With
        ' The text editor allows up to 255 characters and is left-aligned, while the number editor
        ' allows 10 characters and is right-aligned.
        editorText.MaxLength = 255
        editorText.BorderStyle = BorderStyle.None
        editorText.TextAlign = HorizontalAlignment.Left

        editorZahl.MaxLength = 10
        editorZahl.BorderStyle = BorderStyle.None
        editorZahl.TextAlign = HorizontalAlignment.Right

        If register > 0 And register < 6 Then
            TabControl1.SelectTab(register)
        End If

        AuswRegister()

        frmOptionen.LadeOptPrintBlutd()
        frmOptionen.LadeOptPrintLab()
        Dim pfad As String = My.Application.Info.DirectoryPath
        If Not pfad.EndsWith("\") Then pfad &= "\"
        ' The co-payment toolbar button appears only when the calculator program is installed in a
        ' subfolder of the application directory.
        If My.Computer.FileSystem.FileExists(pfad & "Zuzahlungsrechner\Zuzahlungsrechner.exe") Then
            tlbZuz.Visible = True
        End If
        LadeNormBltdrk()
        xStart = False
    End Sub

    ''' <summary>
    ''' Adds the current row's time-of-day value to the combo box, then repeats the same
    ''' order-keeping duplicate removal used in Load.
    ''' </summary>
    Private Sub CboAktualisieren()
        If tabBlutdruck.GetData(tabBlutdruck.Row, 7) <> "" Then
            cboTageszeit.Items.Add(tabBlutdruck.GetData(tabBlutdruck.Row, 7))
        End If
        With cboTageszeit.Items
            ' copy all items from combo box to an array
            Dim aux(.Count - 1) As String
            .CopyTo(aux, 0)
            .Clear()
            ' copy distinct items to array and then re-add them to combo box
            Dim i As Integer = 0
            For i = 0 To aux.Length() - 1
                If Not .Contains(aux(i)) Then
                    .Add(aux(i))
                End If
            Next
        End With

    End Sub

    Private Sub LadeFormInfo()
        pFormInfo = PfadUser & "FormInfo.dat"

        Dim fhFormInfo As Integer
        Try
            If My.Computer.FileSystem.FileExists(pFormInfo) Then
                fhFormInfo = FreeFile()
                FileOpen(fhFormInfo, pFormInfo, OpenMode.Input)
                ' Values are read in the order width, height, top, left, and the file must keep
                ' that order.
                Input(fhFormInfo, w)
                Input(fhFormInfo, h)
                Input(fhFormInfo, t)
                Input(fhFormInfo, l)
                FileClose(fhFormInfo)
                Dim ScreenX As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                Dim ScreenY As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                ' A negative position or one within 300 pixels of the primary screen's right or
                ' bottom edge resets to 0. For example, on a screen 1080 pixels high, a top of 900
                ' exceeds 780 and becomes 0.
                If t < 0 Then t = 0
                If l < 0 Then l = 0
                If t > ScreenY - 300 Then t = 0
                If l > ScreenX - 300 Then l = 0

                ' The window is never restored smaller than 900 by 700.
                If w < 900 Then w = 900
                If h < 700 Then h = 700
                Me.Width = w
                Me.Height = h
                Me.Top = t
                Me.Left = l
            End If
        Catch ex As Exception
            ' Closes the handle on failure too, so a file opened before the error does not stay
            ' locked.
            FileClose(fhFormInfo)
            MessageBox.Show("Fehler bei Erstellung von FormInfo.dat")
        End Try
    End Sub

End Class
