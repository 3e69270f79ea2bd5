<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionen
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpLabSp = New System.Windows.Forms.GroupBox()
        Me.optAlleLabNi = New System.Windows.Forms.RadioButton()
        Me.opt1SpLabNi = New System.Windows.Forms.RadioButton()
        Me.opt2SpLabNi = New System.Windows.Forms.RadioButton()
        Me.opt3SpLabNi = New System.Windows.Forms.RadioButton()
        Me.grpLabFarbe = New System.Windows.Forms.GroupBox()
        Me.optFarbeLabNi = New System.Windows.Forms.RadioButton()
        Me.optSwLabNi = New System.Windows.Forms.RadioButton()
        Me.grpMedi = New System.Windows.Forms.GroupBox()
        Me.optFarbeMedi = New System.Windows.Forms.RadioButton()
        Me.optSwMedi = New System.Windows.Forms.RadioButton()
        Me.chkWirkstMedi = New System.Windows.Forms.CheckBox()
        Me.chkAnmMedi = New System.Windows.Forms.CheckBox()
        Me.chkAnwMedi = New System.Windows.Forms.CheckBox()
        Me.grpAllg = New System.Windows.Forms.GroupBox()
        Me.chkSwBlutdr = New System.Windows.Forms.CheckBox()
        Me.chkNachts = New System.Windows.Forms.CheckBox()
        Me.chkTermin = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.grpLabSp.SuspendLayout()
        Me.grpLabFarbe.SuspendLayout()
        Me.grpMedi.SuspendLayout()
        Me.grpAllg.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLabSp
        '
        Me.grpLabSp.Controls.Add(Me.optAlleLabNi)
        Me.grpLabSp.Controls.Add(Me.opt1SpLabNi)
        Me.grpLabSp.Controls.Add(Me.opt2SpLabNi)
        Me.grpLabSp.Controls.Add(Me.opt3SpLabNi)
        Me.grpLabSp.Location = New System.Drawing.Point(12, 12)
        Me.grpLabSp.Name = "grpLabSp"
        Me.grpLabSp.Size = New System.Drawing.Size(250, 126)
        Me.grpLabSp.TabIndex = 0
        Me.grpLabSp.TabStop = False
        Me.grpLabSp.Text = "Labor-/Nierenwerte drucken: Wertespalten"
        '
        'optAlleLabNi
        '
        Me.optAlleLabNi.Checked = True
        Me.optAlleLabNi.Location = New System.Drawing.Point(14, 22)
        Me.optAlleLabNi.Name = "optAlleLabNi"
        Me.optAlleLabNi.Size = New System.Drawing.Size(220, 22)
        Me.optAlleLabNi.TabStop = True
        Me.optAlleLabNi.Text = "Alle Spalten"
        '
        'opt1SpLabNi
        '
        Me.opt1SpLabNi.Location = New System.Drawing.Point(14, 46)
        Me.opt1SpLabNi.Name = "opt1SpLabNi"
        Me.opt1SpLabNi.Size = New System.Drawing.Size(220, 22)
        Me.opt1SpLabNi.Text = "Nur die neueste Spalte"
        '
        'opt2SpLabNi
        '
        Me.opt2SpLabNi.Location = New System.Drawing.Point(14, 70)
        Me.opt2SpLabNi.Name = "opt2SpLabNi"
        Me.opt2SpLabNi.Size = New System.Drawing.Size(220, 22)
        Me.opt2SpLabNi.Text = "Die neuesten 2 Spalten"
        '
        'opt3SpLabNi
        '
        Me.opt3SpLabNi.Location = New System.Drawing.Point(14, 94)
        Me.opt3SpLabNi.Name = "opt3SpLabNi"
        Me.opt3SpLabNi.Size = New System.Drawing.Size(220, 22)
        Me.opt3SpLabNi.Text = "Die neuesten 3 Spalten"
        '
        'grpLabFarbe
        '
        Me.grpLabFarbe.Controls.Add(Me.optFarbeLabNi)
        Me.grpLabFarbe.Controls.Add(Me.optSwLabNi)
        Me.grpLabFarbe.Location = New System.Drawing.Point(12, 146)
        Me.grpLabFarbe.Name = "grpLabFarbe"
        Me.grpLabFarbe.Size = New System.Drawing.Size(250, 76)
        Me.grpLabFarbe.TabIndex = 1
        Me.grpLabFarbe.TabStop = False
        Me.grpLabFarbe.Text = "Labor-/Nierenwerte drucken"
        '
        'optFarbeLabNi
        '
        Me.optFarbeLabNi.Checked = True
        Me.optFarbeLabNi.Location = New System.Drawing.Point(14, 22)
        Me.optFarbeLabNi.Name = "optFarbeLabNi"
        Me.optFarbeLabNi.Size = New System.Drawing.Size(220, 22)
        Me.optFarbeLabNi.TabStop = True
        Me.optFarbeLabNi.Text = "farbig"
        '
        'optSwLabNi
        '
        Me.optSwLabNi.Location = New System.Drawing.Point(14, 46)
        Me.optSwLabNi.Name = "optSwLabNi"
        Me.optSwLabNi.Size = New System.Drawing.Size(220, 22)
        Me.optSwLabNi.Text = "schwarz/weiß"
        '
        'grpMedi
        '
        Me.grpMedi.Controls.Add(Me.optFarbeMedi)
        Me.grpMedi.Controls.Add(Me.optSwMedi)
        Me.grpMedi.Controls.Add(Me.chkWirkstMedi)
        Me.grpMedi.Controls.Add(Me.chkAnmMedi)
        Me.grpMedi.Controls.Add(Me.chkAnwMedi)
        Me.grpMedi.Location = New System.Drawing.Point(274, 12)
        Me.grpMedi.Name = "grpMedi"
        Me.grpMedi.Size = New System.Drawing.Size(250, 150)
        Me.grpMedi.TabIndex = 2
        Me.grpMedi.TabStop = False
        Me.grpMedi.Text = "Medikamentenplan drucken"
        '
        'optFarbeMedi
        '
        Me.optFarbeMedi.Checked = True
        Me.optFarbeMedi.Location = New System.Drawing.Point(14, 22)
        Me.optFarbeMedi.Name = "optFarbeMedi"
        Me.optFarbeMedi.Size = New System.Drawing.Size(100, 22)
        Me.optFarbeMedi.TabStop = True
        Me.optFarbeMedi.Text = "farbig"
        '
        'optSwMedi
        '
        Me.optSwMedi.Location = New System.Drawing.Point(120, 22)
        Me.optSwMedi.Name = "optSwMedi"
        Me.optSwMedi.Size = New System.Drawing.Size(120, 22)
        Me.optSwMedi.Text = "schwarz/weiß"
        '
        'chkWirkstMedi
        '
        Me.chkWirkstMedi.Checked = True
        Me.chkWirkstMedi.Location = New System.Drawing.Point(14, 54)
        Me.chkWirkstMedi.Name = "chkWirkstMedi"
        Me.chkWirkstMedi.Size = New System.Drawing.Size(220, 22)
        Me.chkWirkstMedi.Text = "Spalte Wirkstoff drucken"
        '
        'chkAnmMedi
        '
        Me.chkAnmMedi.Checked = True
        Me.chkAnmMedi.Location = New System.Drawing.Point(14, 84)
        Me.chkAnmMedi.Name = "chkAnmMedi"
        Me.chkAnmMedi.Size = New System.Drawing.Size(220, 22)
        Me.chkAnmMedi.Text = "Spalte Anmerkung drucken"
        '
        'chkAnwMedi
        '
        Me.chkAnwMedi.Checked = True
        Me.chkAnwMedi.Location = New System.Drawing.Point(14, 114)
        Me.chkAnwMedi.Name = "chkAnwMedi"
        Me.chkAnwMedi.Size = New System.Drawing.Size(220, 22)
        Me.chkAnwMedi.Text = "Spalte Anwendung drucken"
        '
        'grpAllg
        '
        Me.grpAllg.Controls.Add(Me.chkSwBlutdr)
        Me.grpAllg.Controls.Add(Me.chkNachts)
        Me.grpAllg.Controls.Add(Me.chkTermin)
        Me.grpAllg.Location = New System.Drawing.Point(274, 170)
        Me.grpAllg.Name = "grpAllg"
        Me.grpAllg.Size = New System.Drawing.Size(250, 108)
        Me.grpAllg.TabIndex = 3
        Me.grpAllg.TabStop = False
        Me.grpAllg.Text = "Allgemein"
        '
        'chkSwBlutdr
        '
        Me.chkSwBlutdr.Location = New System.Drawing.Point(14, 20)
        Me.chkSwBlutdr.Name = "chkSwBlutdr"
        Me.chkSwBlutdr.Size = New System.Drawing.Size(230, 26)
        Me.chkSwBlutdr.Text = "Blutdruck/Zucker schwarz/weiß drucken"
        '
        'chkNachts
        '
        Me.chkNachts.Location = New System.Drawing.Point(14, 48)
        Me.chkNachts.Name = "chkNachts"
        Me.chkNachts.Size = New System.Drawing.Size(230, 26)
        Me.chkNachts.Text = "Medikamentenplan mit Spalte [Nachts]"
        '
        'chkTermin
        '
        Me.chkTermin.Location = New System.Drawing.Point(14, 76)
        Me.chkTermin.Name = "chkTermin"
        Me.chkTermin.Size = New System.Drawing.Size(230, 26)
        Me.chkTermin.Text = "Beim Start an Termine erinnern"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(338, 290)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 28)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "Übernehmen"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(434, 290)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 28)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'frmOptionen
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(536, 330)
        Me.Controls.Add(Me.grpLabSp)
        Me.Controls.Add(Me.grpLabFarbe)
        Me.Controls.Add(Me.grpMedi)
        Me.Controls.Add(Me.grpAllg)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptionen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optionen"
        Me.grpLabSp.ResumeLayout(False)
        Me.grpLabFarbe.ResumeLayout(False)
        Me.grpMedi.ResumeLayout(False)
        Me.grpAllg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLabSp As System.Windows.Forms.GroupBox
    Friend WithEvents optAlleLabNi As System.Windows.Forms.RadioButton
    Friend WithEvents opt1SpLabNi As System.Windows.Forms.RadioButton
    Friend WithEvents opt2SpLabNi As System.Windows.Forms.RadioButton
    Friend WithEvents opt3SpLabNi As System.Windows.Forms.RadioButton
    Friend WithEvents grpLabFarbe As System.Windows.Forms.GroupBox
    Friend WithEvents optFarbeLabNi As System.Windows.Forms.RadioButton
    Friend WithEvents optSwLabNi As System.Windows.Forms.RadioButton
    Friend WithEvents grpMedi As System.Windows.Forms.GroupBox
    Friend WithEvents optFarbeMedi As System.Windows.Forms.RadioButton
    Friend WithEvents optSwMedi As System.Windows.Forms.RadioButton
    Friend WithEvents chkWirkstMedi As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnmMedi As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnwMedi As System.Windows.Forms.CheckBox
    Friend WithEvents grpAllg As System.Windows.Forms.GroupBox
    Friend WithEvents chkSwBlutdr As System.Windows.Forms.CheckBox
    Friend WithEvents chkNachts As System.Windows.Forms.CheckBox
    Friend WithEvents chkTermin As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
