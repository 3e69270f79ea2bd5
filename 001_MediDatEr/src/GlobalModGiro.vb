''' <summary>
''' MediDatEr's own part of the module GlobalModGiro: the globals the forms hand to each other and
''' the procedures only this program uses. The part both programs share (paths, font and grid
''' options, Links, SystemFontExists, BenutzerSichern, CreateShortcut) is GlobalModGiro.Gemeinsam.vb
''' in 002_Zuzahlungsrechner/src.
''' </summary>
Partial Module GlobalModGiro

#Region "Benutzer und Pfade"
    ' frmAnlegen sets the paths of the chosen user's tables; btnStart rebuilds them from KontoName.
    Public PfadDatBank As String = ""
    Public PfadTabelle As String = ""
    Public PfadTabBlutw As String = ""
    Public PfadNiere As String = ""
    Public PfadMedik As String = ""
    Public PfadMedikPlus As String = ""
    Public PfadTabDiabetes As String = ""
    Public PfadTabZucker As String = ""
    Public PfadTabHbA1c As String = ""
    ''' <summary>Name of the opened user (lblBenutzer), part of the Termine and Gewicht file names.</summary>
    Public nBenutzer As String = ""
    ''' <summary>New name typed in frmUmbenennen.</summary>
    Public nameUmb As String = ""
    ''' <summary>Drive root of the program folder and its drive type (2 = Removable).</summary>
    Public pDrive As String = ""
    Public lw As System.IO.DriveType
    Public auswIndex As Integer
    ' Profile of the user (.vrm): height in cm, age in years, "M"/"W", birthday as short date text.
    Public xGroesse As Integer
    Public xAlter As Integer
    Public DuGe As Integer
    Public Geschlecht As String = ""
    Public gebTag As String = ""
#End Region

#Region "Optionen"
    ''' <summary>Medication plan with the column "nachts" (tabMedikPlusN).</summary>
    Public nachts As Boolean
    ''' <summary>Tab of TabControl1 shown at start (0 to 5), the one last used.</summary>
    Public register As Integer
    ''' <summary>Look for today's appointments at start.</summary>
    Public termin As Boolean
    ''' <summary>Print the blood pressure and sugar tables black on white.</summary>
    Public SwBlutdr As Boolean
    ''' <summary>Show the columns Bolus, Basal and BE of the sugar table.</summary>
    Public InsBE As Boolean
#End Region

#Region "Filter und Dialoge"
    Public FilterJahr As String = ""
    Public AuswMo As Integer
    Public AuswMonat As Boolean
    Public FiMo As Integer
    Public FiMonat As String = ""
    Public FiAnm As String = ""
    ''' <summary>Set by Dialog2: True = thin the chart to about 40 points, False = take all.</summary>
    Public Ausw As Boolean
    ' Filter form: preset (abDate, bisDate, nWert, abWert) and result (VonDt, BisDt, nWert, abWert).
    Public abDate As Date
    Public bisDate As Date
    Public VonDt As Date
    Public BisDt As Date
    Public nWert As Double
    Public abWert As Double
    ''' <summary>Set by frmImportKunden when rows were added to tabBlutdruck.</summary>
    Public impDat As Boolean
#End Region

#Region "Diagramme"
    Public Anz As Integer
    Public AnzMessw As Integer
    Public duO As Double
    Public duU As Double
    Public duP As Double
    Public duUAusw As Double
    Public minO As Double
    Public minU As Double
    Public minP As Double
    Public minG As Double
    Public maxG As Double
    Public maxO As Double
    Public max As Double
    Public minWertA As Double
    Public dWertA As Double
    Public uW As Double
    Public oW As Double
    Public optBltdrO As Double
    Public tAuswLab As String = ""
    Public eAuswLab As String = ""
    Public rAuswLab As Integer
    Public rAuswNiere As Integer
    Public DiagrNiere As Boolean
    Public diagrDiab As Boolean
    Public onlyAusw As Boolean
    Public OnlyGew As Boolean
    Public AbwAnz As Boolean
    Public AbwAnzNi As Boolean
    Public gewForm As frmGewicht
#End Region

    ''' <summary>
    ''' Age in whole years on today's date.
    ''' </summary>
    Public Function ExactAge(ByVal birthday As Date) As Integer
        Dim heute As Date = Date.Today
        Dim alter As Integer = heute.Year - birthday.Year
        ' Before this year's birthday the last year is not complete yet.
        If birthday.Date.AddYears(alter) > heute Then alter -= 1
        Return alter
    End Function

    ''' <summary>
    ''' KeyPress filter for number and date boxes: digits, Backspace and Enter pass; a minus only
    ''' at the start (bAllowNegative); with bAllowDecimal one comma and the point (frmAnlegen's
    ''' birthday box takes "dd.mm.yyyy" and turns commas into points when it loses focus).
    ''' </summary>
    Public Sub Check_NumericKey(ByVal sender As TextBox, ByVal e As KeyPressEventArgs, Optional ByVal bAllowDecimal As Boolean = True, Optional ByVal bAllowNegative As Boolean = True)
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back, ControlChars.Cr
            Case "-"c
                e.Handled = Not (bAllowNegative AndAlso (sender.SelectionStart = 0 OrElse sender.SelectionLength = sender.TextLength))
            Case ","c
                e.Handled = Not bAllowDecimal OrElse sender.Text.Contains(",")
            Case "."c
                e.Handled = Not bAllowDecimal
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Reads the option globals from PfadUser\Optionen.dat; without the file the defaults stay.
    ''' </summary>
    Public Sub LadeOptionen()
        tFont = "Microsoft Sans Serif" : tFSize = 9 : tFBold = False
        fr = Color.AliceBlue.R : fg = Color.AliceBlue.G : fb = Color.AliceBlue.B
        Border = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Linien = C1.Win.C1FlexGrid.BorderStyleEnum.Flat
        nachts = False : register = 0 : termin = True : SwBlutdr = False : InsBE = False
        Dim datei As String = PfadUser & "Optionen.dat"
        If Not My.Computer.FileSystem.FileExists(datei) Then Exit Sub
        Dim i As Integer = FreeFile()
        Try
            FileOpen(i, datei, OpenMode.Input)
            Input(i, tFont) : Input(i, tFSize) : Input(i, tFBold)
            Input(i, fr) : Input(i, fg) : Input(i, fb)
            Input(i, Border) : Input(i, Linien)
            Input(i, nachts) : Input(i, register) : Input(i, termin) : Input(i, SwBlutdr) : Input(i, InsBE)
            FileClose(i)
        Catch ex As Exception
            FileClose(i)
            MessageBox.Show("Fehler beim Lesen der Datei " & datei, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the option globals to PfadUser\Optionen.dat in the order LadeOptionen reads them.
    ''' </summary>
    Public Sub SaveOptionen()
        Dim datei As String = PfadUser & "Optionen.dat"
        Dim i As Integer = FreeFile()
        Try
            FileOpen(i, datei, OpenMode.Output)
            WriteLine(i, tFont, tFSize, tFBold, fr, fg, fb, Border, Linien, nachts, register, termin, SwBlutdr, InsBE)
            FileClose(i)
        Catch ex As Exception
            FileClose(i)
            MessageBox.Show("Fehler beim Schreiben der Datei " & datei & " " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Module
