<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnlegen
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnlegen))
        Me.lblKontoname = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.btnAbbruch = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnWeiter = New System.Windows.Forms.Button
        Me.txtStr = New System.Windows.Forms.TextBox
        Me.txtOrt = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBank = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtIban = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBic = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBankOrt = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtKk = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtKkStr = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtKkOrt = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblKinder = New System.Windows.Forms.Label
        Me.lstKinder = New System.Windows.Forms.NumericUpDown
        Me.chkAllein = New System.Windows.Forms.CheckBox
        Me.chkEhep = New System.Windows.Forms.CheckBox
        Me.chkChronKrank = New System.Windows.Forms.CheckBox
        Me.chkSozial = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtVersNr = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtJahr = New System.Windows.Forms.MaskedTextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblBrutto = New System.Windows.Forms.Label
        Me.txtEink5 = New System.Windows.Forms.TextBox
        Me.txtEink4 = New System.Windows.Forms.TextBox
        Me.txtEink3 = New System.Windows.Forms.TextBox
        Me.txtEink2 = New System.Windows.Forms.TextBox
        Me.txtEink1 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.tabPersonen = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.lstKinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.tabPersonen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblKontoname
        '
        Me.lblKontoname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKontoname.Location = New System.Drawing.Point(4, 32)
        Me.lblKontoname.Name = "lblKontoname"
        Me.lblKontoname.Size = New System.Drawing.Size(130, 18)
        Me.lblKontoname.TabIndex = 0
        Me.lblKontoname.Text = "* &Vor-  Nachname"
        Me.lblKontoname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(140, 32)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(238, 21)
        Me.txtName.TabIndex = 1
        '
        'btnAbbruch
        '
        Me.btnAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbruch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbbruch.Location = New System.Drawing.Point(12, 541)
        Me.btnAbbruch.Name = "btnAbbruch"
        Me.btnAbbruch.Size = New System.Drawing.Size(82, 24)
        Me.btnAbbruch.TabIndex = 35
        Me.btnAbbruch.Text = "Abbrechen"
        Me.btnAbbruch.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(407, 427)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(474, 79)
        Me.Label1.TabIndex = 160
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'btnWeiter
        '
        Me.btnWeiter.Enabled = False
        Me.btnWeiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeiter.Location = New System.Drawing.Point(698, 529)
        Me.btnWeiter.Name = "btnWeiter"
        Me.btnWeiter.Size = New System.Drawing.Size(184, 33)
        Me.btnWeiter.TabIndex = 34
        Me.btnWeiter.Text = "&Weiter"
        Me.btnWeiter.UseVisualStyleBackColor = True
        '
        'txtStr
        '
        Me.txtStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStr.Location = New System.Drawing.Point(140, 62)
        Me.txtStr.Name = "txtStr"
        Me.txtStr.Size = New System.Drawing.Size(238, 21)
        Me.txtStr.TabIndex = 4
        '
        'txtOrt
        '
        Me.txtOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrt.Location = New System.Drawing.Point(140, 92)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(238, 21)
        Me.txtOrt.TabIndex = 6
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(140, 122)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(238, 21)
        Me.txtTel.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "* &Strasse Nr.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "* &PLZ + Ort:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 18)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "&Telefon-Nr.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 384)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 18)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Name  &Bank:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBank
        '
        Me.txtBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBank.Location = New System.Drawing.Point(140, 384)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(238, 21)
        Me.txtBank.TabIndex = 22
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 414)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 18)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "&IBAN:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIban
        '
        Me.txtIban.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIban.Location = New System.Drawing.Point(140, 414)
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Size = New System.Drawing.Size(238, 21)
        Me.txtIban.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 444)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 18)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "BI&C:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBic
        '
        Me.txtBic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBic.Location = New System.Drawing.Point(140, 444)
        Me.txtBic.Name = "txtBic"
        Me.txtBic.Size = New System.Drawing.Size(238, 21)
        Me.txtBic.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 474)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 18)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "PLZ / Ort (Bank)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankOrt
        '
        Me.txtBankOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankOrt.Location = New System.Drawing.Point(140, 474)
        Me.txtBankOrt.Name = "txtBankOrt"
        Me.txtBankOrt.Size = New System.Drawing.Size(238, 21)
        Me.txtBankOrt.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 182)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 18)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "* Krankenkasse:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKk
        '
        Me.txtKk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKk.Location = New System.Drawing.Point(140, 182)
        Me.txtKk.Name = "txtKk"
        Me.txtKk.Size = New System.Drawing.Size(238, 21)
        Me.txtKk.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 292)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 18)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "* Strasse &Nr.:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKkStr
        '
        Me.txtKkStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKkStr.Location = New System.Drawing.Point(140, 292)
        Me.txtKkStr.Name = "txtKkStr"
        Me.txtKkStr.Size = New System.Drawing.Size(238, 21)
        Me.txtKkStr.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 322)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 18)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "* PLZ &Ort:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKkOrt
        '
        Me.txtKkOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKkOrt.Location = New System.Drawing.Point(140, 322)
        Me.txtKkOrt.Name = "txtKkOrt"
        Me.txtKkOrt.Size = New System.Drawing.Size(238, 21)
        Me.txtKkOrt.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(137, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(241, 18)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Eingabe Benutzer (Versicherter)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(148, 271)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(230, 18)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Anschrift Krankenkasse (Für Antrag)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(137, 363)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(241, 18)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "Bankdaten (spätere Eingabe möglich)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(453, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(419, 18)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "Wählen Sie die Checkboxen aus,  deren Fragen auf Sie zutreffen."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Panel1.Controls.Add(Me.lblKinder)
        Me.Panel1.Controls.Add(Me.lstKinder)
        Me.Panel1.Controls.Add(Me.chkAllein)
        Me.Panel1.Controls.Add(Me.chkEhep)
        Me.Panel1.Controls.Add(Me.chkChronKrank)
        Me.Panel1.Controls.Add(Me.chkSozial)
        Me.Panel1.Location = New System.Drawing.Point(405, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 216)
        Me.Panel1.TabIndex = 195
        '
        'lblKinder
        '
        Me.lblKinder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKinder.Location = New System.Drawing.Point(47, 179)
        Me.lblKinder.Name = "lblKinder"
        Me.lblKinder.Size = New System.Drawing.Size(288, 18)
        Me.lblKinder.TabIndex = 41
        Me.lblKinder.Text = "Anzahl mitversicherte Kinder im Haushalt?"
        Me.lblKinder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstKinder
        '
        Me.lstKinder.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstKinder.Location = New System.Drawing.Point(5, 177)
        Me.lstKinder.Name = "lstKinder"
        Me.lstKinder.Size = New System.Drawing.Size(36, 24)
        Me.lstKinder.TabIndex = 40
        '
        'chkAllein
        '
        Me.chkAllein.BackColor = System.Drawing.Color.Transparent
        Me.chkAllein.Location = New System.Drawing.Point(5, 146)
        Me.chkAllein.Name = "chkAllein"
        Me.chkAllein.Size = New System.Drawing.Size(416, 30)
        Me.chkAllein.TabIndex = 39
        Me.chkAllein.Text = "Sind Sie Alleinerziehende/r ?"
        Me.chkAllein.UseVisualStyleBackColor = False
        Me.chkAllein.Visible = False
        '
        'chkEhep
        '
        Me.chkEhep.BackColor = System.Drawing.Color.Transparent
        Me.chkEhep.Location = New System.Drawing.Point(5, 120)
        Me.chkEhep.Name = "chkEhep"
        Me.chkEhep.Size = New System.Drawing.Size(416, 30)
        Me.chkEhep.TabIndex = 38
        Me.chkEhep.Text = "Lebt ein Ehepartner mit im Haushalt?"
        Me.chkEhep.UseVisualStyleBackColor = False
        '
        'chkChronKrank
        '
        Me.chkChronKrank.BackColor = System.Drawing.Color.Transparent
        Me.chkChronKrank.Location = New System.Drawing.Point(5, 8)
        Me.chkChronKrank.Name = "chkChronKrank"
        Me.chkChronKrank.Size = New System.Drawing.Size(416, 30)
        Me.chkChronKrank.TabIndex = 36
        Me.chkChronKrank.Text = "Hat Ihr Arzt eine chronische Krankheit bestätigt?"
        Me.chkChronKrank.UseVisualStyleBackColor = False
        '
        'chkSozial
        '
        Me.chkSozial.BackColor = System.Drawing.Color.Transparent
        Me.chkSozial.Location = New System.Drawing.Point(5, 36)
        Me.chkSozial.Name = "chkSozial"
        Me.chkSozial.Size = New System.Drawing.Size(416, 78)
        Me.chkSozial.TabIndex = 37
        Me.chkSozial.Text = "Sozalhilfe ALLG II"
        Me.chkSozial.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 212)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 18)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "* &Versicherungs.- Nr.:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVersNr
        '
        Me.txtVersNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersNr.Location = New System.Drawing.Point(140, 212)
        Me.txtVersNr.Name = "txtVersNr"
        Me.txtVersNr.Size = New System.Drawing.Size(238, 21)
        Me.txtVersNr.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(100, 547)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 18)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "&Jahr"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'txtJahr
        '
        Me.txtJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJahr.Location = New System.Drawing.Point(236, 546)
        Me.txtJahr.Mask = "0000"
        Me.txtJahr.Name = "txtJahr"
        Me.txtJahr.Size = New System.Drawing.Size(53, 21)
        Me.txtJahr.TabIndex = 10
        Me.txtJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJahr.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.txtJahr.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MintCream
        Me.Panel2.Controls.Add(Me.lblBrutto)
        Me.Panel2.Controls.Add(Me.txtEink5)
        Me.Panel2.Controls.Add(Me.txtEink4)
        Me.Panel2.Controls.Add(Me.txtEink3)
        Me.Panel2.Controls.Add(Me.txtEink2)
        Me.Panel2.Controls.Add(Me.txtEink1)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Location = New System.Drawing.Point(405, 255)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(477, 161)
        Me.Panel2.TabIndex = 234
        '
        'lblBrutto
        '
        Me.lblBrutto.Location = New System.Drawing.Point(341, 128)
        Me.lblBrutto.Name = "lblBrutto"
        Me.lblBrutto.Size = New System.Drawing.Size(122, 15)
        Me.lblBrutto.TabIndex = 48
        Me.lblBrutto.Text = "0"
        Me.lblBrutto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEink5
        '
        Me.txtEink5.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink5.Location = New System.Drawing.Point(341, 99)
        Me.txtEink5.MaxLength = 100
        Me.txtEink5.Name = "txtEink5"
        Me.txtEink5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink5.Size = New System.Drawing.Size(122, 20)
        Me.txtEink5.TabIndex = 33
        Me.txtEink5.Text = " 0"
        Me.txtEink5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink4
        '
        Me.txtEink4.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink4.Location = New System.Drawing.Point(341, 76)
        Me.txtEink4.MaxLength = 100
        Me.txtEink4.Name = "txtEink4"
        Me.txtEink4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink4.Size = New System.Drawing.Size(122, 20)
        Me.txtEink4.TabIndex = 32
        Me.txtEink4.Text = " 0"
        Me.txtEink4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink3
        '
        Me.txtEink3.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink3.Location = New System.Drawing.Point(341, 53)
        Me.txtEink3.MaxLength = 100
        Me.txtEink3.Name = "txtEink3"
        Me.txtEink3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink3.Size = New System.Drawing.Size(122, 20)
        Me.txtEink3.TabIndex = 31
        Me.txtEink3.Text = " 0"
        Me.txtEink3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink2
        '
        Me.txtEink2.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink2.Location = New System.Drawing.Point(341, 30)
        Me.txtEink2.MaxLength = 100
        Me.txtEink2.Name = "txtEink2"
        Me.txtEink2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink2.Size = New System.Drawing.Size(122, 20)
        Me.txtEink2.TabIndex = 30
        Me.txtEink2.Text = " 0"
        Me.txtEink2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink1
        '
        Me.txtEink1.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink1.Location = New System.Drawing.Point(341, 7)
        Me.txtEink1.MaxLength = 100
        Me.txtEink1.Name = "txtEink1"
        Me.txtEink1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink1.Size = New System.Drawing.Size(122, 20)
        Me.txtEink1.TabIndex = 29
        Me.txtEink1.Text = " 0"
        Me.txtEink1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.MintCream
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(3, 119)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(314, 30)
        Me.Label57.TabIndex = 47
        Me.Label57.Text = "Summe Brutto"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.MintCream
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(3, 96)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(314, 23)
        Me.Label56.TabIndex = 46
        Me.Label56.Text = "Arbeitslosengeld"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.MintCream
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(3, 73)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(314, 23)
        Me.Label55.TabIndex = 45
        Me.Label55.Text = "Mieteinnahmen"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MintCream
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(314, 23)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Einkommen aus Selbständiger Tätigkeit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.MintCream
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(3, 27)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(314, 23)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Renten, Pensionen, Betriebsrenten"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.MintCream
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(3, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(314, 23)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Jahres Brutto - Einkommen ( Lohn, Gehalt) laut Lohnsteuerkarte"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabPersonen
        '
        Me.tabPersonen.AllowDelete = True
        Me.tabPersonen.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabPersonen.AllowEditing = False
        Me.tabPersonen.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabPersonen.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabPersonen.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabPersonen.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.tabPersonen.ColumnInfo = resources.GetString("tabPersonen.ColumnInfo")
        Me.tabPersonen.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabPersonen.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabPersonen.Location = New System.Drawing.Point(390, 512)
        Me.tabPersonen.Name = "tabPersonen"
        Me.tabPersonen.Rows.Count = 1
        Me.tabPersonen.Rows.DefaultSize = 18
        Me.tabPersonen.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.tabPersonen.Size = New System.Drawing.Size(284, 53)
        Me.tabPersonen.StyleInfo = resources.GetString("tabPersonen.StyleInfo")
        Me.tabPersonen.TabIndex = 235
        Me.tabPersonen.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SlateGray
        Me.Label19.Location = New System.Drawing.Point(9, 512)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(171, 18)
        Me.Label19.TabIndex = 253
        Me.Label19.Text = "* Eingabe erforderlich"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmAnlegen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 574)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.tabPersonen)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtJahr)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtVersNr)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtKkOrt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtKkStr)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtKk)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtBankOrt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtBic)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtIban)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtBank)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.txtOrt)
        Me.Controls.Add(Me.txtStr)
        Me.Controls.Add(Me.btnWeiter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAbbruch)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblKontoname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnlegen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Benutzer anlegen"
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstKinder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.tabPersonen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKontoname As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnAbbruch As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnWeiter As System.Windows.Forms.Button
    Friend WithEvents txtStr As System.Windows.Forms.TextBox
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBank As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIban As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBic As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBankOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtKk As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtKkStr As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKkOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblKinder As System.Windows.Forms.Label
    Friend WithEvents lstKinder As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAllein As System.Windows.Forms.CheckBox
    Friend WithEvents chkEhep As System.Windows.Forms.CheckBox
    Friend WithEvents chkChronKrank As System.Windows.Forms.CheckBox
    Friend WithEvents chkSozial As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtVersNr As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtJahr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents txtEink5 As System.Windows.Forms.TextBox
    Public WithEvents txtEink4 As System.Windows.Forms.TextBox
    Public WithEvents txtEink3 As System.Windows.Forms.TextBox
    Public WithEvents txtEink2 As System.Windows.Forms.TextBox
    Public WithEvents txtEink1 As System.Windows.Forms.TextBox
    Friend WithEvents lblBrutto As System.Windows.Forms.Label
    Friend WithEvents tabPersonen As C1.Win.C1FlexGrid.C1FlexGrid
    Protected Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
