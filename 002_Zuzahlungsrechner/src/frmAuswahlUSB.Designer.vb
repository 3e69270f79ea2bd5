<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAuswahlUSB
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lblGesSpace As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Bezeichnung2 As System.Windows.Forms.Label
	Public WithEvents lblMeldung As System.Windows.Forms.Label
	Public WithEvents lblMb As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAuswahlUSB))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblGesSpace = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Bezeichnung2 = New System.Windows.Forms.Label
        Me.lblMeldung = New System.Windows.Forms.Label
        Me.lblMb = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.lblMeldungCopy = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(681, 510)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(101, 29)
        Me.Command3.TabIndex = 9
        Me.Command3.Text = "&Schließen"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(317, 245)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(349, 27)
        Me.Command1.TabIndex = 7
        Me.Command1.Text = "Zuzahlungsrechner auf ausgewählten USB-Stick &kopieren"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(316, 177)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(350, 27)
        Me.Command2.TabIndex = 0
        Me.Command2.Text = "Liste USB - Laufwerke aktualisieren"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(317, 215)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Ausgewähleter USB-Stick:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGesSpace
        '
        Me.lblGesSpace.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesSpace.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblGesSpace.Location = New System.Drawing.Point(560, 12)
        Me.lblGesSpace.Name = "lblGesSpace"
        Me.lblGesSpace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesSpace.Size = New System.Drawing.Size(225, 13)
        Me.lblGesSpace.TabIndex = 8
        Me.lblGesSpace.Text = "Größe USB-Stick:"
        Me.lblGesSpace.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGesSpace.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(485, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Freier Speicher auf dem USB-Stick:"
        Me.Label2.Visible = False
        '
        'Bezeichnung2
        '
        Me.Bezeichnung2.AutoSize = True
        Me.Bezeichnung2.BackColor = System.Drawing.Color.Transparent
        Me.Bezeichnung2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Bezeichnung2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Bezeichnung2.Location = New System.Drawing.Point(545, 215)
        Me.Bezeichnung2.Name = "Bezeichnung2"
        Me.Bezeichnung2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Bezeichnung2.Size = New System.Drawing.Size(59, 13)
        Me.Bezeichnung2.TabIndex = 5
        Me.Bezeichnung2.Text = "USB-Stick:"
        '
        'lblMeldung
        '
        Me.lblMeldung.BackColor = System.Drawing.SystemColors.Control
        Me.lblMeldung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMeldung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMeldung.Location = New System.Drawing.Point(12, 124)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMeldung.Size = New System.Drawing.Size(613, 21)
        Me.lblMeldung.TabIndex = 4
        '
        'lblMb
        '
        Me.lblMb.BackColor = System.Drawing.SystemColors.Control
        Me.lblMb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMb.Location = New System.Drawing.Point(16, 64)
        Me.lblMb.Name = "lblMb"
        Me.lblMb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMb.Size = New System.Drawing.Size(464, 13)
        Me.lblMb.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(237, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = " Wählen Sie den USB-Sick aus"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 177)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(292, 95)
        Me.ListBox1.TabIndex = 15
        '
        'lblMeldungCopy
        '
        Me.lblMeldungCopy.AutoSize = True
        Me.lblMeldungCopy.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeldungCopy.ForeColor = System.Drawing.Color.Red
        Me.lblMeldungCopy.Location = New System.Drawing.Point(50, 401)
        Me.lblMeldungCopy.Name = "lblMeldungCopy"
        Me.lblMeldungCopy.Size = New System.Drawing.Size(689, 37)
        Me.lblMeldungCopy.TabIndex = 16
        Me.lblMeldungCopy.Text = "Bitte warten... Die Dateien werden kopiert...."
        Me.lblMeldungCopy.Visible = False
        '
        'frmAuswahlUSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(802, 551)
        Me.Controls.Add(Me.lblMeldungCopy)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblGesSpace)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Bezeichnung2)
        Me.Controls.Add(Me.lblMeldung)
        Me.Controls.Add(Me.lblMb)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAuswahlUSB"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "USB - Laufwerk auswählen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lblMeldungCopy As System.Windows.Forms.Label
#End Region
End Class
