Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZuz))
        '
        'txtEink1
        '
        Me.txtEink1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label11, 4)
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(123, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(738, 23)
        Me.Label11.TabIndex = 227
        Me.Label11.Text = "Eingabe alle Personen des Haushalts und wenn vorhanden zugehöriges Bruttogehalt."
        '
        'lblBrutto
        '
        Me.lblBrutto.AutoSize = True
        Me.lblBrutto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBrutto.Location = New System.Drawing.Point(739, 161)
        Me.lblBrutto.Name = "lblBrutto"
        Me.lblBrutto.Size = New System.Drawing.Size(122, 30)
        Me.lblBrutto.TabIndex = 231
        Me.lblBrutto.Text = "0"
        Me.lblBrutto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEhepartner
        '
        Me.btnEhepartner.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel5.SetColumnSpan(Me.btnEhepartner, 2)
        Me.btnEhepartner.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEhepartner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEhepartner.Location = New System.Drawing.Point(120, 161)
        Me.btnEhepartner.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEhepartner.Name = "btnEhepartner"
        Me.btnEhepartner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEhepartner.Size = New System.Drawing.Size(225, 30)
        Me.btnEhepartner.TabIndex = 228
        Me.btnEhepartner.Text = "Ehepartner hinzufügen"
        Me.btnEhepartner.UseVisualStyleBackColor = False
        '
        'btnMitglieder
        '
        Me.btnMitglieder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMitglieder.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnMitglieder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMitglieder.Enabled = False
        Me.btnMitglieder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMitglieder.Location = New System.Drawing.Point(348, 224)
        Me.btnMitglieder.Name = "btnMitglieder"
        Me.btnMitglieder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnMitglieder.Size = New System.Drawing.Size(385, 29)
        Me.btnMitglieder.TabIndex = 55
        Me.btnMitglieder.Text = "&Änderungen übernehmen"
        Me.btnMitglieder.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.lblStatus, 2)
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus.Location = New System.Drawing.Point(123, 69)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(219, 23)
        Me.lblStatus.TabIndex = 233
        Me.lblStatus.Text = "Mitglied"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDelPerson
        '
        Me.btnDelPerson.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnDelPerson.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel5.SetColumnSpan(Me.btnDelPerson, 2)
        Me.btnDelPerson.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelPerson.Enabled = False
        Me.btnDelPerson.Location = New System.Drawing.Point(121, 222)
        Me.btnDelPerson.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDelPerson.Name = "btnDelPerson"
        Me.btnDelPerson.Size = New System.Drawing.Size(223, 33)
        Me.btnDelPerson.TabIndex = 188
        Me.btnDelPerson.Text = "Zeile (Person) löschen"
        Me.btnDelPerson.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelPerson.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(3, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 29)
        Me.Button2.TabIndex = 234
        Me.Button2.Text = "Tabelle editieren"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cboMitglName
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.cboMitglName, 2)
        Me.cboMitglName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMitglName.FormattingEnabled = True
        Me.cboMitglName.Location = New System.Drawing.Point(123, 49)
        Me.cboMitglName.Name = "cboMitglName"
        Me.cboMitglName.Size = New System.Drawing.Size(219, 23)
        Me.cboMitglName.TabIndex = 235
        Me.cboMitglName.Visible = False
        '
        'txtAuswMitgl
        '
        Me.txtAuswMitgl.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtAuswMitgl, 2)
        Me.txtAuswMitgl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAuswMitgl.Location = New System.Drawing.Point(123, 23)
        Me.txtAuswMitgl.Name = "txtAuswMitgl"
        Me.txtAuswMitgl.Size = New System.Drawing.Size(219, 23)
        Me.txtAuswMitgl.TabIndex = 236
        Me.txtAuswMitgl.Text = "Auswahl Name Mitglied:"
        Me.txtAuswMitgl.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'regLabor
        '
        Me.regLabor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.regLabor.Controls.Add(Me.TableLayoutPanel4)
        Me.regLabor.ImageIndex = 2
        Me.regLabor.Location = New System.Drawing.Point(4, 30)
        Me.regLabor.Name = "regLabor"
        Me.regLabor.Padding = New System.Windows.Forms.Padding(3)
        Me.regLabor.Size = New System.Drawing.Size(870, 561)
        Me.regLabor.TabIndex = 1
        Me.regLabor.Text = "Antrag auf Erstattung"
        Me.regLabor.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 175.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tabDrucken, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 137.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(864, 555)
        Me.TableLayoutPanel4.TabIndex = 210
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(689, 501)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(175, 54)
        Me.Panel3.TabIndex = 208
        '
        'tabDrucken
        '
        Me.tabDrucken.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabDrucken.ColumnInfo = resources.GetString("tabDrucken.ColumnInfo")
        Me.tabDrucken.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDrucken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDrucken.Location = New System.Drawing.Point(3, 140)
        Me.tabDrucken.Name = "tabDrucken"
        Me.tabDrucken.Rows.Count = 30
        Me.tabDrucken.Rows.DefaultSize = 18
        Me.tabDrucken.Rows.Fixed = 0
        Me.TableLayoutPanel4.SetRowSpan(Me.tabDrucken, 2)
        Me.tabDrucken.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tabDrucken.Size = New System.Drawing.Size(683, 412)
        Me.tabDrucken.StyleInfo = resources.GetString("tabDrucken.StyleInfo")
        Me.tabDrucken.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkAuswDrucker)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.ListBox2)
        Me.Panel2.Controls.Add(Me.chkFontSize)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.btnDruckAntrag)
        Me.Panel2.Controls.Add(Me.btnAntrag)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(692, 140)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(169, 358)
        Me.Panel2.TabIndex = 210
        '
        'chkAuswDrucker
        '
        Me.chkAuswDrucker.AutoSize = True
        Me.chkAuswDrucker.Location = New System.Drawing.Point(13, 276)
        Me.chkAuswDrucker.Name = "chkAuswDrucker"
        Me.chkAuswDrucker.Size = New System.Drawing.Size(125, 19)
        Me.chkAuswDrucker.TabIndex = 228
        Me.chkAuswDrucker.Text = "Drucker - Auswahl"
        Me.chkAuswDrucker.UseVisualStyleBackColor = True
        Me.chkAuswDrucker.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(82, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 15)
        Me.Label10.TabIndex = 227
        Me.Label10.Text = "Schrift-Typ"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 15
        Me.ListBox2.Items.AddRange(New Object() {"Arial", "Tahoma", "Verdana"})
        Me.ListBox2.Location = New System.Drawing.Point(14, 128)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(62, 49)
        Me.ListBox2.TabIndex = 226
        '
        'chkFontSize
        '
        Me.chkFontSize.FormattingEnabled = True
        Me.chkFontSize.ItemHeight = 15
        Me.chkFontSize.Items.AddRange(New Object() {"8", "9", "10", "11"})
        Me.chkFontSize.Location = New System.Drawing.Point(13, 196)
        Me.chkFontSize.Name = "chkFontSize"
        Me.chkFontSize.Size = New System.Drawing.Size(62, 64)
        Me.chkFontSize.TabIndex = 225
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(81, 196)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(79, 15)
        Me.Label49.TabIndex = 224
        Me.Label49.Text = "Schrift-Größe"
        '
        'btnDruckAntrag
        '
        Me.btnDruckAntrag.Location = New System.Drawing.Point(13, 56)
        Me.btnDruckAntrag.Name = "btnDruckAntrag"
        Me.btnDruckAntrag.Size = New System.Drawing.Size(144, 37)
        Me.btnDruckAntrag.TabIndex = 223
        Me.btnDruckAntrag.Text = "Antrag &Drucken"
        Me.btnDruckAntrag.UseVisualStyleBackColor = True
        '
        'btnAntrag
        '
        Me.btnAntrag.Location = New System.Drawing.Point(13, 13)
        Me.btnAntrag.Name = "btnAntrag"
        Me.btnAntrag.Size = New System.Drawing.Size(144, 37)
        Me.btnAntrag.TabIndex = 209
        Me.btnAntrag.Text = "&Antrag erstellen"
        Me.btnAntrag.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnSaveBank)
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.txtBankOrt)
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Controls.Add(Me.txtBic)
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.txtKkStr)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.txtKkOrt)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.txtKrankenkasse)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.txtIban)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtBankname)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(689, 137)
        Me.Panel4.TabIndex = 211
        '
        'btnSaveBank
        '
        Me.btnSaveBank.Enabled = False
        Me.btnSaveBank.Location = New System.Drawing.Point(452, 107)
        Me.btnSaveBank.Name = "btnSaveBank"
        Me.btnSaveBank.Size = New System.Drawing.Size(234, 27)
        Me.btnSaveBank.TabIndex = 53
        Me.btnSaveBank.Text = "Speichern"
        Me.btnSaveBank.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(122, 107)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(169, 27)
        Me.btnSave.TabIndex = 52
        Me.btnSave.Text = "Speichern"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(316, 80)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(130, 18)
        Me.Label46.TabIndex = 50
        Me.Label46.Text = "PLZ / Ort:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankOrt
        '
        Me.txtBankOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankOrt.Location = New System.Drawing.Point(452, 80)
        Me.txtBankOrt.Name = "txtBankOrt"
        Me.txtBankOrt.Size = New System.Drawing.Size(234, 21)
        Me.txtBankOrt.TabIndex = 51
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(345, 53)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(101, 23)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "BIC:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBic
        '
        Me.txtBic.BackColor = System.Drawing.SystemColors.Window
        Me.txtBic.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBic.Location = New System.Drawing.Point(452, 55)
        Me.txtBic.MaxLength = 0
        Me.txtBic.Name = "txtBic"
        Me.txtBic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBic.Size = New System.Drawing.Size(234, 21)
        Me.txtBic.TabIndex = 48
        Me.txtBic.Text = " "
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(14, 26)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(102, 23)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "Strasse Nr.:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKkStr
        '
        Me.txtKkStr.BackColor = System.Drawing.SystemColors.Window
        Me.txtKkStr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKkStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKkStr.Location = New System.Drawing.Point(122, 28)
        Me.txtKkStr.MaxLength = 0
        Me.txtKkStr.Name = "txtKkStr"
        Me.txtKkStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKkStr.Size = New System.Drawing.Size(169, 21)
        Me.txtKkStr.TabIndex = 46
        Me.txtKkStr.Text = " "
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(14, 51)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(102, 23)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "PLZ / Ort:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKkOrt
        '
        Me.txtKkOrt.BackColor = System.Drawing.SystemColors.Window
        Me.txtKkOrt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKkOrt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKkOrt.Location = New System.Drawing.Point(122, 53)
        Me.txtKkOrt.MaxLength = 0
        Me.txtKkOrt.Name = "txtKkOrt"
        Me.txtKkOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKkOrt.Size = New System.Drawing.Size(169, 21)
        Me.txtKkOrt.TabIndex = 44
        Me.txtKkOrt.Text = " "
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(12, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(105, 23)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Krankenkasse:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKrankenkasse
        '
        Me.txtKrankenkasse.BackColor = System.Drawing.SystemColors.Window
        Me.txtKrankenkasse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKrankenkasse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKrankenkasse.Location = New System.Drawing.Point(122, 4)
        Me.txtKrankenkasse.MaxLength = 0
        Me.txtKrankenkasse.Name = "txtKrankenkasse"
        Me.txtKrankenkasse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKrankenkasse.Size = New System.Drawing.Size(169, 21)
        Me.txtKrankenkasse.TabIndex = 42
        Me.txtKrankenkasse.Text = " "
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(345, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(101, 23)
        Me.Label48.TabIndex = 41
        Me.Label48.Text = "IBAN:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIban
        '
        Me.txtIban.BackColor = System.Drawing.SystemColors.Window
        Me.txtIban.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIban.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIban.Location = New System.Drawing.Point(452, 30)
        Me.txtIban.MaxLength = 0
        Me.txtIban.Name = "txtIban"
        Me.txtIban.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIban.Size = New System.Drawing.Size(234, 21)
        Me.txtIban.TabIndex = 40
        Me.txtIban.Text = " "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(345, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(101, 23)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Bank:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankname
        '
        Me.txtBankname.BackColor = System.Drawing.SystemColors.Window
        Me.txtBankname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBankname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBankname.Location = New System.Drawing.Point(452, 5)
        Me.txtBankname.MaxLength = 0
        Me.txtBankname.Name = "txtBankname"
        Me.txtBankname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBankname.Size = New System.Drawing.Size(234, 21)
        Me.txtBankname.TabIndex = 38
        Me.txtBankname.Text = " "
        '
        'regOpt
        '
        Me.regOpt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.regOpt.Controls.Add(Me.TableLayoutPanel3)
        Me.regOpt.ImageIndex = 3
        Me.regOpt.Location = New System.Drawing.Point(4, 30)
        Me.regOpt.Name = "regOpt"
        Me.regOpt.Size = New System.Drawing.Size(870, 561)
        Me.regOpt.TabIndex = 2
        Me.regOpt.Text = "OPTIONEN"
        Me.regOpt.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 154.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 154.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.56228!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.25979!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel12, 3, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label51, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAltTabZuz, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TabOpt, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSaveOpt, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAltTabPers, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label47, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel19, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.pnlLinien, 2, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label52, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label53, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFont, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label50, 3, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(870, 561)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Beige
        Me.Panel12.Controls.Add(Me.chkSpAnm)
        Me.Panel12.Controls.Add(Me.chkSpRezept)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(451, 183)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(177, 325)
        Me.Panel12.TabIndex = 223
        '
        'chkSpAnm
        '
        Me.chkSpAnm.AutoSize = True
        Me.chkSpAnm.Checked = True
        Me.chkSpAnm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpAnm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSpAnm.Location = New System.Drawing.Point(9, 43)
        Me.chkSpAnm.Name = "chkSpAnm"
        Me.chkSpAnm.Size = New System.Drawing.Size(137, 20)
        Me.chkSpAnm.TabIndex = 13
        Me.chkSpAnm.Text = "Spalte Anmerkung"
        Me.chkSpAnm.UseVisualStyleBackColor = True
        '
        'chkSpRezept
        '
        Me.chkSpRezept.AutoSize = True
        Me.chkSpRezept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSpRezept.Location = New System.Drawing.Point(9, 20)
        Me.chkSpRezept.Name = "chkSpRezept"
        Me.chkSpRezept.Size = New System.Drawing.Size(112, 20)
        Me.chkSpRezept.TabIndex = 12
        Me.chkSpRezept.Text = "Spalte Rezept"
        Me.chkSpRezept.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(451, 150)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(177, 30)
        Me.Label51.TabIndex = 229
        Me.Label51.Text = "Auswahl Spalten"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAltTabZuz
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnAltTabZuz, 2)
        Me.btnAltTabZuz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAltTabZuz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAltTabZuz.Location = New System.Drawing.Point(0, 90)
        Me.btnAltTabZuz.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAltTabZuz.Name = "btnAltTabZuz"
        Me.btnAltTabZuz.Size = New System.Drawing.Size(308, 30)
        Me.btnAltTabZuz.TabIndex = 1
        Me.btnAltTabZuz.Text = "Alternative Farbe Tabelle Zuzahlung"
        Me.btnAltTabZuz.UseVisualStyleBackColor = True
        '
        'TabOpt
        '
        Me.TabOpt.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.TabOpt.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.TabOpt.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.TabOpt.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.TabOpt.ColumnInfo = resources.GetString("TabOpt.ColumnInfo")
        Me.TableLayoutPanel3.SetColumnSpan(Me.TabOpt, 2)
        Me.TabOpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabOpt.Enabled = False
        Me.TabOpt.ExtendLastCol = True
        Me.TabOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabOpt.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.TabOpt.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.TabOpt.Location = New System.Drawing.Point(3, 183)
        Me.TabOpt.Name = "TabOpt"
        Me.TabOpt.Rows.Count = 33
        Me.TabOpt.Rows.DefaultSize = 18
        Me.TabOpt.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TabOpt.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.TabOpt.Size = New System.Drawing.Size(302, 325)
        Me.TabOpt.StyleInfo = resources.GetString("TabOpt.StyleInfo")
        Me.TabOpt.TabIndex = 209
        '
        'btnSaveOpt
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnSaveOpt, 2)
        Me.btnSaveOpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveOpt.Enabled = False
        Me.btnSaveOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveOpt.Location = New System.Drawing.Point(0, 150)
        Me.btnSaveOpt.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSaveOpt.Name = "btnSaveOpt"
        Me.btnSaveOpt.Size = New System.Drawing.Size(308, 30)
        Me.btnSaveOpt.TabIndex = 152
        Me.btnSaveOpt.Text = "Einstellungen übernehmen"
        Me.btnSaveOpt.UseVisualStyleBackColor = True
        '
        'btnAltTabPers
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnAltTabPers, 2)
        Me.btnAltTabPers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAltTabPers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAltTabPers.Location = New System.Drawing.Point(0, 120)
        Me.btnAltTabPers.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAltTabPers.Name = "btnAltTabPers"
        Me.btnAltTabPers.Size = New System.Drawing.Size(308, 30)
        Me.btnAltTabPers.TabIndex = 155
        Me.btnAltTabPers.Text = "Alternative Farbe Tabelle Personen"
        Me.btnAltTabPers.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.Panel5, 6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 514)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(864, 44)
        Me.Panel5.TabIndex = 210
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Beige
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label47, 3)
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Location = New System.Drawing.Point(3, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(442, 30)
        Me.Label47.TabIndex = 211
        Me.Label47.Text = "Einstellungen Tabellen"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Beige
        Me.Panel19.Controls.Add(Me.optBorderFlach)
        Me.Panel19.Controls.Add(Me.optOhneBorder)
        Me.Panel19.Controls.Add(Me.optBorder)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(311, 63)
        Me.Panel19.Name = "Panel19"
        Me.TableLayoutPanel3.SetRowSpan(Me.Panel19, 4)
        Me.Panel19.Size = New System.Drawing.Size(134, 114)
        Me.Panel19.TabIndex = 222
        '
        'optBorderFlach
        '
        Me.optBorderFlach.AutoSize = True
        Me.optBorderFlach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBorderFlach.Location = New System.Drawing.Point(13, 68)
        Me.optBorderFlach.Name = "optBorderFlach"
        Me.optBorderFlach.Size = New System.Drawing.Size(55, 19)
        Me.optBorderFlach.TabIndex = 11
        Me.optBorderFlach.Text = "Flach"
        Me.optBorderFlach.UseVisualStyleBackColor = True
        '
        'optOhneBorder
        '
        Me.optOhneBorder.AutoSize = True
        Me.optOhneBorder.Checked = True
        Me.optOhneBorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOhneBorder.Location = New System.Drawing.Point(13, 22)
        Me.optOhneBorder.Name = "optOhneBorder"
        Me.optOhneBorder.Size = New System.Drawing.Size(93, 19)
        Me.optOhneBorder.TabIndex = 9
        Me.optOhneBorder.TabStop = True
        Me.optOhneBorder.Text = "ohne Border"
        Me.optOhneBorder.UseVisualStyleBackColor = True
        '
        'optBorder
        '
        Me.optBorder.AutoSize = True
        Me.optBorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBorder.Location = New System.Drawing.Point(13, 45)
        Me.optBorder.Name = "optBorder"
        Me.optBorder.Size = New System.Drawing.Size(84, 19)
        Me.optBorder.TabIndex = 10
        Me.optBorder.Text = "XP-Theme"
        Me.optBorder.UseVisualStyleBackColor = True
        '
        'pnlLinien
        '
        Me.pnlLinien.BackColor = System.Drawing.Color.Beige
        Me.pnlLinien.Controls.Add(Me.optDataLine)
        Me.pnlLinien.Controls.Add(Me.optNoLine)
        Me.pnlLinien.Controls.Add(Me.optExplLine)
        Me.pnlLinien.Controls.Add(Me.optFlachLine)
        Me.pnlLinien.Controls.Add(Me.optExcelLine)
        Me.pnlLinien.Controls.Add(Me.btnStandard)
        Me.pnlLinien.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLinien.Location = New System.Drawing.Point(311, 183)
        Me.pnlLinien.Name = "pnlLinien"
        Me.pnlLinien.Size = New System.Drawing.Size(134, 325)
        Me.pnlLinien.TabIndex = 223
        '
        'optDataLine
        '
        Me.optDataLine.AutoSize = True
        Me.optDataLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDataLine.Location = New System.Drawing.Point(14, 111)
        Me.optDataLine.Name = "optDataLine"
        Me.optDataLine.Size = New System.Drawing.Size(72, 19)
        Me.optDataLine.TabIndex = 7
        Me.optDataLine.TabStop = True
        Me.optDataLine.Text = "Erhaben"
        Me.optDataLine.UseVisualStyleBackColor = True
        '
        'optNoLine
        '
        Me.optNoLine.AutoSize = True
        Me.optNoLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNoLine.Location = New System.Drawing.Point(13, 19)
        Me.optNoLine.Name = "optNoLine"
        Me.optNoLine.Size = New System.Drawing.Size(90, 19)
        Me.optNoLine.TabIndex = 3
        Me.optNoLine.TabStop = True
        Me.optNoLine.Text = "ohne Linien"
        Me.optNoLine.UseVisualStyleBackColor = True
        '
        'optExplLine
        '
        Me.optExplLine.AutoSize = True
        Me.optExplLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExplLine.Location = New System.Drawing.Point(14, 88)
        Me.optExplLine.Name = "optExplLine"
        Me.optExplLine.Size = New System.Drawing.Size(72, 19)
        Me.optExplLine.TabIndex = 6
        Me.optExplLine.TabStop = True
        Me.optExplLine.Text = "Versenkt"
        Me.optExplLine.UseVisualStyleBackColor = True
        '
        'optFlachLine
        '
        Me.optFlachLine.AutoSize = True
        Me.optFlachLine.Checked = True
        Me.optFlachLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlachLine.Location = New System.Drawing.Point(13, 42)
        Me.optFlachLine.Name = "optFlachLine"
        Me.optFlachLine.Size = New System.Drawing.Size(55, 19)
        Me.optFlachLine.TabIndex = 4
        Me.optFlachLine.TabStop = True
        Me.optFlachLine.Text = "Flach"
        Me.optFlachLine.UseVisualStyleBackColor = True
        '
        'optExcelLine
        '
        Me.optExcelLine.AutoSize = True
        Me.optExcelLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExcelLine.Location = New System.Drawing.Point(14, 65)
        Me.optExcelLine.Name = "optExcelLine"
        Me.optExcelLine.Size = New System.Drawing.Size(55, 19)
        Me.optExcelLine.TabIndex = 5
        Me.optExcelLine.TabStop = True
        Me.optExcelLine.Text = "Excel"
        Me.optExcelLine.UseVisualStyleBackColor = True
        '
        'btnStandard
        '
        Me.btnStandard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStandard.Location = New System.Drawing.Point(0, 295)
        Me.btnStandard.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStandard.Name = "btnStandard"
        Me.btnStandard.Size = New System.Drawing.Size(134, 30)
        Me.btnStandard.TabIndex = 151
        Me.btnStandard.Text = "Reset"
        Me.btnStandard.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Beige
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(308, 30)
        Me.Label52.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(137, 30)
        Me.Label52.TabIndex = 224
        Me.Label52.Text = "Style und Linien"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Beige
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label53, 2)
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(3, 30)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(302, 30)
        Me.Label53.TabIndex = 225
        '
        'btnFont
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnFont, 2)
        Me.btnFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFont.Location = New System.Drawing.Point(0, 60)
        Me.btnFont.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(308, 30)
        Me.btnFont.TabIndex = 153
        Me.btnFont.Text = "Schriftart und Schriftgröße einstellen"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(451, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(177, 30)
        Me.Label13.TabIndex = 227
        Me.Label13.Text = "Tabelle Zuzahlungen"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(451, 90)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(177, 30)
        Me.Label50.TabIndex = 228
        Me.Label50.Text = "Drucken"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CALC.ICO")
        Me.ImageList1.Images.SetKeyName(1, "users.gif")
        Me.ImageList1.Images.SetKeyName(2, "brief.gif")
        Me.ImageList1.Images.SetKeyName(3, "tools.png")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Cornsilk
        Me.Button16.Location = New System.Drawing.Point(525, 3)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(190, 25)
        Me.Button16.TabIndex = 213
        Me.Button16.Text = "Abweichungen anzeigen"
        Me.ToolTip1.SetToolTip(Me.Button16, "Abweichungen vom Normalwert anzeigen")
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button27.Image = CType(resources.GetObject("Button27.Image"), System.Drawing.Image)
        Me.Button27.Location = New System.Drawing.Point(800, 2)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(46, 46)
        Me.Button27.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.Button27, "Programm beenden")
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button40.Image = CType(resources.GetObject("Button40.Image"), System.Drawing.Image)
        Me.Button40.Location = New System.Drawing.Point(808, 7)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(39, 38)
        Me.Button40.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.Button40, "Programm beenden")
        Me.Button40.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(864, 561)
        Me.TabControl2.TabIndex = 131
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(856, 533)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "BLUTDRUCK-PULS-GEWICHT"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 6
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.ComboBox1, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label12, 1, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox1, 2, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.Button3, 0, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel6, 0, 9)
        Me.TableLayoutPanel7.Controls.Add(Me.Label21, 4, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.Label23, 4, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.Label24, 4, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.Label25, 1, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox2, 2, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox3, 2, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label26, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox4, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label27, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.DateTimePicker2, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label28, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.C1FlexGrid2, 0, 8)
        Me.TableLayoutPanel7.Controls.Add(Me.Label29, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Button9, 2, 7)

    End Sub

End Class
