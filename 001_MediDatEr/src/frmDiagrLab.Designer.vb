<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiagrLab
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiagrLab))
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
        Me.mnuDrucken = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptDiaLab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLegOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRahmenOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.DiagrLab = New C1.Win.C1Chart.C1Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkSortDate = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnNormBereich = New System.Windows.Forms.Button()
        Me.optWertB = New System.Windows.Forms.RadioButton()
        Me.optWertA = New System.Windows.Forms.RadioButton()
        Me.optWertAuB = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.updLineDicke = New System.Windows.Forms.NumericUpDown()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblTiefe = New System.Windows.Forms.Label()
        Me.chkMin = New System.Windows.Forms.CheckBox()
        Me.lblVertikal = New System.Windows.Forms.Label()
        Me.chkStacked = New System.Windows.Forms.CheckBox()
        Me.lblHorizontal = New System.Windows.Forms.Label()
        Me.chk3D = New System.Windows.Forms.CheckBox()
        Me.lblDepth = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.lblElevation = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.lblHorizSchat = New System.Windows.Forms.NumericUpDown()
        Me.updAbstand = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.updFSize = New System.Windows.Forms.NumericUpDown()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DiagrLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.updLineDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblElevation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHorizSchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagrammToolStripMenuItem, Me.mnuDrucken, Me.Schatten3DToolStripMenuItem, Me.mnuPosText, Me.mnuText, Me.FarbenToolStripMenuItem, Me.OptionenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 3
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
        'mnuDrucken
        '
        Me.mnuDrucken.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrintDiagr, Me.cmbDrucker})
        Me.mnuDrucken.Name = "mnuDrucken"
        Me.mnuDrucken.Size = New System.Drawing.Size(63, 20)
        Me.mnuDrucken.Text = "Druc&ken"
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
        Me.TextObenToolStripMenuItem.CheckOnClick = True
        Me.TextObenToolStripMenuItem.Name = "TextObenToolStripMenuItem"
        Me.TextObenToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TextObenToolStripMenuItem.Text = "&Nord"
        '
        'TextUntenToolStripMenuItem
        '
        Me.TextUntenToolStripMenuItem.Checked = True
        Me.TextUntenToolStripMenuItem.CheckOnClick = True
        Me.TextUntenToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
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
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptDiaLab, Me.mnuLegOnOff, Me.mnuRahmenOnOff})
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        Me.OptionenToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.OptionenToolStripMenuItem.Text = "&Optionen"
        '
        'mnuOptDiaLab
        '
        Me.mnuOptDiaLab.Checked = True
        Me.mnuOptDiaLab.CheckOnClick = True
        Me.mnuOptDiaLab.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOptDiaLab.Name = "mnuOptDiaLab"
        Me.mnuOptDiaLab.Size = New System.Drawing.Size(234, 22)
        Me.mnuOptDiaLab.Text = "&Einstellungen speichern"
        '
        'mnuLegOnOff
        '
        Me.mnuLegOnOff.Checked = True
        Me.mnuLegOnOff.CheckOnClick = True
        Me.mnuLegOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLegOnOff.Name = "mnuLegOnOff"
        Me.mnuLegOnOff.Size = New System.Drawing.Size(234, 22)
        Me.mnuLegOnOff.Text = "&Legende ein / aus"
        '
        'mnuRahmenOnOff
        '
        Me.mnuRahmenOnOff.Checked = True
        Me.mnuRahmenOnOff.CheckOnClick = True
        Me.mnuRahmenOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRahmenOnOff.Name = "mnuRahmenOnOff"
        Me.mnuRahmenOnOff.Size = New System.Drawing.Size(234, 22)
        Me.mnuRahmenOnOff.Text = "&Balken mit oder ohne Rahmen"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DiagrLab, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 540)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'DiagrLab
        '
        Me.DiagrLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagrLab.Location = New System.Drawing.Point(3, 3)
        Me.DiagrLab.Name = "DiagrLab"
        Me.DiagrLab.PropBag = resources.GetString("DiagrLab.PropBag")
        Me.DiagrLab.Size = New System.Drawing.Size(878, 404)
        Me.DiagrLab.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkSortDate)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnNormBereich)
        Me.Panel1.Controls.Add(Me.optWertB)
        Me.Panel1.Controls.Add(Me.optWertA)
        Me.Panel1.Controls.Add(Me.optWertAuB)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.updLineDicke)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.lblTiefe)
        Me.Panel1.Controls.Add(Me.chkMin)
        Me.Panel1.Controls.Add(Me.lblVertikal)
        Me.Panel1.Controls.Add(Me.chkStacked)
        Me.Panel1.Controls.Add(Me.lblHorizontal)
        Me.Panel1.Controls.Add(Me.chk3D)
        Me.Panel1.Controls.Add(Me.lblDepth)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.lblElevation)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.lblHorizSchat)
        Me.Panel1.Controls.Add(Me.updAbstand)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.updFSize)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 413)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 124)
        Me.Panel1.TabIndex = 5
        '
        'chkSortDate
        '
        Me.chkSortDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSortDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSortDate.Location = New System.Drawing.Point(642, 89)
        Me.chkSortDate.Name = "chkSortDate"
        Me.chkSortDate.Size = New System.Drawing.Size(129, 17)
        Me.chkSortDate.TabIndex = 218
        Me.chkSortDate.Text = "Reihenfolge umkehren"
        Me.chkSortDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSortDate.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(799, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 23)
        Me.Button1.TabIndex = 217
        Me.Button1.Text = "trend"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnNormBereich
        '
        Me.btnNormBereich.BackColor = System.Drawing.Color.Honeydew
        Me.btnNormBereich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNormBereich.Location = New System.Drawing.Point(458, 11)
        Me.btnNormBereich.Name = "btnNormBereich"
        Me.btnNormBereich.Size = New System.Drawing.Size(159, 49)
        Me.btnNormBereich.TabIndex = 216
        Me.btnNormBereich.Text = "Normbereich (Referenzwert) einblenden"
        Me.btnNormBereich.UseVisualStyleBackColor = False
        '
        'optWertB
        '
        Me.optWertB.AutoSize = True
        Me.optWertB.Location = New System.Drawing.Point(338, 77)
        Me.optWertB.Name = "optWertB"
        Me.optWertB.Size = New System.Drawing.Size(57, 17)
        Me.optWertB.TabIndex = 215
        Me.optWertB.TabStop = True
        Me.optWertB.Text = "Wert 2"
        Me.optWertB.UseVisualStyleBackColor = True
        Me.optWertB.Visible = False
        '
        'optWertA
        '
        Me.optWertA.AutoSize = True
        Me.optWertA.Location = New System.Drawing.Point(338, 47)
        Me.optWertA.Name = "optWertA"
        Me.optWertA.Size = New System.Drawing.Size(57, 17)
        Me.optWertA.TabIndex = 214
        Me.optWertA.TabStop = True
        Me.optWertA.Text = "Wert 1"
        Me.optWertA.UseVisualStyleBackColor = True
        Me.optWertA.Visible = False
        '
        'optWertAuB
        '
        Me.optWertAuB.AutoSize = True
        Me.optWertAuB.Location = New System.Drawing.Point(338, 19)
        Me.optWertAuB.Name = "optWertAuB"
        Me.optWertAuB.Size = New System.Drawing.Size(87, 17)
        Me.optWertAuB.TabIndex = 213
        Me.optWertAuB.TabStop = True
        Me.optWertAuB.Text = "Wert 1 und 2"
        Me.optWertAuB.UseVisualStyleBackColor = True
        Me.optWertAuB.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(208, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 212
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
        Me.updLineDicke.TabIndex = 211
        Me.updLineDicke.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(830, 77)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(39, 38)
        Me.btnClose.TabIndex = 210
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblTiefe
        '
        Me.lblTiefe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTiefe.AutoSize = True
        Me.lblTiefe.Location = New System.Drawing.Point(63, 45)
        Me.lblTiefe.Name = "lblTiefe"
        Me.lblTiefe.Size = New System.Drawing.Size(31, 13)
        Me.lblTiefe.TabIndex = 193
        Me.lblTiefe.Text = "Tiefe"
        '
        'chkMin
        '
        Me.chkMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMin.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMin.BackColor = System.Drawing.Color.Lavender
        Me.chkMin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMin.Location = New System.Drawing.Point(458, 64)
        Me.chkMin.Name = "chkMin"
        Me.chkMin.Size = New System.Drawing.Size(159, 49)
        Me.chkMin.TabIndex = 209
        Me.chkMin.Text = "Nullwert auf niedrigsten Wert (Min-Wert) setzen"
        Me.chkMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMin.UseVisualStyleBackColor = False
        '
        'lblVertikal
        '
        Me.lblVertikal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVertikal.AutoSize = True
        Me.lblVertikal.Location = New System.Drawing.Point(63, 68)
        Me.lblVertikal.Name = "lblVertikal"
        Me.lblVertikal.Size = New System.Drawing.Size(42, 13)
        Me.lblVertikal.TabIndex = 194
        Me.lblVertikal.Text = "Vertikal"
        '
        'chkStacked
        '
        Me.chkStacked.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkStacked.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStacked.Location = New System.Drawing.Point(338, 95)
        Me.chkStacked.Name = "chkStacked"
        Me.chkStacked.Size = New System.Drawing.Size(135, 17)
        Me.chkStacked.TabIndex = 208
        Me.chkStacked.Text = "Übereinander"
        Me.chkStacked.UseVisualStyleBackColor = True
        Me.chkStacked.Visible = False
        '
        'lblHorizontal
        '
        Me.lblHorizontal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHorizontal.AutoSize = True
        Me.lblHorizontal.Location = New System.Drawing.Point(63, 94)
        Me.lblHorizontal.Name = "lblHorizontal"
        Me.lblHorizontal.Size = New System.Drawing.Size(54, 13)
        Me.lblHorizontal.TabIndex = 195
        Me.lblHorizontal.Text = "Horizontal"
        '
        'chk3D
        '
        Me.chk3D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk3D.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chk3D.Location = New System.Drawing.Point(642, 40)
        Me.chk3D.Name = "chk3D"
        Me.chk3D.Size = New System.Drawing.Size(81, 17)
        Me.chk3D.TabIndex = 196
        Me.chk3D.Text = "Anzeige 3D"
        Me.chk3D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk3D.UseVisualStyleBackColor = True
        '
        'lblDepth
        '
        Me.lblDepth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDepth.Location = New System.Drawing.Point(9, 40)
        Me.lblDepth.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(48, 20)
        Me.lblDepth.TabIndex = 197
        Me.lblDepth.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Nord", "Nordost", "Ost", "Südost", "Süd", "Südwest", "West", "Nordwest", "Radial", "Orthogonal", "Automatisch"})
        Me.ComboBox2.Location = New System.Drawing.Point(154, 11)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(113, 21)
        Me.ComboBox2.TabIndex = 206
        Me.ComboBox2.Text = "Position Text"
        '
        'lblElevation
        '
        Me.lblElevation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblElevation.Location = New System.Drawing.Point(9, 66)
        Me.lblElevation.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblElevation.Name = "lblElevation"
        Me.lblElevation.Size = New System.Drawing.Size(48, 20)
        Me.lblElevation.TabIndex = 198
        Me.lblElevation.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Linien", "Zylinder"})
        Me.ComboBox1.Location = New System.Drawing.Point(9, 10)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox1.TabIndex = 205
        Me.ComboBox1.Text = "Diagramm - Typ"
        '
        'lblHorizSchat
        '
        Me.lblHorizSchat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHorizSchat.Location = New System.Drawing.Point(9, 92)
        Me.lblHorizSchat.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblHorizSchat.Name = "lblHorizSchat"
        Me.lblHorizSchat.Size = New System.Drawing.Size(48, 20)
        Me.lblHorizSchat.TabIndex = 199
        Me.lblHorizSchat.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'updAbstand
        '
        Me.updAbstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updAbstand.Location = New System.Drawing.Point(154, 67)
        Me.updAbstand.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.updAbstand.Name = "updAbstand"
        Me.updAbstand.Size = New System.Drawing.Size(48, 20)
        Me.updAbstand.TabIndex = 200
        Me.updAbstand.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(208, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 201
        Me.Label1.Text = "Text: Abstand"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(208, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 204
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
        Me.updFSize.TabIndex = 203
        Me.updFSize.Value = New Decimal(New Integer() {7, 0, 0, 0})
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
        'frmDiagrLab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 564)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDiagrLab"
        Me.Text = "Diagramm Laborwerte"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DiagrLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.updLineDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDepth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblElevation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHorizSchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DiagrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernAlsBMPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KopiereBMPInZwischenspeicherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetEinst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintDiagr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Schatten3DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OhneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPosText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextObenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextUntenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechtsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RotationText0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotationText90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotationText180 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotationText270 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTextAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTextEinAus As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DiagrLab As C1.Win.C1Chart.C1Chart
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents updLineDicke As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblTiefe As System.Windows.Forms.Label
    Friend WithEvents chkMin As System.Windows.Forms.CheckBox
    Friend WithEvents lblVertikal As System.Windows.Forms.Label
    Friend WithEvents chkStacked As System.Windows.Forms.CheckBox
    Friend WithEvents lblHorizontal As System.Windows.Forms.Label
    Friend WithEvents chk3D As System.Windows.Forms.CheckBox
    Friend WithEvents lblDepth As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblElevation As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHorizSchat As System.Windows.Forms.NumericUpDown
    Friend WithEvents updAbstand As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents updFSize As System.Windows.Forms.NumericUpDown
    Private WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents optWertB As System.Windows.Forms.RadioButton
    Friend WithEvents optWertA As System.Windows.Forms.RadioButton
    Friend WithEvents optWertAuB As System.Windows.Forms.RadioButton
    Friend WithEvents btnNormBereich As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OptionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLegOnOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptDiaLab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRahmenOnOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chkSortDate As System.Windows.Forms.CheckBox
    Friend WithEvents cmbDrucker As System.Windows.Forms.ToolStripComboBox
End Class
