Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBenOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepImpBlutdr = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImpBlutdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepBeenden = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabBlutdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpTageszeit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpAnm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExpExcBltDr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpExcBltDrxls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabelleLab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKuerzelOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinheitOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReferenzOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepDel = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOldWertDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExpExcLab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpExcLabXls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabNiere = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKuerzOnOffNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinhOnOffNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRefOnOffNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZeilenOnOffNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepDelNi = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOldWeDelNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepNewRow = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNewRowNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsertRowNi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKalium = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepInfo = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInfoDialyse = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExpExcNiere = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpExcNiereXls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDiabetesExp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpDiab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpDiabxls = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExpHbA1c = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpHbA1cXls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDokumente = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoadDok = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDokOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGewicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepBmi = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTermine = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepZuz = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuZuz = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepUsb = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopyToUsb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerknuepf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeBlutdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeLab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeNiere = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tlbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tlbDiagramm = New System.Windows.Forms.ToolStripButton()
        Me.sepLabor = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbHiLo = New System.Windows.Forms.ToolStripSplitButton()
        Me.tlbTypHiLo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbHiLoNurAusw = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbPrintLaborWerte = New System.Windows.Forms.ToolStripButton()
        Me.tlbDiagrLab = New System.Windows.Forms.ToolStripButton()
        Me.sepReg = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPrintNiere = New System.Windows.Forms.ToolStripButton()
        Me.tlbDiagrNiere = New System.Windows.Forms.ToolStripButton()
        Me.sepNier = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPrintMediPlan = New System.Windows.Forms.ToolStripButton()
        Me.sepEnd = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPrintZucker = New System.Windows.Forms.ToolStripButton()
        Me.tlbDiagrZucker = New System.Windows.Forms.ToolStripButton()
        Me.tlbPrintDiab = New System.Windows.Forms.ToolStripButton()
        Me.tlbDiagrHbA1c = New System.Windows.Forms.ToolStripButton()
        Me.tlbDokumente = New System.Windows.Forms.ToolStripButton()
        Me.tlbHoleDok = New System.Windows.Forms.ToolStripButton()
        Me.sepOpt = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbTermine = New System.Windows.Forms.ToolStripButton()
        Me.sepTerrmin = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbBmi = New System.Windows.Forms.ToolStripButton()
        Me.tlbZuz = New System.Windows.Forms.ToolStripButton()
        Me.sepBmiwert = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbOpt = New System.Windows.Forms.ToolStripButton()
        Me.sepEnde = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbBeenden = New System.Windows.Forms.ToolStripButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.btnNewRow = New System.Windows.Forms.Button()
        Me.btnLabInsertZeile = New System.Windows.Forms.Button()
        Me.btnDurchschnitt = New System.Windows.Forms.Button()
        Me.btnEndLab = New System.Windows.Forms.Button()
        Me.btnLabWertZuHoch = New System.Windows.Forms.Button()
        Me.btnRechnen = New System.Windows.Forms.Button()
        Me.chkZeilenOnOffNi = New System.Windows.Forms.CheckBox()
        Me.btnDurchschnNi = New System.Windows.Forms.Button()
        Me.btnWerteZuHoch = New System.Windows.Forms.Button()
        Me.btnNiereEnd = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtKcal = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.optFrau = New System.Windows.Forms.RadioButton()
        Me.optMann = New System.Windows.Forms.RadioButton()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtAlter = New System.Windows.Forms.TextBox()
        Me.txtGewKg = New System.Windows.Forms.TextBox()
        Me.txtNormLow = New System.Windows.Forms.TextBox()
        Me.txtNormHi = New System.Windows.Forms.TextBox()
        Me.btnAnzAusw = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.txtNormU = New System.Windows.Forms.TextBox()
        Me.txtNormO = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.regBlutdr = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.cboTageszeit = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtGewicht = New System.Windows.Forms.TextBox()
        Me.btnFiltJahr = New System.Windows.Forms.Button()
        Me.btnPulsRed = New System.Windows.Forms.Button()
        Me.btnBlutdrRed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tabDia = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chkSpAnm = New System.Windows.Forms.CheckBox()
        Me.chkSpGew = New System.Windows.Forms.CheckBox()
        Me.btnDiagrAuswBl = New System.Windows.Forms.Button()
        Me.btnBlutdAlle = New System.Windows.Forms.Button()
        Me.btnBlAuswZei = New System.Windows.Forms.Button()
        Me.btnPrintAuswBl = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkEditTab = New System.Windows.Forms.CheckBox()
        Me.btnDelZeile = New System.Windows.Forms.Button()
        Me.btnSelected = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPuls = New System.Windows.Forms.TextBox()
        Me.txtUntWert = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtObWert = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DatumMessung = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabBlutdruck = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnBlutdrWerte = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAnmerkung = New System.Windows.Forms.TextBox()
        Me.cboMoMiAb = New System.Windows.Forms.ComboBox()
        Me.txtCount = New System.Windows.Forms.TextBox()
        Me.txtMin = New System.Windows.Forms.TextBox()
        Me.txtMax = New System.Windows.Forms.TextBox()
        Me.txtDurchschnitt = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboAnmerkung = New System.Windows.Forms.ComboBox()
        Me.cboMonat = New System.Windows.Forms.ComboBox()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.optPuls = New System.Windows.Forms.RadioButton()
        Me.optUntWert = New System.Windows.Forms.RadioButton()
        Me.optObWert = New System.Windows.Forms.RadioButton()
        Me.lblAusw = New System.Windows.Forms.Label()
        Me.regLabor = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabLabor = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblAnzX = New System.Windows.Forms.Label()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.optAuswSpalten = New System.Windows.Forms.RadioButton()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.optAuswZeilen = New System.Windows.Forms.RadioButton()
        Me.btnOldSpOff = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnWeiterSuch = New System.Windows.Forms.Button()
        Me.txtDuLab = New System.Windows.Forms.TextBox()
        Me.txtSeekAuftr = New System.Windows.Forms.TextBox()
        Me.lblHinweisLab = New System.Windows.Forms.Label()
        Me.btnZeilen = New System.Windows.Forms.Button()
        Me.btnEinheit = New System.Windows.Forms.Button()
        Me.btnRef = New System.Windows.Forms.Button()
        Me.btnKuerzel = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.btnEingUebernehmen = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.btnAlleSpLab = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.btnSpAuswahl = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.btnEdTabLabor = New System.Windows.Forms.Button()
        Me.btnDelSpLab = New System.Windows.Forms.Button()
        Me.btnDelZeileLab = New System.Windows.Forms.Button()
        Me.regNiere = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabNiere = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnKalium = New System.Windows.Forms.CheckBox()
        Me.grpKalium = New System.Windows.Forms.GroupBox()
        Me.btnInfoDialyse = New System.Windows.Forms.PictureBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tabKalium = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblPhosphat = New System.Windows.Forms.Label()
        Me.lblKalium = New System.Windows.Forms.Label()
        Me.lblGramm = New System.Windows.Forms.Label()
        Me.txtGramm = New System.Windows.Forms.TextBox()
        Me.cboAuswLebensm = New System.Windows.Forms.ComboBox()
        Me.txtDuNi = New System.Windows.Forms.Label()
        Me.chkOldWeOffNi = New System.Windows.Forms.CheckBox()
        Me.chkSpalteRef = New System.Windows.Forms.CheckBox()
        Me.chkSpalteEinheit = New System.Windows.Forms.CheckBox()
        Me.chkSpalteKuerzel = New System.Windows.Forms.CheckBox()
        Me.lblHinweisNiere = New System.Windows.Forms.Label()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.lblDateNi = New System.Windows.Forms.Label()
        Me.btnEingNiere = New System.Windows.Forms.Button()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnAlleSpNi = New System.Windows.Forms.Button()
        Me.btnSpAuswNi = New System.Windows.Forms.Button()
        Me.optAuswSpNi = New System.Windows.Forms.RadioButton()
        Me.optAuswRowNi = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnTabEdNi = New System.Windows.Forms.Button()
        Me.btnDelSpNi = New System.Windows.Forms.Button()
        Me.btnRowDelNi = New System.Windows.Forms.Button()
        Me.regDiabetes = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.chkAnmZuck = New System.Windows.Forms.CheckBox()
        Me.btnEditZucker = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtAnzZuck = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtMinZuck = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtMaxZuck = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtDurchschnZuck = New System.Windows.Forms.TextBox()
        Me.chkShowInsulin = New System.Windows.Forms.CheckBox()
        Me.txtBE = New System.Windows.Forms.TextBox()
        Me.lblBE = New System.Windows.Forms.Label()
        Me.txtBasal = New System.Windows.Forms.TextBox()
        Me.lblBasal = New System.Windows.Forms.Label()
        Me.txtBolus = New System.Windows.Forms.TextBox()
        Me.lblBolus = New System.Windows.Forms.Label()
        Me.cboAnmZucker = New System.Windows.Forms.ComboBox()
        Me.btnFilterDate = New System.Windows.Forms.Button()
        Me.cboFilterMoZ = New System.Windows.Forms.ComboBox()
        Me.btnFilter14 = New System.Windows.Forms.Button()
        Me.btnFilter7 = New System.Windows.Forms.Button()
        Me.btnAuswDelZ = New System.Windows.Forms.Button()
        Me.btnZuckAlle = New System.Windows.Forms.Button()
        Me.btnSelectedZ = New System.Windows.Forms.Button()
        Me.btnDiagrAuswZ = New System.Windows.Forms.Button()
        Me.btnPrintAuswZ = New System.Windows.Forms.Button()
        Me.tabZuckDiagr = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtZuckerWert = New System.Windows.Forms.TextBox()
        Me.txtStunden = New System.Windows.Forms.ComboBox()
        Me.txtMinuten = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtAnmZuck = New System.Windows.Forms.TextBox()
        Me.dateZucker = New System.Windows.Forms.DateTimePicker()
        Me.btnZuckerEingabe = New System.Windows.Forms.Button()
        Me.tabZucker = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblWerte = New System.Windows.Forms.Label()
        Me.regDiabLabor = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabDiabetes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtInMmol = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtMmol = New System.Windows.Forms.TextBox()
        Me.txtProzent = New System.Windows.Forms.TextBox()
        Me.btnAuswDelDiab = New System.Windows.Forms.Button()
        Me.btnAlleDiab = New System.Windows.Forms.Button()
        Me.btnSelectedDiab = New System.Windows.Forms.Button()
        Me.btnDiagrNurAusw = New System.Windows.Forms.Button()
        Me.btnPrintNurAusw = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtAnmHbA1c = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtHba1c = New System.Windows.Forms.TextBox()
        Me.DateHbA1c = New System.Windows.Forms.DateTimePicker()
        Me.btnHbA1c = New System.Windows.Forms.Button()
        Me.regMedi = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboDosisNa = New System.Windows.Forms.ComboBox()
        Me.txtMedNa = New System.Windows.Forms.TextBox()
        Me.lblNachts = New System.Windows.Forms.Label()
        Me.txtZuz = New System.Windows.Forms.TextBox()
        Me.txtPreis = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cboDosisAb = New System.Windows.Forms.ComboBox()
        Me.cboDosisMo = New System.Windows.Forms.ComboBox()
        Me.cboDosisMi = New System.Windows.Forms.ComboBox()
        Me.txtMedMi = New System.Windows.Forms.TextBox()
        Me.txtMedMo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWirkstoff = New System.Windows.Forms.TextBox()
        Me.txtMedikament = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMedAb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboIntervall = New System.Windows.Forms.ComboBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.optLines = New System.Windows.Forms.RadioButton()
        Me.optLineV = New System.Windows.Forms.RadioButton()
        Me.optLineH = New System.Windows.Forms.RadioButton()
        Me.btnInsertRowMed = New System.Windows.Forms.Button()
        Me.lblBenutzer = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtMedAnw = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMedAnm = New System.Windows.Forms.TextBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.grdTermine = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnPrintAusw = New System.Windows.Forms.CheckBox()
        Me.btnMedikReset = New System.Windows.Forms.Button()
        Me.btnMediAuswZ = New System.Windows.Forms.Button()
        Me.btnTabMediAusw = New System.Windows.Forms.Button()
        Me.btnDelMedikament = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chkMedikEd = New System.Windows.Forms.CheckBox()
        Me.btnMedikamente = New System.Windows.Forms.Button()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.tabMedik = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tabMedikPlusN = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chkPreis = New System.Windows.Forms.CheckBox()
        Me.chkZuzahlung = New System.Windows.Forms.CheckBox()
        Me.mnuINfBest = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel15.SuspendLayout()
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
        Me.TabControl1.SuspendLayout()
        Me.regBlutdr.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tabDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBlutdruck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.regLabor.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.tabLabor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.regNiere.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.tabNiere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.grpKalium.SuspendLayout()
        CType(Me.btnInfoDialyse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabKalium, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.regDiabetes.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.tabZuckDiagr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabZucker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.regDiabLabor.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.tabDiabetes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.regMedi.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.grdTermine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.tabMedik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMedikPlusN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuTabBlutdr, Me.mnuTabelleLab, Me.mnuTabNiere, Me.mnuDiabetesExp, Me.mnuDokumente, Me.mnuExtras, Me.mnuOptionen, Me.mnuHilfe, Me.mnuINfBest})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBenOpen, Me.sepImpBlutdr, Me.mnuImpBlutdr, Me.sepBeenden, Me.mnuEnde})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Size = New System.Drawing.Size(46, 20)
        Me.mnuDatei.Text = "&Datei"
        '
        'mnuBenOpen
        '
        Me.mnuBenOpen.Name = "mnuBenOpen"
        Me.mnuBenOpen.Size = New System.Drawing.Size(275, 22)
        Me.mnuBenOpen.Text = "&Benutzer öffnen / anlegen"
        '
        'sepImpBlutdr
        '
        Me.sepImpBlutdr.Name = "sepImpBlutdr"
        Me.sepImpBlutdr.Size = New System.Drawing.Size(272, 6)
        '
        'mnuImpBlutdr
        '
        Me.mnuImpBlutdr.Name = "mnuImpBlutdr"
        Me.mnuImpBlutdr.Size = New System.Drawing.Size(275, 22)
        Me.mnuImpBlutdr.Text = "&Import Daten Blutdruck aus CSV-Datei"
        '
        'sepBeenden
        '
        Me.sepBeenden.Name = "sepBeenden"
        Me.sepBeenden.Size = New System.Drawing.Size(272, 6)
        '
        'mnuEnde
        '
        Me.mnuEnde.Name = "mnuEnde"
        Me.mnuEnde.Size = New System.Drawing.Size(275, 22)
        Me.mnuEnde.Text = "&Programm beenden"
        '
        'mnuTabBlutdr
        '
        Me.mnuTabBlutdr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpTageszeit, Me.mnuSpAnm, Me.ToolStripSeparator5, Me.mnuExpExcBltDr, Me.mnuExpExcBltDrxls})
        Me.mnuTabBlutdr.Name = "mnuTabBlutdr"
        Me.mnuTabBlutdr.Size = New System.Drawing.Size(111, 20)
        Me.mnuTabBlutdr.Text = "Tabelle &Blutdruck"
        '
        'mnuSpTageszeit
        '
        Me.mnuSpTageszeit.Name = "mnuSpTageszeit"
        Me.mnuSpTageszeit.Size = New System.Drawing.Size(268, 22)
        Me.mnuSpTageszeit.Text = "Spalte &Tageszeit ein- / ausblenden"
        '
        'mnuSpAnm
        '
        Me.mnuSpAnm.Name = "mnuSpAnm"
        Me.mnuSpAnm.Size = New System.Drawing.Size(268, 22)
        Me.mnuSpAnm.Text = "Spalte &Anmerkung ein- / ausblenden"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(265, 6)
        '
        'mnuExpExcBltDr
        '
        Me.mnuExpExcBltDr.Name = "mnuExpExcBltDr"
        Me.mnuExpExcBltDr.Size = New System.Drawing.Size(268, 22)
        Me.mnuExpExcBltDr.Text = "Export Excel (*.xlsx)"
        '
        'mnuExpExcBltDrxls
        '
        Me.mnuExpExcBltDrxls.Name = "mnuExpExcBltDrxls"
        Me.mnuExpExcBltDrxls.Size = New System.Drawing.Size(268, 22)
        Me.mnuExpExcBltDrxls.Text = "Export Excel (*.xls)"
        '
        'mnuTabelleLab
        '
        Me.mnuTabelleLab.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKuerzelOnOff, Me.mnuEinheitOnOff, Me.mnuReferenzOnOff, Me.sepDel, Me.mnuOldWertDel, Me.ToolStripSeparator4, Me.mnuExpExcLab, Me.mnuExpExcLabXls})
        Me.mnuTabelleLab.Enabled = False
        Me.mnuTabelleLab.Name = "mnuTabelleLab"
        Me.mnuTabelleLab.Size = New System.Drawing.Size(119, 20)
        Me.mnuTabelleLab.Text = "Tabelle &Laborwerte"
        '
        'mnuKuerzelOnOff
        '
        Me.mnuKuerzelOnOff.Checked = True
        Me.mnuKuerzelOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuKuerzelOnOff.Name = "mnuKuerzelOnOff"
        Me.mnuKuerzelOnOff.Size = New System.Drawing.Size(245, 22)
        Me.mnuKuerzelOnOff.Text = "Spalte &Kürzel ein / ausblenden"
        '
        'mnuEinheitOnOff
        '
        Me.mnuEinheitOnOff.Checked = True
        Me.mnuEinheitOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEinheitOnOff.Name = "mnuEinheitOnOff"
        Me.mnuEinheitOnOff.Size = New System.Drawing.Size(245, 22)
        Me.mnuEinheitOnOff.Text = "Spalte &Einheit ein / ausblenden"
        '
        'mnuReferenzOnOff
        '
        Me.mnuReferenzOnOff.Checked = True
        Me.mnuReferenzOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuReferenzOnOff.Name = "mnuReferenzOnOff"
        Me.mnuReferenzOnOff.Size = New System.Drawing.Size(245, 22)
        Me.mnuReferenzOnOff.Text = "Spalte &Referenz ein / ausblenden"
        '
        'sepDel
        '
        Me.sepDel.Name = "sepDel"
        Me.sepDel.Size = New System.Drawing.Size(242, 6)
        '
        'mnuOldWertDel
        '
        Me.mnuOldWertDel.Name = "mnuOldWertDel"
        Me.mnuOldWertDel.Size = New System.Drawing.Size(245, 22)
        Me.mnuOldWertDel.Text = "&Alte Werte (Spalten) löschen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(242, 6)
        '
        'mnuExpExcLab
        '
        Me.mnuExpExcLab.Name = "mnuExpExcLab"
        Me.mnuExpExcLab.Size = New System.Drawing.Size(245, 22)
        Me.mnuExpExcLab.Text = "Export Excel (*.xlsx)"
        '
        'mnuExpExcLabXls
        '
        Me.mnuExpExcLabXls.Name = "mnuExpExcLabXls"
        Me.mnuExpExcLabXls.Size = New System.Drawing.Size(245, 22)
        Me.mnuExpExcLabXls.Text = "Export Excel (*.xls)"
        '
        'mnuTabNiere
        '
        Me.mnuTabNiere.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKuerzOnOffNi, Me.mnuEinhOnOffNi, Me.mnuRefOnOffNi, Me.mnuZeilenOnOffNi, Me.sepDelNi, Me.mnuOldWeDelNi, Me.sepNewRow, Me.mnuNewRowNi, Me.mnuInsertRowNi, Me.mnuKalium, Me.sepInfo, Me.mnuInfoDialyse, Me.ToolStripSeparator3, Me.mnuExpExcNiere, Me.mnuExpExcNiereXls})
        Me.mnuTabNiere.Enabled = False
        Me.mnuTabNiere.Name = "mnuTabNiere"
        Me.mnuTabNiere.Size = New System.Drawing.Size(124, 20)
        Me.mnuTabNiere.Text = "Tabelle &Nierenwerte"
        '
        'mnuKuerzOnOffNi
        '
        Me.mnuKuerzOnOffNi.Checked = True
        Me.mnuKuerzOnOffNi.CheckOnClick = True
        Me.mnuKuerzOnOffNi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuKuerzOnOffNi.Name = "mnuKuerzOnOffNi"
        Me.mnuKuerzOnOffNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuKuerzOnOffNi.Text = "Spalte &Kürzel ein / ausblenden"
        '
        'mnuEinhOnOffNi
        '
        Me.mnuEinhOnOffNi.Checked = True
        Me.mnuEinhOnOffNi.CheckOnClick = True
        Me.mnuEinhOnOffNi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEinhOnOffNi.Name = "mnuEinhOnOffNi"
        Me.mnuEinhOnOffNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuEinhOnOffNi.Text = "Spalte &Einheit ein / ausblenden"
        '
        'mnuRefOnOffNi
        '
        Me.mnuRefOnOffNi.Checked = True
        Me.mnuRefOnOffNi.CheckOnClick = True
        Me.mnuRefOnOffNi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRefOnOffNi.Name = "mnuRefOnOffNi"
        Me.mnuRefOnOffNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuRefOnOffNi.Text = "Spalte &Referenz ein / ausblenden"
        '
        'mnuZeilenOnOffNi
        '
        Me.mnuZeilenOnOffNi.CheckOnClick = True
        Me.mnuZeilenOnOffNi.Name = "mnuZeilenOnOffNi"
        Me.mnuZeilenOnOffNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuZeilenOnOffNi.Text = "Spalte  Auswahl Zeilen einblenden"
        '
        'sepDelNi
        '
        Me.sepDelNi.Name = "sepDelNi"
        Me.sepDelNi.Size = New System.Drawing.Size(350, 6)
        '
        'mnuOldWeDelNi
        '
        Me.mnuOldWeDelNi.Name = "mnuOldWeDelNi"
        Me.mnuOldWeDelNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuOldWeDelNi.Text = "&Alte Werte (Spalten) löschen"
        '
        'sepNewRow
        '
        Me.sepNewRow.Name = "sepNewRow"
        Me.sepNewRow.Size = New System.Drawing.Size(350, 6)
        '
        'mnuNewRowNi
        '
        Me.mnuNewRowNi.Name = "mnuNewRowNi"
        Me.mnuNewRowNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuNewRowNi.Text = "&Neue Zeile hinzufügen"
        '
        'mnuInsertRowNi
        '
        Me.mnuInsertRowNi.Name = "mnuInsertRowNi"
        Me.mnuInsertRowNi.Size = New System.Drawing.Size(353, 22)
        Me.mnuInsertRowNi.Text = "&Zeile über Auswahl einfügen"
        '
        'mnuKalium
        '
        Me.mnuKalium.CheckOnClick = True
        Me.mnuKalium.Name = "mnuKalium"
        Me.mnuKalium.Size = New System.Drawing.Size(353, 22)
        Me.mnuKalium.Text = "Ermittlung Kalium- und Phosphat-Gehalt einblenden"
        '
        'sepInfo
        '
        Me.sepInfo.Name = "sepInfo"
        Me.sepInfo.Size = New System.Drawing.Size(350, 6)
        '
        'mnuInfoDialyse
        '
        Me.mnuInfoDialyse.Name = "mnuInfoDialyse"
        Me.mnuInfoDialyse.Size = New System.Drawing.Size(353, 22)
        Me.mnuInfoDialyse.Text = "Ein wenig Info zur Dialyse"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(350, 6)
        '
        'mnuExpExcNiere
        '
        Me.mnuExpExcNiere.Name = "mnuExpExcNiere"
        Me.mnuExpExcNiere.Size = New System.Drawing.Size(353, 22)
        Me.mnuExpExcNiere.Text = "Export Excel (*.xlsx)"
        '
        'mnuExpExcNiereXls
        '
        Me.mnuExpExcNiereXls.Name = "mnuExpExcNiereXls"
        Me.mnuExpExcNiereXls.Size = New System.Drawing.Size(353, 22)
        Me.mnuExpExcNiereXls.Text = "Export Excel (*.xls)"
        '
        'mnuDiabetesExp
        '
        Me.mnuDiabetesExp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExpDiab, Me.mnuExpDiabxls, Me.ToolStripSeparator2, Me.mnuExpHbA1c, Me.mnuExpHbA1cXls})
        Me.mnuDiabetesExp.Enabled = False
        Me.mnuDiabetesExp.Name = "mnuDiabetesExp"
        Me.mnuDiabetesExp.Size = New System.Drawing.Size(64, 20)
        Me.mnuDiabetesExp.Text = "Diabete&s"
        '
        'mnuExpDiab
        '
        Me.mnuExpDiab.Name = "mnuExpDiab"
        Me.mnuExpDiab.Size = New System.Drawing.Size(268, 22)
        Me.mnuExpDiab.Text = "Blutzuckerwerte - Export Excel (*.xlsx)"
        '
        'mnuExpDiabxls
        '
        Me.mnuExpDiabxls.Name = "mnuExpDiabxls"
        Me.mnuExpDiabxls.Size = New System.Drawing.Size(268, 22)
        Me.mnuExpDiabxls.Text = "Blutzuckerwerte - Export Excel (*.xls)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(265, 6)
        '
        'mnuExpHbA1c
        '
        Me.mnuExpHbA1c.Name = "mnuExpHbA1c"
        Me.mnuExpHbA1c.Size = New System.Drawing.Size(268, 22)
        Me.mnuExpHbA1c.Text = "HbA1c-Werte - Export Excel (*.xlsx)"
        '
        'mnuExpHbA1cXls
        '
        Me.mnuExpHbA1cXls.Name = "mnuExpHbA1cXls"
        Me.mnuExpHbA1cXls.Size = New System.Drawing.Size(268, 22)
        Me.mnuExpHbA1cXls.Text = "HbA1c-Werte - Export Excel (*.xls)"
        '
        'mnuDokumente
        '
        Me.mnuDokumente.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoadDok, Me.mnuDokOpen})
        Me.mnuDokumente.Name = "mnuDokumente"
        Me.mnuDokumente.Size = New System.Drawing.Size(81, 20)
        Me.mnuDokumente.Text = "&Dokumente"
        '
        'mnuLoadDok
        '
        Me.mnuLoadDok.Name = "mnuLoadDok"
        Me.mnuLoadDok.Size = New System.Drawing.Size(324, 22)
        Me.mnuLoadDok.Text = "&Dokument (Berichte, Befunde usw.) hinzufügen"
        '
        'mnuDokOpen
        '
        Me.mnuDokOpen.Name = "mnuDokOpen"
        Me.mnuDokOpen.Size = New System.Drawing.Size(324, 22)
        Me.mnuDokOpen.Text = "Dokumente anzeigen"
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGewicht, Me.ToolStripSeparator1, Me.mnuBmi, Me.sepBmi, Me.mnuTermine, Me.sepZuz, Me.mnuZuz, Me.sepUsb, Me.mnuCopyToUsb})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(49, 20)
        Me.mnuExtras.Text = "&Extras"
        '
        'mnuGewicht
        '
        Me.mnuGewicht.Name = "mnuGewicht"
        Me.mnuGewicht.Size = New System.Drawing.Size(286, 22)
        Me.mnuGewicht.Text = "&Gewicht erfassen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(283, 6)
        '
        'mnuBmi
        '
        Me.mnuBmi.Name = "mnuBmi"
        Me.mnuBmi.Size = New System.Drawing.Size(286, 22)
        Me.mnuBmi.Text = "&BMI ermitteln"
        '
        'sepBmi
        '
        Me.sepBmi.Name = "sepBmi"
        Me.sepBmi.Size = New System.Drawing.Size(283, 6)
        '
        'mnuTermine
        '
        Me.mnuTermine.Name = "mnuTermine"
        Me.mnuTermine.Size = New System.Drawing.Size(286, 22)
        Me.mnuTermine.Text = "&Termine verwalten"
        '
        'sepZuz
        '
        Me.sepZuz.Name = "sepZuz"
        Me.sepZuz.Size = New System.Drawing.Size(283, 6)
        '
        'mnuZuz
        '
        Me.mnuZuz.Name = "mnuZuz"
        Me.mnuZuz.Size = New System.Drawing.Size(286, 22)
        Me.mnuZuz.Text = "&Zuzahlungs-Erstattungs-Rechner starten"
        '
        'sepUsb
        '
        Me.sepUsb.Name = "sepUsb"
        Me.sepUsb.Size = New System.Drawing.Size(283, 6)
        '
        'mnuCopyToUsb
        '
        Me.mnuCopyToUsb.Name = "mnuCopyToUsb"
        Me.mnuCopyToUsb.Size = New System.Drawing.Size(286, 22)
        Me.mnuCopyToUsb.Text = "MediDatEr auf &USB-Stick kopieren"
        '
        'mnuOptionen
        '
        Me.mnuOptionen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpt, Me.mnuVerknuepf})
        Me.mnuOptionen.Name = "mnuOptionen"
        Me.mnuOptionen.Size = New System.Drawing.Size(69, 20)
        Me.mnuOptionen.Text = "&Optionen"
        '
        'mnuOpt
        '
        Me.mnuOpt.Name = "mnuOpt"
        Me.mnuOpt.Size = New System.Drawing.Size(281, 22)
        Me.mnuOpt.Text = "Einstellungen &Tabellen"
        '
        'mnuVerknuepf
        '
        Me.mnuVerknuepf.Name = "mnuVerknuepf"
        Me.mnuVerknuepf.Size = New System.Drawing.Size(281, 22)
        Me.mnuVerknuepf.Text = "&Verknüpfung auf dem Desktop anlegen"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHilfeBlutdr, Me.mnuHilfeLab, Me.mnuHilfeNiere, Me.InfoToolStripMenuItem})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(24, 20)
        Me.mnuHilfe.Text = "&?"
        '
        'mnuHilfeBlutdr
        '
        Me.mnuHilfeBlutdr.Name = "mnuHilfeBlutdr"
        Me.mnuHilfeBlutdr.Size = New System.Drawing.Size(226, 22)
        Me.mnuHilfeBlutdr.Text = "&Hilfe zu Register Blutdruck"
        '
        'mnuHilfeLab
        '
        Me.mnuHilfeLab.Name = "mnuHilfeLab"
        Me.mnuHilfeLab.Size = New System.Drawing.Size(226, 22)
        Me.mnuHilfeLab.Text = "Hilfe zu Register &Labor"
        '
        'mnuHilfeNiere
        '
        Me.mnuHilfeNiere.Name = "mnuHilfeNiere"
        Me.mnuHilfeNiere.Size = New System.Drawing.Size(226, 22)
        Me.mnuHilfeNiere.Text = "Hilfe zu Register &Nierenwerte"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.InfoToolStripMenuItem.Text = "&Info"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbPrint, Me.tlbDiagramm, Me.sepLabor, Me.tlbHiLo, Me.tlbPrintLaborWerte, Me.tlbDiagrLab, Me.sepReg, Me.tlbPrintNiere, Me.tlbDiagrNiere, Me.sepNier, Me.tlbPrintMediPlan, Me.sepEnd, Me.tlbPrintZucker, Me.tlbDiagrZucker, Me.tlbPrintDiab, Me.tlbDiagrHbA1c, Me.tlbDokumente, Me.tlbHoleDok, Me.sepOpt, Me.tlbTermine, Me.sepTerrmin, Me.tlbBmi, Me.tlbZuz, Me.sepBmiwert, Me.tlbOpt, Me.sepEnde, Me.tlbBeenden})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(884, 39)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tlbPrint
        '
        Me.tlbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrint.Image = CType(resources.GetObject("tlbPrint.Image"), System.Drawing.Image)
        Me.tlbPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrint.Name = "tlbPrint"
        Me.tlbPrint.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrint.Text = "Tabelle Blutdruck drucken"
        Me.tlbPrint.ToolTipText = "Tabelle Blutdruck drucken (siehe auch Menü Optionen)"
        '
        'tlbDiagramm
        '
        Me.tlbDiagramm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDiagramm.Image = CType(resources.GetObject("tlbDiagramm.Image"), System.Drawing.Image)
        Me.tlbDiagramm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDiagramm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDiagramm.Name = "tlbDiagramm"
        Me.tlbDiagramm.Size = New System.Drawing.Size(36, 36)
        Me.tlbDiagramm.Text = "Diagramm Blutdruck, Puls u. Gewicht"
        Me.tlbDiagramm.ToolTipText = "Diagramm Blutdruck"
        '
        'sepLabor
        '
        Me.sepLabor.Name = "sepLabor"
        Me.sepLabor.Size = New System.Drawing.Size(6, 39)
        '
        'tlbHiLo
        '
        Me.tlbHiLo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbHiLo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbTypHiLo, Me.tlbHiLoNurAusw})
        Me.tlbHiLo.Image = CType(resources.GetObject("tlbHiLo.Image"), System.Drawing.Image)
        Me.tlbHiLo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbHiLo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbHiLo.Name = "tlbHiLo"
        Me.tlbHiLo.Size = New System.Drawing.Size(48, 36)
        Me.tlbHiLo.ToolTipText = "Diagramm -TYP HiLo"
        '
        'tlbTypHiLo
        '
        Me.tlbTypHiLo.Name = "tlbTypHiLo"
        Me.tlbTypHiLo.Size = New System.Drawing.Size(331, 22)
        Me.tlbTypHiLo.Text = "Diagramm Blutdruck Typ: HiLo"
        '
        'tlbHiLoNurAusw
        '
        Me.tlbHiLoNurAusw.Name = "tlbHiLoNurAusw"
        Me.tlbHiLoNurAusw.Size = New System.Drawing.Size(331, 22)
        Me.tlbHiLoNurAusw.Text = "Diagramm Blutdruck HiLo nur ausgwählte Zeilen"
        '
        'tlbPrintLaborWerte
        '
        Me.tlbPrintLaborWerte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintLaborWerte.Image = CType(resources.GetObject("tlbPrintLaborWerte.Image"), System.Drawing.Image)
        Me.tlbPrintLaborWerte.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintLaborWerte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintLaborWerte.Name = "tlbPrintLaborWerte"
        Me.tlbPrintLaborWerte.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintLaborWerte.Text = "Tabelle Laborwerte drucken"
        '
        'tlbDiagrLab
        '
        Me.tlbDiagrLab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDiagrLab.Image = CType(resources.GetObject("tlbDiagrLab.Image"), System.Drawing.Image)
        Me.tlbDiagrLab.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDiagrLab.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDiagrLab.Name = "tlbDiagrLab"
        Me.tlbDiagrLab.Size = New System.Drawing.Size(36, 36)
        Me.tlbDiagrLab.Text = "Diagramm Laborwerte"
        '
        'sepReg
        '
        Me.sepReg.Name = "sepReg"
        Me.sepReg.Size = New System.Drawing.Size(6, 39)
        '
        'tlbPrintNiere
        '
        Me.tlbPrintNiere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintNiere.Image = CType(resources.GetObject("tlbPrintNiere.Image"), System.Drawing.Image)
        Me.tlbPrintNiere.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintNiere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintNiere.Name = "tlbPrintNiere"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
