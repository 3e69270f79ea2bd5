Partial Class frmZuz
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZuz))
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
        Me.C1FlexGrid4.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XPThemes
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
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.C1FlexGrid5, 0, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.GroupBox1, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button35, 3, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.Button36, 3, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.Button37, 3, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Button38, 3, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button39, 3, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Panel10, 0, 6)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 7
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(856, 533)
        Me.TableLayoutPanel10.TabIndex = 0
        Me.C1FlexGrid5.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid5.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid5.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid5.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.C1FlexGrid5.ColumnInfo = resources.GetString("C1FlexGrid5.ColumnInfo")
        Me.TableLayoutPanel10.SetColumnSpan(Me.C1FlexGrid5, 5)
        Me.C1FlexGrid5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid5.Enabled = False
        Me.C1FlexGrid5.ExtendLastCol = True
        Me.C1FlexGrid5.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid5.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid5.Location = New System.Drawing.Point(3, 153)
        Me.C1FlexGrid5.Name = "C1FlexGrid5"
        Me.C1FlexGrid5.Rows.Count = 33
        Me.C1FlexGrid5.Rows.DefaultSize = 18
        Me.C1FlexGrid5.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.C1FlexGrid5.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.C1FlexGrid5.Size = New System.Drawing.Size(590, 323)
        Me.C1FlexGrid5.StyleInfo = resources.GetString("C1FlexGrid5.StyleInfo")
        Me.C1FlexGrid5.TabIndex = 209
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(131, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.TableLayoutPanel10.SetRowSpan(Me.GroupBox1, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(122, 144)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Border Style"
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(10, 75)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton4.TabIndex = 11
        Me.RadioButton4.Text = "Flach"
        Me.RadioButton4.UseVisualStyleBackColor = True
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(10, 52)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(84, 19)
        Me.RadioButton5.TabIndex = 10
        Me.RadioButton5.Text = "XP-Theme"
        Me.RadioButton5.UseVisualStyleBackColor = True
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(10, 29)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(93, 19)
        Me.RadioButton6.TabIndex = 9
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "ohne Border"
        Me.RadioButton6.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.RadioButton9)
        Me.GroupBox2.Controls.Add(Me.RadioButton10)
        Me.GroupBox2.Controls.Add(Me.RadioButton11)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.TableLayoutPanel10.SetRowSpan(Me.GroupBox2, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(122, 144)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tabelle Linien"
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(11, 121)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(72, 19)
        Me.RadioButton7.TabIndex = 7
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Erhaben"
        Me.RadioButton7.UseVisualStyleBackColor = True
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(11, 98)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(72, 19)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Versenkt"
        Me.RadioButton8.UseVisualStyleBackColor = True
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(11, 75)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton9.TabIndex = 5
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Excel"
        Me.RadioButton9.UseVisualStyleBackColor = True
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(10, 52)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton10.TabIndex = 4
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Flach"
        Me.RadioButton10.UseVisualStyleBackColor = True
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(10, 29)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(90, 19)
        Me.RadioButton11.TabIndex = 3
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "ohne Linien"
        Me.RadioButton11.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button35, 2)
        Me.Button35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button35.Enabled = False
        Me.Button35.Location = New System.Drawing.Point(298, 120)
        Me.Button35.Margin = New System.Windows.Forms.Padding(0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(298, 30)
        Me.Button35.TabIndex = 152
        Me.Button35.Text = "Einstellungen übernehmen"
        Me.Button35.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button36, 2)
        Me.Button36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button36.Location = New System.Drawing.Point(298, 90)
        Me.Button36.Margin = New System.Windows.Forms.Padding(0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(298, 30)
        Me.Button36.TabIndex = 151
        Me.Button36.Text = "Auf Standardeinstellungen zurücksetzen"
        Me.Button36.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button37, 2)
        Me.Button37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button37.Location = New System.Drawing.Point(298, 60)
        Me.Button37.Margin = New System.Windows.Forms.Padding(0)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(298, 30)
        Me.Button37.TabIndex = 153
        Me.Button37.Text = "Schriftart und Schriftgröße einstellen"
        Me.Button37.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button38, 2)
        Me.Button38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button38.Location = New System.Drawing.Point(298, 0)
        Me.Button38.Margin = New System.Windows.Forms.Padding(0)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(298, 30)
        Me.Button38.TabIndex = 1
        Me.Button38.Text = "Alternative Farbe Tabelle Blutdruck"
        Me.Button38.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button39, 2)
        Me.Button39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button39.Location = New System.Drawing.Point(298, 30)
        Me.Button39.Margin = New System.Windows.Forms.Padding(0)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(298, 30)
        Me.Button39.TabIndex = 155
        Me.Button39.Text = "Alternative Farbe Tabelle Laborwerte"
        Me.Button39.UseVisualStyleBackColor = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Panel10, 6)
        Me.Panel10.Controls.Add(Me.Button40)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 482)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(850, 48)
        Me.Panel10.TabIndex = 210
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.Timer1.Interval = 500
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 664)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tlbZuz)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "frmZuz"
        Me.Text = "Zuzahlungsrechner"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tlbZuz.ResumeLayout(False)
        Me.tlbZuz.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.regZuz.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.grdZuzahlung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.lblKinder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.regMitglieder.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.tabPersonen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.regLabor.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.tabDrucken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.regOpt.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.TabOpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.pnlLinien.ResumeLayout(False)
        Me.pnlLinien.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FlexGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        CType(Me.C1FlexGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        CType(Me.C1FlexGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        CType(Me.C1FlexGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
