<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiagrHiLo
    Inherits System.Windows.Forms.Form

    'Form Overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiagrHiLo))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DiagrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernAlsBMPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintDiagr = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbDrucker = New System.Windows.Forms.ToolStripComboBox()
        Me.FarbenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OfficeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrbanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolsticeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TechnikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OriginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpulentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MedianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Diagr = New C1.Win.C1Chart.C1Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAlle = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.udWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.updFSize = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnUwert = New System.Windows.Forms.Button()
        Me.btnOwert = New System.Windows.Forms.Button()
        Me.btnDatum = New System.Windows.Forms.Button()
        Me.btnNormBereich = New System.Windows.Forms.Button()
        Me.btnOptBereich = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Diagr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.udWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(830, 77)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(39, 38)
        Me.btnClose.TabIndex = 188
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Diagr, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 564)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagrammToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.FarbenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DiagrammToolStripMenuItem
        '
        Me.DiagrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernAlsBMPToolStripMenuItem, Me.ToolStripSeparator1, Me.KopiereBMPInZwischenspeicherToolStripMenuItem, Me.ToolStripSeparator6, Me.ToolStripMenuItem1})
        Me.DiagrammToolStripMenuItem.Name = "DiagrammToolStripMenuItem"
        Me.DiagrammToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.DiagrammToolStripMenuItem.Text = "&Diagramm"
        '
        'SpeichernAlsBMPToolStripMenuItem
        '
        Me.SpeichernAlsBMPToolStripMenuItem.Name = "SpeichernAlsBMPToolStripMenuItem"
        Me.SpeichernAlsBMPToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.SpeichernAlsBMPToolStripMenuItem.Text = "&Speichern unter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(249, 6)
        '
        'KopiereBMPInZwischenspeicherToolStripMenuItem
        '
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Name = "KopiereBMPInZwischenspeicherToolStripMenuItem"
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Text = "&Kopiere BMP in Zwischenspeicher"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(249, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(252, 22)
        Me.ToolStripMenuItem1.Text = "&Fenster schließen"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrintDiagr, Me.cmbDrucker})
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.DruckenToolStripMenuItem.Text = "Druc&ken"
        '
        'mnuPrintDiagr
        '
        Me.mnuPrintDiagr.Name = "mnuPrintDiagr"
        Me.mnuPrintDiagr.Size = New System.Drawing.Size(260, 22)
        Me.mnuPrintDiagr.Text = "Drucken"
        '
        'cmbDrucker
        '
        Me.cmbDrucker.Name = "cmbDrucker"
        Me.cmbDrucker.Size = New System.Drawing.Size(200, 23)
        Me.cmbDrucker.Text = "Auswahl Drucker"
        '
        'FarbenToolStripMenuItem
        '
        Me.FarbenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem, Me.OfficeToolStripMenuItem, Me.UrbanToolStripMenuItem, Me.SolsticeToolStripMenuItem, Me.TechnikToolStripMenuItem, Me.PaperToolStripMenuItem, Me.OrielToolStripMenuItem, Me.OriginToolStripMenuItem, Me.OpulentToolStripMenuItem, Me.ModuleToolStripMenuItem, Me.MetroToolStripMenuItem, Me.MedianToolStripMenuItem, Me.ApexToolStripMenuItem})
        Me.FarbenToolStripMenuItem.Name = "FarbenToolStripMenuItem"
        Me.FarbenToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.FarbenToolStripMenuItem.Text = "&Farben"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'OfficeToolStripMenuItem
        '
        Me.OfficeToolStripMenuItem.Name = "OfficeToolStripMenuItem"
        Me.OfficeToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OfficeToolStripMenuItem.Text = "Office"
        '
        'UrbanToolStripMenuItem
        '
        Me.UrbanToolStripMenuItem.Name = "UrbanToolStripMenuItem"
        Me.UrbanToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.UrbanToolStripMenuItem.Text = "Urban"
        '
        'SolsticeToolStripMenuItem
        '
        Me.SolsticeToolStripMenuItem.Name = "SolsticeToolStripMenuItem"
        Me.SolsticeToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SolsticeToolStripMenuItem.Text = "Solstice"
        '
        'TechnikToolStripMenuItem
        '
        Me.TechnikToolStripMenuItem.Name = "TechnikToolStripMenuItem"
        Me.TechnikToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.TechnikToolStripMenuItem.Text = "Technik"
        '
        'PaperToolStripMenuItem
        '
        Me.PaperToolStripMenuItem.Name = "PaperToolStripMenuItem"
        Me.PaperToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PaperToolStripMenuItem.Text = "Paper"
        '
        'OrielToolStripMenuItem
        '
        Me.OrielToolStripMenuItem.Name = "OrielToolStripMenuItem"
        Me.OrielToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OrielToolStripMenuItem.Text = "Oriel"
        '
        'OriginToolStripMenuItem
        '
        Me.OriginToolStripMenuItem.Name = "OriginToolStripMenuItem"
        Me.OriginToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OriginToolStripMenuItem.Text = "Origin"
        '
        'OpulentToolStripMenuItem
        '
        Me.OpulentToolStripMenuItem.Name = "OpulentToolStripMenuItem"
        Me.OpulentToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OpulentToolStripMenuItem.Text = "Opulent"
        '
        'ModuleToolStripMenuItem
        '
        Me.ModuleToolStripMenuItem.Name = "ModuleToolStripMenuItem"
        Me.ModuleToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ModuleToolStripMenuItem.Text = "Module"
        '
        'MetroToolStripMenuItem
        '
        Me.MetroToolStripMenuItem.Name = "MetroToolStripMenuItem"
        Me.MetroToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.MetroToolStripMenuItem.Text = "Metro"
        '
        'MedianToolStripMenuItem
        '
        Me.MedianToolStripMenuItem.Name = "MedianToolStripMenuItem"
        Me.MedianToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.MedianToolStripMenuItem.Text = "Median"
        '
        'ApexToolStripMenuItem
        '
        Me.ApexToolStripMenuItem.Name = "ApexToolStripMenuItem"
        Me.ApexToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ApexToolStripMenuItem.Text = "Apex"
        '
        'Diagr
        '
        Me.Diagr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Diagr.Location = New System.Drawing.Point(3, 28)
        Me.Diagr.Name = "Diagr"
        Me.Diagr.PropBag = resources.GetString("Diagr.PropBag")
        Me.Diagr.Size = New System.Drawing.Size(878, 403)
        Me.Diagr.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAlle)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.udWidth)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.updFSize)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnUwert)
        Me.Panel1.Controls.Add(Me.btnOwert)
        Me.Panel1.Controls.Add(Me.btnDatum)
        Me.Panel1.Controls.Add(Me.btnNormBereich)
        Me.Panel1.Controls.Add(Me.btnOptBereich)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 437)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 124)
        Me.Panel1.TabIndex = 4
        '
        'btnAlle
        '
        Me.btnAlle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnAlle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAlle.Location = New System.Drawing.Point(184, 43)
        Me.btnAlle.Name = "btnAlle"
        Me.btnAlle.Size = New System.Drawing.Size(175, 38)
        Me.btnAlle.TabIndex = 233
        Me.btnAlle.Text = "Alle Werte einblenden"
        Me.btnAlle.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(594, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 232
        Me.Label1.Text = "Breite der Linien:"
        '
        'udWidth
        '
        Me.udWidth.Location = New System.Drawing.Point(694, 14)
        Me.udWidth.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udWidth.Name = "udWidth"
        Me.udWidth.Size = New System.Drawing.Size(48, 20)
        Me.udWidth.TabIndex = 1
        Me.udWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(594, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Größe des Textes:"
        '
        'updFSize
        '
        Me.updFSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updFSize.Location = New System.Drawing.Point(694, 49)
        Me.updFSize.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.updFSize.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updFSize.Name = "updFSize"
        Me.updFSize.Size = New System.Drawing.Size(48, 20)
        Me.updFSize.TabIndex = 230
        Me.ToolTip1.SetToolTip(Me.updFSize, "Textgröße für Diagramm einstellen")
        Me.updFSize.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(184, 83)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(175, 38)
        Me.Button1.TabIndex = 229
        Me.Button1.Text = "Werte ausblenden"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnUwert
        '
        Me.btnUwert.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnUwert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUwert.Location = New System.Drawing.Point(365, 83)
        Me.btnUwert.Name = "btnUwert"
        Me.btnUwert.Size = New System.Drawing.Size(175, 38)
        Me.btnUwert.TabIndex = 228
        Me.btnUwert.Text = "Unteren Wert einblenden"
        Me.btnUwert.UseVisualStyleBackColor = False
        Me.btnUwert.Visible = False
        '
        'btnOwert
        '
        Me.btnOwert.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnOwert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOwert.Location = New System.Drawing.Point(184, 3)
        Me.btnOwert.Name = "btnOwert"
        Me.btnOwert.Size = New System.Drawing.Size(175, 38)
        Me.btnOwert.TabIndex = 227
        Me.btnOwert.Text = "Auswahl von Werte einblenden"
        Me.btnOwert.UseVisualStyleBackColor = False
        '
        'btnDatum
        '
        Me.btnDatum.BackColor = System.Drawing.Color.MistyRose
        Me.btnDatum.Location = New System.Drawing.Point(3, 84)
        Me.btnDatum.Name = "btnDatum"
        Me.btnDatum.Size = New System.Drawing.Size(175, 38)
        Me.btnDatum.TabIndex = 225
        Me.btnDatum.Text = "Datum einblenden"
        Me.btnDatum.UseVisualStyleBackColor = False
        '
        'btnNormBereich
        '
        Me.btnNormBereich.BackColor = System.Drawing.Color.Honeydew
        Me.btnNormBereich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNormBereich.Location = New System.Drawing.Point(3, 3)
        Me.btnNormBereich.Name = "btnNormBereich"
        Me.btnNormBereich.Size = New System.Drawing.Size(175, 38)
        Me.btnNormBereich.TabIndex = 218
        Me.btnNormBereich.Text = "Normal-Bereich einblenden"
        Me.btnNormBereich.UseVisualStyleBackColor = False
        '
        'btnOptBereich
        '
        Me.btnOptBereich.BackColor = System.Drawing.Color.Honeydew
        Me.btnOptBereich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOptBereich.Location = New System.Drawing.Point(3, 42)
        Me.btnOptBereich.Name = "btnOptBereich"
        Me.btnOptBereich.Size = New System.Drawing.Size(175, 39)
        Me.btnOptBereich.TabIndex = 217
        Me.btnOptBereich.Text = "Optimal-Bereich Blutdruck einblenden"
        Me.btnOptBereich.UseVisualStyleBackColor = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmDiagrHiLo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 564)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "frmDiagrHiLo"
        Me.Text = "Diagramm Blutdruck"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Diagr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.udWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DiagrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernAlsBMPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KopiereBMPInZwischenspeicherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintDiagr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Diagr As C1.Win.C1Chart.C1Chart
    Friend WithEvents FarbenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OfficeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrbanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolsticeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TechnikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OriginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpulentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Private WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOptBereich As System.Windows.Forms.Button
    Friend WithEvents btnNormBereich As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents cmbDrucker As System.Windows.Forms.ToolStripComboBox
    Private WithEvents udWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnDatum As System.Windows.Forms.Button
    Friend WithEvents btnUwert As System.Windows.Forms.Button
    Friend WithEvents btnOwert As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents updFSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAlle As System.Windows.Forms.Button
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
