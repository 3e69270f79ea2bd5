<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGewicht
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGewicht))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tabGewicht = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chkDruckAnm = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.chkLines = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cboMonat = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboFilterAnm = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnNewdaten = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tabDia = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtGewicht = New System.Windows.Forms.TextBox()
        Me.txtAnmerkung = New System.Windows.Forms.TextBox()
        Me.DatumMessung = New System.Windows.Forms.DateTimePicker()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cboFilterJahr = New System.Windows.Forms.ComboBox()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAuswZeile = New System.Windows.Forms.Button()
        Me.btnDelTermin = New System.Windows.Forms.CheckBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.tabGewicht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tabDia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(835, 616)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(46, 45)
        Me.btnClose.TabIndex = 188
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tabGewicht
        '
        Me.tabGewicht.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabGewicht.BackColor = System.Drawing.Color.White
        Me.tabGewicht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabGewicht.ColumnInfo = resources.GetString("tabGewicht.ColumnInfo")
        Me.tabGewicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGewicht.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Manual
        Me.tabGewicht.ExtendLastCol = True
        Me.tabGewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGewicht.Location = New System.Drawing.Point(0, 0)
        Me.tabGewicht.Name = "tabGewicht"
        Me.tabGewicht.Rows.Count = 1
        Me.tabGewicht.Rows.DefaultSize = 19
        Me.tabGewicht.Size = New System.Drawing.Size(690, 439)
        Me.tabGewicht.StyleInfo = resources.GetString("tabGewicht.StyleInfo")
        Me.tabGewicht.TabIndex = 97
        '
        'chkDruckAnm
        '
        Me.chkDruckAnm.AutoSize = True
        Me.chkDruckAnm.Checked = True
        Me.chkDruckAnm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDruckAnm.Location = New System.Drawing.Point(217, 15)
        Me.chkDruckAnm.Name = "chkDruckAnm"
        Me.chkDruckAnm.Size = New System.Drawing.Size(155, 17)
        Me.chkDruckAnm.TabIndex = 172
        Me.chkDruckAnm.Text = "Spalte Anmerkung drucken"
        Me.chkDruckAnm.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chkDruckAnm)
        Me.Panel4.Controls.Add(Me.btnPrint)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 616)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(690, 45)
        Me.Panel4.TabIndex = 189
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(3, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(208, 39)
        Me.btnPrint.TabIndex = 168
        Me.btnPrint.Text = "Liste Drucken"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'chkLines
        '
        Me.chkLines.AutoSize = True
        Me.chkLines.Checked = True
        Me.chkLines.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLines.Location = New System.Drawing.Point(13, 292)
        Me.chkLines.Name = "chkLines"
        Me.chkLines.Size = New System.Drawing.Size(99, 17)
        Me.chkLines.TabIndex = 169
        Me.chkLines.Text = "Linien ein / aus"
        Me.chkLines.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.tabGewicht)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 171)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(690, 439)
        Me.Panel5.TabIndex = 104
        '
        'cboMonat
        '
        Me.cboMonat.FormattingEnabled = True
        Me.cboMonat.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.cboMonat.Location = New System.Drawing.Point(13, 83)
        Me.cboMonat.Name = "cboMonat"
        Me.cboMonat.Size = New System.Drawing.Size(160, 21)
        Me.cboMonat.TabIndex = 176
        Me.cboMonat.Text = "Filter Monat"
        Me.ToolTip1.SetToolTip(Me.cboMonat, "Filter Monat für aktuelles Jahr")
        '
        'cboFilterAnm
        '
        Me.cboFilterAnm.FormattingEnabled = True
        Me.cboFilterAnm.Location = New System.Drawing.Point(13, 110)
        Me.cboFilterAnm.Name = "cboFilterAnm"
        Me.cboFilterAnm.Size = New System.Drawing.Size(165, 21)
        Me.cboFilterAnm.Sorted = True
        Me.cboFilterAnm.TabIndex = 177
        Me.cboFilterAnm.Text = "Filter Anmerkung"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "&Datum"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "&Anmerkung"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(7, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "&Eingabe Gewicht"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNewdaten
        '
        Me.btnNewdaten.Enabled = False
        Me.btnNewdaten.Location = New System.Drawing.Point(113, 122)
        Me.btnNewdaten.Name = "btnNewdaten"
        Me.btnNewdaten.Size = New System.Drawing.Size(173, 33)
        Me.btnNewdaten.TabIndex = 114
        Me.btnNewdaten.Text = "Daten übernehmen"
        Me.btnNewdaten.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tabDia)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(696, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 168)
        Me.Panel1.TabIndex = 100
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
        Me.tabDia.Location = New System.Drawing.Point(55, 53)
        Me.tabDia.Name = "tabDia"
        Me.tabDia.Rows.Count = 3
        Me.tabDia.Rows.DefaultSize = 18
        Me.tabDia.Rows.Fixed = 3
        Me.tabDia.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabDia.Size = New System.Drawing.Size(78, 63)
        Me.tabDia.StyleInfo = resources.GetString("tabDia.StyleInfo")
        Me.tabDia.TabIndex = 222
        Me.tabDia.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button1.Location = New System.Drawing.Point(11, 113)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(165, 42)
        Me.Button1.TabIndex = 221
        Me.Button1.Text = "Daten Gewicht aus Tabelle Blutdruck importien"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.Enabled = False
        Me.btnReset.Location = New System.Drawing.Point(13, 134)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(165, 24)
        Me.btnReset.TabIndex = 178
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 188.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 168.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 664)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtGewicht)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.btnNewdaten)
        Me.Panel2.Controls.Add(Me.txtAnmerkung)
        Me.Panel2.Controls.Add(Me.DatumMessung)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(696, 168)
        Me.Panel2.TabIndex = 101
        '
        'txtGewicht
        '
        Me.txtGewicht.BackColor = System.Drawing.SystemColors.Window
        Me.txtGewicht.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGewicht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGewicht.Location = New System.Drawing.Point(113, 44)
        Me.txtGewicht.MaxLength = 0
        Me.txtGewicht.Name = "txtGewicht"
        Me.txtGewicht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGewicht.Size = New System.Drawing.Size(104, 20)
        Me.txtGewicht.TabIndex = 111
        Me.txtGewicht.Text = "0"
        Me.txtGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAnmerkung
        '
        Me.txtAnmerkung.BackColor = System.Drawing.SystemColors.Window
        Me.txtAnmerkung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAnmerkung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAnmerkung.Location = New System.Drawing.Point(113, 84)
        Me.txtAnmerkung.MaxLength = 100
        Me.txtAnmerkung.Name = "txtAnmerkung"
        Me.txtAnmerkung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnmerkung.Size = New System.Drawing.Size(410, 20)
        Me.txtAnmerkung.TabIndex = 113
        Me.txtAnmerkung.Text = " "
        '
        'DatumMessung
        '
        Me.DatumMessung.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatumMessung.Location = New System.Drawing.Point(113, 12)
        Me.DatumMessung.Name = "DatumMessung"
        Me.DatumMessung.Size = New System.Drawing.Size(291, 22)
        Me.DatumMessung.TabIndex = 109
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.cboFilterJahr)
        Me.Panel3.Controls.Add(Me.chkLines)
        Me.Panel3.Controls.Add(Me.btnEdit)
        Me.Panel3.Controls.Add(Me.btnAuswZeile)
        Me.Panel3.Controls.Add(Me.btnDelTermin)
        Me.Panel3.Controls.Add(Me.btnReset)
        Me.Panel3.Controls.Add(Me.cboFilterAnm)
        Me.Panel3.Controls.Add(Me.cboMonat)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(699, 171)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(182, 439)
        Me.Panel3.TabIndex = 102
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(13, 391)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(160, 28)
        Me.Button3.TabIndex = 225
        Me.Button3.Text = "Diagramm nur Auswahl"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(13, 357)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 28)
        Me.Button2.TabIndex = 224
        Me.Button2.Text = "Diagramm alle"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cboFilterJahr
        '
        Me.cboFilterJahr.FormattingEnabled = True
        Me.cboFilterJahr.Items.AddRange(New Object() {"Alle / Jahr", "Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.cboFilterJahr.Location = New System.Drawing.Point(13, 56)
        Me.cboFilterJahr.Name = "cboFilterJahr"
        Me.cboFilterJahr.Size = New System.Drawing.Size(160, 21)
        Me.cboFilterJahr.TabIndex = 223
        Me.cboFilterJahr.Text = "Filter Jahr"
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnEdit.Location = New System.Drawing.Point(13, 186)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(165, 23)
        Me.btnEdit.TabIndex = 220
        Me.btnEdit.Text = "Tabelle editieren"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnAuswZeile
        '
        Me.btnAuswZeile.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAuswZeile.Enabled = False
        Me.btnAuswZeile.Location = New System.Drawing.Point(13, 213)
        Me.btnAuswZeile.Name = "btnAuswZeile"
        Me.btnAuswZeile.Size = New System.Drawing.Size(165, 23)
        Me.btnAuswZeile.TabIndex = 219
        Me.btnAuswZeile.Text = "Auswahl Zeile"
        Me.btnAuswZeile.UseVisualStyleBackColor = False
        '
        'btnDelTermin
        '
        Me.btnDelTermin.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnDelTermin.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDelTermin.Enabled = False
        Me.btnDelTermin.Location = New System.Drawing.Point(13, 240)
        Me.btnDelTermin.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDelTermin.Name = "btnDelTermin"
        Me.btnDelTermin.Size = New System.Drawing.Size(165, 23)
        Me.btnDelTermin.TabIndex = 189
        Me.btnDelTermin.Text = "Auswahl Zeilen löschen"
        Me.btnDelTermin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelTermin.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmGewicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 664)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmGewicht"
        Me.Text = "Erfassung Gewicht"
        CType(Me.tabGewicht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tabDia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tabGewicht As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkDruckAnm As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkLines As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cboMonat As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilterAnm As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnNewdaten As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents txtAnmerkung As System.Windows.Forms.TextBox
    Friend WithEvents DatumMessung As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboFilterJahr As System.Windows.Forms.ComboBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAuswZeile As System.Windows.Forms.Button
    Friend WithEvents btnDelTermin As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents txtGewicht As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tabDia As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
