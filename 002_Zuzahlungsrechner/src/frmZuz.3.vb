Option Explicit On
Imports C1.Win.C1FlexGrid


Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZuz))
        Me.TableLayoutPanel7.Controls.Add(Me.Label30, 1, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox5, 2, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.ComboBox2, 2, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox6, 5, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox7, 5, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox8, 5, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox9, 5, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.Label31, 4, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.RadioButton1, 5, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.RadioButton2, 5, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.RadioButton3, 5, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.ComboBox3, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.ComboBox4, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Button10, 0, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.Button11, 0, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.ComboBox5, 4, 1)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 10
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(850, 527)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Alle anzeigen", "Morgens", "Mittags", "Abends"})
        Me.ComboBox1.Location = New System.Drawing.Point(3, 51)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(159, 23)
        Me.ComboBox1.TabIndex = 210
        Me.ComboBox1.Text = "Filter Tageszeit"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(168, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(176, 24)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "&Gewicht"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(350, 99)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(104, 21)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Location = New System.Drawing.Point(0, 120)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(165, 24)
        Me.Button3.TabIndex = 187
        Me.Button3.Text = "Filter Jahr"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.TableLayoutPanel7.SetColumnSpan(Me.Panel6, 6)
        Me.Panel6.Controls.Add(Me.C1FlexGrid1)
        Me.Panel6.Controls.Add(Me.Button4)
        Me.Panel6.Controls.Add(Me.CheckBox1)
        Me.Panel6.Controls.Add(Me.Button5)
        Me.Panel6.Controls.Add(Me.Button6)
        Me.Panel6.Controls.Add(Me.Button7)
        Me.Panel6.Controls.Add(Me.Button8)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(1, 474)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(848, 52)
        Me.Panel6.TabIndex = 132
        '
        'C1FlexGrid1
        '
        Me.C1FlexGrid1.AllowDelete = True
        Me.C1FlexGrid1.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid1.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid1.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.C1FlexGrid1.ColumnInfo = resources1.GetString("C1FlexGrid1.ColumnInfo")
        Me.C1FlexGrid1.ExtendLastCol = True
        Me.C1FlexGrid1.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid1.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid1.Location = New System.Drawing.Point(706, 5)
        Me.C1FlexGrid1.Name = "C1FlexGrid1"
        Me.C1FlexGrid1.Rows.Count = 3
        Me.C1FlexGrid1.Rows.DefaultSize = 18
        Me.C1FlexGrid1.Rows.Fixed = 3
        Me.C1FlexGrid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.C1FlexGrid1.Size = New System.Drawing.Size(98, 42)
        Me.C1FlexGrid1.StyleInfo = resources1.GetString("C1FlexGrid1.StyleInfo")
        Me.C1FlexGrid1.TabIndex = 209
        Me.C1FlexGrid1.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button4.Image = CType(resources1.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(796, 7)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 38)
        Me.Button4.TabIndex = 187
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CheckBox1.Location = New System.Drawing.Point(571, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(134, 46)
        Me.CheckBox1.TabIndex = 186
        Me.CheckBox1.Text = "Tabelle editieren"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Azure
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.Enabled = False
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(201, 27)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(149, 23)
        Me.Button5.TabIndex = 185
        Me.Button5.Text = "Auswahl &löschen"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(356, 3)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(211, 23)
        Me.Button6.TabIndex = 184
        Me.Button6.Text = "Hohe Puls-Werte hervorheben"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(201, 3)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(149, 23)
        Me.Button7.TabIndex = 183
        Me.Button7.Text = "Nur Auswahl anzeigen"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(356, 27)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(211, 23)
        Me.Button8.TabIndex = 180
        Me.Button8.Text = "Hohe Blutdruck-Werte hervorheben"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(550, 168)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(176, 24)
        Me.Label21.TabIndex = 182
        Me.Label21.Text = "Durchschnitt"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(550, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(176, 24)
        Me.Label23.TabIndex = 182
        Me.Label23.Text = "Min"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(550, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(176, 24)
        Me.Label24.TabIndex = 181
        Me.Label24.Text = "Anzahl"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(168, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(176, 24)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Auswahl &Tageszeit"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Location = New System.Drawing.Point(350, 75)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(104, 21)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Text = "0"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Location = New System.Drawing.Point(350, 51)
        Me.TextBox3.MaxLength = 0
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(104, 21)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.Text = "0"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(168, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(176, 24)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "&Puls"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Location = New System.Drawing.Point(350, 27)
        Me.TextBox4.MaxLength = 0
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(104, 21)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = "0"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(168, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(176, 24)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "&Unterer Wert"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker2
        '
        Me.TableLayoutPanel7.SetColumnSpan(Me.DateTimePicker2, 2)
        Me.DateTimePicker2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker2.Location = New System.Drawing.Point(350, 3)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(194, 21)
        Me.DateTimePicker2.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(168, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(176, 24)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "&Oberer Wert"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C1FlexGrid2
        '
        Me.C1FlexGrid2.AllowDelete = True
        Me.C1FlexGrid2.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid2.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid2.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid2.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.C1FlexGrid2.ColumnInfo = resources1.GetString("C1FlexGrid2.ColumnInfo")
        Me.TableLayoutPanel7.SetColumnSpan(Me.C1FlexGrid2, 6)
        Me.C1FlexGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid2.ExtendLastCol = True
        Me.C1FlexGrid2.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid2.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid2.Location = New System.Drawing.Point(3, 195)
        Me.C1FlexGrid2.Name = "C1FlexGrid2"
        Me.C1FlexGrid2.Rows.Count = 10
        Me.C1FlexGrid2.Rows.DefaultSize = 18
        Me.C1FlexGrid2.Rows.Fixed = 3
        Me.C1FlexGrid2.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.C1FlexGrid2.Size = New System.Drawing.Size(844, 275)
        Me.C1FlexGrid2.StyleInfo = resources1.GetString("C1FlexGrid2.StyleInfo")
        Me.C1FlexGrid2.TabIndex = 208
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(168, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(176, 24)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "&Datum"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel7.SetColumnSpan(Me.Button9, 2)
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Enabled = False
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Location = New System.Drawing.Point(347, 168)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button9.Size = New System.Drawing.Size(200, 24)
        Me.Button9.TabIndex = 15
        Me.Button9.Text = "&Eingaben übernehmen"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label30
        '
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
        '
        'TextBox5
        '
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
        '
        'ComboBox2
        '
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Morgens", "Mittags", "Abends"})
        Me.ComboBox2.Location = New System.Drawing.Point(350, 123)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(104, 23)
        Me.ComboBox2.TabIndex = 12
        Me.ComboBox2.Text = "Morgens"
        '
        'TextBox6
        '
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Location = New System.Drawing.Point(732, 75)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(115, 21)
        Me.TextBox6.TabIndex = 210
        '
        'TextBox7
        '
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox7.Location = New System.Drawing.Point(732, 123)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(115, 21)
        Me.TextBox7.TabIndex = 210
        '
        'TextBox8
        '
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox8.Location = New System.Drawing.Point(732, 147)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(115, 21)
        Me.TextBox8.TabIndex = 210
        '
        'TextBox9
        '
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Location = New System.Drawing.Point(732, 171)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(115, 21)
        Me.TextBox9.TabIndex = 209
        '
        'Label31
        '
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
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(732, 51)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(49, 18)
        Me.RadioButton1.TabIndex = 213
        Me.RadioButton1.Text = "Puls"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(732, 27)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(92, 18)
        Me.RadioButton2.TabIndex = 211
        Me.RadioButton2.Text = "unterer Wert"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(732, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(89, 18)
        Me.RadioButton3.TabIndex = 212
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "oberer Wert"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(159, 23)
        Me.ComboBox3.Sorted = True
        Me.ComboBox3.TabIndex = 149
        Me.ComboBox3.Text = "Filter Anmerkung"
        '
        'ComboBox4
        '
        Me.ComboBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.ComboBox4.Location = New System.Drawing.Point(3, 27)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(159, 23)
        Me.ComboBox4.TabIndex = 175
        Me.ComboBox4.Text = "Filter Monat"
        '
        'Button10
        '
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Location = New System.Drawing.Point(0, 144)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(165, 24)
        Me.Button10.TabIndex = 186
        Me.Button10.Text = "Filter Monat + Tageszeit"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(0, 168)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(165, 24)
        Me.Button11.TabIndex = 176
        Me.Button11.Text = "Reset"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"01.", "05.", "10.", "15.", "20.", "25.", "30.", "31."})
        Me.ComboBox5.Location = New System.Drawing.Point(550, 27)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(117, 23)
        Me.ComboBox5.TabIndex = 201
        Me.ComboBox5.Text = "01."
        Me.ComboBox5.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(856, 533)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "LABORWERTE"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.C1FlexGrid3, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel8, 0, 2)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(850, 527)
        Me.TableLayoutPanel8.TabIndex = 210
        '
        'C1FlexGrid3
        '
        Me.C1FlexGrid3.AllowDelete = True
        Me.C1FlexGrid3.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid3.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid3.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FlexGrid3.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid3.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.C1FlexGrid3.ColumnInfo = resources1.GetString("C1FlexGrid3.ColumnInfo")
        Me.C1FlexGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid3.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexGrid3.Location = New System.Drawing.Point(3, 147)
        Me.C1FlexGrid3.Name = "C1FlexGrid3"
        Me.C1FlexGrid3.Rows.Count = 1
        Me.C1FlexGrid3.Rows.DefaultSize = 18
        Me.C1FlexGrid3.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.C1FlexGrid3.Size = New System.Drawing.Size(844, 323)
        Me.C1FlexGrid3.StyleInfo = resources1.GetString("C1FlexGrid3.StyleInfo")
        Me.C1FlexGrid3.TabIndex = 206
        '
        'Panel7
        '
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
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(717, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 15)
        Me.Label32.TabIndex = 220
        Me.Label32.Text = "Textsuche in Spalte 1"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Enabled = False
        Me.Button12.Location = New System.Drawing.Point(712, 49)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(129, 23)
        Me.Button12.TabIndex = 219
        Me.Button12.Text = "Weitersuchen"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Cornsilk
        Me.Button13.Location = New System.Drawing.Point(525, 31)
        Me.Button13.Margin = New System.Windows.Forms.Padding(0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(190, 25)
        Me.Button13.TabIndex = 220
        Me.Button13.Text = "Abweichungen ausblenden"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Cornsilk
        Me.Button14.Location = New System.Drawing.Point(528, 112)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(190, 25)
        Me.Button14.TabIndex = 217
        Me.Button14.Text = "Durchschnittswert ermitteln"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(724, 114)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 21)
        Me.TextBox10.TabIndex = 216
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox10.Visible = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Beige
        Me.Button15.Location = New System.Drawing.Point(525, 58)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(190, 25)
        Me.Button15.TabIndex = 212
        Me.Button15.Text = "Speichern"
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button15.Visible = False
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.Location = New System.Drawing.Point(712, 28)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(129, 21)
        Me.TextBox11.TabIndex = 217
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkRed
        Me.Label33.Location = New System.Drawing.Point(6, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(296, 54)
        Me.Label33.TabIndex = 215
        Me.Label33.Text = "Label1"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Honeydew
        Me.Button17.Location = New System.Drawing.Point(308, 85)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(214, 25)
        Me.Button17.TabIndex = 214
        Me.Button17.Text = "Alte Werte ein-/ausblenden"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Honeydew
        Me.Button18.Location = New System.Drawing.Point(308, 112)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(214, 25)
        Me.Button18.TabIndex = 213
        Me.Button18.Text = "Zeilen ein-/ausblenden"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Honeydew
        Me.Button19.Location = New System.Drawing.Point(308, 31)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(214, 25)
        Me.Button19.TabIndex = 212
        Me.Button19.Text = "Einheit ein-/ausblenden"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Honeydew
        Me.Button20.Location = New System.Drawing.Point(308, 58)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(214, 25)
        Me.Button20.TabIndex = 211
        Me.Button20.Text = "Referenz ein-/ausblenden"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Honeydew
        Me.Button21.Location = New System.Drawing.Point(308, 4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(214, 25)
        Me.Button21.TabIndex = 210
        Me.Button21.Text = "Kürzel ein-/ausblenden"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(9, 65)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(213, 22)
        Me.DateTimePicker3.TabIndex = 198
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(228, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 15)
        Me.Label34.TabIndex = 207
        Me.Label34.Text = "date"
        Me.Label34.Visible = False
        '
        'Button22
        '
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
        '
        'Panel8
        '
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
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.AliceBlue
        Me.Button23.Location = New System.Drawing.Point(353, 3)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(139, 46)
        Me.Button23.TabIndex = 219
        Me.Button23.Text = "Tabelle editieren"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.AliceBlue
        Me.Button24.Location = New System.Drawing.Point(3, 26)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(124, 23)
        Me.Button24.TabIndex = 218
        Me.Button24.Text = "Auswahl Spalte"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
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
        '
        'Button26
        '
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
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.AliceBlue
        Me.Button28.Location = New System.Drawing.Point(3, 3)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(124, 23)
        Me.Button28.TabIndex = 209
        Me.Button28.Text = "Auswahl Zeile"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(856, 533)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "NIERENWERTE"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ListBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(762, 569)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(412, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(232, 109)
        Me.ListBox1.TabIndex = 190
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(856, 533)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "MEDIKAMENTENPLAN"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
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
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel9.SetColumnSpan(Me.TextBox12, 2)
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox12.Location = New System.Drawing.Point(123, 3)
        Me.TextBox12.MaxLength = 100
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
