<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlleDokumente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlleDokumente))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.rtfAnm = New System.Windows.Forms.RichTextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lstDocs = New System.Windows.Forms.ListBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.tabDokumente = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkLines = New System.Windows.Forms.CheckBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblPfad = New System.Windows.Forms.Label
        Me.btnUmbenennen = New System.Windows.Forms.Button
        Me.btnZeigeDok = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnNewDok = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabDokumente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.13889!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.86111!))
        Me.TableLayoutPanel1.Controls.Add(Me.rtfAnm, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lstDocs, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.tabDokumente, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPfad, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnUmbenennen, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnZeigeDok, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDelete, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btnNewDok, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(864, 624)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'rtfAnm
        '
        Me.rtfAnm.AcceptsTab = True
        Me.rtfAnm.AutoWordSelection = True
        Me.rtfAnm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfAnm.EnableAutoDragDrop = True
        Me.rtfAnm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfAnm.Location = New System.Drawing.Point(3, 496)
        Me.rtfAnm.Name = "rtfAnm"
        Me.TableLayoutPanel1.SetRowSpan(Me.rtfAnm, 3)
        Me.rtfAnm.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfAnm.ShowSelectionMargin = True
        Me.rtfAnm.Size = New System.Drawing.Size(600, 80)
        Me.rtfAnm.TabIndex = 168
        Me.rtfAnm.Text = "Kommentar zu Dokument"
        Me.rtfAnm.Visible = False
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(609, 529)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(252, 27)
        Me.Button1.TabIndex = 169
        Me.Button1.Text = "<<   Kommentar zu Dokument hinzufügen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lstDocs
        '
        Me.lstDocs.BackColor = System.Drawing.Color.White
        Me.lstDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDocs.Enabled = False
        Me.lstDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDocs.FormattingEnabled = True
        Me.lstDocs.Location = New System.Drawing.Point(609, 53)
        Me.lstDocs.Name = "lstDocs"
        Me.lstDocs.Size = New System.Drawing.Size(252, 290)
        Me.lstDocs.TabIndex = 165
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(609, 582)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(252, 39)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Schließen"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tabDokumente
        '
        Me.tabDokumente.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabDokumente.AllowEditing = False
        Me.tabDokumente.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabDokumente.ColumnInfo = resources.GetString("tabDokumente.ColumnInfo")
        Me.tabDokumente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDokumente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDokumente.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
        Me.tabDokumente.Location = New System.Drawing.Point(3, 53)
        Me.tabDokumente.Name = "tabDokumente"
        Me.tabDokumente.Rows.Count = 30
        Me.tabDokumente.Rows.DefaultSize = 18
        Me.TableLayoutPanel1.SetRowSpan(Me.tabDokumente, 5)
        Me.tabDokumente.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabDokumente.Size = New System.Drawing.Size(600, 437)
        Me.tabDokumente.StyleInfo = resources.GetString("tabDokumente.StyleInfo")
        Me.tabDokumente.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkLines)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 579)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 45)
        Me.Panel1.TabIndex = 2
        '
        'chkLines
        '
        Me.chkLines.AutoSize = True
        Me.chkLines.Location = New System.Drawing.Point(232, 3)
        Me.chkLines.Name = "chkLines"
        Me.chkLines.Size = New System.Drawing.Size(99, 17)
        Me.chkLines.TabIndex = 167
        Me.chkLines.Text = "Linien ein / aus"
        Me.chkLines.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(3, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(208, 39)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Liste Drucken"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(609, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 50)
        Me.Label3.TabIndex = 173
        Me.Label3.Text = "Label3"
        '
        'lblPfad
        '
        Me.lblPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPfad.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPfad.Location = New System.Drawing.Point(3, 0)
        Me.lblPfad.Name = "lblPfad"
        Me.lblPfad.Size = New System.Drawing.Size(579, 47)
        Me.lblPfad.TabIndex = 161
        Me.lblPfad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUmbenennen
        '
        Me.btnUmbenennen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUmbenennen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUmbenennen.Image = CType(resources.GetObject("btnUmbenennen.Image"), System.Drawing.Image)
        Me.btnUmbenennen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUmbenennen.Location = New System.Drawing.Point(609, 496)
        Me.btnUmbenennen.Name = "btnUmbenennen"
        Me.btnUmbenennen.Size = New System.Drawing.Size(252, 27)
        Me.btnUmbenennen.TabIndex = 167
        Me.btnUmbenennen.Text = "Auswahl umbenennen"
        Me.btnUmbenennen.UseVisualStyleBackColor = True
        '
        'btnZeigeDok
        '
        Me.btnZeigeDok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnZeigeDok.Location = New System.Drawing.Point(609, 397)
        Me.btnZeigeDok.Name = "btnZeigeDok"
        Me.btnZeigeDok.Size = New System.Drawing.Size(252, 27)
        Me.btnZeigeDok.TabIndex = 9
        Me.btnZeigeDok.Text = "Dokument anzeigen"
        Me.btnZeigeDok.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(609, 349)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 45)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(609, 463)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(252, 27)
        Me.btnDelete.TabIndex = 166
        Me.btnDelete.Text = "Auswahl löschen"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnNewDok
        '
        Me.btnNewDok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNewDok.Location = New System.Drawing.Point(609, 430)
        Me.btnNewDok.Name = "btnNewDok"
        Me.btnNewDok.Size = New System.Drawing.Size(252, 27)
        Me.btnNewDok.TabIndex = 168
        Me.btnNewDok.Text = "Dokument hinzufügen"
        Me.btnNewDok.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmAlleDokumente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 624)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(879, 658)
        Me.Name = "frmAlleDokumente"
        Me.Text = "Dokumente "
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.tabDokumente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabDokumente As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnZeigeDok As System.Windows.Forms.Button
    Friend WithEvents chkLines As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnUmbenennen As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lstDocs As System.Windows.Forms.ListBox
    Friend WithEvents lblPfad As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnNewDok As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rtfAnm As System.Windows.Forms.RichTextBox
End Class
