<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenZuz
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
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblBenutzer = New System.Windows.Forms.Label()
        Me.lstZuz = New System.Windows.Forms.ListBox()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(19, 372)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 34)
        Me.Cancel_Button.TabIndex = 162
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(319, 372)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(218, 34)
        Me.OK_Button.TabIndex = 160
        Me.OK_Button.Text = "Auswahl übernehmen"
        '
        'lblBenutzer
        '
        Me.lblBenutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenutzer.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblBenutzer.Location = New System.Drawing.Point(316, 356)
        Me.lblBenutzer.Name = "lblBenutzer"
        Me.lblBenutzer.Size = New System.Drawing.Size(221, 13)
        Me.lblBenutzer.TabIndex = 163
        Me.lblBenutzer.Text = "Tabelle Zuzahlung"
        Me.lblBenutzer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstZuz
        '
        Me.lstZuz.BackColor = System.Drawing.Color.White
        Me.lstZuz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstZuz.FormattingEnabled = True
        Me.lstZuz.Location = New System.Drawing.Point(319, 123)
        Me.lstZuz.Name = "lstZuz"
        Me.lstZuz.Size = New System.Drawing.Size(218, 108)
        Me.lstZuz.TabIndex = 164
        '
        'lblHinweis
        '
        Me.lblHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweis.ForeColor = System.Drawing.Color.DarkRed
        Me.lblHinweis.Location = New System.Drawing.Point(16, 15)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(521, 86)
        Me.lblHinweis.TabIndex = 161
        Me.lblHinweis.Text = "Zuzahlungen auswählen"
        '
        'frmOpenZuz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 418)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.lblBenutzer)
        Me.Controls.Add(Me.lstZuz)
        Me.Controls.Add(Me.lblHinweis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpenZuz"
        Me.Text = "Zuzahlung öffnen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblBenutzer As System.Windows.Forms.Label
    Friend WithEvents lstZuz As System.Windows.Forms.ListBox
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
End Class
