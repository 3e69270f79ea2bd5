Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button9.Size = New System.Drawing.Size(200, 24)
        Me.Button9.TabIndex = 15
        Me.Button9.Text = "&Eingaben übernehmen"
        Me.Button9.UseVisualStyleBackColor = False
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(168, 144)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(176, 24)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "&Anmerkung"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel7.SetColumnSpan(Me.TextBox5, 2)
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Location = New System.Drawing.Point(350, 147)
        Me.TextBox5.MaxLength = 100
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox5.Size = New System.Drawing.Size(194, 21)
        Me.TextBox5.TabIndex = 14
        Me.TextBox5.Text = " "
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Morgens", "Mittags", "Abends"})
        Me.ComboBox2.Location = New System.Drawing.Point(350, 123)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(104, 23)
        Me.ComboBox2.TabIndex = 12
        Me.ComboBox2.Text = "Morgens"
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Location = New System.Drawing.Point(732, 75)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(115, 21)
        Me.TextBox6.TabIndex = 210
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox7.Location = New System.Drawing.Point(732, 123)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(115, 21)
        Me.TextBox7.TabIndex = 210
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox8.Location = New System.Drawing.Point(732, 147)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(115, 21)
        Me.TextBox8.TabIndex = 210
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Location = New System.Drawing.Point(732, 171)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(115, 21)
        Me.TextBox9.TabIndex = 209
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(550, 144)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(176, 24)
        Me.Label31.TabIndex = 182
        Me.Label31.Text = "Max"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(732, 51)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(49, 18)
        Me.RadioButton1.TabIndex = 213
        Me.RadioButton1.Text = "Puls"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(732, 27)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(92, 18)
        Me.RadioButton2.TabIndex = 211
        Me.RadioButton2.Text = "unterer Wert"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(732, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(89, 18)
        Me.RadioButton3.TabIndex = 212
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "oberer Wert"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.ComboBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(159, 23)
        Me.ComboBox3.Sorted = True
        Me.ComboBox3.TabIndex = 149
        Me.ComboBox3.Text = "Filter Anmerkung"
        Me.ComboBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.ComboBox4.Location = New System.Drawing.Point(3, 27)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(159, 23)
        Me.ComboBox4.TabIndex = 175
        Me.ComboBox4.Text = "Filter Monat"
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Location = New System.Drawing.Point(0, 144)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(165, 24)
        Me.Button10.TabIndex = 186
        Me.Button10.Text = "Filter Monat + Tageszeit"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(0, 168)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(165, 24)
        Me.Button11.TabIndex = 176
        Me.Button11.Text = "Reset"
        Me.Button11.UseVisualStyleBackColor = True
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"01.", "05.", "10.", "15.", "20.", "25.", "30.", "31."})
        Me.ComboBox5.Location = New System.Drawing.Point(550, 27)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(117, 23)
        Me.ComboBox5.TabIndex = 201
        Me.ComboBox5.Text = "01."
        Me.ComboBox5.Visible = False
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(856, 533)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "LABORWERTE"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.C1FlexGrid3, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel8, 0, 2)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(850, 527)
        Me.TableLayoutPanel8.TabIndex = 210
        Me.C1FlexGrid3.AllowDelete = True
        Me.C1FlexGrid3.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid3.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid3.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FlexGrid3.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid3.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.C1FlexGrid3.ColumnInfo = resources.GetString("C1FlexGrid3.ColumnInfo")
        Me.C1FlexGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid3.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid3.Location = New System.Drawing.Point(3, 147)
        Me.C1FlexGrid3.Name = "C1FlexGrid3"
        Me.C1FlexGrid3.Rows.Count = 1
        Me.C1FlexGrid3.Rows.DefaultSize = 18
        Me.C1FlexGrid3.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.C1FlexGrid3.Size = New System.Drawing.Size(844, 323)
        Me.C1FlexGrid3.StyleInfo = resources.GetString("C1FlexGrid3.StyleInfo")
        Me.C1FlexGrid3.TabIndex = 206
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Button12)
        Me.Panel7.Controls.Add(Me.Button13)
        Me.Panel7.Controls.Add(Me.Button14)
        Me.Panel7.Controls.Add(Me.TextBox10)
        Me.Panel7.Controls.Add(Me.Button15)
        Me.Panel7.Controls.Add(Me.TextBox11)
        Me.Panel7.Controls.Add(Me.Button16)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.Button17)
        Me.Panel7.Controls.Add(Me.Button18)
        Me.Panel7.Controls.Add(Me.Button19)
        Me.Panel7.Controls.Add(Me.Button20)
        Me.Panel7.Controls.Add(Me.Button21)
        Me.Panel7.Controls.Add(Me.DateTimePicker3)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.Button22)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(844, 138)
        Me.Panel7.TabIndex = 207
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(717, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 15)
        Me.Label32.TabIndex = 220
        Me.Label32.Text = "Textsuche in Spalte 1"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Enabled = False
        Me.Button12.Location = New System.Drawing.Point(712, 49)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(129, 23)
        Me.Button12.TabIndex = 219
        Me.Button12.Text = "Weitersuchen"
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button13.BackColor = System.Drawing.Color.Cornsilk
        Me.Button13.Location = New System.Drawing.Point(525, 31)
        Me.Button13.Margin = New System.Windows.Forms.Padding(0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(190, 25)
        Me.Button13.TabIndex = 220
        Me.Button13.Text = "Abweichungen ausblenden"
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button14.BackColor = System.Drawing.Color.Cornsilk
        Me.Button14.Location = New System.Drawing.Point(528, 112)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(190, 25)
        Me.Button14.TabIndex = 217
        Me.Button14.Text = "Durchschnittswert ermitteln"
        Me.Button14.UseVisualStyleBackColor = False
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(724, 114)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 21)
        Me.TextBox10.TabIndex = 216
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox10.Visible = False
        Me.Button15.BackColor = System.Drawing.Color.Beige
        Me.Button15.Location = New System.Drawing.Point(525, 58)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(190, 25)
        Me.Button15.TabIndex = 212
        Me.Button15.Text = "Speichern"
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button15.Visible = False
        Me.TextBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.Location = New System.Drawing.Point(712, 28)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(129, 21)
        Me.TextBox11.TabIndex = 217
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkRed
        Me.Label33.Location = New System.Drawing.Point(6, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(296, 54)
        Me.Label33.TabIndex = 215
        Me.Label33.Text = "Label1"
        Me.Button17.BackColor = System.Drawing.Color.Honeydew
        Me.Button17.Location = New System.Drawing.Point(308, 85)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(214, 25)
        Me.Button17.TabIndex = 214
        Me.Button17.Text = "Alte Werte ein-/ausblenden"
        Me.Button17.UseVisualStyleBackColor = False
        Me.Button18.BackColor = System.Drawing.Color.Honeydew
        Me.Button18.Location = New System.Drawing.Point(308, 112)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(214, 25)
        Me.Button18.TabIndex = 213
        Me.Button18.Text = "Zeilen ein-/ausblenden"
        Me.Button18.UseVisualStyleBackColor = False
        Me.Button19.BackColor = System.Drawing.Color.Honeydew
        Me.Button19.Location = New System.Drawing.Point(308, 31)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(214, 25)
        Me.Button19.TabIndex = 212
        Me.Button19.Text = "Einheit ein-/ausblenden"
        Me.Button19.UseVisualStyleBackColor = False
        Me.Button20.BackColor = System.Drawing.Color.Honeydew
        Me.Button20.Location = New System.Drawing.Point(308, 58)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(214, 25)
        Me.Button20.TabIndex = 211
        Me.Button20.Text = "Referenz ein-/ausblenden"
        Me.Button20.UseVisualStyleBackColor = False
        Me.Button21.BackColor = System.Drawing.Color.Honeydew
        Me.Button21.Location = New System.Drawing.Point(308, 4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(214, 25)
        Me.Button21.TabIndex = 210
        Me.Button21.Text = "Kürzel ein-/ausblenden"
        Me.Button21.UseVisualStyleBackColor = False
        Me.DateTimePicker3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(9, 65)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(213, 22)
        Me.DateTimePicker3.TabIndex = 198
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(228, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 15)
        Me.Label34.TabIndex = 207
        Me.Label34.Text = "date"
        Me.Label34.Visible = False
        Me.Button22.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button22.Location = New System.Drawing.Point(9, 86)
        Me.Button22.Name = "Button22"
        Me.Button22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button22.Size = New System.Drawing.Size(213, 35)
        Me.Button22.TabIndex = 196
        Me.Button22.Text = "&Neue Laborwerte eingeben"
        Me.Button22.UseVisualStyleBackColor = False
        Me.Panel8.Controls.Add(Me.Button23)
        Me.Panel8.Controls.Add(Me.Button24)
        Me.Panel8.Controls.Add(Me.Button25)
        Me.Panel8.Controls.Add(Me.Button26)
        Me.Panel8.Controls.Add(Me.Button27)
        Me.Panel8.Controls.Add(Me.Button28)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 473)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(850, 54)
        Me.Panel8.TabIndex = 208
        Me.Button23.BackColor = System.Drawing.Color.AliceBlue
        Me.Button23.Location = New System.Drawing.Point(353, 3)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(139, 46)
        Me.Button23.TabIndex = 219
        Me.Button23.Text = "Tabelle editieren"
        Me.Button23.UseVisualStyleBackColor = False
        Me.Button24.BackColor = System.Drawing.Color.AliceBlue
        Me.Button24.Location = New System.Drawing.Point(3, 26)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(124, 23)
        Me.Button24.TabIndex = 218
        Me.Button24.Text = "Auswahl Spalte"
        Me.Button24.UseVisualStyleBackColor = False
        Me.Button25.BackColor = System.Drawing.Color.Azure
        Me.Button25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button25.Location = New System.Drawing.Point(133, 26)
        Me.Button25.Name = "Button25"
        Me.Button25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button25.Size = New System.Drawing.Size(214, 23)
        Me.Button25.TabIndex = 216
        Me.Button25.Text = "Ausgewählte &Spalte löschen"
        Me.Button25.UseVisualStyleBackColor = False
        Me.Button26.BackColor = System.Drawing.Color.Azure
        Me.Button26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button26.Location = New System.Drawing.Point(133, 3)
        Me.Button26.Name = "Button26"
        Me.Button26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button26.Size = New System.Drawing.Size(214, 23)
        Me.Button26.TabIndex = 211
        Me.Button26.Text = "Ausgewählte &Zeile löschen"
        Me.Button26.UseVisualStyleBackColor = False
        Me.Button28.BackColor = System.Drawing.Color.AliceBlue
        Me.Button28.Location = New System.Drawing.Point(3, 3)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(124, 23)
        Me.Button28.TabIndex = 209
        Me.Button28.Text = "Auswahl Zeile"
        Me.Button28.UseVisualStyleBackColor = False
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(856, 533)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "NIERENWERTE"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.GroupBox8.Controls.Add(Me.ListBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(762, 569)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(412, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(232, 94)
        Me.ListBox1.TabIndex = 190
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(856, 533)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "MEDIKAMENTENPLAN"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel9.ColumnCount = 5
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 192.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 137.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox12, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.ComboBox6, 2, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.ComboBox7, 2, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.ComboBox8, 2, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox13, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox14, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label35, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label36, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Panel9, 0, 9)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox15, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox16, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label37, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label38, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.C1FlexGrid4, 0, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.Button34, 1, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label39, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox17, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label40, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.ComboBox9, 1, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label41, 3, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label42, 3, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox18, 4, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox19, 4, 6)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 10
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(850, 527)
        Me.TableLayoutPanel9.TabIndex = 1
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel9.SetColumnSpan(Me.TextBox12, 2)
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox12.Location = New System.Drawing.Point(123, 3)
        Me.TextBox12.MaxLength = 100
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox12.Size = New System.Drawing.Size(263, 21)
        Me.TextBox12.TabIndex = 190
        Me.TextBox12.Text = " "
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.ComboBox6.Location = New System.Drawing.Point(200, 118)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(70, 23)
        Me.ComboBox6.TabIndex = 36
        Me.ComboBox6.Text = "Stck"
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.ComboBox7.Location = New System.Drawing.Point(200, 72)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(70, 23)
        Me.ComboBox7.TabIndex = 30
        Me.ComboBox7.Text = "Stck"
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.ComboBox8.Location = New System.Drawing.Point(200, 95)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(70, 23)
        Me.ComboBox8.TabIndex = 33
        Me.ComboBox8.Text = "Stck"
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox13.Location = New System.Drawing.Point(123, 95)
        Me.TextBox13.MaxLength = 0
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox13.Size = New System.Drawing.Size(71, 21)
        Me.TextBox13.TabIndex = 32
        Me.TextBox13.Text = "0"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox14.Location = New System.Drawing.Point(123, 72)
        Me.TextBox14.MaxLength = 0
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox14.Size = New System.Drawing.Size(71, 21)
        Me.TextBox14.TabIndex = 29
        Me.TextBox14.Text = "0"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(3, 115)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(114, 23)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "Dosis &Abends"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(3, 92)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(114, 23)
        Me.Label36.TabIndex = 31
        Me.Label36.Text = "Dosis &Mittags"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TableLayoutPanel9.SetColumnSpan(Me.Panel9, 5)
        Me.Panel9.Controls.Add(Me.Button29)
        Me.Panel9.Controls.Add(Me.Button30)
        Me.Panel9.Controls.Add(Me.Button31)
        Me.Panel9.Controls.Add(Me.Button32)
        Me.Panel9.Controls.Add(Me.CheckBox2)
        Me.Panel9.Controls.Add(Me.Button33)
        Me.Panel9.Controls.Add(Me.CheckBox3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(1, 478)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(848, 48)
        Me.Panel9.TabIndex = 132
        Me.Button29.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button29.Location = New System.Drawing.Point(358, 2)
        Me.Button29.Margin = New System.Windows.Forms.Padding(0)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(183, 23)
        Me.Button29.TabIndex = 221
        Me.Button29.Text = "Linien ein- / aus"
        Me.Button29.UseVisualStyleBackColor = False
        Me.Button30.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button30.Enabled = False
        Me.Button30.Location = New System.Drawing.Point(358, 26)
        Me.Button30.Margin = New System.Windows.Forms.Padding(0)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(183, 23)
        Me.Button30.TabIndex = 220
        Me.Button30.Text = "Alle anzeigen"
        Me.Button30.UseVisualStyleBackColor = False
        Me.Button31.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button31.Location = New System.Drawing.Point(1, 2)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(165, 23)
        Me.Button31.TabIndex = 219
        Me.Button31.Text = "Auswahl Zeile"
        Me.Button31.UseVisualStyleBackColor = False
        Me.Button32.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button32.Enabled = False
        Me.Button32.Location = New System.Drawing.Point(170, 26)
        Me.Button32.Margin = New System.Windows.Forms.Padding(0)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(184, 23)
        Me.Button32.TabIndex = 189
        Me.Button32.Text = "Nur Auswahl anzeigen"
        Me.Button32.UseVisualStyleBackColor = False
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(170, 2)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(184, 23)
        Me.CheckBox2.TabIndex = 188
        Me.CheckBox2.Text = "Auswahl Zeilen löschen"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.UseVisualStyleBackColor = False
        Me.Button33.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button33.Image = CType(resources.GetObject("Button33.Image"), System.Drawing.Image)
        Me.Button33.Location = New System.Drawing.Point(796, 5)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(39, 38)
        Me.Button33.TabIndex = 187
        Me.Button33.UseVisualStyleBackColor = True
        Me.CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CheckBox3.Location = New System.Drawing.Point(1, 25)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(165, 23)
        Me.CheckBox3.TabIndex = 186
        Me.CheckBox3.Text = "Tabelle editieren"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox3.UseVisualStyleBackColor = False
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel9.SetColumnSpan(Me.TextBox15, 2)
        Me.TextBox15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox15.Location = New System.Drawing.Point(123, 49)
        Me.TextBox15.MaxLength = 0
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox15.Size = New System.Drawing.Size(263, 21)
        Me.TextBox15.TabIndex = 27
        Me.TextBox15.Text = " "
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel9.SetColumnSpan(Me.TextBox16, 2)
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox16.Location = New System.Drawing.Point(123, 26)
        Me.TextBox16.MaxLength = 0
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox16.Size = New System.Drawing.Size(263, 21)
        Me.TextBox16.TabIndex = 25
        Me.TextBox16.Text = " "
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(3, 46)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(114, 23)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "&Wirkstoff"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(3, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(114, 23)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "&Medikament"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.C1FlexGrid4.AllowDelete = True
        Me.C1FlexGrid4.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid4.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid4.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid4.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.Flat
        Me.C1FlexGrid4.ColumnInfo = resources.GetString("C1FlexGrid4.ColumnInfo")
        Me.TableLayoutPanel9.SetColumnSpan(Me.C1FlexGrid4, 5)
        Me.C1FlexGrid4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid4.ExtendLastCol = True
        Me.C1FlexGrid4.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid4.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid4.Location = New System.Drawing.Point(3, 189)
        Me.C1FlexGrid4.Name = "C1FlexGrid4"
        Me.C1FlexGrid4.Rows.Count = 1
        Me.C1FlexGrid4.Rows.DefaultSize = 18
        Me.C1FlexGrid4.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.C1FlexGrid4.Size = New System.Drawing.Size(844, 285)
        Me.C1FlexGrid4.StyleInfo = resources.GetString("C1FlexGrid4.StyleInfo")
        Me.C1FlexGrid4.TabIndex = 208
        Me.Button34.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel9.SetColumnSpan(Me.Button34, 2)
        Me.Button34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button34.Enabled = False
        Me.Button34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button34.Location = New System.Drawing.Point(121, 162)
        Me.Button34.Margin = New System.Windows.Forms.Padding(1)
        Me.Button34.Name = "Button34"
        Me.Button34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button34.Size = New System.Drawing.Size(267, 23)
        Me.Button34.TabIndex = 43
        Me.Button34.Text = "&Eingaben übernehmen"
        Me.Button34.UseVisualStyleBackColor = False
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(3, 69)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(114, 23)
        Me.Label39.TabIndex = 28
        Me.Label39.Text = "Dosis &Morgens"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TextBox17.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox17.Location = New System.Drawing.Point(123, 118)
        Me.TextBox17.MaxLength = 0
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox17.Size = New System.Drawing.Size(71, 21)
        Me.TextBox17.TabIndex = 35
        Me.TextBox17.Text = "0"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(3, 138)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(114, 23)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "&Intervall"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ComboBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"Täglich", "Wöchentlich", "Stündlich", "Monatlich"})
        Me.ComboBox9.Location = New System.Drawing.Point(123, 141)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(71, 23)
        Me.ComboBox9.TabIndex = 38
        Me.ComboBox9.Text = "Täglich"
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(392, 115)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(131, 23)
        Me.Label41.TabIndex = 39
        Me.Label41.Text = "Anwendung / &Zweck"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(392, 138)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(131, 23)
        Me.Label42.TabIndex = 41
        Me.Label42.Text = "&Anmerkung"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox18.Location = New System.Drawing.Point(529, 118)
        Me.TextBox18.MaxLength = 100
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox18.Size = New System.Drawing.Size(318, 21)
        Me.TextBox18.TabIndex = 40
        Me.TextBox18.Text = " "
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox19.Location = New System.Drawing.Point(529, 141)
        Me.TextBox19.MaxLength = 100
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox19.Size = New System.Drawing.Size(318, 21)
        Me.TextBox19.TabIndex = 42
        Me.TextBox19.Text = " "
        Me.TabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(856, 533)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Optionen"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.ColumnCount = 6
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
    End Sub

End Class
