<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermine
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
        Me.grdTermine = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDatum = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpUhrzeit = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.btnNeu = New System.Windows.Forms.Button()
        Me.btnLoeschen = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        CType(Me.grdTermine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdTermine
        '
        Me.grdTermine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTermine.Location = New System.Drawing.Point(12, 12)
        Me.grdTermine.Name = "grdTermine"
        Me.grdTermine.Size = New System.Drawing.Size(560, 270)
        Me.grdTermine.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(12, 292)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 18)
        Me.Label1.Text = "Datum:"
        '
        'dtpDatum
        '
        Me.dtpDatum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpDatum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDatum.Location = New System.Drawing.Point(12, 312)
        Me.dtpDatum.Name = "dtpDatum"
        Me.dtpDatum.Size = New System.Drawing.Size(110, 20)
        Me.dtpDatum.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(130, 292)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.Text = "Uhrzeit:"
        '
        'dtpUhrzeit
        '
        Me.dtpUhrzeit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpUhrzeit.CustomFormat = "HH:mm"
        Me.dtpUhrzeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpUhrzeit.Location = New System.Drawing.Point(130, 312)
        Me.dtpUhrzeit.Name = "dtpUhrzeit"
        Me.dtpUhrzeit.ShowUpDown = True
        Me.dtpUhrzeit.Size = New System.Drawing.Size(80, 20)
        Me.dtpUhrzeit.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(218, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 18)
        Me.Label3.Text = "Termin (Arzt, Anlass):"
        '
        'txtText
        '
        Me.txtText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtText.Location = New System.Drawing.Point(218, 312)
        Me.txtText.MaxLength = 255
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(354, 20)
        Me.txtText.TabIndex = 2
        '
        'btnNeu
        '
        Me.btnNeu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNeu.Location = New System.Drawing.Point(12, 344)
        Me.btnNeu.Name = "btnNeu"
        Me.btnNeu.Size = New System.Drawing.Size(150, 28)
        Me.btnNeu.TabIndex = 3
        Me.btnNeu.Text = "Termin &eintragen"
        '
        'btnLoeschen
        '
        Me.btnLoeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLoeschen.Location = New System.Drawing.Point(170, 344)
        Me.btnLoeschen.Name = "btnLoeschen"
        Me.btnLoeschen.Size = New System.Drawing.Size(190, 28)
        Me.btnLoeschen.TabIndex = 4
        Me.btnLoeschen.Text = "Ausgewählten Termin &löschen"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchliessen.Location = New System.Drawing.Point(472, 344)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(100, 28)
        Me.btnSchliessen.TabIndex = 6
        Me.btnSchliessen.Text = "Schließen"
        '
        'frmTermine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSchliessen
        Me.ClientSize = New System.Drawing.Size(584, 384)
        Me.Controls.Add(Me.grdTermine)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpDatum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpUhrzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.btnNeu)
        Me.Controls.Add(Me.btnLoeschen)
        Me.Controls.Add(Me.btnSchliessen)
        Me.MinimizeBox = False
        Me.Name = "frmTermine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Termine"
        CType(Me.grdTermine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdTermine As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpUhrzeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents btnNeu As System.Windows.Forms.Button
    Friend WithEvents btnLoeschen As System.Windows.Forms.Button
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button

End Class
