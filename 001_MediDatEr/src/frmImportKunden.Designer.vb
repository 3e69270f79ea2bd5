<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportKunden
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
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatei = New System.Windows.Forms.TextBox()
        Me.btnDatei = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnAbbruch = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblHinweis
        '
        Me.lblHinweis.Location = New System.Drawing.Point(12, 12)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(500, 78)
        Me.lblHinweis.Text = "Blutdruckwerte aus einer CSV-Datei übernehmen. Eine Zeile je Messung, Felder durch Semikolon getrennt:" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Datum; oberer Wert; unterer Wert; Puls; Gewicht; Tageszeit; Anmerkung" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Datum, oberer und unterer Wert sind Pflicht. Zeilen ohne Datum (z.B. Überschriften) werden übergangen."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "Datei:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatei
        '
        Me.txtDatei.Location = New System.Drawing.Point(74, 100)
        Me.txtDatei.Name = "txtDatei"
        Me.txtDatei.Size = New System.Drawing.Size(330, 20)
        Me.txtDatei.TabIndex = 0
        '
        'btnDatei
        '
        Me.btnDatei.Location = New System.Drawing.Point(412, 97)
        Me.btnDatei.Name = "btnDatei"
        Me.btnDatei.Size = New System.Drawing.Size(100, 26)
        Me.btnDatei.TabIndex = 1
        Me.btnDatei.Text = "&Auswählen..."
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(306, 140)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(100, 28)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "&Importieren"
        '
        'btnAbbruch
        '
        Me.btnAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbruch.Location = New System.Drawing.Point(412, 140)
        Me.btnAbbruch.Name = "btnAbbruch"
        Me.btnAbbruch.Size = New System.Drawing.Size(100, 28)
        Me.btnAbbruch.TabIndex = 3
        Me.btnAbbruch.Text = "Abbrechen"
        '
        'frmImportKunden
        '
        Me.AcceptButton = Me.btnImport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbruch
        Me.ClientSize = New System.Drawing.Size(524, 180)
        Me.Controls.Add(Me.lblHinweis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDatei)
        Me.Controls.Add(Me.btnDatei)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnAbbruch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportKunden"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Blutdruckwerte importieren"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDatei As System.Windows.Forms.TextBox
    Friend WithEvents btnDatei As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnAbbruch As System.Windows.Forms.Button

End Class
