<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnlegen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnlegen))
        Me.lblKontoname = New System.Windows.Forms.Label()
        Me.txtNewBenutzer = New System.Windows.Forms.TextBox()
        Me.btnAbbruch = New System.Windows.Forms.Button()
        Me.lstKto = New System.Windows.Forms.ListBox()
        Me.btnSaveNewKonto = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAlter = New System.Windows.Forms.Label()
        Me.txtGebTag = New System.Windows.Forms.TextBox()
        Me.lblGeburtstag = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboGeschl = New System.Windows.Forms.ComboBox()
        Me.lblGeschl = New System.Windows.Forms.Label()
        Me.txtGroesse = New System.Windows.Forms.TextBox()
        Me.lblAlter = New System.Windows.Forms.Label()
        Me.lblGroesse = New System.Windows.Forms.Label()
        Me.btnNewKonto = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUmbenennen = New System.Windows.Forms.Button()
        Me.btnSicherung = New System.Windows.Forms.Button()
        Me.lblBenutzer = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCopyToUsb = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnImg2 = New System.Windows.Forms.Button()
        Me.btnImg1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnStart = New System.Windows.Forms.Button()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblKontoname
        '
        Me.lblKontoname.AutoSize = True
        Me.lblKontoname.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKontoname.Location = New System.Drawing.Point(8, 61)
        Me.lblKontoname.Name = "lblKontoname"
        Me.lblKontoname.Size = New System.Drawing.Size(116, 18)
        Me.lblKontoname.TabIndex = 141
        Me.lblKontoname.Text = "&Benutzer-Name:"
        Me.lblKontoname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNewBenutzer
        '
        Me.txtNewBenutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewBenutzer.Location = New System.Drawing.Point(130, 58)
        Me.txtNewBenutzer.Name = "txtNewBenutzer"
        Me.txtNewBenutzer.Size = New System.Drawing.Size(243, 24)
        Me.txtNewBenutzer.TabIndex = 147
        '
        'btnAbbruch
        '
        Me.btnAbbruch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbbruch.Image = CType(resources.GetObject("btnAbbruch.Image"), System.Drawing.Image)
        Me.btnAbbruch.Location = New System.Drawing.Point(12, 518)
        Me.btnAbbruch.Name = "btnAbbruch"
        Me.btnAbbruch.Size = New System.Drawing.Size(50, 47)
        Me.btnAbbruch.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.btnAbbruch, "Abbrechen")
        Me.btnAbbruch.UseVisualStyleBackColor = True
        '
        'lstKto
        '
        Me.lstKto.BackColor = System.Drawing.Color.White
        Me.lstKto.Enabled = False
        Me.lstKto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstKto.FormattingEnabled = True
        Me.lstKto.ItemHeight = 18
        Me.lstKto.Location = New System.Drawing.Point(15, 42)
        Me.lstKto.Name = "lstKto"
        Me.lstKto.Size = New System.Drawing.Size(259, 130)
        Me.lstKto.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.lstKto, "Benutzer auswählen")
        '
        'btnSaveNewKonto
        '
        Me.btnSaveNewKonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveNewKonto.Image = CType(resources.GetObject("btnSaveNewKonto.Image"), System.Drawing.Image)
        Me.btnSaveNewKonto.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveNewKonto.Location = New System.Drawing.Point(130, 88)
        Me.btnSaveNewKonto.Name = "btnSaveNewKonto"
        Me.btnSaveNewKonto.Size = New System.Drawing.Size(243, 42)
        Me.btnSaveNewKonto.TabIndex = 152
        Me.btnSaveNewKonto.Text = "Neuen Benutzer speichern"
        Me.btnSaveNewKonto.UseVisualStyleBackColor = True
        Me.btnSaveNewKonto.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtAlter)
        Me.GroupBox1.Controls.Add(Me.txtGebTag)
        Me.GroupBox1.Controls.Add(Me.lblGeburtstag)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboGeschl)
        Me.GroupBox1.Controls.Add(Me.lblGeschl)
        Me.GroupBox1.Controls.Add(Me.txtGroesse)
        Me.GroupBox1.Controls.Add(Me.lblAlter)
        Me.GroupBox1.Controls.Add(Me.lblGroesse)
        Me.GroupBox1.Controls.Add(Me.btnSaveNewKonto)
        Me.GroupBox1.Controls.Add(Me.btnNewKonto)
        Me.GroupBox1.Controls.Add(Me.txtNewBenutzer)
        Me.GroupBox1.Controls.Add(Me.lblKontoname)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 202)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 305)
        Me.GroupBox1.TabIndex = 158
        Me.GroupBox1.TabStop = False
        '
        'txtAlter
        '
        Me.txtAlter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlter.Location = New System.Drawing.Point(278, 221)
        Me.txtAlter.Name = "txtAlter"
        Me.txtAlter.Size = New System.Drawing.Size(93, 17)
        Me.txtAlter.TabIndex = 168
        Me.txtAlter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGebTag
        '
        Me.txtGebTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGebTag.Location = New System.Drawing.Point(276, 189)
        Me.txtGebTag.Name = "txtGebTag"
        Me.txtGebTag.Size = New System.Drawing.Size(95, 24)
        Me.txtGebTag.TabIndex = 167
        Me.txtGebTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGeburtstag
        '
        Me.lblGeburtstag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeburtstag.Location = New System.Drawing.Point(53, 192)
        Me.lblGeburtstag.Name = "lblGeburtstag"
        Me.lblGeburtstag.Size = New System.Drawing.Size(217, 18)
        Me.lblGeburtstag.TabIndex = 166
        Me.lblGeburtstag.Text = " &Geburtstag:"
        Me.lblGeburtstag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 271)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "* Optional"
        '
        'cboGeschl
        '
        Me.cboGeschl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGeschl.FormattingEnabled = True
        Me.cboGeschl.Items.AddRange(New Object() {"männlich", "weiblich"})
        Me.cboGeschl.Location = New System.Drawing.Point(278, 253)
        Me.cboGeschl.Name = "cboGeschl"
        Me.cboGeschl.Size = New System.Drawing.Size(93, 24)
        Me.cboGeschl.TabIndex = 153
        Me.cboGeschl.Text = "männlich"
        '
        'lblGeschl
        '
        Me.lblGeschl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeschl.Location = New System.Drawing.Point(55, 253)
        Me.lblGeschl.Name = "lblGeschl"
        Me.lblGeschl.Size = New System.Drawing.Size(217, 18)
        Me.lblGeschl.TabIndex = 152
        Me.lblGeschl.Text = "*  &Geschlecht:"
        Me.lblGeschl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGroesse
        '
        Me.txtGroesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroesse.Location = New System.Drawing.Point(276, 159)
        Me.txtGroesse.Name = "txtGroesse"
        Me.txtGroesse.Size = New System.Drawing.Size(95, 24)
        Me.txtGroesse.TabIndex = 149
        Me.txtGroesse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAlter
        '
        Me.lblAlter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlter.Location = New System.Drawing.Point(55, 222)
        Me.lblAlter.Name = "lblAlter"
        Me.lblAlter.Size = New System.Drawing.Size(217, 18)
        Me.lblAlter.TabIndex = 150
        Me.lblAlter.Text = "   &Alter:"
        Me.lblAlter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGroesse
        '
        Me.lblGroesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroesse.Location = New System.Drawing.Point(63, 162)
        Me.lblGroesse.Name = "lblGroesse"
        Me.lblGroesse.Size = New System.Drawing.Size(207, 18)
        Me.lblGroesse.TabIndex = 148
        Me.lblGroesse.Text = "*  &Körpergröße in cm:"
        Me.lblGroesse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNewKonto
        '
        Me.btnNewKonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewKonto.Image = CType(resources.GetObject("btnNewKonto.Image"), System.Drawing.Image)
        Me.btnNewKonto.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewKonto.Location = New System.Drawing.Point(128, 11)
        Me.btnNewKonto.Name = "btnNewKonto"
        Me.btnNewKonto.Size = New System.Drawing.Size(243, 41)
        Me.btnNewKonto.TabIndex = 163
        Me.btnNewKonto.Text = "Neuen Benutzer anlegen"
        Me.btnNewKonto.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.btnUmbenennen)
        Me.GroupBox2.Controls.Add(Me.btnSicherung)
        Me.GroupBox2.Controls.Add(Me.lblBenutzer)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.lstKto)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(472, 202)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 305)
        Me.GroupBox2.TabIndex = 159
        Me.GroupBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 154
        Me.Label3.Text = "&Benutzer auswählen"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnUmbenennen
        '
        Me.btnUmbenennen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUmbenennen.Image = CType(resources.GetObject("btnUmbenennen.Image"), System.Drawing.Image)
        Me.btnUmbenennen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUmbenennen.Location = New System.Drawing.Point(15, 196)
        Me.btnUmbenennen.Name = "btnUmbenennen"
        Me.btnUmbenennen.Size = New System.Drawing.Size(259, 23)
        Me.btnUmbenennen.TabIndex = 164
        Me.btnUmbenennen.Text = "Auswahl umbenennen"
        Me.btnUmbenennen.UseVisualStyleBackColor = True
        '
        'btnSicherung
        '
        Me.btnSicherung.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSicherung.BackColor = System.Drawing.Color.Transparent
        Me.btnSicherung.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSicherung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSicherung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSicherung.Image = CType(resources.GetObject("btnSicherung.Image"), System.Drawing.Image)
        Me.btnSicherung.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSicherung.Location = New System.Drawing.Point(15, 243)
        Me.btnSicherung.Name = "btnSicherung"
        Me.btnSicherung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSicherung.Size = New System.Drawing.Size(259, 24)
        Me.btnSicherung.TabIndex = 164
        Me.btnSicherung.Text = "Sicherung aller Benutzer erstellen"
        Me.btnSicherung.UseVisualStyleBackColor = False
        '
        'lblBenutzer
        '
        Me.lblBenutzer.BackColor = System.Drawing.Color.Transparent
        Me.lblBenutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenutzer.Location = New System.Drawing.Point(15, 271)
        Me.lblBenutzer.Name = "lblBenutzer"
        Me.lblBenutzer.Size = New System.Drawing.Size(259, 29)
        Me.lblBenutzer.TabIndex = 163
        Me.lblBenutzer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(15, 220)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(259, 23)
        Me.btnDelete.TabIndex = 162
        Me.btnDelete.Text = "Auswahl löschen"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCopyToUsb
        '
        Me.btnCopyToUsb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCopyToUsb.BackColor = System.Drawing.Color.Transparent
        Me.btnCopyToUsb.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCopyToUsb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyToUsb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyToUsb.Image = CType(resources.GetObject("btnCopyToUsb.Image"), System.Drawing.Image)
        Me.btnCopyToUsb.Location = New System.Drawing.Point(68, 518)
        Me.btnCopyToUsb.Name = "btnCopyToUsb"
        Me.btnCopyToUsb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCopyToUsb.Size = New System.Drawing.Size(93, 47)
        Me.btnCopyToUsb.TabIndex = 165
        Me.ToolTip1.SetToolTip(Me.btnCopyToUsb, "Programm und Daten auf einen USB-Stick kopieren")
        Me.btnCopyToUsb.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(82, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(700, 79)
        Me.Label1.TabIndex = 160
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'btnImg2
        '
        Me.btnImg2.Image = CType(resources.GetObject("btnImg2.Image"), System.Drawing.Image)
        Me.btnImg2.Location = New System.Drawing.Point(363, 513)
        Me.btnImg2.Name = "btnImg2"
        Me.btnImg2.Size = New System.Drawing.Size(26, 24)
        Me.btnImg2.TabIndex = 162
        Me.btnImg2.UseVisualStyleBackColor = True
        Me.btnImg2.Visible = False
        '
        'btnImg1
        '
        Me.btnImg1.Image = CType(resources.GetObject("btnImg1.Image"), System.Drawing.Image)
        Me.btnImg1.Location = New System.Drawing.Point(331, 513)
        Me.btnImg1.Name = "btnImg1"
        Me.btnImg1.Size = New System.Drawing.Size(26, 24)
        Me.btnImg1.TabIndex = 161
        Me.btnImg1.UseVisualStyleBackColor = True
        Me.btnImg1.Visible = False
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(472, 518)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(293, 47)
        Me.btnStart.TabIndex = 156
        Me.btnStart.Text = "Benutzer-Daten &öffnen"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'LabelVersion
        '
        Me.LabelVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(630, 21)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(42, 13)
        Me.LabelVersion.TabIndex = 164
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(170, 535)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.Label4.MaximumSize = New System.Drawing.Size(0, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 166
        Me.Label4.Text = "<< Copy to USB-Stick"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAnlegen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(794, 574)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCopyToUsb)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnImg2)
        Me.Controls.Add(Me.btnImg1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAbbruch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmAnlegen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Benutzer anlegen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKontoname As System.Windows.Forms.Label
    Friend WithEvents txtNewBenutzer As System.Windows.Forms.TextBox
    Friend WithEvents btnAbbruch As System.Windows.Forms.Button
    Friend WithEvents lstKto As System.Windows.Forms.ListBox
    Friend WithEvents btnSaveNewKonto As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnImg2 As System.Windows.Forms.Button
    Friend WithEvents btnImg1 As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNewKonto As System.Windows.Forms.Button
    Public WithEvents btnSicherung As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnUmbenennen As System.Windows.Forms.Button
    Friend WithEvents lblBenutzer As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents txtGroesse As System.Windows.Forms.TextBox
    Friend WithEvents lblAlter As System.Windows.Forms.Label
    Friend WithEvents lblGroesse As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblGeschl As System.Windows.Forms.Label
    Friend WithEvents cboGeschl As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnCopyToUsb As System.Windows.Forms.Button
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents txtGebTag As System.Windows.Forms.TextBox
    Friend WithEvents lblGeburtstag As System.Windows.Forms.Label
    Friend WithEvents txtAlter As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
