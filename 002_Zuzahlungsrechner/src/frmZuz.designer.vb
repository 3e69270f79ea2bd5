Partial Class frmZuz
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZuz))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewBen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNeuesJahr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenOldYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepEnd = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabZuz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpLfdNr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpAnm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZuzDelRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyToUsb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerknuepf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSicherung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFreiBetrAnp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeZuz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfePers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlg2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepInfo = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbZuz = New System.Windows.Forms.ToolStrip()
        Me.tlbPrintTabZuz = New System.Windows.Forms.ToolStripButton()
        Me.tlbEdTabZuz = New System.Windows.Forms.ToolStripButton()
        Me.sepLabor = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPrintPersonen = New System.Windows.Forms.ToolStripButton()
        Me.tlbEdTabPers = New System.Windows.Forms.ToolStripButton()
        Me.sepReg = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbHoleDok = New System.Windows.Forms.ToolStripButton()
        Me.sepOpt = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbFreiBetrAnp = New System.Windows.Forms.ToolStripButton()
        Me.sepBmg = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbOpt = New System.Windows.Forms.ToolStripButton()
        Me.sepEnde = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbBeenden = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.regZuz = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnEditZuz = New System.Windows.Forms.Button()
        Me.DelName = New System.Windows.Forms.Button()
        Me.cboFilterZuz = New System.Windows.Forms.ComboBox()
        Me.btnFiltJahr = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DatumMessung = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grdZuzahlung = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAnmerkung = New System.Windows.Forms.TextBox()
        Me.cboZuzahlung = New System.Windows.Forms.ComboBox()
        Me.cboAnmerkung = New System.Windows.Forms.ComboBox()
        Me.cboMonat = New System.Windows.Forms.ComboBox()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnEingaben = New System.Windows.Forms.Button()
        Me.cboNameMitgl = New System.Windows.Forms.ComboBox()
        Me.txtEuro = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtSumZuzahlungen = New System.Windows.Forms.Label()
        Me.lblAnzKinder = New System.Windows.Forms.Label()
        Me.lblProzent = New System.Windows.Forms.Label()
        Me.lblAnzEhep = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblEhe = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.lblFreibetrKind = New System.Windows.Forms.Label()
        Me.lblFreiBetrEhe = New System.Windows.Forms.Label()
        Me.lblErstattung = New System.Windows.Forms.Label()
        Me.lblBelastungsgr = New System.Windows.Forms.Label()
        Me.lblZuzahlung = New System.Windows.Forms.Label()
        Me.lblBelastungsgrenze = New System.Windows.Forms.Label()
        Me.lblZwischenSum = New System.Windows.Forms.Label()
        Me.lblSumFreibKind = New System.Windows.Forms.Label()
        Me.lblSumEhep = New System.Windows.Forms.Label()
        Me.txtBruttoGesamt = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lblKinder = New System.Windows.Forms.NumericUpDown()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.chkSozialhilfe = New System.Windows.Forms.CheckBox()
        Me.chkEhePart = New System.Windows.Forms.CheckBox()
        Me.chkCronKrank = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSumme = New System.Windows.Forms.Label()
        Me.chkRezept = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnDelZuz = New System.Windows.Forms.Button()
        Me.lblTabZuzJahr = New System.Windows.Forms.Label()
        Me.regMitglieder = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBruttoGes = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnKinder = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVers = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMitglName = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtKk = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tabPersonen = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.txtEink5 = New System.Windows.Forms.TextBox()
        Me.txtEink4 = New System.Windows.Forms.TextBox()
        Me.txtEink3 = New System.Windows.Forms.TextBox()
        Me.txtEink2 = New System.Windows.Forms.TextBox()
        Me.txtEink1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblBrutto = New System.Windows.Forms.Label()
        Me.btnEhepartner = New System.Windows.Forms.Button()
        Me.btnMitglieder = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnDelPerson = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cboMitglName = New System.Windows.Forms.ComboBox()
        Me.txtAuswMitgl = New System.Windows.Forms.Label()
        Me.regLabor = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tabDrucken = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkAuswDrucker = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.chkFontSize = New System.Windows.Forms.ListBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.btnDruckAntrag = New System.Windows.Forms.Button()
        Me.btnAntrag = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnSaveBank = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtBankOrt = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtBic = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtKkStr = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtKkOrt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtKrankenkasse = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtIban = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBankname = New System.Windows.Forms.TextBox()
        Me.regOpt = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.chkSpAnm = New System.Windows.Forms.CheckBox()
        Me.chkSpRezept = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.btnAltTabZuz = New System.Windows.Forms.Button()
        Me.TabOpt = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnSaveOpt = New System.Windows.Forms.Button()
        Me.btnAltTabPers = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.optBorderFlach = New System.Windows.Forms.RadioButton()
        Me.optOhneBorder = New System.Windows.Forms.RadioButton()
        Me.optBorder = New System.Windows.Forms.RadioButton()
        Me.pnlLinien = New System.Windows.Forms.Panel()
        Me.optDataLine = New System.Windows.Forms.RadioButton()
        Me.optNoLine = New System.Windows.Forms.RadioButton()
        Me.optExplLine = New System.Windows.Forms.RadioButton()
        Me.optFlachLine = New System.Windows.Forms.RadioButton()
        Me.optExcelLine = New System.Windows.Forms.RadioButton()
        Me.btnStandard = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.btnFont = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.C1FlexGrid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.C1FlexGrid2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.C1FlexGrid3 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.C1FlexGrid4 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.C1FlexGrid5 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.tlbZuz.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.regZuz.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.grdZuzahlung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.lblKinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.regMitglieder.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.tabPersonen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.regLabor.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.tabDrucken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.regOpt.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.TabOpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.pnlLinien.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FlexGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.C1FlexGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.C1FlexGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.C1FlexGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuTabZuz, Me.mnuExtras, Me.mnuOptionen, Me.mnuHilfe})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewBen, Me.mnuNeuesJahr, Me.mnuOpenOldYear, Me.sepEnd, Me.mnuEnde})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Size = New System.Drawing.Size(46, 20)
        Me.mnuDatei.Text = "&Datei"
        '
        'mnuNewBen
        '
        Me.mnuNewBen.Name = "mnuNewBen"
        Me.mnuNewBen.Size = New System.Drawing.Size(271, 22)
        Me.mnuNewBen.Text = "&Neuen Benutzer (Datenbank) anlegen"
        '
        'mnuNeuesJahr
        '
        Me.mnuNeuesJahr.Name = "mnuNeuesJahr"
        Me.mnuNeuesJahr.Size = New System.Drawing.Size(271, 22)
        Me.mnuNeuesJahr.Text = "Neues Jahr &anlegen"
        '
        'mnuOpenOldYear
        '
        Me.mnuOpenOldYear.Name = "mnuOpenOldYear"
        Me.mnuOpenOldYear.Size = New System.Drawing.Size(271, 22)
        Me.mnuOpenOldYear.Text = "Anderes &Jahr öffnen"
        '
        'sepEnd
        '
        Me.sepEnd.Name = "sepEnd"
        Me.sepEnd.Size = New System.Drawing.Size(268, 6)
        '
        'mnuEnde
        '
        Me.mnuEnde.Name = "mnuEnde"
        Me.mnuEnde.Size = New System.Drawing.Size(271, 22)
        Me.mnuEnde.Text = "&Programm beenden"
        '
        'mnuTabZuz
        '
        Me.mnuTabZuz.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpLfdNr, Me.mnuSpAnm, Me.mnuZuzDelRow})
        Me.mnuTabZuz.Name = "mnuTabZuz"
        Me.mnuTabZuz.Size = New System.Drawing.Size(116, 20)
        Me.mnuTabZuz.Text = "Tabelle &Zuzahlung"
        '
        'mnuSpLfdNr
        '
        Me.mnuSpLfdNr.Name = "mnuSpLfdNr"
        Me.mnuSpLfdNr.Size = New System.Drawing.Size(268, 22)
        Me.mnuSpLfdNr.Text = "Spalte &LfdNr ein- / ausblenden"
        '
        'mnuSpAnm
        '
        Me.mnuSpAnm.Name = "mnuSpAnm"
        Me.mnuSpAnm.Size = New System.Drawing.Size(268, 22)
        Me.mnuSpAnm.Text = "Spalte &Anmerkung ein- / ausblenden"
        '
        'mnuZuzDelRow
        '
        Me.mnuZuzDelRow.Name = "mnuZuzDelRow"
        Me.mnuZuzDelRow.Size = New System.Drawing.Size(268, 22)
        Me.mnuZuzDelRow.Text = "Ausgewählte &Zeilen löschen"
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyToUsb})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(49, 20)
        Me.mnuExtras.Text = "&Extras"
        '
        'mnuCopyToUsb
        '
        Me.mnuCopyToUsb.Name = "mnuCopyToUsb"
        Me.mnuCopyToUsb.Size = New System.Drawing.Size(298, 22)
        Me.mnuCopyToUsb.Text = "Zuzahlungsrechner auf &USB-Stick kopieren"
        '
        'mnuOptionen
        '
        Me.mnuOptionen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVerknuepf, Me.mnuSicherung, Me.mnuFreiBetrAnp})
        Me.mnuOptionen.Name = "mnuOptionen"
        Me.mnuOptionen.Size = New System.Drawing.Size(69, 20)
        Me.mnuOptionen.Text = "&Optionen"
        '
        'mnuVerknuepf
        '
        Me.mnuVerknuepf.Name = "mnuVerknuepf"
        Me.mnuVerknuepf.Size = New System.Drawing.Size(281, 22)
        Me.mnuVerknuepf.Text = "&Verknüpfung auf dem Desktop anlegen"
        '
        'mnuSicherung
        '
        Me.mnuSicherung.Name = "mnuSicherung"
        Me.mnuSicherung.Size = New System.Drawing.Size(281, 22)
        Me.mnuSicherung.Text = "&Sicherung erstellen"
        '
        'mnuFreiBetrAnp
        '
        Me.mnuFreiBetrAnp.Name = "mnuFreiBetrAnp"
        Me.mnuFreiBetrAnp.Size = New System.Drawing.Size(281, 22)
        Me.mnuFreiBetrAnp.Text = "Freibeträge anpassen"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp, Me.mnuHilfeZuz, Me.mnuHilfePers, Me.mnuAlg2, Me.sepInfo, Me.InfoToolStripMenuItem})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(24, 20)
        Me.mnuHilfe.Text = "&?"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(218, 22)
        Me.mnuHelp.Text = "&Hilfe"
        '
        'mnuHilfeZuz
        '
        Me.mnuHilfeZuz.Name = "mnuHilfeZuz"
        Me.mnuHilfeZuz.Size = New System.Drawing.Size(218, 22)
        Me.mnuHilfeZuz.Text = "Hilfe zu Register &Zuzahlung"
        '
        'mnuHilfePers
        '
        Me.mnuHilfePers.Name = "mnuHilfePers"
        Me.mnuHilfePers.Size = New System.Drawing.Size(218, 22)
        Me.mnuHilfePers.Text = "Hilfe zu Register &Personen"
        '
        'mnuAlg2
        '
        Me.mnuAlg2.Name = "mnuAlg2"
        Me.mnuAlg2.Size = New System.Drawing.Size(218, 22)
        Me.mnuAlg2.Text = "Hilfe zu &ALGII"
        '
        'sepInfo
        '
        Me.sepInfo.Name = "sepInfo"
        Me.sepInfo.Size = New System.Drawing.Size(215, 6)
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.InfoToolStripMenuItem.Text = "&Info"
        '
        'tlbZuz
        '
        Me.tlbZuz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbPrintTabZuz, Me.tlbEdTabZuz, Me.sepLabor, Me.tlbPrintPersonen, Me.tlbEdTabPers, Me.sepReg, Me.tlbHoleDok, Me.sepOpt, Me.tlbFreiBetrAnp, Me.sepBmg, Me.tlbOpt, Me.sepEnde, Me.tlbBeenden})
        Me.tlbZuz.Location = New System.Drawing.Point(0, 24)
        Me.tlbZuz.Name = "tlbZuz"
        Me.tlbZuz.Size = New System.Drawing.Size(884, 39)
        Me.tlbZuz.TabIndex = 1
        '
        'tlbPrintTabZuz
        '
        Me.tlbPrintTabZuz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintTabZuz.Image = CType(resources.GetObject("tlbPrintTabZuz.Image"), System.Drawing.Image)
        Me.tlbPrintTabZuz.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintTabZuz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintTabZuz.Name = "tlbPrintTabZuz"
        Me.tlbPrintTabZuz.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintTabZuz.Text = "Tabelle Zuzahlung drucken"
        '
        'tlbEdTabZuz
        '
        Me.tlbEdTabZuz.CheckOnClick = True
        Me.tlbEdTabZuz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbEdTabZuz.Image = CType(resources.GetObject("tlbEdTabZuz.Image"), System.Drawing.Image)
        Me.tlbEdTabZuz.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbEdTabZuz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbEdTabZuz.Name = "tlbEdTabZuz"
        Me.tlbEdTabZuz.Size = New System.Drawing.Size(36, 36)
        Me.tlbEdTabZuz.Text = "Tabelle Zuzahlung editieren"
        '
        'sepLabor
        '
        Me.sepLabor.Name = "sepLabor"
        Me.sepLabor.Size = New System.Drawing.Size(6, 39)
        '
        'tlbPrintPersonen
        '
        Me.tlbPrintPersonen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintPersonen.Enabled = False
        Me.tlbPrintPersonen.Image = CType(resources.GetObject("tlbPrintPersonen.Image"), System.Drawing.Image)
        Me.tlbPrintPersonen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintPersonen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintPersonen.Name = "tlbPrintPersonen"
        Me.tlbPrintPersonen.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintPersonen.Text = "Tabelle Personen drucken"
        '
        'tlbEdTabPers
        '
        Me.tlbEdTabPers.CheckOnClick = True
        Me.tlbEdTabPers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbEdTabPers.Enabled = False
        Me.tlbEdTabPers.Image = CType(resources.GetObject("tlbEdTabPers.Image"), System.Drawing.Image)
        Me.tlbEdTabPers.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbEdTabPers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbEdTabPers.Name = "tlbEdTabPers"
        Me.tlbEdTabPers.Size = New System.Drawing.Size(36, 36)
        Me.tlbEdTabPers.Text = "Tabelle Personen editieren"
        '
        'sepReg
        '
        Me.sepReg.Name = "sepReg"
        Me.sepReg.Size = New System.Drawing.Size(6, 39)
        '
        'tlbHoleDok
        '
        Me.tlbHoleDok.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbHoleDok.Image = CType(resources.GetObject("tlbHoleDok.Image"), System.Drawing.Image)
        Me.tlbHoleDok.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbHoleDok.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbHoleDok.Name = "tlbHoleDok"
        Me.tlbHoleDok.Size = New System.Drawing.Size(36, 36)
        Me.tlbHoleDok.Text = "Belege hinzufügen / anzeigen"
        '
        'sepOpt
        '
        Me.sepOpt.Name = "sepOpt"
        Me.sepOpt.Size = New System.Drawing.Size(6, 39)
        '
        'tlbFreiBetrAnp
        '
        Me.tlbFreiBetrAnp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbFreiBetrAnp.Image = CType(resources.GetObject("tlbFreiBetrAnp.Image"), System.Drawing.Image)
        Me.tlbFreiBetrAnp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbFreiBetrAnp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbFreiBetrAnp.Name = "tlbFreiBetrAnp"
        Me.tlbFreiBetrAnp.Size = New System.Drawing.Size(36, 36)
        Me.tlbFreiBetrAnp.Text = "Freibeträge anpassen"
        '
        'sepBmg
        '
        Me.sepBmg.Name = "sepBmg"
        Me.sepBmg.Size = New System.Drawing.Size(6, 39)
        '
        'tlbOpt
        '
        Me.tlbOpt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbOpt.Image = CType(resources.GetObject("tlbOpt.Image"), System.Drawing.Image)
        Me.tlbOpt.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbOpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbOpt.Name = "tlbOpt"
        Me.tlbOpt.Size = New System.Drawing.Size(36, 36)
        Me.tlbOpt.Text = "Einstellungen"
        '
        'sepEnde
        '
        Me.sepEnde.Name = "sepEnde"
        Me.sepEnde.Size = New System.Drawing.Size(6, 39)
        '
        'tlbBeenden
        '
        Me.tlbBeenden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbBeenden.Image = CType(resources.GetObject("tlbBeenden.Image"), System.Drawing.Image)
        Me.tlbBeenden.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbBeenden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbBeenden.Name = "tlbBeenden"
        Me.tlbBeenden.Size = New System.Drawing.Size(36, 36)
        Me.tlbBeenden.Text = "Programm beenden"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 63)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 601.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 601)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.regZuz)
        Me.TabControl1.Controls.Add(Me.regMitglieder)
        Me.TabControl1.Controls.Add(Me.regLabor)
        Me.TabControl1.Controls.Add(Me.regOpt)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(26, 26)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(878, 595)
        Me.TabControl1.TabIndex = 131
        '
        'regZuz
        '
        Me.regZuz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.regZuz.Controls.Add(Me.TableLayoutPanel2)
        Me.regZuz.ImageIndex = 0
        Me.regZuz.Location = New System.Drawing.Point(4, 30)
        Me.regZuz.Name = "regZuz"
        Me.regZuz.Padding = New System.Windows.Forms.Padding(3)
        Me.regZuz.Size = New System.Drawing.Size(870, 561)
        Me.regZuz.TabIndex = 0
        Me.regZuz.Text = "Eingabe Zuzahlung"
        Me.regZuz.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 231.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnEditZuz, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.DelName, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboFilterZuz, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFiltJahr, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.DatumMessung, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.grdZuzahlung, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAnmerkung, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cboZuzahlung, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboAnmerkung, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cboMonat, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFilter, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReset, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.btnEingaben, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.cboNameMitgl, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEuro, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel11, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSumme, 5, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.chkRezept, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDelZuz, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTabZuzJahr, 1, 7)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(864, 555)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnEditZuz
        '
        Me.btnEditZuz.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnEditZuz, 2)
        Me.btnEditZuz.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEditZuz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditZuz.Enabled = False
        Me.btnEditZuz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEditZuz.Location = New System.Drawing.Point(585, 144)
        Me.btnEditZuz.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnEditZuz.Name = "btnEditZuz"
        Me.btnEditZuz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEditZuz.Size = New System.Drawing.Size(276, 24)
        Me.btnEditZuz.TabIndex = 236
        Me.btnEditZuz.Text = "Tabelle editieren"
        Me.btnEditZuz.UseVisualStyleBackColor = False
        '
        'DelName
        '
        Me.DelName.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.DelName.BackgroundImage = CType(resources.GetObject("DelName.BackgroundImage"), System.Drawing.Image)
        Me.DelName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DelName.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelName.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.DelName.Location = New System.Drawing.Point(554, 48)
        Me.DelName.Margin = New System.Windows.Forms.Padding(0)
        Me.DelName.Name = "DelName"
        Me.DelName.Size = New System.Drawing.Size(28, 24)
        Me.DelName.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.DelName, "Ausgewähten Eintrag aus Listenfeld löschen")
        Me.DelName.UseVisualStyleBackColor = False
        '
        'cboFilterZuz
        '
        Me.cboFilterZuz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboFilterZuz.FormattingEnabled = True
        Me.cboFilterZuz.Items.AddRange(New Object() {"Alle anzeigen"})
        Me.cboFilterZuz.Location = New System.Drawing.Point(3, 51)
        Me.cboFilterZuz.Name = "cboFilterZuz"
        Me.cboFilterZuz.Size = New System.Drawing.Size(159, 23)
        Me.cboFilterZuz.TabIndex = 210
        Me.cboFilterZuz.Text = "Filter Zuzahlung"
        '
        'btnFiltJahr
        '
        Me.btnFiltJahr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFiltJahr.Location = New System.Drawing.Point(0, 96)
        Me.btnFiltJahr.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFiltJahr.Name = "btnFiltJahr"
        Me.btnFiltJahr.Size = New System.Drawing.Size(165, 24)
        Me.btnFiltJahr.TabIndex = 187
        Me.btnFiltJahr.Text = "Anderes Jahr öffnen"
        Me.btnFiltJahr.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(168, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(152, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "&Zuzahlung in Euro"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(168, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(152, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "&Art der Zuzahlung"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DatumMessung
        '
        Me.DatumMessung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatumMessung.Location = New System.Drawing.Point(326, 3)
        Me.DatumMessung.Name = "DatumMessung"
        Me.DatumMessung.Size = New System.Drawing.Size(225, 21)
        Me.DatumMessung.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(168, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(152, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "&Name Familienmitglied"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdZuzahlung
        '
        Me.grdZuzahlung.AllowDelete = True
        Me.grdZuzahlung.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grdZuzahlung.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.grdZuzahlung.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grdZuzahlung.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.grdZuzahlung.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.grdZuzahlung.ColumnInfo = resources.GetString("grdZuzahlung.ColumnInfo")
        Me.TableLayoutPanel2.SetColumnSpan(Me.grdZuzahlung, 6)
        Me.grdZuzahlung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdZuzahlung.ExtendLastCol = True
        Me.grdZuzahlung.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.grdZuzahlung.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.grdZuzahlung.Location = New System.Drawing.Point(3, 195)
        Me.grdZuzahlung.Name = "grdZuzahlung"
        Me.grdZuzahlung.Rows.Count = 10
        Me.grdZuzahlung.Rows.DefaultSize = 18
        Me.grdZuzahlung.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.grdZuzahlung.Size = New System.Drawing.Size(858, 202)
        Me.grdZuzahlung.StyleInfo = resources.GetString("grdZuzahlung.StyleInfo")
        Me.grdZuzahlung.TabIndex = 208
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(168, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(152, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "&Datum"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(168, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(152, 24)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "&Anmerkung"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAnmerkung
        '
        Me.txtAnmerkung.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtAnmerkung, 2)
        Me.txtAnmerkung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAnmerkung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAnmerkung.Location = New System.Drawing.Point(326, 99)
        Me.txtAnmerkung.MaxLength = 100
        Me.txtAnmerkung.Name = "txtAnmerkung"
        Me.txtAnmerkung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnmerkung.Size = New System.Drawing.Size(253, 21)
        Me.txtAnmerkung.TabIndex = 12
        Me.txtAnmerkung.Text = " "
        '
        'cboZuzahlung
        '
        Me.cboZuzahlung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboZuzahlung.FormattingEnabled = True
        Me.cboZuzahlung.Items.AddRange(New Object() {"Arzneimittel", "Krankenhausaufenthalt", "Kur", "Massagen", "Physiotherapie", "Sehhilfe", "Zahnersatz"})
        Me.cboZuzahlung.Location = New System.Drawing.Point(326, 51)
        Me.cboZuzahlung.Name = "cboZuzahlung"
        Me.cboZuzahlung.Size = New System.Drawing.Size(225, 23)
        Me.cboZuzahlung.Sorted = True
        Me.cboZuzahlung.TabIndex = 6
        Me.cboZuzahlung.Text = "Arzneimittel"
        '
        'cboAnmerkung
        '
        Me.cboAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAnmerkung.FormattingEnabled = True
        Me.cboAnmerkung.Location = New System.Drawing.Point(3, 3)
        Me.cboAnmerkung.Name = "cboAnmerkung"
        Me.cboAnmerkung.Size = New System.Drawing.Size(159, 23)
        Me.cboAnmerkung.Sorted = True
        Me.cboAnmerkung.TabIndex = 149
        Me.cboAnmerkung.Text = "Filter Anmerkung"
        '
        'cboMonat
        '
        Me.cboMonat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMonat.FormattingEnabled = True
        Me.cboMonat.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.cboMonat.Location = New System.Drawing.Point(3, 27)
        Me.cboMonat.Name = "cboMonat"
        Me.cboMonat.Size = New System.Drawing.Size(159, 23)
        Me.cboMonat.TabIndex = 175
        Me.cboMonat.Text = "Filter Monat"
        '
        'btnFilter
        '
        Me.btnFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFilter.Location = New System.Drawing.Point(0, 120)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(165, 24)
        Me.btnFilter.TabIndex = 186
        Me.btnFilter.Text = "Filter Monat + Zuzahlung"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReset.Enabled = False
        Me.btnReset.Location = New System.Drawing.Point(0, 144)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(165, 24)
        Me.btnReset.TabIndex = 176
        Me.btnReset.Text = "Filter Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnEingaben
        '
        Me.btnEingaben.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnEingaben, 2)
        Me.btnEingaben.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEingaben.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEingaben.Enabled = False
        Me.btnEingaben.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEingaben.Location = New System.Drawing.Point(326, 144)
        Me.btnEingaben.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnEingaben.Name = "btnEingaben"
        Me.btnEingaben.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEingaben.Size = New System.Drawing.Size(253, 24)
        Me.btnEingaben.TabIndex = 15
        Me.btnEingaben.Text = "&Eingaben übernehmen"
        Me.btnEingaben.UseVisualStyleBackColor = False
        '
        'cboNameMitgl
        '
        Me.cboNameMitgl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboNameMitgl.FormattingEnabled = True
        Me.cboNameMitgl.Location = New System.Drawing.Point(326, 27)
        Me.cboNameMitgl.Name = "cboNameMitgl"
        Me.cboNameMitgl.Size = New System.Drawing.Size(225, 23)
        Me.cboNameMitgl.TabIndex = 236
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
