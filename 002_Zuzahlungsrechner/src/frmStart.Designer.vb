<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lstKto = New System.Windows.Forms.ListBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuHhb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSicherung = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepVerkn = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVerknuepfung = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepUsb = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepEnde = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.Picture7 = New System.Windows.Forms.PictureBox()
        Me.picBackround = New System.Windows.Forms.PictureBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnAnlegen = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUmb = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBackround, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.LightSlateGray
        Me.lblVersion.Location = New System.Drawing.Point(576, 24)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(144, 29)
        Me.lblVersion.TabIndex = 45
        Me.lblVersion.Text = "Version 11"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstKto
        '
        Me.lstKto.BackColor = System.Drawing.Color.White
        Me.lstKto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstKto.FormattingEnabled = True
        Me.lstKto.Location = New System.Drawing.Point(224, 232)
        Me.lstKto.Name = "lstKto"
        Me.lstKto.Size = New System.Drawing.Size(235, 108)
        Me.lstKto.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.lstKto, "Benutzer auswählen")
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.White
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHhb})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(743, 24)
        Me.MainMenu1.TabIndex = 53
        '
        'mnuHhb
        '
        Me.mnuHhb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSicherung, Me.sepVerkn, Me.mnuVerknuepfung, Me.sepUsb, Me.mnuUSB, Me.sepEnde, Me.mnuEnde})
        Me.mnuHhb.Name = "mnuHhb"
        Me.mnuHhb.Size = New System.Drawing.Size(120, 20)
        Me.mnuHhb.Text = "&Zuzahlungsrechner"
        '
        'mnuSicherung
        '
        Me.mnuSicherung.Name = "mnuSicherung"
        Me.mnuSicherung.Size = New System.Drawing.Size(298, 22)
        Me.mnuSicherung.Text = "Sicherungskopie erstellen"
        '
        'sepVerkn
        '
        Me.sepVerkn.Name = "sepVerkn"
        Me.sepVerkn.Size = New System.Drawing.Size(295, 6)
        '
        'mnuVerknuepfung
        '
        Me.mnuVerknuepfung.Name = "mnuVerknuepfung"
        Me.mnuVerknuepfung.Size = New System.Drawing.Size(298, 22)
        Me.mnuVerknuepfung.Text = "Verknüpfung auf dem Desktop erstellen"
        '
        'sepUsb
        '
        Me.sepUsb.Name = "sepUsb"
        Me.sepUsb.Size = New System.Drawing.Size(295, 6)
        '
        'mnuUSB
        '
        Me.mnuUSB.Name = "mnuUSB"
        Me.mnuUSB.Size = New System.Drawing.Size(298, 22)
        Me.mnuUSB.Text = "Zuzahlungsrechner auf USB-Stick kopieren"
        '
        'sepEnde
        '
        Me.sepEnde.Name = "sepEnde"
        Me.sepEnde.Size = New System.Drawing.Size(295, 6)
        '
        'mnuEnde
        '
        Me.mnuEnde.Name = "mnuEnde"
        Me.mnuEnde.Size = New System.Drawing.Size(298, 22)
        Me.mnuEnde.Text = "&Abbrechen"
        '
        'Picture7
        '
        Me.Picture7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Picture7.BackColor = System.Drawing.SystemColors.Window
        Me.Picture7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Picture7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture7.Image = CType(resources.GetObject("Picture7.Image"), System.Drawing.Image)
        Me.Picture7.Location = New System.Drawing.Point(12, 439)
        Me.Picture7.Name = "Picture7"
        Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture7.Size = New System.Drawing.Size(32, 32)
        Me.Picture7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture7.TabIndex = 51
        Me.Picture7.TabStop = False
        '
        'picBackround
        '
        Me.picBackround.BackgroundImage = CType(resources.GetObject("picBackround.BackgroundImage"), System.Drawing.Image)
        Me.picBackround.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picBackround.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBackround.Location = New System.Drawing.Point(0, 24)
        Me.picBackround.Name = "picBackround"
        Me.picBackround.Size = New System.Drawing.Size(743, 468)
        Me.picBackround.TabIndex = 44
        Me.picBackround.TabStop = False
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(525, 421)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(195, 46)
        Me.btnStart.TabIndex = 54
        Me.btnStart.Text = "&Start Zuzahlungsrechner"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnAnlegen
        '
        Me.btnAnlegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnlegen.Location = New System.Drawing.Point(525, 232)
        Me.btnAnlegen.Name = "btnAnlegen"
        Me.btnAnlegen.Size = New System.Drawing.Size(195, 33)
        Me.btnAnlegen.TabIndex = 159
        Me.btnAnlegen.Text = "&Datenbank anlegen"
        Me.btnAnlegen.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(525, 271)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(195, 33)
        Me.btnDelete.TabIndex = 160
        Me.btnDelete.Text = "Datenbank &löschen"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUmb
        '
        Me.btnUmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUmb.Location = New System.Drawing.Point(525, 310)
        Me.btnUmb.Name = "btnUmb"
        Me.btnUmb.Size = New System.Drawing.Size(195, 33)
        Me.btnUmb.TabIndex = 161
        Me.btnUmb.Text = "&Datenbank &umbenennen"
        Me.btnUmb.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(528, 349)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 44)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "Hinweis: Folgejahre werden automatisch angelegt."
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(743, 492)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnUmb)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAnlegen)
        Me.Controls.Add(Me.lstKto)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Picture7)
        Me.Controls.Add(Me.picBackround)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zuzahlungs-Erstattungs-Rechner"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBackround, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Picture7 As System.Windows.Forms.PictureBox
    Friend WithEvents picBackround As System.Windows.Forms.PictureBox
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuHhb As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents sepEnde As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSicherung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepVerkn As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuVerknuepfung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepUsb As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lstKto As System.Windows.Forms.ListBox
    Friend WithEvents btnAnlegen As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUmb As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
