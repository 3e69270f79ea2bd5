Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
        Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMaxZuck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaxZuck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxZuck.Location = New System.Drawing.Point(819, 133)
        Me.txtMaxZuck.Name = "txtMaxZuck"
        Me.txtMaxZuck.Size = New System.Drawing.Size(49, 20)
        Me.txtMaxZuck.TabIndex = 242
        Me.txtMaxZuck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(719, 155)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(94, 20)
        Me.Label59.TabIndex = 241
        Me.Label59.Text = "Durchschnitt:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtDurchschnZuck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDurchschnZuck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurchschnZuck.Location = New System.Drawing.Point(819, 155)
        Me.txtDurchschnZuck.Name = "txtDurchschnZuck"
        Me.txtDurchschnZuck.Size = New System.Drawing.Size(49, 20)
        Me.txtDurchschnZuck.TabIndex = 240
        Me.txtDurchschnZuck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chkShowInsulin.Location = New System.Drawing.Point(382, 146)
        Me.chkShowInsulin.Name = "chkShowInsulin"
        Me.chkShowInsulin.Size = New System.Drawing.Size(366, 21)
        Me.chkShowInsulin.TabIndex = 239
        Me.chkShowInsulin.Text = "Zusätzliche Spalten für Insulin- und BE-Werte anzeigen"
        Me.chkShowInsulin.UseVisualStyleBackColor = True
        Me.txtBE.BackColor = System.Drawing.SystemColors.Window
        Me.txtBE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBE.Location = New System.Drawing.Point(292, 77)
        Me.txtBE.MaxLength = 0
        Me.txtBE.Name = "txtBE"
        Me.txtBE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBE.Size = New System.Drawing.Size(71, 21)
        Me.txtBE.TabIndex = 225
        Me.txtBE.Text = "0"
        Me.txtBE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBE.Visible = False
        Me.lblBE.BackColor = System.Drawing.Color.Transparent
        Me.lblBE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBE.Location = New System.Drawing.Point(292, 57)
        Me.lblBE.Name = "lblBE"
        Me.lblBE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBE.Size = New System.Drawing.Size(44, 20)
        Me.lblBE.TabIndex = 224
        Me.lblBE.Text = "B&E "
        Me.lblBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBE.Visible = False
        Me.txtBasal.BackColor = System.Drawing.SystemColors.Window
        Me.txtBasal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBasal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBasal.Location = New System.Drawing.Point(208, 77)
        Me.txtBasal.MaxLength = 0
        Me.txtBasal.Name = "txtBasal"
        Me.txtBasal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBasal.Size = New System.Drawing.Size(71, 21)
        Me.txtBasal.TabIndex = 223
        Me.txtBasal.Text = "0"
        Me.txtBasal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBasal.Visible = False
        Me.lblBasal.BackColor = System.Drawing.Color.Transparent
        Me.lblBasal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBasal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBasal.Location = New System.Drawing.Point(205, 57)
        Me.lblBasal.Name = "lblBasal"
        Me.lblBasal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBasal.Size = New System.Drawing.Size(77, 20)
        Me.lblBasal.TabIndex = 222
        Me.lblBasal.Text = "B&asalinsulin"
        Me.lblBasal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBasal.Visible = False
        Me.txtBolus.BackColor = System.Drawing.SystemColors.Window
        Me.txtBolus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBolus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBolus.Location = New System.Drawing.Point(124, 77)
        Me.txtBolus.MaxLength = 0
        Me.txtBolus.Name = "txtBolus"
        Me.txtBolus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBolus.Size = New System.Drawing.Size(71, 21)
        Me.txtBolus.TabIndex = 221
        Me.txtBolus.Text = "0"
        Me.txtBolus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBolus.Visible = False
        Me.lblBolus.BackColor = System.Drawing.Color.Transparent
        Me.lblBolus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBolus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBolus.Location = New System.Drawing.Point(121, 57)
        Me.lblBolus.Name = "lblBolus"
        Me.lblBolus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBolus.Size = New System.Drawing.Size(74, 20)
        Me.lblBolus.TabIndex = 220
        Me.lblBolus.Text = "B&olusinsulin"
        Me.lblBolus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBolus.Visible = False
        Me.cboAnmZucker.FormattingEnabled = True
        Me.cboAnmZucker.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.cboAnmZucker.Location = New System.Drawing.Point(546, 115)
        Me.cboAnmZucker.Name = "cboAnmZucker"
        Me.cboAnmZucker.Size = New System.Drawing.Size(202, 23)
        Me.cboAnmZucker.TabIndex = 238
        Me.cboAnmZucker.Text = "Filter Anmerkung"
        Me.btnFilterDate.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnFilterDate.Enabled = False
        Me.btnFilterDate.Location = New System.Drawing.Point(546, 60)
        Me.btnFilterDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilterDate.Name = "btnFilterDate"
        Me.btnFilterDate.Size = New System.Drawing.Size(180, 27)
        Me.btnFilterDate.TabIndex = 236
        Me.btnFilterDate.Text = "Filtern Datum und Wert"
        Me.btnFilterDate.UseVisualStyleBackColor = False
        Me.cboFilterMoZ.FormattingEnabled = True
        Me.cboFilterMoZ.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.cboFilterMoZ.Location = New System.Drawing.Point(546, 90)
        Me.cboFilterMoZ.Name = "cboFilterMoZ"
        Me.cboFilterMoZ.Size = New System.Drawing.Size(202, 23)
        Me.cboFilterMoZ.TabIndex = 237
        Me.cboFilterMoZ.Text = "Filter Monat (aktuelles Jahr)"
        Me.btnFilter14.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnFilter14.Enabled = False
        Me.btnFilter14.Location = New System.Drawing.Point(546, 31)
        Me.btnFilter14.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilter14.Name = "btnFilter14"
        Me.btnFilter14.Size = New System.Drawing.Size(180, 27)
        Me.btnFilter14.TabIndex = 235
        Me.btnFilter14.Text = "Nur die letzten 14 Einträge"
        Me.btnFilter14.UseVisualStyleBackColor = False
        Me.btnFilter7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnFilter7.Enabled = False
        Me.btnFilter7.Location = New System.Drawing.Point(546, 3)
        Me.btnFilter7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilter7.Name = "btnFilter7"
        Me.btnFilter7.Size = New System.Drawing.Size(180, 27)
        Me.btnFilter7.TabIndex = 234
        Me.btnFilter7.Text = "Nur die letzten 7 Einträge"
        Me.btnFilter7.UseVisualStyleBackColor = False
        Me.btnAuswDelZ.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnAuswDelZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAuswDelZ.Enabled = False
        Me.btnAuswDelZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAuswDelZ.Location = New System.Drawing.Point(379, 115)
        Me.btnAuswDelZ.Name = "btnAuswDelZ"
        Me.btnAuswDelZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAuswDelZ.Size = New System.Drawing.Size(162, 27)
        Me.btnAuswDelZ.TabIndex = 233
        Me.btnAuswDelZ.Text = "Auswahl &löschen"
        Me.btnAuswDelZ.UseVisualStyleBackColor = False
        Me.btnZuckAlle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnZuckAlle.Enabled = False
        Me.btnZuckAlle.Location = New System.Drawing.Point(379, 87)
        Me.btnZuckAlle.Margin = New System.Windows.Forms.Padding(0)
        Me.btnZuckAlle.Name = "btnZuckAlle"
        Me.btnZuckAlle.Size = New System.Drawing.Size(162, 27)
        Me.btnZuckAlle.TabIndex = 232
        Me.btnZuckAlle.Text = "Alle anzeigen"
        Me.btnZuckAlle.UseVisualStyleBackColor = False
        Me.btnSelectedZ.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnSelectedZ.Enabled = False
        Me.btnSelectedZ.Location = New System.Drawing.Point(379, 3)
        Me.btnSelectedZ.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelectedZ.Name = "btnSelectedZ"
        Me.btnSelectedZ.Size = New System.Drawing.Size(162, 27)
        Me.btnSelectedZ.TabIndex = 229
        Me.btnSelectedZ.Text = "Nur Auswahl anzeigen"
        Me.btnSelectedZ.UseVisualStyleBackColor = False
        Me.btnDiagrAuswZ.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnDiagrAuswZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDiagrAuswZ.Enabled = False
        Me.btnDiagrAuswZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDiagrAuswZ.Location = New System.Drawing.Point(379, 31)
        Me.btnDiagrAuswZ.Name = "btnDiagrAuswZ"
        Me.btnDiagrAuswZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDiagrAuswZ.Size = New System.Drawing.Size(162, 27)
        Me.btnDiagrAuswZ.TabIndex = 230
        Me.btnDiagrAuswZ.Text = "Diagramm nur &Auswahl"
        Me.btnDiagrAuswZ.UseVisualStyleBackColor = False
        Me.btnPrintAuswZ.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnPrintAuswZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPrintAuswZ.Enabled = False
        Me.btnPrintAuswZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrintAuswZ.Location = New System.Drawing.Point(379, 59)
        Me.btnPrintAuswZ.Name = "btnPrintAuswZ"
        Me.btnPrintAuswZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPrintAuswZ.Size = New System.Drawing.Size(162, 27)
        Me.btnPrintAuswZ.TabIndex = 231
        Me.btnPrintAuswZ.Text = "Drucken nur &Auswahl"
        Me.btnPrintAuswZ.UseVisualStyleBackColor = False
        Me.tabZuckDiagr.AllowDelete = True
        Me.tabZuckDiagr.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabZuckDiagr.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabZuckDiagr.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabZuckDiagr.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.tabZuckDiagr.ColumnInfo = resources.GetString("tabZuckDiagr.ColumnInfo")
        Me.tabZuckDiagr.ExtendLastCol = True
        Me.tabZuckDiagr.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabZuckDiagr.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabZuckDiagr.Location = New System.Drawing.Point(271, 0)
        Me.tabZuckDiagr.Name = "tabZuckDiagr"
        Me.tabZuckDiagr.Rows.Count = 1
        Me.tabZuckDiagr.Rows.DefaultSize = 18
        Me.tabZuckDiagr.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabZuckDiagr.Size = New System.Drawing.Size(90, 48)
        Me.tabZuckDiagr.StyleInfo = resources.GetString("tabZuckDiagr.StyleInfo")
        Me.tabZuckDiagr.TabIndex = 223
        Me.tabZuckDiagr.Visible = False
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(8, 57)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(101, 20)
        Me.Label58.TabIndex = 218
        Me.Label58.Text = "&Blutzuckerwert:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtZuckerWert.BackColor = System.Drawing.SystemColors.Window
        Me.txtZuckerWert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZuckerWert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZuckerWert.Location = New System.Drawing.Point(9, 77)
        Me.txtZuckerWert.MaxLength = 0
        Me.txtZuckerWert.Name = "txtZuckerWert"
        Me.txtZuckerWert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZuckerWert.Size = New System.Drawing.Size(91, 21)
        Me.txtZuckerWert.TabIndex = 219
        Me.txtZuckerWert.Text = "0"
        Me.txtZuckerWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtStunden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStunden.FormattingEnabled = True
        Me.txtStunden.Items.AddRange(New Object() {"07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "00", "01", "02", "03", "04", "05", "06"})
        Me.txtStunden.Location = New System.Drawing.Point(122, 25)
        Me.txtStunden.Name = "txtStunden"
        Me.txtStunden.Size = New System.Drawing.Size(41, 23)
        Me.txtStunden.TabIndex = 216
        Me.txtStunden.Text = "00"
        Me.txtMinuten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinuten.FormattingEnabled = True
        Me.txtMinuten.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.txtMinuten.Location = New System.Drawing.Point(182, 25)
        Me.txtMinuten.Name = "txtMinuten"
        Me.txtMinuten.Size = New System.Drawing.Size(41, 23)
        Me.txtMinuten.TabIndex = 217
        Me.txtMinuten.Text = "00"
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(6, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(237, 20)
        Me.Label56.TabIndex = 214
        Me.Label56.Text = "Auswahl &Datum          Stunde + Minute"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(164, 26)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(19, 21)
        Me.Label57.TabIndex = 211
        Me.Label57.Text = ":"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(6, 102)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(94, 20)
        Me.Label55.TabIndex = 226
        Me.Label55.Text = "A&nmerkung:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAnmZuck.BackColor = System.Drawing.SystemColors.Window
        Me.txtAnmZuck.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAnmZuck.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAnmZuck.Location = New System.Drawing.Point(9, 123)
        Me.txtAnmZuck.MaxLength = 255
        Me.txtAnmZuck.Name = "txtAnmZuck"
        Me.txtAnmZuck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnmZuck.Size = New System.Drawing.Size(352, 21)
        Me.txtAnmZuck.TabIndex = 227
        Me.txtAnmZuck.Text = " "
        Me.dateZucker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateZucker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateZucker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateZucker.Location = New System.Drawing.Point(8, 25)
        Me.dateZucker.Name = "dateZucker"
        Me.dateZucker.Size = New System.Drawing.Size(110, 22)
        Me.dateZucker.TabIndex = 215
        Me.btnZuckerEingabe.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnZuckerEingabe.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnZuckerEingabe.Enabled = False
        Me.btnZuckerEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZuckerEingabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnZuckerEingabe.Location = New System.Drawing.Point(8, 150)
        Me.btnZuckerEingabe.Name = "btnZuckerEingabe"
        Me.btnZuckerEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnZuckerEingabe.Size = New System.Drawing.Size(216, 27)
        Me.btnZuckerEingabe.TabIndex = 228
        Me.btnZuckerEingabe.Text = "Blutzuckerwert &übernehmen"
        Me.btnZuckerEingabe.UseVisualStyleBackColor = False
        Me.tabZucker.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabZucker.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabZucker.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabZucker.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabZucker.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabZucker.ColumnInfo = resources.GetString("tabZucker.ColumnInfo")
        Me.tabZucker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabZucker.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.tabZucker.Location = New System.Drawing.Point(3, 203)
        Me.tabZucker.Name = "tabZucker"
        Me.tabZucker.Rows.Count = 1
        Me.tabZucker.Rows.DefaultSize = 18
        Me.tabZucker.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabZucker.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.Never
        Me.tabZucker.ShowSort = False
        Me.tabZucker.Size = New System.Drawing.Size(870, 305)
        Me.tabZucker.StyleInfo = resources.GetString("tabZucker.StyleInfo")
        Me.tabZucker.TabIndex = 207
        Panel16.Controls.Add(Me.Label71)
        Panel16.Controls.Add(Me.Label72)
        Panel16.Controls.Add(Me.txtNormHi)
        Panel16.Controls.Add(Me.txtNormLow)
        Panel16.Controls.Add(Me.Button1)
        Panel16.Controls.Add(Me.lblWerte)
        Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Panel16.Location = New System.Drawing.Point(0, 511)
        Panel16.Margin = New System.Windows.Forms.Padding(0)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(876, 34)
        Panel16.TabIndex = 209
        Label71.AutoSize = True
        Label71.BackColor = System.Drawing.Color.RoyalBlue
        Label71.ForeColor = System.Drawing.Color.White
        Label71.Location = New System.Drawing.Point(807, 17)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(62, 15)
        Label71.TabIndex = 225
        Label71.Text = "Zu niedrig"
        Label72.BackColor = System.Drawing.Color.Red
        Label72.ForeColor = System.Drawing.Color.White
        Label72.Location = New System.Drawing.Point(807, 2)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(62, 15)
        Label72.TabIndex = 224
        Label72.Text = "Zu hoch"
        Button1.Location = New System.Drawing.Point(561, 2)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(240, 30)
        Button1.TabIndex = 1
        Button1.Text = "Abweichungen von Norm hervorheben"
        Button1.UseVisualStyleBackColor = True
        lblWerte.AutoSize = True
        Me.lblWerte.Location = New System.Drawing.Point(9, 8)
        Me.lblWerte.Name = "lblWerte"
        Me.lblWerte.Size = New System.Drawing.Size(84, 15)
        Me.lblWerte.TabIndex = 0
        Me.lblWerte.Text = "Normal-Werte"
        regDiabLabor.BackColor = System.Drawing.Color.WhiteSmoke
        regDiabLabor.Controls.Add(TableLayoutPanel3)
        Me.regDiabLabor.ImageIndex = 6
        Me.regDiabLabor.Location = New System.Drawing.Point(4, 30)
        Me.regDiabLabor.Name = "regDiabLabor"
        Me.regDiabLabor.Size = New System.Drawing.Size(876, 545)
        Me.regDiabLabor.TabIndex = 2
        Me.regDiabLabor.Text = "DIABETES-LABOR"
        Me.regDiabLabor.UseVisualStyleBackColor = True
        TableLayoutPanel3.ColumnCount = 1
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel3.Controls.Add(Me.tabDiabetes, 0, 1)
        TableLayoutPanel3.Controls.Add(Me.Panel5, 0, 0)
        TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 2
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 154.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(876, 545)
        TableLayoutPanel3.TabIndex = 0
        Me.tabDiabetes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabDiabetes.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabDiabetes.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabDiabetes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabDiabetes.BackColor = System.Drawing.Color.White
        Me.tabDiabetes.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabDiabetes.ColumnInfo = resources.GetString("tabDiabetes.ColumnInfo")
        Me.tabDiabetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDiabetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDiabetes.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.tabDiabetes.Location = New System.Drawing.Point(3, 157)
        Me.tabDiabetes.Name = "tabDiabetes"
        Me.tabDiabetes.Rows.Count = 1
        Me.tabDiabetes.Rows.DefaultSize = 18
        Me.tabDiabetes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabDiabetes.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.Never
        Me.tabDiabetes.ShowSort = False
        Me.tabDiabetes.Size = New System.Drawing.Size(870, 385)
        Me.tabDiabetes.StyleInfo = resources.GetString("tabDiabetes.StyleInfo")
        Me.tabDiabetes.TabIndex = 208
        Panel5.Controls.Add(Me.Panel15)
        Panel5.Controls.Add(Me.Label60)
        Panel5.Controls.Add(Me.Label61)
        Panel5.Controls.Add(Me.txtInMmol)
        Panel5.Controls.Add(Me.Label53)
        Panel5.Controls.Add(Me.Panel14)
        Panel5.Controls.Add(Me.btnAuswDelDiab)
        Panel5.Controls.Add(Me.btnAlleDiab)
        Panel5.Controls.Add(Me.btnSelectedDiab)
        Panel5.Controls.Add(Me.btnDiagrNurAusw)
        Panel5.Controls.Add(Me.btnPrintNurAusw)
        Panel5.Controls.Add(Me.Label49)
        Panel5.Controls.Add(Me.Label48)
        Panel5.Controls.Add(Me.txtAnmHbA1c)
        Panel5.Controls.Add(Me.Label47)
        Panel5.Controls.Add(Me.txtHba1c)
        Panel5.Controls.Add(Me.DateHbA1c)
        Panel5.Controls.Add(Me.btnHbA1c)
        Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Panel5.Location = New System.Drawing.Point(3, 3)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(870, 148)
        Panel5.TabIndex = 209
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.Location = New System.Drawing.Point(240, 65)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(143, 16)
        Label60.TabIndex = 242
        Label60.Text = "mmol/mol"
        Label61.BackColor = System.Drawing.Color.Transparent
        Label61.Cursor = System.Windows.Forms.Cursors.Default
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Label61.Location = New System.Drawing.Point(3, 61)
        Label61.Name = "Label61"
        Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label61.Size = New System.Drawing.Size(158, 20)
        Label61.TabIndex = 228
        Label61.Text = "&HbA1c-Wert in mmol/mol:"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtInMmol.BackColor = System.Drawing.SystemColors.Window
        txtInMmol.Cursor = System.Windows.Forms.Cursors.IBeam
        txtInMmol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtInMmol.ForeColor = System.Drawing.SystemColors.WindowText
        txtInMmol.Location = New System.Drawing.Point(167, 64)
        txtInMmol.MaxLength = 0
        txtInMmol.Name = "txtInMmol"
        txtInMmol.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtInMmol.Size = New System.Drawing.Size(67, 21)
        txtInMmol.TabIndex = 229
        txtInMmol.Text = "0"
        txtInMmol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label53.BackColor = System.Drawing.Color.Transparent
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.Location = New System.Drawing.Point(240, 40)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(39, 16)
        Label53.TabIndex = 237
        Label53.Text = "%"
        Panel14.BackColor = System.Drawing.Color.Honeydew
        Panel14.Controls.Add(Me.Label52)
        Panel14.Controls.Add(Me.Label51)
        Panel14.Controls.Add(Me.Label50)
        Panel14.Controls.Add(Me.txtMmol)
        Panel14.Controls.Add(Me.txtProzent)
        Panel14.Location = New System.Drawing.Point(578, 7)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(287, 53)
        Panel14.TabIndex = 236
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.Location = New System.Drawing.Point(3, 4)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(208, 15)
        Label52.TabIndex = 7
        Label52.Text = "Umrechnen HbA1c - Wert"
        Label51.BackColor = System.Drawing.Color.Transparent
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.Location = New System.Drawing.Point(160, 25)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(78, 15)
        Label51.TabIndex = 3
        Label51.Text = "mmol/mol"
        Label50.BackColor = System.Drawing.Color.Transparent
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.Location = New System.Drawing.Point(63, 25)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(30, 16)
        Label50.TabIndex = 2
        Label50.Text = "%"
        txtMmol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMmol.Location = New System.Drawing.Point(98, 24)
        txtMmol.Name = "txtMmol"
        txtMmol.Size = New System.Drawing.Size(58, 21)
        txtMmol.TabIndex = 1
        txtProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtProzent.Location = New System.Drawing.Point(6, 24)
        txtProzent.Name = "txtProzent"
        txtProzent.Size = New System.Drawing.Size(54, 21)
        txtProzent.TabIndex = 0
        btnAuswDelDiab.BackColor = System.Drawing.Color.LightGoldenrodYellow
        btnAuswDelDiab.Cursor = System.Windows.Forms.Cursors.Default
        btnAuswDelDiab.Enabled = False
        btnAuswDelDiab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAuswDelDiab.ForeColor = System.Drawing.SystemColors.ControlText
        btnAuswDelDiab.Location = New System.Drawing.Point(410, 117)
        btnAuswDelDiab.Name = "btnAuswDelDiab"
        btnAuswDelDiab.RightToLeft = System.Windows.Forms.RightToLeft.No
        btnAuswDelDiab.Size = New System.Drawing.Size(162, 27)
        btnAuswDelDiab.TabIndex = 235
        btnAuswDelDiab.Text = "Auswahl &löschen"
        btnAuswDelDiab.UseVisualStyleBackColor = False
        btnAlleDiab.BackColor = System.Drawing.Color.LightGoldenrodYellow
        btnAlleDiab.Enabled = False
        btnAlleDiab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAlleDiab.Location = New System.Drawing.Point(410, 89)
        btnAlleDiab.Margin = New System.Windows.Forms.Padding(0)
        btnAlleDiab.Name = "btnAlleDiab"
        btnAlleDiab.Size = New System.Drawing.Size(162, 27)
        btnAlleDiab.TabIndex = 234
        btnAlleDiab.Text = "Alle anzeigen"
        btnAlleDiab.UseVisualStyleBackColor = False
        btnSelectedDiab.BackColor = System.Drawing.Color.LightGoldenrodYellow
        btnSelectedDiab.Enabled = False
        btnSelectedDiab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSelectedDiab.Location = New System.Drawing.Point(410, 5)
        btnSelectedDiab.Margin = New System.Windows.Forms.Padding(0)
        btnSelectedDiab.Name = "btnSelectedDiab"
        btnSelectedDiab.Size = New System.Drawing.Size(162, 27)
        btnSelectedDiab.TabIndex = 233
        btnSelectedDiab.Text = "Nur Auswahl anzeigen"
        btnSelectedDiab.UseVisualStyleBackColor = False
        btnDiagrNurAusw.BackColor = System.Drawing.Color.LightGoldenrodYellow
        btnDiagrNurAusw.Cursor = System.Windows.Forms.Cursors.Default
        btnDiagrNurAusw.Enabled = False
        btnDiagrNurAusw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDiagrNurAusw.ForeColor = System.Drawing.SystemColors.ControlText
        btnDiagrNurAusw.Location = New System.Drawing.Point(410, 33)
        btnDiagrNurAusw.Name = "btnDiagrNurAusw"
        btnDiagrNurAusw.RightToLeft = System.Windows.Forms.RightToLeft.No
        btnDiagrNurAusw.Size = New System.Drawing.Size(162, 27)
        btnDiagrNurAusw.TabIndex = 232
        btnDiagrNurAusw.Text = "Diagramm nur &Auswahl"
        btnDiagrNurAusw.UseVisualStyleBackColor = False
        btnPrintNurAusw.BackColor = System.Drawing.Color.LightGoldenrodYellow
        btnPrintNurAusw.Cursor = System.Windows.Forms.Cursors.Default
        btnPrintNurAusw.Enabled = False
        btnPrintNurAusw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnPrintNurAusw.ForeColor = System.Drawing.SystemColors.ControlText
        btnPrintNurAusw.Location = New System.Drawing.Point(410, 61)
        btnPrintNurAusw.Name = "btnPrintNurAusw"
        btnPrintNurAusw.RightToLeft = System.Windows.Forms.RightToLeft.No
        btnPrintNurAusw.Size = New System.Drawing.Size(162, 27)
        btnPrintNurAusw.TabIndex = 231
        btnPrintNurAusw.Text = "Drucken nur &Auswahl"
        btnPrintNurAusw.UseVisualStyleBackColor = False
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Cursor = System.Windows.Forms.Cursors.Default
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Label49.Location = New System.Drawing.Point(4, 9)
        Label49.Name = "Label49"
        Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label49.Size = New System.Drawing.Size(157, 20)
        Label49.TabIndex = 224
        Label49.Text = "&Datum:"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.BackColor = System.Drawing.Color.Transparent
        Label48.Cursor = System.Windows.Forms.Cursors.Default
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Label48.Location = New System.Drawing.Point(9, 89)
        Label48.Name = "Label48"
        Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label48.Size = New System.Drawing.Size(152, 20)
        Label48.TabIndex = 230
        Label48.Text = "&Anmerkung:"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtAnmHbA1c.BackColor = System.Drawing.SystemColors.Window
        txtAnmHbA1c.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAnmHbA1c.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtAnmHbA1c.ForeColor = System.Drawing.SystemColors.WindowText
        txtAnmHbA1c.Location = New System.Drawing.Point(167, 92)
        txtAnmHbA1c.MaxLength = 100
        txtAnmHbA1c.Name = "txtAnmHbA1c"
        txtAnmHbA1c.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAnmHbA1c.Size = New System.Drawing.Size(216, 21)
        txtAnmHbA1c.TabIndex = 231
        txtAnmHbA1c.Text = " "
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Cursor = System.Windows.Forms.Cursors.Default
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Label47.Location = New System.Drawing.Point(3, 34)
        Label47.Name = "Label47"
        Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label47.Size = New System.Drawing.Size(158, 20)
        Label47.TabIndex = 226
        Label47.Text = "&HbA1c-Wert in %:"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        txtHba1c.BackColor = System.Drawing.SystemColors.Window
        txtHba1c.Cursor = System.Windows.Forms.Cursors.IBeam
        txtHba1c.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtHba1c.ForeColor = System.Drawing.SystemColors.WindowText
        txtHba1c.Location = New System.Drawing.Point(167, 37)
        txtHba1c.MaxLength = 0
        txtHba1c.Name = "txtHba1c"
        txtHba1c.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtHba1c.Size = New System.Drawing.Size(67, 21)
        txtHba1c.TabIndex = 227
        txtHba1c.Text = "0"
        txtHba1c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        DateHbA1c.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateHbA1c.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateHbA1c.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DateHbA1c.Location = New System.Drawing.Point(167, 9)
        DateHbA1c.Name = "DateHbA1c"
        DateHbA1c.Size = New System.Drawing.Size(112, 22)
        DateHbA1c.TabIndex = 225
        btnHbA1c.BackColor = System.Drawing.Color.MintCream
        btnHbA1c.Cursor = System.Windows.Forms.Cursors.Default
        btnHbA1c.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnHbA1c.ForeColor = System.Drawing.SystemColors.ControlText
        btnHbA1c.Location = New System.Drawing.Point(167, 117)
        btnHbA1c.Name = "btnHbA1c"
        btnHbA1c.RightToLeft = System.Windows.Forms.RightToLeft.No
        btnHbA1c.Size = New System.Drawing.Size(216, 27)
        btnHbA1c.TabIndex = 232
        btnHbA1c.Text = "&HbA1c - Wert übernehmen"
        btnHbA1c.UseVisualStyleBackColor = False
        regMedi.Controls.Add(TableLayoutPanel5)
        regMedi.ImageIndex = 3
        regMedi.Location = New System.Drawing.Point(4, 30)
        regMedi.Name = "regMedi"
        regMedi.Padding = New System.Windows.Forms.Padding(3)
        regMedi.Size = New System.Drawing.Size(876, 545)
        regMedi.TabIndex = 4
        regMedi.Text = "MEDIKAMENTE"
        regMedi.UseVisualStyleBackColor = True
        TableLayoutPanel5.BackColor = System.Drawing.Color.WhiteSmoke
        TableLayoutPanel5.ColumnCount = 5
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 169.0!))
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 269.0!))
        TableLayoutPanel5.Controls.Add(Me.cboDosisNa, 2, 5)
        TableLayoutPanel5.Controls.Add(Me.txtMedNa, 1, 5)
        TableLayoutPanel5.Controls.Add(Me.lblNachts, 0, 5)
        TableLayoutPanel5.Controls.Add(Me.txtZuz, 1, 10)
        TableLayoutPanel5.Controls.Add(Me.txtPreis, 1, 9)
        TableLayoutPanel5.Controls.Add(Me.Label74, 0, 10)
        TableLayoutPanel5.Controls.Add(Me.Label73, 0, 9)
        TableLayoutPanel5.Controls.Add(Me.cboDosisAb, 2, 4)
        TableLayoutPanel5.Controls.Add(Me.cboDosisMo, 2, 2)
        TableLayoutPanel5.Controls.Add(Me.cboDosisMi, 2, 3)
        TableLayoutPanel5.Controls.Add(Me.txtMedMi, 1, 3)
        TableLayoutPanel5.Controls.Add(Me.txtMedMo, 1, 2)
        TableLayoutPanel5.Controls.Add(Me.Label5, 0, 4)
        TableLayoutPanel5.Controls.Add(Me.Label7, 0, 3)
        TableLayoutPanel5.Controls.Add(Me.txtWirkstoff, 1, 1)
        TableLayoutPanel5.Controls.Add(Me.txtMedikament, 1, 0)
        TableLayoutPanel5.Controls.Add(Me.Label19, 0, 1)
        TableLayoutPanel5.Controls.Add(Me.Label20, 0, 0)
        TableLayoutPanel5.Controls.Add(Me.Label13, 0, 2)
        TableLayoutPanel5.Controls.Add(Me.txtMedAb, 1, 4)
        TableLayoutPanel5.Controls.Add(Me.Label11, 0, 6)
        TableLayoutPanel5.Controls.Add(Me.cboIntervall, 1, 6)
        TableLayoutPanel5.Controls.Add(Me.Panel20, 4, 1)
        TableLayoutPanel5.Controls.Add(Me.btnInsertRowMed, 4, 5)
        TableLayoutPanel5.Controls.Add(Me.lblBenutzer, 3, 0)
        TableLayoutPanel5.Controls.Add(Me.Label18, 0, 7)
        TableLayoutPanel5.Controls.Add(Me.txtMedAnw, 1, 7)
        TableLayoutPanel5.Controls.Add(Me.Label22, 0, 8)
        TableLayoutPanel5.Controls.Add(Me.txtMedAnm, 1, 8)
        TableLayoutPanel5.Controls.Add(Me.Panel13, 3, 2)
        TableLayoutPanel5.Controls.Add(Me.Label70, 4, 7)
        TableLayoutPanel5.Controls.Add(Me.Panel4, 0, 12)
        TableLayoutPanel5.Controls.Add(Me.btnMedikamente, 3, 10)
        TableLayoutPanel5.Controls.Add(Me.Panel18, 0, 11)
        TableLayoutPanel5.Controls.Add(Me.chkPreis, 2, 9)
        TableLayoutPanel5.Controls.Add(Me.chkZuzahlung, 2, 10)
        TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel5.Name = "TableLayoutPanel5"
        TableLayoutPanel5.RowCount = 13
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
    End Sub

End Class
