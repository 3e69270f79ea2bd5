<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBMI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBMI))
        Me.btnBmi = New System.Windows.Forms.Button
        Me.lblBmi = New System.Windows.Forms.Label
        Me.lblGewicht = New System.Windows.Forms.Label
        Me.txtGewicht = New System.Windows.Forms.TextBox
        Me.lblGroesse = New System.Windows.Forms.Label
        Me.txtGroesse = New System.Windows.Forms.TextBox
        Me.lblAlter = New System.Windows.Forms.Label
        Me.txtAlter = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblHinweis = New System.Windows.Forms.Label
        Me.lblErgebnis = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblGeschl = New System.Windows.Forms.Label
        Me.cboGeschl = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'btnBmi
        '
        Me.btnBmi.Enabled = False
        Me.btnBmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBmi.Location = New System.Drawing.Point(255, 214)
        Me.btnBmi.Name = "btnBmi"
        Me.btnBmi.Size = New System.Drawing.Size(191, 36)
        Me.btnBmi.TabIndex = 203
        Me.btnBmi.Text = "BMI berechnen"
        Me.btnBmi.UseVisualStyleBackColor = True
        '
        'lblBmi
        '
        Me.lblBmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBmi.Location = New System.Drawing.Point(15, 20)
        Me.lblBmi.Name = "lblBmi"
        Me.lblBmi.Size = New System.Drawing.Size(777, 16)
        Me.lblBmi.TabIndex = 1
        Me.lblBmi.Text = "Label1"
        '
        'lblGewicht
        '
        Me.lblGewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGewicht.Location = New System.Drawing.Point(120, 99)
        Me.lblGewicht.Name = "lblGewicht"
        Me.lblGewicht.Size = New System.Drawing.Size(129, 22)
        Me.lblGewicht.TabIndex = 197
        Me.lblGewicht.Text = "Label1"
        Me.lblGewicht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGewicht
        '
        Me.txtGewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewicht.Location = New System.Drawing.Point(255, 99)
        Me.txtGewicht.Name = "txtGewicht"
        Me.txtGewicht.Size = New System.Drawing.Size(93, 22)
        Me.txtGewicht.TabIndex = 198
        Me.txtGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGroesse
        '
        Me.lblGroesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroesse.Location = New System.Drawing.Point(117, 135)
        Me.lblGroesse.Name = "lblGroesse"
        Me.lblGroesse.Size = New System.Drawing.Size(132, 22)
        Me.lblGroesse.TabIndex = 199
        Me.lblGroesse.Text = "Label1"
        Me.lblGroesse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGroesse
        '
        Me.txtGroesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroesse.Location = New System.Drawing.Point(255, 135)
        Me.txtGroesse.Name = "txtGroesse"
        Me.txtGroesse.Size = New System.Drawing.Size(93, 22)
        Me.txtGroesse.TabIndex = 200
        Me.txtGroesse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAlter
        '
        Me.lblAlter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlter.Location = New System.Drawing.Point(114, 175)
        Me.lblAlter.Name = "lblAlter"
        Me.lblAlter.Size = New System.Drawing.Size(135, 22)
        Me.lblAlter.TabIndex = 201
        Me.lblAlter.Text = "Label1"
        Me.lblAlter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAlter
        '
        Me.txtAlter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlter.Location = New System.Drawing.Point(255, 175)
        Me.txtAlter.Name = "txtAlter"
        Me.txtAlter.Size = New System.Drawing.Size(93, 22)
        Me.txtAlter.TabIndex = 202
        Me.txtAlter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(746, 474)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(46, 46)
        Me.btnClose.TabIndex = 188
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblHinweis
        '
        Me.lblHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweis.Location = New System.Drawing.Point(30, 320)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(584, 24)
        Me.lblHinweis.TabIndex = 189
        Me.lblHinweis.Text = "Label1"
        Me.lblHinweis.Visible = False
        '
        'lblErgebnis
        '
        Me.lblErgebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErgebnis.Location = New System.Drawing.Point(30, 280)
        Me.lblErgebnis.Name = "lblErgebnis"
        Me.lblErgebnis.Size = New System.Drawing.Size(265, 27)
        Me.lblErgebnis.TabIndex = 190
        Me.lblErgebnis.Text = "Label1"
        Me.lblErgebnis.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(509, 474)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(231, 46)
        Me.Button1.TabIndex = 193
        Me.Button1.Text = "Tabelle BMI-Werte zeigen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(12, 373)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(780, 85)
        Me.Label1.TabIndex = 194
        Me.Label1.Text = "Label1"
        '
        'lblGeschl
        '
        Me.lblGeschl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeschl.Location = New System.Drawing.Point(120, 62)
        Me.lblGeschl.Name = "lblGeschl"
        Me.lblGeschl.Size = New System.Drawing.Size(129, 22)
        Me.lblGeschl.TabIndex = 195
        Me.lblGeschl.Text = "Geschlecht:"
        Me.lblGeschl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboGeschl
        '
        Me.cboGeschl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGeschl.FormattingEnabled = True
        Me.cboGeschl.Items.AddRange(New Object() {"männlich", "weiblich"})
        Me.cboGeschl.Location = New System.Drawing.Point(255, 60)
        Me.cboGeschl.Name = "cboGeschl"
        Me.cboGeschl.Size = New System.Drawing.Size(93, 24)
        Me.cboGeschl.TabIndex = 196
        Me.cboGeschl.Text = "männlich"
        '
        'frmBMI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 532)
        Me.Controls.Add(Me.cboGeschl)
        Me.Controls.Add(Me.lblGeschl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblErgebnis)
        Me.Controls.Add(Me.lblHinweis)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtAlter)
        Me.Controls.Add(Me.lblAlter)
        Me.Controls.Add(Me.txtGroesse)
        Me.Controls.Add(Me.lblGroesse)
        Me.Controls.Add(Me.txtGewicht)
        Me.Controls.Add(Me.lblGewicht)
        Me.Controls.Add(Me.lblBmi)
        Me.Controls.Add(Me.btnBmi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBMI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnBmi As System.Windows.Forms.Button
    Friend WithEvents lblBmi As System.Windows.Forms.Label
    Friend WithEvents lblGewicht As System.Windows.Forms.Label
    Friend WithEvents txtGewicht As System.Windows.Forms.TextBox
    Friend WithEvents lblGroesse As System.Windows.Forms.Label
    Friend WithEvents txtGroesse As System.Windows.Forms.TextBox
    Friend WithEvents lblAlter As System.Windows.Forms.Label
    Friend WithEvents txtAlter As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents lblErgebnis As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGeschl As System.Windows.Forms.Label
    Friend WithEvents cboGeschl As System.Windows.Forms.ComboBox
End Class
