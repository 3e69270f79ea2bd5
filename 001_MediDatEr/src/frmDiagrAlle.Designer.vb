Partial Class frmDiagrAlle
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiagrAlle))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.optGewicht = New System.Windows.Forms.RadioButton()
        Me.btnMax = New System.Windows.Forms.Button()
        Me.chkStacked = New System.Windows.Forms.CheckBox()
        Me.optPuls = New System.Windows.Forms.RadioButton()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.optBlutdruck = New System.Windows.Forms.RadioButton()
        Me.optUWert = New System.Windows.Forms.RadioButton()
        Me.optOWert = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.updFSize = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.updAbstand = New System.Windows.Forms.NumericUpDown()
        Me.lblHorizSchat = New System.Windows.Forms.NumericUpDown()
        Me.lblElevation = New System.Windows.Forms.NumericUpDown()
        Me.lblDepth = New System.Windows.Forms.NumericUpDown()
        Me.chk3D = New System.Windows.Forms.CheckBox()
        Me.lblHorizontal = New System.Windows.Forms.Label()
        Me.lblVertikal = New System.Windows.Forms.Label()
        Me.lblTiefe = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DiagrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernAlsBMPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetEinst = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintDiagr = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbDrucker = New System.Windows.Forms.ToolStripComboBox()
        Me.Schatten3DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OhneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPosText = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextObenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextUntenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotationText0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotationText90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotationText180 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotationText270 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextEinAus = New System.Windows.Forms.ToolStripSeparator()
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
        Me.mnuOpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveOpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLegendeOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRahmen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLegendeRevers = New System.Windows.Forms.ToolStripMenuItem()
        Me.Diagr = New C1.Win.C1Chart.C1Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkInvert = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnNullWert = New System.Windows.Forms.Button()
        Me.btnNormBereich = New System.Windows.Forms.Button()
        Me.btnOptBereich = New System.Windows.Forms.Button()
        Me.optBluUndGew = New System.Windows.Forms.RadioButton()
        Me.optBluUndPuls = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.updLineDicke = New System.Windows.Forms.NumericUpDown()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHorizSchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblElevation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Diagr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.updLineDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(830, 59)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(39, 38)
        Me.btnClose.TabIndex = 188
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'optGewicht
        '
        Me.optGewicht.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optGewicht.AutoSize = True
        Me.optGewicht.Location = New System.Drawing.Point(306, 104)
        Me.optGewicht.Name = "optGewicht"
        Me.optGewicht.Size = New System.Drawing.Size(64, 17)
        Me.optGewicht.TabIndex = 57
        Me.optGewicht.Text = "Gewicht"
        Me.optGewicht.UseVisualStyleBackColor = True
        '
        'btnMax
        '
        Me.btnMax.BackColor = System.Drawing.Color.MistyRose
        Me.btnMax.Location = New System.Drawing.Point(644, 3)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Size = New System.Drawing.Size(135, 38)
        Me.btnMax.TabIndex = 56
        Me.btnMax.Text = "Maximalwert einblenden"
        Me.btnMax.UseVisualStyleBackColor = False
        '
        'chkStacked
        '
        Me.chkStacked.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkStacked.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStacked.Location = New System.Drawing.Point(644, 76)
        Me.chkStacked.Name = "chkStacked"
        Me.chkStacked.Size = New System.Drawing.Size(135, 17)
        Me.chkStacked.TabIndex = 54
        Me.chkStacked.Text = "Übereinander"
        Me.ToolTip1.SetToolTip(Me.chkStacked, "Balken mit oder ohne Rahmen")
        Me.chkStacked.UseVisualStyleBackColor = True
        '
        'optPuls
        '
        Me.optPuls.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optPuls.AutoSize = True
        Me.optPuls.Location = New System.Drawing.Point(306, 87)
        Me.optPuls.Name = "optPuls"
        Me.optPuls.Size = New System.Drawing.Size(45, 17)
        Me.optPuls.TabIndex = 53
        Me.optPuls.Text = "Puls"
        Me.ToolTip1.SetToolTip(Me.optPuls, "Einnahmen und alle Ausgaben")
        Me.optPuls.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Nord", "Nordost", "Ost", "Südost", "Süd", "Südwest", "West", "Nordwest", "Radial", "Orthogonal", "Automatisch"})
        Me.ComboBox2.Location = New System.Drawing.Point(154, 11)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(113, 21)
        Me.ComboBox2.TabIndex = 49
        Me.ComboBox2.Text = "Position Text"
        Me.ToolTip1.SetToolTip(Me.ComboBox2, "Position Text")
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Linien", "Area", "Zylinder"})
        Me.ComboBox1.Location = New System.Drawing.Point(9, 10)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox1.TabIndex = 48
        Me.ComboBox1.Text = "Diagramm - Typ"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Diagramm - Typ")
        '
        'optBlutdruck
        '
        Me.optBlutdruck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optBlutdruck.AutoSize = True
        Me.optBlutdruck.Checked = True
        Me.optBlutdruck.Location = New System.Drawing.Point(306, 2)
        Me.optBlutdruck.Name = "optBlutdruck"
        Me.optBlutdruck.Size = New System.Drawing.Size(70, 17)
        Me.optBlutdruck.TabIndex = 45
        Me.optBlutdruck.TabStop = True
        Me.optBlutdruck.Text = "Blutdruck"
        Me.ToolTip1.SetToolTip(Me.optBlutdruck, "Einnahmen und alle Ausgaben")
        Me.optBlutdruck.UseVisualStyleBackColor = True
        '
        'optUWert
        '
        Me.optUWert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optUWert.AutoSize = True
        Me.optUWert.Location = New System.Drawing.Point(306, 36)
        Me.optUWert.Name = "optUWert"
        Me.optUWert.Size = New System.Drawing.Size(122, 17)
        Me.optUWert.TabIndex = 44
        Me.optUWert.Text = "Blutdruck diastolisch"
        Me.ToolTip1.SetToolTip(Me.optUWert, "Blutdruck unterer Wert")
        Me.optUWert.UseVisualStyleBackColor = True
        '
        'optOWert
        '
        Me.optOWert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optOWert.AutoSize = True
        Me.optOWert.Location = New System.Drawing.Point(306, 19)
        Me.optOWert.Name = "optOWert"
        Me.optOWert.Size = New System.Drawing.Size(118, 17)
        Me.optOWert.TabIndex = 43
        Me.optOWert.Text = "Blutdruck systolisch"
        Me.ToolTip1.SetToolTip(Me.optOWert, "Blutdruck oberer Wert")
        Me.optOWert.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(208, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Text: Größe"
        '
        'updFSize
        '
        Me.updFSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updFSize.Location = New System.Drawing.Point(154, 93)
        Me.updFSize.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.updFSize.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.updFSize.Name = "updFSize"
        Me.updFSize.Size = New System.Drawing.Size(48, 20)
        Me.updFSize.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.updFSize, "Textgröße für Diagramm einstellen")
        Me.updFSize.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(208, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Text: Abstand"
        '
        'updAbstand
        '
        Me.updAbstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updAbstand.Location = New System.Drawing.Point(154, 67)
        Me.updAbstand.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.updAbstand.Name = "updAbstand"
        Me.updAbstand.Size = New System.Drawing.Size(48, 20)
        Me.updAbstand.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.updAbstand, "Textabstand von Grafik")
        Me.updAbstand.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblHorizSchat
        '
        Me.lblHorizSchat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHorizSchat.Location = New System.Drawing.Point(9, 92)
        Me.lblHorizSchat.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblHorizSchat.Name = "lblHorizSchat"
        Me.lblHorizSchat.Size = New System.Drawing.Size(48, 20)
        Me.lblHorizSchat.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.lblHorizSchat, "Schatten horizontale Position")
        Me.lblHorizSchat.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblElevation
        '
        Me.lblElevation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblElevation.Location = New System.Drawing.Point(9, 66)
        Me.lblElevation.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblElevation.Name = "lblElevation"
        Me.lblElevation.Size = New System.Drawing.Size(48, 20)
        Me.lblElevation.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.lblElevation, "Schatten vertikale Position")
        Me.lblElevation.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblDepth
        '
        Me.lblDepth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDepth.Location = New System.Drawing.Point(9, 40)
        Me.lblDepth.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(48, 20)
        Me.lblDepth.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.lblDepth, "Schattentiefe bei 3D - Einstellung")
        Me.lblDepth.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'chk3D
        '
        Me.chk3D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk3D.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chk3D.Location = New System.Drawing.Point(644, 53)
        Me.chk3D.Name = "chk3D"
        Me.chk3D.Size = New System.Drawing.Size(81, 17)
        Me.chk3D.TabIndex = 10
        Me.chk3D.Text = "Anzeige 3D"
        Me.chk3D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.chk3D, "3D oder 2D Darstellung")
        Me.chk3D.UseVisualStyleBackColor = True
        '
        'lblHorizontal
        '
        Me.lblHorizontal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHorizontal.AutoSize = True
        Me.lblHorizontal.Location = New System.Drawing.Point(63, 94)
        Me.lblHorizontal.Name = "lblHorizontal"
        Me.lblHorizontal.Size = New System.Drawing.Size(54, 13)
        Me.lblHorizontal.TabIndex = 7
        Me.lblHorizontal.Text = "Horizontal"
        '
        'lblVertikal
        '
        Me.lblVertikal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVertikal.AutoSize = True
        Me.lblVertikal.Location = New System.Drawing.Point(63, 68)
        Me.lblVertikal.Name = "lblVertikal"
        Me.lblVertikal.Size = New System.Drawing.Size(42, 13)
        Me.lblVertikal.TabIndex = 6
        Me.lblVertikal.Text = "Vertikal"
        '
        'lblTiefe
        '
        Me.lblTiefe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTiefe.AutoSize = True
        Me.lblTiefe.Location = New System.Drawing.Point(63, 45)
        Me.lblTiefe.Name = "lblTiefe"
        Me.lblTiefe.Size = New System.Drawing.Size(31, 13)
        Me.lblTiefe.TabIndex = 4
        Me.lblTiefe.Text = "Tiefe"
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
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagrammToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.Schatten3DToolStripMenuItem, Me.mnuPosText, Me.mnuText, Me.FarbenToolStripMenuItem, Me.mnuOpt})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DiagrammToolStripMenuItem
        '
        Me.DiagrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernAlsBMPToolStripMenuItem, Me.ToolStripSeparator1, Me.KopiereBMPInZwischenspeicherToolStripMenuItem, Me.ToolStripSeparator2, Me.EinstellungenToolStripMenuItem, Me.mnuResetEinst, Me.ToolStripSeparator6, Me.ToolStripMenuItem1})
        Me.DiagrammToolStripMenuItem.Name = "DiagrammToolStripMenuItem"
        Me.DiagrammToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.DiagrammToolStripMenuItem.Text = "&Diagramm"
        '
        'SpeichernAlsBMPToolStripMenuItem
        '
        Me.SpeichernAlsBMPToolStripMenuItem.Name = "SpeichernAlsBMPToolStripMenuItem"
        Me.SpeichernAlsBMPToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.SpeichernAlsBMPToolStripMenuItem.Text = "&Speichern unter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(274, 6)
        '
        'KopiereBMPInZwischenspeicherToolStripMenuItem
        '
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Name = "KopiereBMPInZwischenspeicherToolStripMenuItem"
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Text = "&Kopiere BMP in Zwischenspeicher"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(274, 6)
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.EinstellungenToolStripMenuItem.Text = "&Einstellungen"
        '
        'mnuResetEinst
        '
        Me.mnuResetEinst.Name = "mnuResetEinst"
        Me.mnuResetEinst.Size = New System.Drawing.Size(277, 22)
        Me.mnuResetEinst.Text = "Rücksetzen gespeicherte Einstellungen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(274, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(277, 22)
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
        'Schatten3DToolStripMenuItem
        '
        Me.Schatten3DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FarbeToolStripMenuItem, Me.MusterToolStripMenuItem, Me.OhneToolStripMenuItem})
        Me.Schatten3DToolStripMenuItem.Name = "Schatten3DToolStripMenuItem"
        Me.Schatten3DToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.Schatten3DToolStripMenuItem.Text = "&Schatten 3D"
        '
        'FarbeToolStripMenuItem
        '
        Me.FarbeToolStripMenuItem.Name = "FarbeToolStripMenuItem"
        Me.FarbeToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.FarbeToolStripMenuItem.Text = "Hell"
        '
        'MusterToolStripMenuItem
        '
        Me.MusterToolStripMenuItem.Name = "MusterToolStripMenuItem"
        Me.MusterToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.MusterToolStripMenuItem.Text = "Dunkel"
        '
        'OhneToolStripMenuItem
        '
        Me.OhneToolStripMenuItem.Name = "OhneToolStripMenuItem"
        Me.OhneToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OhneToolStripMenuItem.Text = "Ohne"
        '
        'mnuPosText
        '
        Me.mnuPosText.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextObenToolStripMenuItem, Me.TextUntenToolStripMenuItem, Me.RechtsToolStripMenuItem, Me.LinksToolStripMenuItem, Me.ToolStripSeparator5, Me.RotationText0, Me.RotationText90, Me.RotationText180, Me.RotationText270})
        Me.mnuPosText.Name = "mnuPosText"
        Me.mnuPosText.Size = New System.Drawing.Size(159, 20)
        Me.mnuPosText.Text = "&Position und Rotation Text"
        '
        'TextObenToolStripMenuItem
        '
        Me.TextObenToolStripMenuItem.Checked = True
        Me.TextObenToolStripMenuItem.CheckOnClick = True
        Me.TextObenToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TextObenToolStripMenuItem.Name = "TextObenToolStripMenuItem"
        Me.TextObenToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TextObenToolStripMenuItem.Text = "&Nord"
        '
        'TextUntenToolStripMenuItem
        '
        Me.TextUntenToolStripMenuItem.CheckOnClick = True
        Me.TextUntenToolStripMenuItem.Name = "TextUntenToolStripMenuItem"
        Me.TextUntenToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TextUntenToolStripMenuItem.Text = "&Süd"
        '
        'RechtsToolStripMenuItem
        '
        Me.RechtsToolStripMenuItem.CheckOnClick = True
        Me.RechtsToolStripMenuItem.Name = "RechtsToolStripMenuItem"
        Me.RechtsToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.RechtsToolStripMenuItem.Text = "&Ost"
        '
        'LinksToolStripMenuItem
        '
        Me.LinksToolStripMenuItem.CheckOnClick = True
        Me.LinksToolStripMenuItem.Name = "LinksToolStripMenuItem"
        Me.LinksToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.LinksToolStripMenuItem.Text = "&West"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(167, 6)
        '
        'RotationText0
        '
        Me.RotationText0.Checked = True
        Me.RotationText0.CheckOnClick = True
        Me.RotationText0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RotationText0.Name = "RotationText0"
        Me.RotationText0.Size = New System.Drawing.Size(170, 22)
        Me.RotationText0.Text = "Rotation Text &0°"
        '
        'RotationText90
        '
        Me.RotationText90.CheckOnClick = True
        Me.RotationText90.Name = "RotationText90"
        Me.RotationText90.Size = New System.Drawing.Size(170, 22)
        Me.RotationText90.Text = "Rotation Text &90°"
        '
        'RotationText180
        '
        Me.RotationText180.CheckOnClick = True
        Me.RotationText180.Name = "RotationText180"
        Me.RotationText180.Size = New System.Drawing.Size(170, 22)
        Me.RotationText180.Text = "Rotation Text &180°"
        '
        'RotationText270
        '
        Me.RotationText270.Name = "RotationText270"
        Me.RotationText270.Size = New System.Drawing.Size(170, 22)
        Me.RotationText270.Text = "Rotation Text &270°"
        '
        'mnuText
        '
        Me.mnuText.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTextAlle, Me.mnuTextEinAus})
        Me.mnuText.Name = "mnuText"
        Me.mnuText.Size = New System.Drawing.Size(41, 20)
        Me.mnuText.Text = "&Text"
        '
        'mnuTextAlle
        '
        Me.mnuTextAlle.Checked = True
        Me.mnuTextAlle.CheckOnClick = True
        Me.mnuTextAlle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTextAlle.Name = "mnuTextAlle"
        Me.mnuTextAlle.Size = New System.Drawing.Size(136, 22)
        Me.mnuTextAlle.Text = "Alle ein/aus"
        '
        'mnuTextEinAus
        '
        Me.mnuTextEinAus.Name = "mnuTextEinAus"
        Me.mnuTextEinAus.Size = New System.Drawing.Size(133, 6)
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
        'mnuOpt
        '
        Me.mnuOpt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSaveOpt, Me.mnuLegendeOnOff, Me.mnuRahmen, Me.mnuLegendeRevers})
        Me.mnuOpt.Name = "mnuOpt"
        Me.mnuOpt.Size = New System.Drawing.Size(69, 20)
        Me.mnuOpt.Text = "&Optionen"
        '
        'mnuSaveOpt
        '
        Me.mnuSaveOpt.Checked = True
        Me.mnuSaveOpt.CheckOnClick = True
        Me.mnuSaveOpt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSaveOpt.Name = "mnuSaveOpt"
        Me.mnuSaveOpt.Size = New System.Drawing.Size(242, 22)
        Me.mnuSaveOpt.Text = "Einstellungen &speichern"
        '
        'mnuLegendeOnOff
        '
        Me.mnuLegendeOnOff.Checked = True
        Me.mnuLegendeOnOff.CheckOnClick = True
        Me.mnuLegendeOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLegendeOnOff.Name = "mnuLegendeOnOff"
        Me.mnuLegendeOnOff.Size = New System.Drawing.Size(242, 22)
        Me.mnuLegendeOnOff.Text = "&Legende ein / aus"
        '
        'mnuRahmen
        '
        Me.mnuRahmen.Checked = True
        Me.mnuRahmen.CheckOnClick = True
        Me.mnuRahmen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRahmen.Name = "mnuRahmen"
        Me.mnuRahmen.Size = New System.Drawing.Size(242, 22)
        Me.mnuRahmen.Text = "&Balken mit oder ohne Rahmen"
        '
        'mnuLegendeRevers
        '
        Me.mnuLegendeRevers.Name = "mnuLegendeRevers"
        Me.mnuLegendeRevers.Size = New System.Drawing.Size(242, 22)
        Me.mnuLegendeRevers.Text = "Reihenfolge Legende umkehren"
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
        Me.Panel1.Controls.Add(Me.chkInvert)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnNullWert)
        Me.Panel1.Controls.Add(Me.btnNormBereich)
        Me.Panel1.Controls.Add(Me.btnOptBereich)
        Me.Panel1.Controls.Add(Me.optBluUndGew)
        Me.Panel1.Controls.Add(Me.optBluUndPuls)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.updLineDicke)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.optGewicht)
        Me.Panel1.Controls.Add(Me.btnMax)
        Me.Panel1.Controls.Add(Me.lblTiefe)
        Me.Panel1.Controls.Add(Me.lblVertikal)
        Me.Panel1.Controls.Add(Me.chkStacked)
        Me.Panel1.Controls.Add(Me.lblHorizontal)
        Me.Panel1.Controls.Add(Me.optPuls)
        Me.Panel1.Controls.Add(Me.chk3D)
        Me.Panel1.Controls.Add(Me.lblDepth)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.lblElevation)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.lblHorizSchat)
        Me.Panel1.Controls.Add(Me.optBlutdruck)
        Me.Panel1.Controls.Add(Me.updAbstand)
        Me.Panel1.Controls.Add(Me.optUWert)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.optOWert)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.updFSize)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 437)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 124)
        Me.Panel1.TabIndex = 4
        '
        'chkInvert
        '
        Me.chkInvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInvert.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkInvert.Location = New System.Drawing.Point(644, 99)
        Me.chkInvert.Name = "chkInvert"
        Me.chkInvert.Size = New System.Drawing.Size(135, 17)
        Me.chkInvert.TabIndex = 222
        Me.chkInvert.Text = "Inventieren"
        Me.ToolTip1.SetToolTip(Me.chkInvert, "Balken mit oder ohne Rahmen")
        Me.chkInvert.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(785, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 35)
        Me.Button2.TabIndex = 221
        Me.Button2.Text = "Reihenfolge Legende umkehren"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(777, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 28)
        Me.Button1.TabIndex = 220
        Me.Button1.Text = "trend"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnNullWert
        '
        Me.btnNullWert.BackColor = System.Drawing.Color.Cornsilk
        Me.btnNullWert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNullWert.Location = New System.Drawing.Point(450, 81)
        Me.btnNullWert.Name = "btnNullWert"
        Me.btnNullWert.Size = New System.Drawing.Size(175, 38)
        Me.btnNullWert.TabIndex = 219
        Me.btnNullWert.Text = "Nullwert auf niedrigen Wert setzen"
        Me.btnNullWert.UseVisualStyleBackColor = False
        '
        'btnNormBereich
        '
        Me.btnNormBereich.BackColor = System.Drawing.Color.Honeydew
        Me.btnNormBereich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNormBereich.Location = New System.Drawing.Point(450, 3)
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
        Me.btnOptBereich.Location = New System.Drawing.Point(450, 42)
        Me.btnOptBereich.Name = "btnOptBereich"
        Me.btnOptBereich.Size = New System.Drawing.Size(175, 39)
        Me.btnOptBereich.TabIndex = 217
        Me.btnOptBereich.Text = "Optimal-Bereich Blutdruck einblenden"
        Me.btnOptBereich.UseVisualStyleBackColor = False
        '
        'optBluUndGew
        '
        Me.optBluUndGew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optBluUndGew.AutoSize = True
        Me.optBluUndGew.Location = New System.Drawing.Point(306, 70)
        Me.optBluUndGew.Name = "optBluUndGew"
        Me.optBluUndGew.Size = New System.Drawing.Size(133, 17)
        Me.optBluUndGew.TabIndex = 193
        Me.optBluUndGew.Text = "Blutdruck und Gewicht"
        Me.ToolTip1.SetToolTip(Me.optBluUndGew, "Blutdruck unterer Wert")
        Me.optBluUndGew.UseVisualStyleBackColor = True
        '
        'optBluUndPuls
        '
        Me.optBluUndPuls.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optBluUndPuls.AutoSize = True
        Me.optBluUndPuls.Location = New System.Drawing.Point(306, 53)
        Me.optBluUndPuls.Name = "optBluUndPuls"
        Me.optBluUndPuls.Size = New System.Drawing.Size(114, 17)
        Me.optBluUndPuls.TabIndex = 192
        Me.optBluUndPuls.Text = "Blutdruck und Puls"
        Me.ToolTip1.SetToolTip(Me.optBluUndPuls, "Blutdruck unterer Wert")
        Me.optBluUndPuls.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(208, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Linie: Dicke"
        '
        'updLineDicke
        '
        Me.updLineDicke.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updLineDicke.Enabled = False
        Me.updLineDicke.Location = New System.Drawing.Point(154, 41)
        Me.updLineDicke.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.updLineDicke.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.updLineDicke.Name = "updLineDicke"
        Me.updLineDicke.Size = New System.Drawing.Size(48, 20)
        Me.updLineDicke.TabIndex = 190
        Me.ToolTip1.SetToolTip(Me.updLineDicke, "Textabstand von Grafik")
        Me.updLineDicke.Value = New Decimal(New Integer() {2, 0, 0, 0})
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
        'frmDiagrAlle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 564)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "frmDiagrAlle"
        Me.Text = "Diagramm Blutdruck, Puls und Gewicht"
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHorizSchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblElevation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Diagr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.updLineDicke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
