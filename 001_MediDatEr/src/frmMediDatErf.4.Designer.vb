Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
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
        '
        'C1FlexGrid5
        '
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
        '
        'GroupBox1
        '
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
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(10, 75)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton4.TabIndex = 11
        Me.RadioButton4.Text = "Flach"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(10, 52)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(84, 19)
        Me.RadioButton5.TabIndex = 10
        Me.RadioButton5.Text = "XP-Theme"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(10, 29)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(93, 19)
        Me.RadioButton6.TabIndex = 9
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "ohne Border"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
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
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(11, 121)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(72, 19)
        Me.RadioButton7.TabIndex = 7
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Erhaben"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(11, 98)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(72, 19)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Versenkt"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(11, 75)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton9.TabIndex = 5
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Excel"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(10, 52)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton10.TabIndex = 4
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Flach"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(10, 29)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(90, 19)
        Me.RadioButton11.TabIndex = 3
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "ohne Linien"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Button35
        '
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
        '
        'Button36
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button36, 2)
        Me.Button36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button36.Location = New System.Drawing.Point(298, 90)
        Me.Button36.Margin = New System.Windows.Forms.Padding(0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(298, 30)
        Me.Button36.TabIndex = 151
        Me.Button36.Text = "Auf Standardeinstellungen zurücksetzen"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button37, 2)
        Me.Button37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button37.Location = New System.Drawing.Point(298, 60)
        Me.Button37.Margin = New System.Windows.Forms.Padding(0)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(298, 30)
        Me.Button37.TabIndex = 153
        Me.Button37.Text = "Schriftart und Schriftgröße einstellen"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button38, 2)
        Me.Button38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button38.Location = New System.Drawing.Point(298, 0)
        Me.Button38.Margin = New System.Windows.Forms.Padding(0)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(298, 30)
        Me.Button38.TabIndex = 1
        Me.Button38.Text = "Alternative Farbe Tabelle Blutdruck"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.Button39, 2)
        Me.Button39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button39.Location = New System.Drawing.Point(298, 30)
        Me.Button39.Margin = New System.Windows.Forms.Padding(0)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(298, 30)
        Me.Button39.TabIndex = 155
        Me.Button39.Text = "Alternative Farbe Tabelle Laborwerte"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.Panel10, 6)
        Me.Panel10.Controls.Add(Me.Button40)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 482)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(850, 48)
        Me.Panel10.TabIndex = 210
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 642)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(884, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.regBlutdr)
        Me.TabControl1.Controls.Add(Me.regLabor)
        Me.TabControl1.Controls.Add(Me.regNiere)
        Me.TabControl1.Controls.Add(Me.regDiabetes)
        Me.TabControl1.Controls.Add(Me.regDiabLabor)
        Me.TabControl1.Controls.Add(Me.regMedi)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(26, 26)
        Me.TabControl1.Location = New System.Drawing.Point(0, 63)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(884, 579)
        Me.TabControl1.TabIndex = 133
        '
        'regBlutdr
        '
        Me.regBlutdr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.regBlutdr.Controls.Add(Me.TableLayoutPanel2)
        Me.regBlutdr.ImageIndex = 0
        Me.regBlutdr.Location = New System.Drawing.Point(4, 30)
        Me.regBlutdr.Name = "regBlutdr"
        Me.regBlutdr.Padding = New System.Windows.Forms.Padding(3)
        Me.regBlutdr.Size = New System.Drawing.Size(876, 545)
        Me.regBlutdr.TabIndex = 0
        Me.regBlutdr.Text = "BLUTDRUCK-PULS-GEWICHT"
        Me.regBlutdr.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button42, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.cboTageszeit, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtGewicht, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFiltJahr, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.btnPulsRed, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnBlutdrRed, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPuls, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtUntWert, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtObWert, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.DatumMessung, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tabBlutdruck, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnBlutdrWerte, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAnmerkung, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.cboMoMiAb, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCount, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtMin, 5, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtMax, 5, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDurchschnitt, 5, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.cboAnmerkung, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cboMonat, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFilter, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReset, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.optPuls, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.optUntWert, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.optObWert, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblAusw, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNormU, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNormO, 3, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(870, 539)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(0, 120)
        Me.Button42.Margin = New System.Windows.Forms.Padding(0)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(165, 24)
        Me.Button42.TabIndex = 229
        Me.Button42.Text = "Filter Jahr + Monat"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'cboTageszeit
        '
        Me.cboTageszeit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboTageszeit.FormattingEnabled = True
        Me.cboTageszeit.Items.AddRange(New Object() {"Alle anzeigen", "Morgens", "Mittags", "Abends"})
        Me.cboTageszeit.Location = New System.Drawing.Point(3, 51)
        Me.cboTageszeit.Name = "cboTageszeit"
        Me.cboTageszeit.Size = New System.Drawing.Size(159, 23)
        Me.cboTageszeit.TabIndex = 210
        Me.cboTageszeit.Text = "Filter Tageszeit"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(168, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(154, 24)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "&Gewicht"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGewicht
        '
        Me.txtGewicht.BackColor = System.Drawing.SystemColors.Window
        Me.txtGewicht.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGewicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGewicht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGewicht.Location = New System.Drawing.Point(328, 99)
        Me.txtGewicht.MaxLength = 0
        Me.txtGewicht.Name = "txtGewicht"
        Me.txtGewicht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGewicht.Size = New System.Drawing.Size(141, 21)
        Me.txtGewicht.TabIndex = 10
        Me.txtGewicht.Text = "0"
        Me.txtGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnFiltJahr
        '
        Me.btnFiltJahr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFiltJahr.Location = New System.Drawing.Point(0, 96)
        Me.btnFiltJahr.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFiltJahr.Name = "btnFiltJahr"
        Me.btnFiltJahr.Size = New System.Drawing.Size(165, 24)
        Me.btnFiltJahr.TabIndex = 187
        Me.btnFiltJahr.Text = "Filter Jahr"
        Me.btnFiltJahr.UseVisualStyleBackColor = True
        '
        'btnPulsRed
        '
        Me.btnPulsRed.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPulsRed.Location = New System.Drawing.Point(574, 0)
        Me.btnPulsRed.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPulsRed.Name = "btnPulsRed"
        Me.TableLayoutPanel2.SetRowSpan(Me.btnPulsRed, 2)
        Me.btnPulsRed.Size = New System.Drawing.Size(172, 48)
        Me.btnPulsRed.TabIndex = 184
        Me.btnPulsRed.Text = "Hohe Puls - Werte hervorheben"
        Me.btnPulsRed.UseVisualStyleBackColor = True
        '
        'btnBlutdrRed
        '
        Me.btnBlutdrRed.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBlutdrRed.Location = New System.Drawing.Point(574, 48)
        Me.btnBlutdrRed.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBlutdrRed.Name = "btnBlutdrRed"
        Me.TableLayoutPanel2.SetRowSpan(Me.btnBlutdrRed, 2)
        Me.btnBlutdrRed.Size = New System.Drawing.Size(172, 48)
        Me.btnBlutdrRed.TabIndex = 180
        Me.btnBlutdrRed.Text = "Hohe Blutdruck - Werte hervorheben"
        Me.btnBlutdrRed.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel1, 6)
        Me.Panel1.Controls.Add(Me.tabDia)
        Me.Panel1.Controls.Add(Me.chkSpAnm)
        Me.Panel1.Controls.Add(Me.chkSpGew)
        Me.Panel1.Controls.Add(Me.btnDiagrAuswBl)
        Me.Panel1.Controls.Add(Me.btnBlutdAlle)
        Me.Panel1.Controls.Add(Me.btnBlAuswZei)
        Me.Panel1.Controls.Add(Me.btnPrintAuswBl)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.chkEditTab)
        Me.Panel1.Controls.Add(Me.btnDelZeile)
        Me.Panel1.Controls.Add(Me.btnSelected)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 486)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(868, 52)
        Me.Panel1.TabIndex = 132
        '
        'tabDia
        '
        Me.tabDia.AllowDelete = True
        Me.tabDia.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabDia.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabDia.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabDia.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.tabDia.ColumnInfo = resources.GetString("tabDia.ColumnInfo")
        Me.tabDia.ExtendLastCol = True
        Me.tabDia.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabDia.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabDia.Location = New System.Drawing.Point(732, 2)
        Me.tabDia.Name = "tabDia"
        Me.tabDia.Rows.Count = 3
        Me.tabDia.Rows.DefaultSize = 18
        Me.tabDia.Rows.Fixed = 3
        Me.tabDia.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabDia.Size = New System.Drawing.Size(78, 63)
        Me.tabDia.StyleInfo = resources.GetString("tabDia.StyleInfo")
        Me.tabDia.TabIndex = 209
        Me.tabDia.Visible = False
        '
        'chkSpAnm
        '
        Me.chkSpAnm.AutoSize = True
        Me.chkSpAnm.Checked = True
        Me.chkSpAnm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpAnm.Location = New System.Drawing.Point(574, 29)
        Me.chkSpAnm.Name = "chkSpAnm"
        Me.chkSpAnm.Size = New System.Drawing.Size(222, 19)
        Me.chkSpAnm.TabIndex = 228
        Me.chkSpAnm.Text = "Spalte &Anmerkung für Druck ein/aus"
        Me.chkSpAnm.UseVisualStyleBackColor = True
        '
        'chkSpGew
        '
        Me.chkSpGew.AutoSize = True
        Me.chkSpGew.Checked = True
        Me.chkSpGew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpGew.Location = New System.Drawing.Point(574, 7)
        Me.chkSpGew.Name = "chkSpGew"
        Me.chkSpGew.Size = New System.Drawing.Size(203, 19)
        Me.chkSpGew.TabIndex = 227
        Me.chkSpGew.Text = "Spalte &Gewicht für Druck ein/aus"
        Me.chkSpGew.UseVisualStyleBackColor = True
        '
        'btnDiagrAuswBl
        '
        Me.btnDiagrAuswBl.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnDiagrAuswBl.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDiagrAuswBl.Enabled = False
        Me.btnDiagrAuswBl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDiagrAuswBl.Location = New System.Drawing.Point(406, 27)
        Me.btnDiagrAuswBl.Name = "btnDiagrAuswBl"
        Me.btnDiagrAuswBl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDiagrAuswBl.Size = New System.Drawing.Size(162, 23)
        Me.btnDiagrAuswBl.TabIndex = 226
        Me.btnDiagrAuswBl.Text = "Diagramm nur &Auswahl"
        Me.btnDiagrAuswBl.UseVisualStyleBackColor = False
        '
        'btnBlutdAlle
        '
        Me.btnBlutdAlle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnBlutdAlle.Enabled = False
        Me.btnBlutdAlle.Location = New System.Drawing.Point(154, 3)
        Me.btnBlutdAlle.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBlutdAlle.Name = "btnBlutdAlle"
        Me.btnBlutdAlle.Size = New System.Drawing.Size(139, 23)
        Me.btnBlutdAlle.TabIndex = 225
        Me.btnBlutdAlle.Text = "Alle anzeigen"
        Me.btnBlutdAlle.UseVisualStyleBackColor = False
        '
        'btnBlAuswZei
        '
        Me.btnBlAuswZei.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnBlAuswZei.Enabled = False
        Me.btnBlAuswZei.Location = New System.Drawing.Point(154, 26)
        Me.btnBlAuswZei.Name = "btnBlAuswZei"
        Me.btnBlAuswZei.Size = New System.Drawing.Size(139, 23)
        Me.btnBlAuswZei.TabIndex = 224
        Me.btnBlAuswZei.Text = "Auswahl Zeilen"
        Me.btnBlAuswZei.UseVisualStyleBackColor = False
        '
        'btnPrintAuswBl
        '
        Me.btnPrintAuswBl.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnPrintAuswBl.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPrintAuswBl.Enabled = False
        Me.btnPrintAuswBl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrintAuswBl.Location = New System.Drawing.Point(406, 4)
        Me.btnPrintAuswBl.Name = "btnPrintAuswBl"
        Me.btnPrintAuswBl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPrintAuswBl.Size = New System.Drawing.Size(162, 23)
        Me.btnPrintAuswBl.TabIndex = 223
        Me.btnPrintAuswBl.Text = "Drucken nur &Auswahl"
        Me.btnPrintAuswBl.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(816, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(46, 46)
        Me.btnClose.TabIndex = 187
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkEditTab
        '
        Me.chkEditTab.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkEditTab.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.chkEditTab.Location = New System.Drawing.Point(296, 4)
        Me.chkEditTab.Name = "chkEditTab"
        Me.chkEditTab.Size = New System.Drawing.Size(104, 46)
        Me.chkEditTab.TabIndex = 186
        Me.chkEditTab.Text = "Tabelle editieren"
        Me.chkEditTab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEditTab.UseVisualStyleBackColor = False
        '
        'btnDelZeile
        '
        Me.btnDelZeile.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnDelZeile.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDelZeile.Enabled = False
        Me.btnDelZeile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDelZeile.Location = New System.Drawing.Point(2, 27)
        Me.btnDelZeile.Name = "btnDelZeile"
        Me.btnDelZeile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelZeile.Size = New System.Drawing.Size(149, 23)
        Me.btnDelZeile.TabIndex = 185
        Me.btnDelZeile.Text = "Auswahl &löschen"
        Me.btnDelZeile.UseVisualStyleBackColor = False
        '
        'btnSelected
        '
        Me.btnSelected.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnSelected.Enabled = False
        Me.btnSelected.Location = New System.Drawing.Point(2, 3)
        Me.btnSelected.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelected.Name = "btnSelected"
        Me.btnSelected.Size = New System.Drawing.Size(149, 23)
        Me.btnSelected.TabIndex = 183
        Me.btnSelected.Text = "Nur Auswahl anzeigen"
        Me.btnSelected.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(565, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(178, 24)
        Me.Label16.TabIndex = 182
        Me.Label16.Text = "Durchschnitt"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(565, 120)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(178, 24)
        Me.Label14.TabIndex = 182
        Me.Label14.Text = "Min"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(565, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(178, 24)
        Me.Label10.TabIndex = 181
        Me.Label10.Text = "Anzahl"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(168, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(154, 24)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Auswahl &Tageszeit"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPuls
        '
        Me.txtPuls.BackColor = System.Drawing.SystemColors.Window
        Me.txtPuls.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPuls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPuls.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPuls.Location = New System.Drawing.Point(328, 75)
        Me.txtPuls.MaxLength = 0
        Me.txtPuls.Name = "txtPuls"
        Me.txtPuls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPuls.Size = New System.Drawing.Size(141, 21)
        Me.txtPuls.TabIndex = 8
        Me.txtPuls.Text = "0"
        Me.txtPuls.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUntWert
        '
        Me.txtUntWert.BackColor = System.Drawing.SystemColors.Window
        Me.txtUntWert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUntWert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUntWert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUntWert.Location = New System.Drawing.Point(328, 51)
        Me.txtUntWert.MaxLength = 0
        Me.txtUntWert.Name = "txtUntWert"
        Me.txtUntWert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUntWert.Size = New System.Drawing.Size(141, 21)
        Me.txtUntWert.TabIndex = 6
        Me.txtUntWert.Text = "0"
        Me.txtUntWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.Label8.Size = New System.Drawing.Size(154, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "&Puls"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObWert
        '
        Me.txtObWert.BackColor = System.Drawing.SystemColors.Window
        Me.txtObWert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtObWert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObWert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtObWert.Location = New System.Drawing.Point(328, 27)
        Me.txtObWert.MaxLength = 0
        Me.txtObWert.Name = "txtObWert"
        Me.txtObWert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtObWert.Size = New System.Drawing.Size(141, 21)
        Me.txtObWert.TabIndex = 4
        Me.txtObWert.Text = "0"
        Me.txtObWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.Label6.Size = New System.Drawing.Size(154, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "&Unterer Wert"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DatumMessung
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.DatumMessung, 2)
        Me.DatumMessung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatumMessung.Location = New System.Drawing.Point(328, 3)
        Me.DatumMessung.Name = "DatumMessung"
        Me.DatumMessung.Size = New System.Drawing.Size(231, 21)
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
        Me.Label4.Size = New System.Drawing.Size(154, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "&Oberer Wert"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabBlutdruck
        '
        Me.tabBlutdruck.AllowDelete = True
        Me.tabBlutdruck.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabBlutdruck.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabBlutdruck.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabBlutdruck.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabBlutdruck.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabBlutdruck.ColumnInfo = resources.GetString("tabBlutdruck.ColumnInfo")
        Me.TableLayoutPanel2.SetColumnSpan(Me.tabBlutdruck, 6)
        Me.tabBlutdruck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabBlutdruck.ExtendLastCol = True
        Me.tabBlutdruck.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabBlutdruck.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabBlutdruck.Location = New System.Drawing.Point(3, 219)
        Me.tabBlutdruck.Name = "tabBlutdruck"
        Me.tabBlutdruck.Rows.Count = 10
        Me.tabBlutdruck.Rows.DefaultSize = 18
        Me.tabBlutdruck.Rows.Fixed = 3
        Me.tabBlutdruck.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabBlutdruck.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.WhenEditing
        Me.tabBlutdruck.ShowSort = False
        Me.tabBlutdruck.Size = New System.Drawing.Size(864, 263)
        Me.tabBlutdruck.StyleInfo = resources.GetString("tabBlutdruck.StyleInfo")
        Me.tabBlutdruck.TabIndex = 208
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
        Me.Label3.Size = New System.Drawing.Size(154, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "&Datum"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBlutdrWerte
        '
        Me.btnBlutdrWerte.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnBlutdrWerte, 2)
        Me.btnBlutdrWerte.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnBlutdrWerte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBlutdrWerte.Enabled = False
        Me.btnBlutdrWerte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBlutdrWerte.Location = New System.Drawing.Point(328, 192)
        Me.btnBlutdrWerte.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnBlutdrWerte.Name = "btnBlutdrWerte"
        Me.btnBlutdrWerte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnBlutdrWerte.Size = New System.Drawing.Size(231, 24)
        Me.btnBlutdrWerte.TabIndex = 15
        Me.btnBlutdrWerte.Text = "&Eingaben übernehmen"
        Me.btnBlutdrWerte.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(168, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(154, 24)
        Me.Label9.TabIndex = 13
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
        Me.txtAnmerkung.Location = New System.Drawing.Point(328, 147)
        Me.txtAnmerkung.MaxLength = 150
        Me.txtAnmerkung.Name = "txtAnmerkung"
        Me.txtAnmerkung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnmerkung.Size = New System.Drawing.Size(231, 21)
        Me.txtAnmerkung.TabIndex = 14
        '
        'cboMoMiAb
        '
        Me.cboMoMiAb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMoMiAb.FormattingEnabled = True
        Me.cboMoMiAb.Items.AddRange(New Object() {"Morgens", "Mittags", "Abends"})
        Me.cboMoMiAb.Location = New System.Drawing.Point(328, 123)
        Me.cboMoMiAb.Name = "cboMoMiAb"
        Me.cboMoMiAb.Size = New System.Drawing.Size(141, 23)
        Me.cboMoMiAb.TabIndex = 12
        Me.cboMoMiAb.Text = "Morgens"
        '
        'txtCount
        '
        Me.txtCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCount.Location = New System.Drawing.Point(749, 99)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(118, 21)
        Me.txtCount.TabIndex = 210
        '
        'txtMin
        '
        Me.txtMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMin.Location = New System.Drawing.Point(749, 123)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(118, 21)
        Me.txtMin.TabIndex = 210
        '
        'txtMax
        '
        Me.txtMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMax.Location = New System.Drawing.Point(749, 147)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(118, 21)
        Me.txtMax.TabIndex = 210
        '
        'txtDurchschnitt
        '
        Me.txtDurchschnitt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDurchschnitt.Location = New System.Drawing.Point(749, 171)
        Me.txtDurchschnitt.Name = "txtDurchschnitt"
        Me.txtDurchschnitt.Size = New System.Drawing.Size(118, 21)
        Me.txtDurchschnitt.TabIndex = 209
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(565, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(178, 24)
        Me.Label15.TabIndex = 182
        Me.Label15.Text = "Max"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.cboMonat.Text = "Filter Monat (akt. Jahr)"
        '
        'btnFilter
        '
        Me.btnFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFilter.Location = New System.Drawing.Point(0, 144)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(165, 24)
        Me.btnFilter.TabIndex = 186
        Me.btnFilter.Text = "Filter Monat + Tageszeit"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReset.Enabled = False
        Me.btnReset.Location = New System.Drawing.Point(0, 168)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(165, 24)
        Me.btnReset.TabIndex = 176
        Me.btnReset.Text = "Filter Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'optPuls
        '
        Me.optPuls.AutoSize = True
        Me.optPuls.Location = New System.Drawing.Point(749, 75)
        Me.optPuls.Name = "optPuls"
        Me.optPuls.Size = New System.Drawing.Size(49, 18)
        Me.optPuls.TabIndex = 213
        Me.optPuls.Text = "Puls"
        Me.optPuls.UseVisualStyleBackColor = True
        '
        'optUntWert
        '
        Me.optUntWert.AutoSize = True
    End Sub

End Class
