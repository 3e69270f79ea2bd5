Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
        '
        'optUntWert
        '
        Me.optUntWert.Location = New System.Drawing.Point(749, 51)
        Me.optUntWert.Name = "optUntWert"
        Me.optUntWert.Size = New System.Drawing.Size(92, 18)
        Me.optUntWert.TabIndex = 211
        Me.optUntWert.Text = "unterer Wert"
        Me.optUntWert.UseVisualStyleBackColor = True
        '
        'optObWert
        '
        Me.optObWert.AutoSize = True
        Me.optObWert.Checked = True
        Me.optObWert.Location = New System.Drawing.Point(749, 27)
        Me.optObWert.Name = "optObWert"
        Me.optObWert.Size = New System.Drawing.Size(89, 18)
        Me.optObWert.TabIndex = 212
        Me.optObWert.TabStop = True
        Me.optObWert.Text = "oberer Wert"
        Me.optObWert.UseVisualStyleBackColor = True
        '
        'lblAusw
        '
        Me.lblAusw.AutoSize = True
        Me.lblAusw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAusw.Location = New System.Drawing.Point(749, 0)
        Me.lblAusw.Name = "lblAusw"
        Me.lblAusw.Size = New System.Drawing.Size(118, 24)
        Me.lblAusw.TabIndex = 230
        Me.lblAusw.Text = "Auswahl Anzeige Durchschnitt"
        '
        'regLabor
        '
        Me.regLabor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.regLabor.Controls.Add(Me.TableLayoutPanel4)
        Me.regLabor.ImageIndex = 1
        Me.regLabor.Location = New System.Drawing.Point(4, 30)
        Me.regLabor.Name = "regLabor"
        Me.regLabor.Padding = New System.Windows.Forms.Padding(3)
        Me.regLabor.Size = New System.Drawing.Size(876, 545)
        Me.regLabor.TabIndex = 1
        Me.regLabor.Text = "LABORWERTE"
        Me.regLabor.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.tabLabor, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(870, 539)
        Me.TableLayoutPanel4.TabIndex = 210
        '
        'tabLabor
        '
        Me.tabLabor.AllowDelete = True
        Me.tabLabor.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabLabor.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabLabor.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabLabor.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabLabor.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabLabor.ColumnInfo = resources.GetString("tabLabor.ColumnInfo")
        Me.tabLabor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabLabor.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.tabLabor.Location = New System.Drawing.Point(3, 203)
        Me.tabLabor.Name = "tabLabor"
        Me.tabLabor.Rows.Count = 1
        Me.tabLabor.Rows.DefaultSize = 18
        Me.tabLabor.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabLabor.Size = New System.Drawing.Size(864, 279)
        Me.tabLabor.StyleInfo = resources.GetString("tabLabor.StyleInfo")
        Me.tabLabor.TabIndex = 206
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblAnzX)
        Me.Panel2.Controls.Add(Me.Button41)
        Me.Panel2.Controls.Add(Me.optAuswSpalten)
        Me.Panel2.Controls.Add(Me.Label69)
        Me.Panel2.Controls.Add(Me.optAuswZeilen)
        Me.Panel2.Controls.Add(Me.btnOldSpOff)
        Me.Panel2.Controls.Add(Me.btnNewRow)
        Me.Panel2.Controls.Add(Me.btnLabInsertZeile)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnWeiterSuch)
        Me.Panel2.Controls.Add(Me.btnDurchschnitt)
        Me.Panel2.Controls.Add(Me.txtDuLab)
        Me.Panel2.Controls.Add(Me.txtSeekAuftr)
        Me.Panel2.Controls.Add(Me.lblHinweisLab)
        Me.Panel2.Controls.Add(Me.btnZeilen)
        Me.Panel2.Controls.Add(Me.btnEinheit)
        Me.Panel2.Controls.Add(Me.btnRef)
        Me.Panel2.Controls.Add(Me.btnKuerzel)
        Me.Panel2.Controls.Add(Me.DateTimePicker1)
        Me.Panel2.Controls.Add(Me.lblDate)
        Me.Panel2.Controls.Add(Me.btnEingUebernehmen)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 194)
        Me.Panel2.TabIndex = 207
        '
        'lblAnzX
        '
        Me.lblAnzX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzX.ForeColor = System.Drawing.Color.DarkRed
        Me.lblAnzX.Location = New System.Drawing.Point(461, 137)
        Me.lblAnzX.Name = "lblAnzX"
        Me.lblAnzX.Size = New System.Drawing.Size(257, 46)
        Me.lblAnzX.TabIndex = 228
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.Honeydew
        Me.Button41.Enabled = False
        Me.Button41.Location = New System.Drawing.Point(525, 85)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(194, 45)
        Me.Button41.TabIndex = 227
        Me.Button41.Text = "Ausgewählte Spalte zum Tabellenende verschieben"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'optAuswSpalten
        '
        Me.optAuswSpalten.Location = New System.Drawing.Point(308, 159)
        Me.optAuswSpalten.Name = "optAuswSpalten"
        Me.optAuswSpalten.Size = New System.Drawing.Size(126, 23)
        Me.optAuswSpalten.TabIndex = 225
        Me.optAuswSpalten.Text = "Auswahl Spalten"
        Me.optAuswSpalten.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAuswSpalten.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 134)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(285, 50)
        Me.Label69.TabIndex = 226
        Me.Label69.Text = "Die Spalten können per Drag and Drop verschoben werden."
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optAuswZeilen
        '
        Me.optAuswZeilen.Checked = True
        Me.optAuswZeilen.Location = New System.Drawing.Point(308, 138)
        Me.optAuswZeilen.Name = "optAuswZeilen"
        Me.optAuswZeilen.Size = New System.Drawing.Size(126, 23)
        Me.optAuswZeilen.TabIndex = 224
        Me.optAuswZeilen.TabStop = True
        Me.optAuswZeilen.Text = "Auswahl Zeilen"
        Me.optAuswZeilen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAuswZeilen.UseVisualStyleBackColor = True
        '
        'btnOldSpOff
        '
        Me.btnOldSpOff.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnOldSpOff.BackColor = System.Drawing.Color.Honeydew
        Me.btnOldSpOff.Location = New System.Drawing.Point(525, 58)
        Me.btnOldSpOff.Name = "btnOldSpOff"
        Me.btnOldSpOff.Size = New System.Drawing.Size(194, 25)
        Me.btnOldSpOff.TabIndex = 225
        Me.btnOldSpOff.Text = "Alte Werte ausblenden"
        Me.btnOldSpOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOldSpOff.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(738, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 15)
        Me.Label1.TabIndex = 220
        Me.Label1.Text = "Textsuche in Spalte 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnWeiterSuch
        '
        Me.btnWeiterSuch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWeiterSuch.Enabled = False
        Me.btnWeiterSuch.Location = New System.Drawing.Point(731, 59)
        Me.btnWeiterSuch.Name = "btnWeiterSuch"
        Me.btnWeiterSuch.Size = New System.Drawing.Size(129, 23)
        Me.btnWeiterSuch.TabIndex = 219
        Me.btnWeiterSuch.Text = "Weitersuchen"
        Me.btnWeiterSuch.UseVisualStyleBackColor = True
        '
        'txtDuLab
        '
        Me.txtDuLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDuLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuLab.Location = New System.Drawing.Point(732, 140)
        Me.txtDuLab.Name = "txtDuLab"
        Me.txtDuLab.ReadOnly = True
        Me.txtDuLab.Size = New System.Drawing.Size(129, 21)
        Me.txtDuLab.TabIndex = 216
        Me.txtDuLab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSeekAuftr
        '
        Me.txtSeekAuftr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSeekAuftr.Location = New System.Drawing.Point(732, 35)
        Me.txtSeekAuftr.Name = "txtSeekAuftr"
        Me.txtSeekAuftr.Size = New System.Drawing.Size(129, 21)
        Me.txtSeekAuftr.TabIndex = 217
        '
        'lblHinweisLab
        '
        Me.lblHinweisLab.BackColor = System.Drawing.Color.Transparent
        Me.lblHinweisLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweisLab.ForeColor = System.Drawing.Color.DarkRed
        Me.lblHinweisLab.Location = New System.Drawing.Point(6, 8)
        Me.lblHinweisLab.Name = "lblHinweisLab"
        Me.lblHinweisLab.Size = New System.Drawing.Size(296, 48)
        Me.lblHinweisLab.TabIndex = 215
        Me.lblHinweisLab.Text = "Label1"
        '
        'btnZeilen
        '
        Me.btnZeilen.BackColor = System.Drawing.Color.Honeydew
        Me.btnZeilen.Location = New System.Drawing.Point(308, 86)
        Me.btnZeilen.Name = "btnZeilen"
        Me.btnZeilen.Size = New System.Drawing.Size(214, 45)
        Me.btnZeilen.TabIndex = 213
        Me.btnZeilen.Text = "Zeilen ein- /ausblenden"
        Me.btnZeilen.UseVisualStyleBackColor = False
        '
        'btnEinheit
        '
        Me.btnEinheit.BackColor = System.Drawing.Color.Honeydew
        Me.btnEinheit.Location = New System.Drawing.Point(308, 31)
        Me.btnEinheit.Name = "btnEinheit"
        Me.btnEinheit.Size = New System.Drawing.Size(214, 25)
        Me.btnEinheit.TabIndex = 212
        Me.btnEinheit.Text = "Einheit ein-/ausblenden"
        Me.btnEinheit.UseVisualStyleBackColor = False
        '
        'btnRef
        '
        Me.btnRef.BackColor = System.Drawing.Color.Honeydew
        Me.btnRef.Location = New System.Drawing.Point(308, 58)
        Me.btnRef.Name = "btnRef"
        Me.btnRef.Size = New System.Drawing.Size(214, 25)
        Me.btnRef.TabIndex = 211
        Me.btnRef.Text = "Referenz ein-/ausblenden"
        Me.btnRef.UseVisualStyleBackColor = False
        '
        'btnKuerzel
        '
        Me.btnKuerzel.BackColor = System.Drawing.Color.Honeydew
        Me.btnKuerzel.Location = New System.Drawing.Point(308, 4)
        Me.btnKuerzel.Name = "btnKuerzel"
        Me.btnKuerzel.Size = New System.Drawing.Size(214, 25)
        Me.btnKuerzel.TabIndex = 210
        Me.btnKuerzel.Text = "Kürzel ein-/ausblenden"
        Me.btnKuerzel.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(9, 58)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(213, 22)
        Me.DateTimePicker1.TabIndex = 198
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(228, 96)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(31, 15)
        Me.lblDate.TabIndex = 207
        Me.lblDate.Text = "date"
        Me.lblDate.Visible = False
        '
        'btnEingUebernehmen
        '
        Me.btnEingUebernehmen.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnEingUebernehmen.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEingUebernehmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEingUebernehmen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEingUebernehmen.Location = New System.Drawing.Point(9, 86)
        Me.btnEingUebernehmen.Name = "btnEingUebernehmen"
        Me.btnEingUebernehmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEingUebernehmen.Size = New System.Drawing.Size(213, 45)
        Me.btnEingUebernehmen.TabIndex = 196
        Me.btnEingUebernehmen.Text = "&Neue Laborwerte eingeben"
        Me.btnEingUebernehmen.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button44)
        Me.Panel3.Controls.Add(Me.btnAlleSpLab)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.Panel3.Controls.Add(Me.btnSpAuswahl)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.btnEdTabLabor)
        Me.Panel3.Controls.Add(Me.btnDelSpLab)
        Me.Panel3.Controls.Add(Me.btnDelZeileLab)
        Me.Panel3.Controls.Add(Me.btnEndLab)
        Me.Panel3.Controls.Add(Me.btnLabWertZuHoch)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 485)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(870, 54)
        Me.Panel3.TabIndex = 208
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button44.Location = New System.Drawing.Point(5, 3)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(121, 46)
        Me.Button44.TabIndex = 227
        Me.Button44.Text = "&Neue Laborwerte eingeben"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'btnAlleSpLab
        '
        Me.btnAlleSpLab.BackColor = System.Drawing.Color.Honeydew
        Me.btnAlleSpLab.Enabled = False
        Me.btnAlleSpLab.Location = New System.Drawing.Point(308, 26)
        Me.btnAlleSpLab.Name = "btnAlleSpLab"
        Me.btnAlleSpLab.Size = New System.Drawing.Size(194, 23)
        Me.btnAlleSpLab.TabIndex = 226
        Me.btnAlleSpLab.Text = "Alle Spalten anzeigen"
        Me.btnAlleSpLab.UseVisualStyleBackColor = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(750, 31)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(62, 15)
        Me.Label45.TabIndex = 223
        Me.Label45.Text = "Zu niedrig"
        '
        'btnSpAuswahl
        '
        Me.btnSpAuswahl.BackColor = System.Drawing.Color.Honeydew
        Me.btnSpAuswahl.Enabled = False
        Me.btnSpAuswahl.Location = New System.Drawing.Point(308, 3)
        Me.btnSpAuswahl.Name = "btnSpAuswahl"
        Me.btnSpAuswahl.Size = New System.Drawing.Size(194, 23)
        Me.btnSpAuswahl.TabIndex = 223
        Me.btnSpAuswahl.Text = "Nur Auswahl Spalten anzeigen"
        Me.btnSpAuswahl.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Red
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(750, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 15)
        Me.Label46.TabIndex = 222
        Me.Label46.Text = "Zu hoch"
        '
        'btnEdTabLabor
        '
        Me.btnEdTabLabor.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnEdTabLabor.Location = New System.Drawing.Point(505, 3)
        Me.btnEdTabLabor.Name = "btnEdTabLabor"
        Me.btnEdTabLabor.Size = New System.Drawing.Size(121, 46)
        Me.btnEdTabLabor.TabIndex = 219
        Me.btnEdTabLabor.Text = "Tabelle editieren"
        Me.btnEdTabLabor.UseVisualStyleBackColor = False
        '
        'btnDelSpLab
        '
        Me.btnDelSpLab.BackColor = System.Drawing.Color.Azure
        Me.btnDelSpLab.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDelSpLab.Enabled = False
        Me.btnDelSpLab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDelSpLab.Location = New System.Drawing.Point(128, 26)
        Me.btnDelSpLab.Name = "btnDelSpLab"
        Me.btnDelSpLab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelSpLab.Size = New System.Drawing.Size(178, 23)
        Me.btnDelSpLab.TabIndex = 216
        Me.btnDelSpLab.Text = "Auswahl &Spalten löschen"
        Me.btnDelSpLab.UseVisualStyleBackColor = False
        '
        'btnDelZeileLab
        '
        Me.btnDelZeileLab.BackColor = System.Drawing.Color.Azure
        Me.btnDelZeileLab.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDelZeileLab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDelZeileLab.Location = New System.Drawing.Point(128, 3)
        Me.btnDelZeileLab.Name = "btnDelZeileLab"
        Me.btnDelZeileLab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelZeileLab.Size = New System.Drawing.Size(178, 23)
        Me.btnDelZeileLab.TabIndex = 211
        Me.btnDelZeileLab.Text = "Auswahl &Zeile löschen"
        Me.btnDelZeileLab.UseVisualStyleBackColor = False
        '
        'regNiere
        '
        Me.regNiere.BackColor = System.Drawing.Color.WhiteSmoke
        Me.regNiere.Controls.Add(Me.TableLayoutPanel11)
        Me.regNiere.ImageIndex = 2
        Me.regNiere.Location = New System.Drawing.Point(4, 30)
        Me.regNiere.Name = "regNiere"
        Me.regNiere.Size = New System.Drawing.Size(876, 545)
        Me.regNiere.TabIndex = 3
        Me.regNiere.Text = "NIERENWERTE"
        Me.regNiere.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.tabNiere, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Panel11, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Panel12, 0, 2)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 3
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(876, 545)
        Me.TableLayoutPanel11.TabIndex = 211
        '
        'tabNiere
        '
        Me.tabNiere.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabNiere.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabNiere.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabNiere.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabNiere.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabNiere.ColumnInfo = resources.GetString("tabNiere.ColumnInfo")
        Me.tabNiere.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabNiere.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.tabNiere.Location = New System.Drawing.Point(3, 147)
        Me.tabNiere.Name = "tabNiere"
        Me.tabNiere.Rows.Count = 13
        Me.tabNiere.Rows.DefaultSize = 18
        Me.tabNiere.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabNiere.Size = New System.Drawing.Size(870, 341)
        Me.tabNiere.StyleInfo = resources.GetString("tabNiere.StyleInfo")
        Me.tabNiere.TabIndex = 206
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btnKalium)
        Me.Panel11.Controls.Add(Me.grpKalium)
        Me.Panel11.Controls.Add(Me.txtDuNi)
        Me.Panel11.Controls.Add(Me.chkZeilenOnOffNi)
        Me.Panel11.Controls.Add(Me.chkOldWeOffNi)
        Me.Panel11.Controls.Add(Me.chkSpalteRef)
        Me.Panel11.Controls.Add(Me.chkSpalteEinheit)
        Me.Panel11.Controls.Add(Me.chkSpalteKuerzel)
        Me.Panel11.Controls.Add(Me.btnDurchschnNi)
        Me.Panel11.Controls.Add(Me.lblHinweisNiere)
        Me.Panel11.Controls.Add(Me.DateTimePicker4)
        Me.Panel11.Controls.Add(Me.lblDateNi)
        Me.Panel11.Controls.Add(Me.btnEingNiere)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(870, 138)
        Me.Panel11.TabIndex = 207
        '
        'btnKalium
        '
        Me.btnKalium.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKalium.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnKalium.Location = New System.Drawing.Point(616, 10)
        Me.btnKalium.Name = "btnKalium"
        Me.btnKalium.Size = New System.Drawing.Size(248, 44)
        Me.btnKalium.TabIndex = 232
        Me.btnKalium.Text = "Kalium- und Phosphatwerte von Lebensmitteln"
        Me.btnKalium.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnKalium.UseVisualStyleBackColor = True
        '
        'grpKalium
        '
        Me.grpKalium.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpKalium.Controls.Add(Me.btnInfoDialyse)
        Me.grpKalium.Controls.Add(Me.Label54)
        Me.grpKalium.Controls.Add(Me.btnRechnen)
        Me.grpKalium.Controls.Add(Me.tabKalium)
        Me.grpKalium.Controls.Add(Me.lblPhosphat)
        Me.grpKalium.Controls.Add(Me.lblKalium)
        Me.grpKalium.Controls.Add(Me.lblGramm)
        Me.grpKalium.Controls.Add(Me.txtGramm)
        Me.grpKalium.Controls.Add(Me.cboAuswLebensm)
        Me.grpKalium.Location = New System.Drawing.Point(546, 7)
        Me.grpKalium.Name = "grpKalium"
        Me.grpKalium.Size = New System.Drawing.Size(321, 128)
        Me.grpKalium.TabIndex = 231
        Me.grpKalium.TabStop = False
        Me.grpKalium.Text = "Kalium und Phosphatwerte berechnen"
        Me.grpKalium.Visible = False
        '
        'btnInfoDialyse
        '
        Me.btnInfoDialyse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnInfoDialyse.Image = CType(resources.GetObject("btnInfoDialyse.Image"), System.Drawing.Image)
        Me.btnInfoDialyse.Location = New System.Drawing.Point(297, 56)
        Me.btnInfoDialyse.Name = "btnInfoDialyse"
        Me.btnInfoDialyse.Size = New System.Drawing.Size(18, 18)
        Me.btnInfoDialyse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnInfoDialyse.TabIndex = 233
        Me.btnInfoDialyse.TabStop = False
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(197, 26)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(88, 15)
        Me.Label54.TabIndex = 211
        Me.Label54.Text = "<< Auswahl"
        '
        'tabKalium
        '
        Me.tabKalium.AllowDelete = True
        Me.tabKalium.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabKalium.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabKalium.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabKalium.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabKalium.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.tabKalium.ColumnInfo = resources.GetString("tabKalium.ColumnInfo")
        Me.tabKalium.ExtendLastCol = True
        Me.tabKalium.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabKalium.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabKalium.Location = New System.Drawing.Point(257, 0)
        Me.tabKalium.Name = "tabKalium"
        Me.tabKalium.Rows.Count = 1
        Me.tabKalium.Rows.DefaultSize = 18
        Me.tabKalium.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabKalium.Size = New System.Drawing.Size(64, 42)
        Me.tabKalium.StyleInfo = resources.GetString("tabKalium.StyleInfo")
        Me.tabKalium.TabIndex = 209
        Me.tabKalium.Visible = False
        '
        'lblPhosphat
        '
        Me.lblPhosphat.Location = New System.Drawing.Point(10, 98)
        Me.lblPhosphat.Name = "lblPhosphat"
        Me.lblPhosphat.Size = New System.Drawing.Size(226, 20)
        Me.lblPhosphat.TabIndex = 4
        Me.lblPhosphat.Text = "Phosphat"
        '
        'lblKalium
        '
        Me.lblKalium.Location = New System.Drawing.Point(10, 76)
        Me.lblKalium.Name = "lblKalium"
        Me.lblKalium.Size = New System.Drawing.Size(226, 20)
        Me.lblKalium.TabIndex = 3
        Me.lblKalium.Text = "Kalium"
        '
        'lblGramm
        '
        Me.lblGramm.AutoSize = True
        Me.lblGramm.Location = New System.Drawing.Point(118, 56)
        Me.lblGramm.Name = "lblGramm"
        Me.lblGramm.Size = New System.Drawing.Size(104, 15)
        Me.lblGramm.TabIndex = 2
        Me.lblGramm.Text = "Eingabe / Gramm"
        '
        'txtGramm
        '
        Me.txtGramm.Location = New System.Drawing.Point(13, 53)
        Me.txtGramm.Name = "txtGramm"
        Me.txtGramm.Size = New System.Drawing.Size(99, 21)
        Me.txtGramm.TabIndex = 1
        Me.txtGramm.Text = "100"
        Me.txtGramm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboAuswLebensm
        '
        Me.cboAuswLebensm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAuswLebensm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAuswLebensm.FormattingEnabled = True
        Me.cboAuswLebensm.Location = New System.Drawing.Point(13, 23)
        Me.cboAuswLebensm.Name = "cboAuswLebensm"
        Me.cboAuswLebensm.Size = New System.Drawing.Size(178, 23)
        Me.cboAuswLebensm.Sorted = True
        Me.cboAuswLebensm.TabIndex = 0
        '
        'txtDuNi
        '
        Me.txtDuNi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDuNi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtDuNi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDuNi.ForeColor = System.Drawing.Color.Black
        Me.txtDuNi.Location = New System.Drawing.Point(721, 101)
        Me.txtDuNi.Name = "txtDuNi"
        Me.txtDuNi.Size = New System.Drawing.Size(140, 22)
        Me.txtDuNi.TabIndex = 222
        Me.txtDuNi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOldWeOffNi
        '
        Me.chkOldWeOffNi.AutoSize = True
        Me.chkOldWeOffNi.Checked = True
        Me.chkOldWeOffNi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOldWeOffNi.Location = New System.Drawing.Point(315, 79)
        Me.chkOldWeOffNi.Name = "chkOldWeOffNi"
        Me.chkOldWeOffNi.Size = New System.Drawing.Size(169, 19)
        Me.chkOldWeOffNi.TabIndex = 229
        Me.chkOldWeOffNi.Text = "&Alte Werte ein/ausblenden"
        Me.chkOldWeOffNi.UseVisualStyleBackColor = True
        '
        'chkSpalteRef
        '
        Me.chkSpalteRef.AutoSize = True
        Me.chkSpalteRef.Checked = True
        Me.chkSpalteRef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpalteRef.Location = New System.Drawing.Point(315, 54)
        Me.chkSpalteRef.Name = "chkSpalteRef"
        Me.chkSpalteRef.Size = New System.Drawing.Size(157, 19)
        Me.chkSpalteRef.TabIndex = 228
        Me.chkSpalteRef.Text = "Spalte &Referenz ein/aus"
        Me.chkSpalteRef.UseVisualStyleBackColor = True
        '
        'chkSpalteEinheit
        '
        Me.chkSpalteEinheit.AutoSize = True
        Me.chkSpalteEinheit.Checked = True
        Me.chkSpalteEinheit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpalteEinheit.Location = New System.Drawing.Point(315, 31)
        Me.chkSpalteEinheit.Name = "chkSpalteEinheit"
        Me.chkSpalteEinheit.Size = New System.Drawing.Size(145, 19)
        Me.chkSpalteEinheit.TabIndex = 227
        Me.chkSpalteEinheit.Text = "Spalte &Einheit ein/aus"
        Me.chkSpalteEinheit.UseVisualStyleBackColor = True
        '
        'chkSpalteKuerzel
        '
        Me.chkSpalteKuerzel.AutoSize = True
        Me.chkSpalteKuerzel.Checked = True
        Me.chkSpalteKuerzel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpalteKuerzel.Location = New System.Drawing.Point(315, 7)
        Me.chkSpalteKuerzel.Name = "chkSpalteKuerzel"
        Me.chkSpalteKuerzel.Size = New System.Drawing.Size(142, 19)
        Me.chkSpalteKuerzel.TabIndex = 226
        Me.chkSpalteKuerzel.Text = "Spalte &Kürzel ein/aus"
        Me.chkSpalteKuerzel.UseVisualStyleBackColor = True
        '
        'lblHinweisNiere
        '
        Me.lblHinweisNiere.BackColor = System.Drawing.Color.White
        Me.lblHinweisNiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweisNiere.ForeColor = System.Drawing.Color.DarkRed
        Me.lblHinweisNiere.Location = New System.Drawing.Point(6, 8)
        Me.lblHinweisNiere.Name = "lblHinweisNiere"
        Me.lblHinweisNiere.Size = New System.Drawing.Size(296, 54)
        Me.lblHinweisNiere.TabIndex = 215
        Me.lblHinweisNiere.Text = "Label1"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(9, 65)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(213, 22)
        Me.DateTimePicker4.TabIndex = 198
        '
        'lblDateNi
        '
        Me.lblDateNi.AutoSize = True
        Me.lblDateNi.Location = New System.Drawing.Point(228, 96)
        Me.lblDateNi.Name = "lblDateNi"
        Me.lblDateNi.Size = New System.Drawing.Size(31, 15)
        Me.lblDateNi.TabIndex = 207
        Me.lblDateNi.Text = "date"
        Me.lblDateNi.Visible = False
        '
        'btnEingNiere
        '
        Me.btnEingNiere.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnEingNiere.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEingNiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEingNiere.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEingNiere.Location = New System.Drawing.Point(9, 93)
        Me.btnEingNiere.Name = "btnEingNiere"
        Me.btnEingNiere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEingNiere.Size = New System.Drawing.Size(213, 42)
        Me.btnEingNiere.TabIndex = 196
        Me.btnEingNiere.Text = "&Neue Laborwerte eingeben"
        Me.btnEingNiere.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.btnAlleSpNi)
        Me.Panel12.Controls.Add(Me.btnSpAuswNi)
        Me.Panel12.Controls.Add(Me.optAuswSpNi)
        Me.Panel12.Controls.Add(Me.optAuswRowNi)
        Me.Panel12.Controls.Add(Me.Label44)
        Me.Panel12.Controls.Add(Me.Label43)
        Me.Panel12.Controls.Add(Me.btnTabEdNi)
        Me.Panel12.Controls.Add(Me.btnWerteZuHoch)
        Me.Panel12.Controls.Add(Me.btnDelSpNi)
        Me.Panel12.Controls.Add(Me.btnRowDelNi)
        Me.Panel12.Controls.Add(Me.btnNiereEnd)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 491)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(876, 54)
        Me.Panel12.TabIndex = 208
        '
        'btnAlleSpNi
        '
        Me.btnAlleSpNi.BackColor = System.Drawing.Color.Honeydew
        Me.btnAlleSpNi.Enabled = False
        Me.btnAlleSpNi.Location = New System.Drawing.Point(311, 26)
        Me.btnAlleSpNi.Name = "btnAlleSpNi"
        Me.btnAlleSpNi.Size = New System.Drawing.Size(194, 23)
        Me.btnAlleSpNi.TabIndex = 229
        Me.btnAlleSpNi.Text = "Alle Spalten anzeigen"
        Me.btnAlleSpNi.UseVisualStyleBackColor = False
        '
        'btnSpAuswNi
        '
        Me.btnSpAuswNi.BackColor = System.Drawing.Color.Honeydew
        Me.btnSpAuswNi.Enabled = False
        Me.btnSpAuswNi.Location = New System.Drawing.Point(311, 3)
        Me.btnSpAuswNi.Name = "btnSpAuswNi"
        Me.btnSpAuswNi.Size = New System.Drawing.Size(194, 23)
        Me.btnSpAuswNi.TabIndex = 228
        Me.btnSpAuswNi.Text = "Nur Auswahl Spalten anzeigen"
        Me.btnSpAuswNi.UseVisualStyleBackColor = False
        '
        'optAuswSpNi
        '
        Me.optAuswSpNi.Location = New System.Drawing.Point(5, 25)
        Me.optAuswSpNi.Name = "optAuswSpNi"
        Me.optAuswSpNi.Size = New System.Drawing.Size(126, 23)
        Me.optAuswSpNi.TabIndex = 227
        Me.optAuswSpNi.Text = "Auswahl Spalten"
        Me.optAuswSpNi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAuswSpNi.UseVisualStyleBackColor = True
        '
        'optAuswRowNi
        '
        Me.optAuswRowNi.Checked = True
        Me.optAuswRowNi.Location = New System.Drawing.Point(5, 2)
        Me.optAuswRowNi.Name = "optAuswRowNi"
        Me.optAuswRowNi.Size = New System.Drawing.Size(126, 23)
        Me.optAuswRowNi.TabIndex = 226
        Me.optAuswRowNi.TabStop = True
        Me.optAuswRowNi.Text = "Auswahl Zeilen"
        Me.optAuswRowNi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAuswRowNi.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(755, 31)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 15)
        Me.Label44.TabIndex = 221
        Me.Label44.Text = "Zu niedrig"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Red
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(755, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(51, 15)
        Me.Label43.TabIndex = 220
        Me.Label43.Text = "Zu hoch"
        '
        'btnTabEdNi
        '
        Me.btnTabEdNi.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnTabEdNi.Location = New System.Drawing.Point(511, 3)
        Me.btnTabEdNi.Name = "btnTabEdNi"
        Me.btnTabEdNi.Size = New System.Drawing.Size(124, 46)
        Me.btnTabEdNi.TabIndex = 219
        Me.btnTabEdNi.Text = "Tabelle editieren"
        Me.btnTabEdNi.UseVisualStyleBackColor = False
        '
        'btnDelSpNi
        '
        Me.btnDelSpNi.BackColor = System.Drawing.Color.Azure
        Me.btnDelSpNi.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDelSpNi.Enabled = False
        Me.btnDelSpNi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDelSpNi.Location = New System.Drawing.Point(137, 26)
        Me.btnDelSpNi.Name = "btnDelSpNi"
        Me.btnDelSpNi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelSpNi.Size = New System.Drawing.Size(168, 23)
        Me.btnDelSpNi.TabIndex = 216
        Me.btnDelSpNi.Text = "Auswahl &Spalte löschen"
        Me.btnDelSpNi.UseVisualStyleBackColor = False
        '
        'btnRowDelNi
        '
        Me.btnRowDelNi.BackColor = System.Drawing.Color.Azure
        Me.btnRowDelNi.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRowDelNi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRowDelNi.Location = New System.Drawing.Point(137, 3)
        Me.btnRowDelNi.Name = "btnRowDelNi"
        Me.btnRowDelNi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnRowDelNi.Size = New System.Drawing.Size(168, 23)
        Me.btnRowDelNi.TabIndex = 211
        Me.btnRowDelNi.Text = "Auswahl &Zeile löschen"
        Me.btnRowDelNi.UseVisualStyleBackColor = False
        '
        'regDiabetes
        '
        Me.regDiabetes.Controls.Add(Me.TableLayoutPanel12)
        Me.regDiabetes.ImageIndex = 5
        Me.regDiabetes.Location = New System.Drawing.Point(4, 30)
        Me.regDiabetes.Name = "regDiabetes"
        Me.regDiabetes.Size = New System.Drawing.Size(876, 545)
        Me.regDiabetes.TabIndex = 5
        Me.regDiabetes.Text = "DIABETES"
        Me.regDiabetes.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.Panel21, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.tabZucker, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Panel16, 0, 2)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 3
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(876, 545)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Button43)
        Me.Panel21.Controls.Add(Me.chkAnmZuck)
        Me.Panel21.Controls.Add(Me.btnEditZucker)
        Me.Panel21.Controls.Add(Me.btnAnzAusw)
        Me.Panel21.Controls.Add(Me.Label64)
        Me.Panel21.Controls.Add(Me.txtAnzZuck)
        Me.Panel21.Controls.Add(Me.Label63)
        Me.Panel21.Controls.Add(Me.txtMinZuck)
        Me.Panel21.Controls.Add(Me.Label62)
        Me.Panel21.Controls.Add(Me.txtMaxZuck)
        Me.Panel21.Controls.Add(Me.Label59)
        Me.Panel21.Controls.Add(Me.txtDurchschnZuck)
        Me.Panel21.Controls.Add(Me.chkShowInsulin)
        Me.Panel21.Controls.Add(Me.txtBE)
        Me.Panel21.Controls.Add(Me.lblBE)
        Me.Panel21.Controls.Add(Me.txtBasal)
        Me.Panel21.Controls.Add(Me.lblBasal)
        Me.Panel21.Controls.Add(Me.txtBolus)
        Me.Panel21.Controls.Add(Me.lblBolus)
        Me.Panel21.Controls.Add(Me.cboAnmZucker)
        Me.Panel21.Controls.Add(Me.btnFilterDate)
        Me.Panel21.Controls.Add(Me.cboFilterMoZ)
        Me.Panel21.Controls.Add(Me.btnFilter14)
        Me.Panel21.Controls.Add(Me.btnFilter7)
        Me.Panel21.Controls.Add(Me.btnAuswDelZ)
        Me.Panel21.Controls.Add(Me.btnZuckAlle)
        Me.Panel21.Controls.Add(Me.btnSelectedZ)
        Me.Panel21.Controls.Add(Me.btnDiagrAuswZ)
        Me.Panel21.Controls.Add(Me.btnPrintAuswZ)
        Me.Panel21.Controls.Add(Me.tabZuckDiagr)
        Me.Panel21.Controls.Add(Me.Label58)
        Me.Panel21.Controls.Add(Me.txtZuckerWert)
        Me.Panel21.Controls.Add(Me.txtStunden)
        Me.Panel21.Controls.Add(Me.txtMinuten)
        Me.Panel21.Controls.Add(Me.Label56)
        Me.Panel21.Controls.Add(Me.Label57)
        Me.Panel21.Controls.Add(Me.Label55)
        Me.Panel21.Controls.Add(Me.txtAnmZuck)
        Me.Panel21.Controls.Add(Me.dateZucker)
        Me.Panel21.Controls.Add(Me.btnZuckerEingabe)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(876, 200)
        Me.Panel21.TabIndex = 208
        '
        'chkAnmZuck
        '
        Me.chkAnmZuck.Location = New System.Drawing.Point(382, 173)
        Me.chkAnmZuck.Name = "chkAnmZuck"
        Me.chkAnmZuck.Size = New System.Drawing.Size(366, 21)
        Me.chkAnmZuck.TabIndex = 250
        Me.chkAnmZuck.Text = "Spalte Anmerkung ausblenden (z.B.: für Ausdruck)"
        Me.chkAnmZuck.UseVisualStyleBackColor = True
        '
        'btnEditZucker
        '
        Me.btnEditZucker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditZucker.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnEditZucker.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEditZucker.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEditZucker.Location = New System.Drawing.Point(729, 3)
        Me.btnEditZucker.Name = "btnEditZucker"
        Me.btnEditZucker.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEditZucker.Size = New System.Drawing.Size(139, 27)
        Me.btnEditZucker.TabIndex = 249
        Me.btnEditZucker.Text = "Tabelle editieren"
        Me.btnEditZucker.UseVisualStyleBackColor = False
        '
        'Label64
        '
        Me.Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(762, 89)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(51, 20)
        Me.Label64.TabIndex = 247
        Me.Label64.Text = "Anzahl:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAnzZuck
        '
        Me.txtAnzZuck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAnzZuck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnzZuck.Location = New System.Drawing.Point(819, 89)
        Me.txtAnzZuck.Name = "txtAnzZuck"
        Me.txtAnzZuck.Size = New System.Drawing.Size(49, 20)
        Me.txtAnzZuck.TabIndex = 246
        Me.txtAnzZuck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(762, 111)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(51, 20)
        Me.Label63.TabIndex = 245
        Me.Label63.Text = "Min:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMinZuck
        '
        Me.txtMinZuck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMinZuck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinZuck.Location = New System.Drawing.Point(819, 111)
        Me.txtMinZuck.Name = "txtMinZuck"
        Me.txtMinZuck.Size = New System.Drawing.Size(49, 20)
        Me.txtMinZuck.TabIndex = 244
        Me.txtMinZuck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(762, 133)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(51, 20)
        Me.Label62.TabIndex = 243
        Me.Label62.Text = "Max:"
    End Sub

End Class
