''' <summary>
''' Zuzahlungsrechner's own part of GlobalModGiro: paths, person data and flags shared by its
''' forms, and the files DatenBenutzer.vrz and Optionen.dat. The part both programs use is in
''' GlobalModGiro.Gemeinsam.vb.
''' </summary>
Partial Module GlobalModGiro

    ' Files and folders of the open person (PfadBenutzer = PfadKonten & KontoName & "\").
    Public PfadBenutzer As String = ""
    Public PfadDatenBenutzer As String = ""
    Public PfadPersonen As String = ""
    Public PfadTabelleZuz As String = ""
    ' Year table chosen in frmOpenZuz; AbbrJahr is True when it was cancelled.
    Public NameZuz As String = ""
    Public AbbrJahr As Boolean

    ' Person (account holder or the spouse/child being added) and insurer.
    Public nam As String = "", stra As String = "", ort As String = "", tel As String = ""
    Public kk As String = "", kkstr As String = "", kkort As String = ""
    Public versnr As String = "", status As String = "", frei As String = ""
    Public eink1 As String = "", eink2 As String = "", eink3 As String = "", eink4 As String = "", eink5 As String = ""
    Public brutto As String = ""
    Public sozial, chronk, ehep As Boolean
    Public kind As Short
    ' ALG II base for a year (monthly rate x 12), set by frmDialog.
    Public algII As Double
    ' Allowances for the spouse and per child (Freibetraege.dat).
    Public freibtrE, freibtrK As Double
    ' Bank data (Bank.dat).
    Public bnknam As String = "", iban As String = "", bic As String = "", bnkort As String = ""

    ' Alternate row colour of the persons table (option).
    Public lr, lg, lb As Integer

    ' Flags between the forms.
    Public newBenutzer, NeuerBenutzer, NeuAnl, Beenden, BenDel As Boolean

    ''' <summary>
    ''' Writes the person's data to PfadDatenBenutzer in the order LadeBenutzer (frmZuz) reads it.
    ''' </summary>
    Public Sub SaveBenutzer()
        Dim i As Integer = FreeFile()
        Try
            FileOpen(i, PfadDatenBenutzer, OpenMode.Output)
            WriteLine(i, nam, stra, ort, tel, kk, kkstr, kkort, sozial, chronk, ehep, frei, kind, algII)
            FileClose(i)
        Catch ex As Exception
            FileClose(i)
            MessageBox.Show("Fehler beim Schreiben der Datei " & PfadDatenBenutzer & " " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the table options from PfadUser\Optionen.dat; without the file the standard look
    ''' (as btnStandard sets it) stays.
    ''' </summary>
    Public Sub LadeOptionen()
        tFont = "Microsoft Sans Serif" : tFSize = 9 : tFBold = False
        fr = Color.LightYellow.R : fg = Color.LightYellow.G : fb = Color.LightYellow.B
        lr = Color.Honeydew.R : lg = Color.Honeydew.G : lb = Color.Honeydew.B
        Border = 0 : Linien = 1
        Dim datei As String = PfadUser & "Optionen.dat"
        If Not My.Computer.FileSystem.FileExists(datei) Then Exit Sub
        Dim i As Integer = FreeFile()
        Try
            FileOpen(i, datei, OpenMode.Input)
            Input(i, tFont) : Input(i, tFSize) : Input(i, tFBold)
            Input(i, fr) : Input(i, fg) : Input(i, fb)
            Input(i, lr) : Input(i, lg) : Input(i, lb)
            Input(i, Border) : Input(i, Linien)
            FileClose(i)
        Catch ex As Exception
            FileClose(i)
            MessageBox.Show("Fehler beim Lesen der Datei " & datei, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>Writes the table options to PfadUser\Optionen.dat.</summary>
    Public Sub SaveOptionen()
        Dim datei As String = PfadUser & "Optionen.dat"
        Dim i As Integer = FreeFile()
        Try
            FileOpen(i, datei, OpenMode.Output)
            WriteLine(i, tFont, tFSize, tFBold, fr, fg, fb, lr, lg, lb, Border, Linien)
            FileClose(i)
        Catch ex As Exception
            FileClose(i)
            MessageBox.Show("Fehler beim Schreiben der Datei " & datei & " " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Module
