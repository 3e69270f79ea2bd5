<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialog))
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtProzent = New System.Windows.Forms.NumericUpDown()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.txtRegelsatz = New System.Windows.Forms.Label()
        Me.txtBrutto = New System.Windows.Forms.Label()
        Me.btnHilfeAlg2 = New System.Windows.Forms.Button()
        Me.lblAlg = New System.Windows.Forms.Label()
        CType(Me.txtProzent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(15, 432)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 29)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(10, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 16)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "Geben Sie hier bitte Ihren monatlichen Regelsatz ein"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 179
        Me.Label2.Text = "Monatlicher Regelsatz "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "Regelsatz im Jahr "
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(13, 230)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(109, 22)
        Me.TextBox1.TabIndex = 182
        Me.TextBox1.Text = "404,00"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(127, 230)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 18)
        Me.Label4.TabIndex = 184
        Me.Label4.Text = "x"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(149, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 18)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "12"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(179, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 18)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "="
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(376, 311)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(188, 16)
        Me.Label7.TabIndex = 188
        Me.Label7.Text = "Zumutbare Eigenbelastung ist:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(58, 281)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 18)
        Me.Label8.TabIndex = 191
        Me.Label8.Text = "%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 416)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 13)
        Me.Label9.TabIndex = 192
        Me.Label9.Text = "Alle Angaben ohne Gewähr."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(276, 33)
        Me.Button1.TabIndex = 193
        Me.Button1.Text = "Eigenbelastung  berechnen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtProzent
        '
        Me.txtProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProzent.Location = New System.Drawing.Point(13, 277)
        Me.txtProzent.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtProzent.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtProzent.Name = "txtProzent"
        Me.txtProzent.Size = New System.Drawing.Size(39, 22)
        Me.txtProzent.TabIndex = 194
        Me.txtProzent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProzent.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(452, 432)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(141, 29)
        Me.btnOk.TabIndex = 195
        Me.btnOk.Text = "&Übernehmen"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'txtRegelsatz
        '
        Me.txtRegelsatz.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRegelsatz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRegelsatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegelsatz.Location = New System.Drawing.Point(201, 230)
        Me.txtRegelsatz.Name = "txtRegelsatz"
        Me.txtRegelsatz.Size = New System.Drawing.Size(89, 22)
        Me.txtRegelsatz.TabIndex = 196
        Me.txtRegelsatz.Text = "4.848,00"
        Me.txtRegelsatz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrutto
        '
        Me.txtBrutto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBrutto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBrutto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrutto.Location = New System.Drawing.Point(379, 333)
        Me.txtBrutto.Name = "txtBrutto"
        Me.txtBrutto.Size = New System.Drawing.Size(89, 22)
        Me.txtBrutto.TabIndex = 197
        Me.txtBrutto.Text = "0,00"
        Me.txtBrutto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnHilfeAlg2
        '
        Me.btnHilfeAlg2.Image = CType(resources.GetObject("btnHilfeAlg2.Image"), System.Drawing.Image)
        Me.btnHilfeAlg2.Location = New System.Drawing.Point(312, 322)
        Me.btnHilfeAlg2.Name = "btnHilfeAlg2"
        Me.btnHilfeAlg2.Size = New System.Drawing.Size(33, 33)
        Me.btnHilfeAlg2.TabIndex = 198
        Me.btnHilfeAlg2.UseVisualStyleBackColor = True
        '
        'lblAlg
        '
        Me.lblAlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlg.Location = New System.Drawing.Point(11, 9)
        Me.lblAlg.Name = "lblAlg"
        Me.lblAlg.Size = New System.Drawing.Size(600, 140)
        Me.lblAlg.TabIndex = 199
        Me.lblAlg.Text = "Label10"
        '
        'frmDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 473)
        Me.Controls.Add(Me.lblAlg)
        Me.Controls.Add(Me.btnHilfeAlg2)
        Me.Controls.Add(Me.txtBrutto)
        Me.Controls.Add(Me.txtRegelsatz)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtProzent)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Datenerfassung für ALG II - Empfänger"
        CType(Me.txtProzent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents txtProzent As NumericUpDown
    Friend WithEvents btnOk As Button
    Friend WithEvents txtRegelsatz As Label
    Friend WithEvents txtBrutto As Label
    Friend WithEvents btnHilfeAlg2 As Button
    Friend WithEvents lblAlg As Label
End Class
