<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEhepartner
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblBrutto = New System.Windows.Forms.Label()
        Me.txtEink5 = New System.Windows.Forms.TextBox()
        Me.txtEink4 = New System.Windows.Forms.TextBox()
        Me.txtEink3 = New System.Windows.Forms.TextBox()
        Me.txtEink2 = New System.Windows.Forms.TextBox()
        Me.txtEink1 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtGebTag = New System.Windows.Forms.MaskedTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtVersNr = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtKk = New System.Windows.Forms.TextBox()
        Me.btnWeiter = New System.Windows.Forms.Button()
        Me.btnAbbruch = New System.Windows.Forms.Button()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblKontoname = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Panel2.Location = New System.Drawing.Point(404, 179)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(477, 161)
        Me.Panel2.TabIndex = 249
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
        Me.txtEink5.TabIndex = 247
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
        Me.txtEink4.TabIndex = 246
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
        Me.txtEink3.TabIndex = 245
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
        Me.txtEink2.TabIndex = 244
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
        Me.txtEink1.TabIndex = 243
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
        'txtGebTag
        '
        Me.txtGebTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGebTag.Location = New System.Drawing.Point(144, 417)
        Me.txtGebTag.Mask = "00/00/0000"
        Me.txtGebTag.Name = "txtGebTag"
        Me.txtGebTag.Size = New System.Drawing.Size(74, 21)
        Me.txtGebTag.TabIndex = 238
        Me.txtGebTag.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.txtGebTag.ValidatingType = GetType(Date)
        Me.txtGebTag.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 417)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 18)
        Me.Label20.TabIndex = 237
        Me.Label20.Text = "&Geburtsdatum:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 308)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 18)
        Me.Label18.TabIndex = 241
        Me.Label18.Text = "&Versicherungs.- Nr.:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVersNr
        '
        Me.txtVersNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersNr.Location = New System.Drawing.Point(139, 308)
        Me.txtVersNr.Name = "txtVersNr"
        Me.txtVersNr.Size = New System.Drawing.Size(238, 21)
        Me.txtVersNr.TabIndex = 242
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(136, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(241, 18)
        Me.Label13.TabIndex = 246
        Me.Label13.Text = "Eingabe Ehepartner / Kinder"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 278)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 18)
        Me.Label10.TabIndex = 239
        Me.Label10.Text = "Krankenkasse:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKk
        '
        Me.txtKk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKk.Location = New System.Drawing.Point(139, 278)
        Me.txtKk.Name = "txtKk"
        Me.txtKk.Size = New System.Drawing.Size(238, 21)
        Me.txtKk.TabIndex = 240
        '
        'btnWeiter
        '
        Me.btnWeiter.Enabled = False
        Me.btnWeiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeiter.Location = New System.Drawing.Point(697, 524)
        Me.btnWeiter.Name = "btnWeiter"
        Me.btnWeiter.Size = New System.Drawing.Size(184, 33)
        Me.btnWeiter.TabIndex = 248
        Me.btnWeiter.Text = "&Weiter"
        Me.btnWeiter.UseVisualStyleBackColor = True
        '
        'btnAbbruch
        '
        Me.btnAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbruch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbbruch.Location = New System.Drawing.Point(11, 524)
        Me.btnAbbruch.Name = "btnAbbruch"
        Me.btnAbbruch.Size = New System.Drawing.Size(82, 36)
        Me.btnAbbruch.TabIndex = 249
        Me.btnAbbruch.Text = "Abbrechen"
        Me.btnAbbruch.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(139, 206)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(238, 21)
        Me.txtName.TabIndex = 236
        '
        'lblKontoname
        '
        Me.lblKontoname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKontoname.Location = New System.Drawing.Point(3, 206)
        Me.lblKontoname.Name = "lblKontoname"
        Me.lblKontoname.Size = New System.Drawing.Size(130, 18)
        Me.lblKontoname.TabIndex = 235
        Me.lblKontoname.Text = "* &Vor-  Nachname"
        Me.lblKontoname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(136, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(731, 79)
        Me.Label1.TabIndex = 250
        '
        'cboStatus
        '
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Ehepartner", "Kind", "Mitglied"})
        Me.cboStatus.Location = New System.Drawing.Point(137, 161)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(239, 21)
        Me.cboStatus.TabIndex = 251
        Me.cboStatus.Text = "Ehepartner"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateGray
        Me.Label2.Location = New System.Drawing.Point(12, 485)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(241, 18)
        Me.Label2.TabIndex = 252
        Me.Label2.Text = "* Eingabe erforderlich"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmEhepartner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 574)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtGebTag)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtVersNr)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtKk)
        Me.Controls.Add(Me.btnWeiter)
        Me.Controls.Add(Me.btnAbbruch)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblKontoname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEhepartner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ehepartner hinzufügen"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblBrutto As System.Windows.Forms.Label
    Public WithEvents txtEink5 As System.Windows.Forms.TextBox
    Public WithEvents txtEink4 As System.Windows.Forms.TextBox
    Public WithEvents txtEink3 As System.Windows.Forms.TextBox
    Public WithEvents txtEink2 As System.Windows.Forms.TextBox
    Public WithEvents txtEink1 As System.Windows.Forms.TextBox
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtGebTag As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtVersNr As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtKk As System.Windows.Forms.TextBox
    Friend WithEvents btnWeiter As System.Windows.Forms.Button
    Friend WithEvents btnAbbruch As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblKontoname As System.Windows.Forms.Label
    Protected Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Protected Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
