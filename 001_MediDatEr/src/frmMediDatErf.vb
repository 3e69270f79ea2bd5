Imports System.Resources
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports C1.Win.C1FlexGrid
Imports System
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field can be named in a Handles clause, which wires that method to
    ''' the control's events. Assigning a different control to the field moves those handlers from
    ''' the old instance to the new one, and assigning Nothing detaches them. Friend makes every
    ''' field reachable from any code in the same assembly, so other forms can read or change these
    ''' controls directly.
    ''' </summary>
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons exclude each other only among siblings in the same parent container. A switch
    ''' raises CheckedChanged twice, once for the button that turns on and once for the one that
    ''' turns off, so a handler has to test Checked before acting.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no list entry is chosen.
    ''' Code reading the selection must handle that case before indexing into its own lists.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Button's Click is raised by a mouse click and also by Space or Enter while it has focus.
    ''' It is raised as well when the button is the form's AcceptButton or CancelButton, so a
    ''' handler cannot assume the mouse was used.
    ''' </summary>
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A TabPage is shown or hidden only through its TabControl, by selecting it or by removing it
    ''' from TabPages. Setting Visible on the page does not remove its tab header.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A TableLayoutPanel places each child by row and column and sizes the cells from its style
    ''' lists. Adding a control without a cell position puts it into the next free cell.
    ''' </summary>
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' C1FlexGrid row and column indexes count the fixed header rows and columns too. With one
    ''' fixed row and one fixed column, the first data cell is at row 1, column 1, and Rows.Count
    ''' includes the header row, so a loop over data rows starts at Rows.Fixed.
    ''' </summary>
    Friend WithEvents C1FlexGrid3 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox.Text is always a string and starts out empty rather than Nothing. A number typed
    ''' into it has to be parsed, and the parse can fail on letters, an empty box or the wrong
    ''' decimal separator for the current culture.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    ''' <summary>
    ''' A DateTimePicker's Value carries a time of day as well as the date. Comparing two values for
    ''' the same day therefore needs the Date part of each; otherwise two entries on one day can
    ''' compare as different.
    ''' </summary>
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ListBox reports SelectedIndex -1 when nothing is selected. Removing items while looping
    ''' forward over Items skips the entry that moves into the removed slot.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckBox.Checked is True both for Checked and for Indeterminate. Only CheckState tells the
    ''' two apart when ThreeState is enabled.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' This grid is declared like the others, so its events also reach only methods that name it in
    ''' a Handles clause or are attached with AddHandler.
    ''' </summary>
    Friend WithEvents C1FlexGrid4 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents C1FlexGrid5 As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' A GroupBox is its own container, so radio buttons inside it form a separate exclusive set
    ''' from those outside it or in another group box.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Button40 As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolStripButton items are not controls and cannot take keyboard focus. Their Click is raised
    ''' by the mouse or by keyboard navigation of the tool strip, and their Checked state toggles on
    ''' click only when CheckOnClick is set.
    ''' </summary>
    Friend WithEvents tlbDiagrNiere As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbPrintNiere As System.Windows.Forms.ToolStripButton
    Friend WithEvents sepNier As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripMenuItem raises Click when chosen from its menu, and also through its
    ''' ShortcutKeys when that property is set. A disabled item raises neither.
    ''' </summary>
    Friend WithEvents mnuOldWertDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepDel As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTabNiere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOldWeDelNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKuerzOnOffNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinhOnOffNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRefOnOffNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepDelNi As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBmi As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Controls that use this list show an image by ImageIndex or ImageKey. An index past the end
    ''' of the list or an unknown key shows no image rather than raising an error.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A reused OpenFileDialog keeps FileName and the last folder from the previous call unless
    ''' they are reset before ShowDialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sepBmi As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDokumente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoadDok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDokOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbDokumente As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbHoleDok As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTermine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbTermine As System.Windows.Forms.ToolStripButton
    Friend WithEvents sepTerrmin As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOptionen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerknuepf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbBmi As System.Windows.Forms.ToolStripButton
    Friend WithEvents sepBmiwert As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopyToUsb As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Menu items like this one and their toolbar counterparts are separate objects with separate
    ''' Click events. A handler that should serve both must list both in its Handles clause.
    ''' </summary>
    Friend WithEvents mnuInsertRowNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewRowNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepNewRow As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuZeilenOnOffNi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKalium As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepUsb As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInfoDialyse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepInfo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHilfeNiere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbZuz As System.Windows.Forms.ToolStripButton
    Friend WithEvents sepZuz As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuZuz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbDiagrZucker As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbPrintZucker As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbPrintDiab As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbDiagrHbA1c As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A StatusStrip holds ToolStripItems, not controls, so text shown in it is changed through its
    ''' Items collection or through field references to those items.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents mnuGewicht As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' optUntWert and optObWert share a parent container, so checking one clears the other. Each
    ''' switch raises CheckedChanged on both.
    ''' </summary>
    Friend WithEvents optUntWert As System.Windows.Forms.RadioButton
    Friend WithEvents optObWert As System.Windows.Forms.RadioButton
    Friend WithEvents cboAnmerkung As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonat As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    ''' <summary>
    ''' tabDia is a C1FlexGrid like the others, so the fixed-row offset for data rows applies here
    ''' as well.
    ''' </summary>
    Friend WithEvents tabDia As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents regLabor As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Cell values in a C1FlexGrid come back as Object. A cell that was never filled returns
    ''' Nothing, which must be checked before converting the value to a number or date.
    ''' </summary>
    Friend WithEvents tabLabor As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a CheckBox despite the btn prefix, so its state lives in Checked. CheckedChanged
    ''' fires on every change of that state, including when code sets it.
    ''' </summary>
    Friend WithEvents btnOldSpOff As System.Windows.Forms.CheckBox
    Friend WithEvents btnNewRow As System.Windows.Forms.Button
    Friend WithEvents btnLabInsertZeile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnWeiterSuch As System.Windows.Forms.Button
    Friend WithEvents btnDurchschnitt As System.Windows.Forms.Button
    Friend WithEvents txtDuLab As System.Windows.Forms.TextBox
    Friend WithEvents txtSeekAuftr As System.Windows.Forms.TextBox
    Friend WithEvents lblHinweisLab As System.Windows.Forms.Label
    Friend WithEvents btnZeilen As System.Windows.Forms.Button
    Friend WithEvents btnEinheit As System.Windows.Forms.Button
    Friend WithEvents btnRef As System.Windows.Forms.Button
    Friend WithEvents btnKuerzel As System.Windows.Forms.Button
    ''' <summary>
    ''' DateTimePicker1 raises ValueChanged whenever its Value changes, including when code assigns
    ''' Value. Setting it during loading can therefore trigger handlers before other fields are
    ''' filled.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnEingUebernehmen As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnAlleSpLab As System.Windows.Forms.Button
    Friend WithEvents optAuswSpalten As System.Windows.Forms.RadioButton
    Friend WithEvents optAuswZeilen As System.Windows.Forms.RadioButton
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents btnSpAuswahl As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents btnEdTabLabor As System.Windows.Forms.Button
    Friend WithEvents btnDelZeileLab As System.Windows.Forms.Button
    Friend WithEvents btnEndLab As System.Windows.Forms.Button
    Friend WithEvents btnLabWertZuHoch As System.Windows.Forms.Button
    Friend WithEvents regNiere As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabNiere As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is also a CheckBox, not a Button, so setting Checked from code raises CheckedChanged
    ''' just as a click does.
    ''' </summary>
    Friend WithEvents btnKalium As System.Windows.Forms.CheckBox
    Friend WithEvents grpKalium As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This is a PictureBox, not a Button. It cannot take focus, so it can be reached only with the
    ''' mouse, not with Tab or Enter.
    ''' </summary>
    Friend WithEvents btnInfoDialyse As System.Windows.Forms.PictureBox
    Friend WithEvents cboAnmZucker As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilterDate As System.Windows.Forms.Button
    Friend WithEvents cboFilterMoZ As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilter14 As System.Windows.Forms.Button
    Friend WithEvents btnFilter7 As System.Windows.Forms.Button
    Friend WithEvents btnZuckAlle As System.Windows.Forms.Button
    Friend WithEvents btnSelectedZ As System.Windows.Forms.Button
    ''' <summary>
    ''' tabZuckDiagr is a separate grid instance from tabZucker. Data entered in one appears in the
    ''' other only if code copies it across.
    ''' </summary>
    Friend WithEvents tabZuckDiagr As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtZuckerWert As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is a ComboBox despite its prefix, so its value comes from Text or SelectedItem. Text
    ''' accepts any typed string unless DropDownStyle is DropDownList, so a number read from it has
    ''' to be parsed with a check for failure.
    ''' </summary>
    Friend WithEvents txtStunden As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This is also a ComboBox despite its prefix, so the same parsing rule applies, and an empty
    ''' entry is not a zero.
    ''' </summary>
    Friend WithEvents txtMinuten As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' dateZucker, like the other pickers, keeps the time of day in Value. That matters when it is
    ''' combined with the hour and minute taken from txtStunden and txtMinuten.
    ''' </summary>
    Friend WithEvents dateZucker As System.Windows.Forms.DateTimePicker
    Friend WithEvents tabZucker As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents regDiabLabor As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabDiabetes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtKcal, txtAlter and txtGewKg hold text, not numbers. An arithmetic result built from them
    ''' depends on each parse succeeding and on the current culture's decimal separator.
    ''' </summary>
    Friend WithEvents txtKcal As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' optFrau and optMann sit in the same container, so at most one of them is checked. Both can
    ''' be unchecked if neither starts checked.
    ''' </summary>
    Friend WithEvents optFrau As System.Windows.Forms.RadioButton
    Friend WithEvents optMann As System.Windows.Forms.RadioButton
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtAlter As System.Windows.Forms.TextBox
    Friend WithEvents txtGewKg As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtMmol As System.Windows.Forms.TextBox
    Friend WithEvents txtProzent As System.Windows.Forms.TextBox
    Friend WithEvents btnAlleDiab As System.Windows.Forms.Button
    Friend WithEvents btnSelectedDiab As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' DateHbA1c keeps a time of day in Value too, so date comparisons against it need its Date
    ''' part.
    ''' </summary>
    Friend WithEvents DateHbA1c As System.Windows.Forms.DateTimePicker
    Friend WithEvents regMedi As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The dose combo boxes accept typed text unless DropDownStyle is DropDownList. Their Text can
    ''' then hold a value that is not in the list, and it has to be parsed like a text box.
    ''' </summary>
    Friend WithEvents cboDosisAb As System.Windows.Forms.ComboBox
    Friend WithEvents cboDosisMo As System.Windows.Forms.ComboBox
    Friend WithEvents cboDosisMi As System.Windows.Forms.ComboBox
    Friend WithEvents txtMedMi As System.Windows.Forms.TextBox
    Friend WithEvents txtMedMo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is a CheckBox, not a Button; the CheckedChanged rule above applies.
    ''' </summary>
    Friend WithEvents btnPrintAusw As System.Windows.Forms.CheckBox
    Friend WithEvents btnMedikReset As System.Windows.Forms.Button
    Friend WithEvents btnMediAuswZ As System.Windows.Forms.Button
    Friend WithEvents btnTabMediAusw As System.Windows.Forms.Button
    ''' <summary>
    ''' This is a CheckBox, not a Button; the CheckedChanged rule above applies.
    ''' </summary>
    Friend WithEvents btnDelMedikament As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents chkMedikEd As System.Windows.Forms.CheckBox
    Friend WithEvents txtWirkstoff As System.Windows.Forms.TextBox
    Friend WithEvents txtMedikament As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' tabMedikPlusN and tabMedik are two separate grid instances. Each has its own rows and
    ''' selection, so changes to one do not show in the other by themselves.
    ''' </summary>
    Friend WithEvents tabMedikPlusN As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMedAb As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboIntervall, like the other combo boxes, returns SelectedIndex -1 when the user types text
    ''' that matches no entry.
    ''' </summary>
    Friend WithEvents cboIntervall As System.Windows.Forms.ComboBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    ''' <summary>
    ''' optLines, optLineV and optLineH share one parent, so exactly one can be checked at a time
    ''' once any of them is. Each switch raises CheckedChanged twice.
    ''' </summary>
    Friend WithEvents optLines As System.Windows.Forms.RadioButton
    Friend WithEvents optLineV As System.Windows.Forms.RadioButton
    Friend WithEvents optLineH As System.Windows.Forms.RadioButton
    Friend WithEvents btnInsertRowMed As System.Windows.Forms.Button
    ''' <summary>
    ''' A Label's Text can be changed freely from code. A label cannot take focus, so it raises no
    ''' keyboard events.
    ''' </summary>
    Friend WithEvents lblBenutzer As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This grid uses the grd prefix instead of tab.
    ''' </summary>
    Friend WithEvents grdTermine As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents lblWerte As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtNormHi As System.Windows.Forms.TextBox
    Friend WithEvents txtNormLow As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' mnuImpBlutdr and the export menu items raise Click only when enabled and visible in an open
    ''' menu, or through a shortcut key if one is assigned.
    ''' </summary>
    Friend WithEvents mnuImpBlutdr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepBeenden As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sepImpBlutdr As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents lblAusw As System.Windows.Forms.Label
    Friend WithEvents txtNormU As System.Windows.Forms.TextBox
    Friend WithEvents txtNormO As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents chkPreis As System.Windows.Forms.CheckBox
    Friend WithEvents chkZuzahlung As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A split button raises ButtonClick for its main part. Its arrow only opens the drop-down, and
    ''' the items in that drop-down raise their own Click.
    ''' </summary>
    Friend WithEvents tlbHiLo As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' tlbTypHiLo and tlbHiLoNurAusw are menu items in tlbHiLo's drop-down. Their Checked state
    ''' toggles on click only when CheckOnClick is set; otherwise code has to set it.
    ''' </summary>
    Friend WithEvents tlbTypHiLo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbHiLoNurAusw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbDiagramm As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    ''' <summary>
    ''' tabMedik's cell values come back as Object, and an empty cell yields Nothing. Reading a
    ''' number or date from it therefore needs a check before conversion.
    ''' </summary>
    Friend WithEvents tabMedik As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboDosisNa As System.Windows.Forms.ComboBox
    Friend WithEvents lblAnzX As System.Windows.Forms.Label
    Friend WithEvents mnuExpExcBltDr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcBltDrxls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcLab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcLabXls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcNiere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcNiereXls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDiabetesExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpDiab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpDiabxls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpHbA1c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpHbA1cXls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Separators such as ToolStripSeparator2 to 5 only divide items visually. Hiding a group of
    ''' items without its separators can leave two separators next to each other.
    ''' </summary>
    Friend WithEvents mnuINfBest As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The % type character makes w Integer (Int32); it starts at 0 until assigned. h, l and t
    ''' are declared in frmMediDatErf.3.vb.
    ''' </summary>
    Private w%
    ''' <summary>
    ''' Decimal starts at 0 and adds base-10 fractions exactly, so 0.1 + 0.2 gives 0.3 where Double
    ''' would give 0.30000000000000004; mixing it with a Double in one expression yields a Double
    ''' and brings the binary rounding back.
    ''' </summary>
    Private SumEin As Decimal

    ''' <summary>
    ''' Date is a value type, so an unassigned field holds Date.MinValue rather than a null
    ''' reference, and "no date yet" can only be detected by comparing against Date.MinValue.
    ''' </summary>
    Private aktDate As Date
    ''' <summary>
    ''' EdListe is a Boolean and starts as False until some code sets it.
    ''' </summary>
    Private EdListe As Boolean
    ''' <summary>
    ''' pFormInfo starts as Nothing, not as an empty string. In Visual Basic, comparing it with ""
    ''' gives True and Len returns 0, but calling a member such as Length on it throws a
    ''' NullReferenceException.
    ''' </summary>
    Private pFormInfo As String

End Class
