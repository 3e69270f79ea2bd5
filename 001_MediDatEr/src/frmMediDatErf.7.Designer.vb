Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(870, 539)
        Me.TableLayoutPanel5.TabIndex = 1
        Me.cboDosisNa.FormattingEnabled = True
        Me.cboDosisNa.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.cboDosisNa.Location = New System.Drawing.Point(250, 118)
        Me.cboDosisNa.Name = "cboDosisNa"
        Me.cboDosisNa.Size = New System.Drawing.Size(70, 23)
        Me.cboDosisNa.TabIndex = 39
        Me.cboDosisNa.Text = "Stck"
        Me.cboDosisNa.Visible = False
        Me.txtMedNa.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedNa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedNa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedNa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedNa.Location = New System.Drawing.Point(152, 118)
        Me.txtMedNa.MaxLength = 0
        Me.txtMedNa.Name = "txtMedNa"
        Me.txtMedNa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedNa.Size = New System.Drawing.Size(92, 21)
        Me.txtMedNa.TabIndex = 38
        Me.txtMedNa.Text = "0"
        Me.txtMedNa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMedNa.Visible = False
        Me.lblNachts.BackColor = System.Drawing.Color.Transparent
        Me.lblNachts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNachts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNachts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNachts.Location = New System.Drawing.Point(3, 115)
        Me.lblNachts.Name = "lblNachts"
        Me.lblNachts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNachts.Size = New System.Drawing.Size(143, 23)
        Me.lblNachts.TabIndex = 37
        Me.lblNachts.Text = "Dosis &Nachts"
        Me.lblNachts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNachts.Visible = False
        Me.txtZuz.BackColor = System.Drawing.SystemColors.Window
        Me.txtZuz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZuz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtZuz.Enabled = False
        Me.txtZuz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZuz.Location = New System.Drawing.Point(152, 233)
        Me.txtZuz.MaxLength = 0
        Me.txtZuz.Name = "txtZuz"
        Me.txtZuz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZuz.Size = New System.Drawing.Size(92, 21)
        Me.txtZuz.TabIndex = 49
        Me.txtZuz.Text = "0,00"
        Me.txtZuz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPreis.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreis.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPreis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreis.Enabled = False
        Me.txtPreis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPreis.Location = New System.Drawing.Point(152, 210)
        Me.txtPreis.MaxLength = 0
        Me.txtPreis.Name = "txtPreis"
        Me.txtPreis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPreis.Size = New System.Drawing.Size(92, 21)
        Me.txtPreis.TabIndex = 47
        Me.txtPreis.Text = "0,00"
        Me.txtPreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(3, 230)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(143, 23)
        Me.Label74.TabIndex = 48
        Me.Label74.Text = "&Kosten Zuzahlung"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(3, 207)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(143, 23)
        Me.Label73.TabIndex = 46
        Me.Label73.Text = "&Kosten / Preis"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboDosisAb.FormattingEnabled = True
        Me.cboDosisAb.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.cboDosisAb.Location = New System.Drawing.Point(250, 95)
        Me.cboDosisAb.Name = "cboDosisAb"
        Me.cboDosisAb.Size = New System.Drawing.Size(70, 23)
        Me.cboDosisAb.TabIndex = 36
        Me.cboDosisAb.Text = "Stck"
        Me.cboDosisMo.FormattingEnabled = True
        Me.cboDosisMo.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.cboDosisMo.Location = New System.Drawing.Point(250, 49)
        Me.cboDosisMo.Name = "cboDosisMo"
        Me.cboDosisMo.Size = New System.Drawing.Size(70, 23)
        Me.cboDosisMo.TabIndex = 30
        Me.cboDosisMo.Text = "Stck"
        Me.cboDosisMi.FormattingEnabled = True
        Me.cboDosisMi.Items.AddRange(New Object() {"Stck", "mg", "ml"})
        Me.cboDosisMi.Location = New System.Drawing.Point(250, 72)
        Me.cboDosisMi.Name = "cboDosisMi"
        Me.cboDosisMi.Size = New System.Drawing.Size(70, 23)
        Me.cboDosisMi.TabIndex = 33
        Me.cboDosisMi.Text = "Stck"
        Me.txtMedMi.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedMi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedMi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedMi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedMi.Location = New System.Drawing.Point(152, 72)
        Me.txtMedMi.MaxLength = 0
        Me.txtMedMi.Name = "txtMedMi"
        Me.txtMedMi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedMi.Size = New System.Drawing.Size(92, 21)
        Me.txtMedMi.TabIndex = 32
        Me.txtMedMi.Text = "0"
        Me.txtMedMi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMedMo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedMo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedMo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedMo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedMo.Location = New System.Drawing.Point(152, 49)
        Me.txtMedMo.MaxLength = 0
        Me.txtMedMo.Name = "txtMedMo"
        Me.txtMedMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedMo.Size = New System.Drawing.Size(92, 21)
        Me.txtMedMo.TabIndex = 29
        Me.txtMedMo.Text = "0"
        Me.txtMedMo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(3, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(143, 23)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Dosis &Abends"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(3, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(143, 23)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Dosis &Mittags"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtWirkstoff.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtWirkstoff, 2)
        Me.txtWirkstoff.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWirkstoff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWirkstoff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWirkstoff.Location = New System.Drawing.Point(152, 26)
        Me.txtWirkstoff.MaxLength = 0
        Me.txtWirkstoff.Name = "txtWirkstoff"
        Me.txtWirkstoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWirkstoff.Size = New System.Drawing.Size(261, 21)
        Me.txtWirkstoff.TabIndex = 27
        Me.txtWirkstoff.Text = " "
        Me.txtMedikament.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtMedikament, 2)
        Me.txtMedikament.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedikament.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedikament.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedikament.Location = New System.Drawing.Point(152, 3)
        Me.txtMedikament.MaxLength = 0
        Me.txtMedikament.Name = "txtMedikament"
        Me.txtMedikament.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedikament.Size = New System.Drawing.Size(261, 21)
        Me.txtMedikament.TabIndex = 25
        Me.txtMedikament.Text = " "
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(3, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(143, 23)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "&Wirkstoff"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(143, 23)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "&Medikament"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(3, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(143, 23)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Dosis &Morgens"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMedAb.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedAb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedAb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedAb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedAb.Location = New System.Drawing.Point(152, 95)
        Me.txtMedAb.MaxLength = 0
        Me.txtMedAb.Name = "txtMedAb"
        Me.txtMedAb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedAb.Size = New System.Drawing.Size(92, 21)
        Me.txtMedAb.TabIndex = 35
        Me.txtMedAb.Text = "0"
        Me.txtMedAb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 138)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(143, 23)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "&Intervall"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TableLayoutPanel5.SetColumnSpan(Me.cboIntervall, 2)
        Me.cboIntervall.FormattingEnabled = True
        Me.cboIntervall.Items.AddRange(New Object() {"Täglich", "Wöchentlich", "Stündlich", "Monatlich"})
        Me.cboIntervall.Location = New System.Drawing.Point(152, 141)
        Me.cboIntervall.Name = "cboIntervall"
        Me.cboIntervall.Size = New System.Drawing.Size(145, 23)
        Me.cboIntervall.TabIndex = 41
        Me.cboIntervall.Text = "Täglich"
        Me.Panel20.Controls.Add(Me.optLines)
        Me.Panel20.Controls.Add(Me.optLineV)
        Me.Panel20.Controls.Add(Me.optLineH)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(601, 23)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel20.Name = "Panel20"
        Me.TableLayoutPanel5.SetRowSpan(Me.Panel20, 3)
        Me.Panel20.Size = New System.Drawing.Size(269, 69)
        Me.Panel20.TabIndex = 225
        Me.optLines.AutoSize = True
        Me.optLines.Location = New System.Drawing.Point(7, 3)
        Me.optLines.Name = "optLines"
        Me.optLines.Size = New System.Drawing.Size(167, 19)
        Me.optLines.TabIndex = 2
        Me.optLines.Text = "Linien horizontal + vertikal"
        Me.optLines.UseVisualStyleBackColor = True
        Me.optLineV.AutoSize = True
        Me.optLineV.Location = New System.Drawing.Point(7, 41)
        Me.optLineV.Name = "optLineV"
        Me.optLineV.Size = New System.Drawing.Size(100, 19)
        Me.optLineV.TabIndex = 1
        Me.optLineV.Text = "Linien vertikal"
        Me.optLineV.UseVisualStyleBackColor = True
        Me.optLineH.AutoSize = True
        Me.optLineH.Checked = True
        Me.optLineH.Location = New System.Drawing.Point(7, 22)
        Me.optLineH.Name = "optLineH"
        Me.optLineH.Size = New System.Drawing.Size(119, 19)
        Me.optLineH.TabIndex = 0
        Me.optLineH.TabStop = True
        Me.optLineH.Text = "Linien horizontal "
        Me.optLineH.UseVisualStyleBackColor = True
        Me.btnInsertRowMed.BackColor = System.Drawing.Color.AliceBlue
        Me.btnInsertRowMed.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnInsertRowMed.Enabled = False
        Me.btnInsertRowMed.Location = New System.Drawing.Point(604, 118)
        Me.btnInsertRowMed.Name = "btnInsertRowMed"
        Me.TableLayoutPanel5.SetRowSpan(Me.btnInsertRowMed, 2)
        Me.btnInsertRowMed.Size = New System.Drawing.Size(263, 40)
        Me.btnInsertRowMed.TabIndex = 222
        Me.btnInsertRowMed.Text = "Zeile über Auswahlposition einfügen"
        Me.btnInsertRowMed.UseVisualStyleBackColor = False
        Me.lblBenutzer.AutoSize = True
        Me.lblBenutzer.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TableLayoutPanel5.SetColumnSpan(Me.lblBenutzer, 2)
        Me.lblBenutzer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBenutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenutzer.Location = New System.Drawing.Point(419, 0)
        Me.lblBenutzer.Name = "lblBenutzer"
        Me.lblBenutzer.Size = New System.Drawing.Size(448, 23)
        Me.lblBenutzer.TabIndex = 226
        Me.lblBenutzer.Text = "Benutzer"
        Me.lblBenutzer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 161)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(143, 23)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Anwendung / &Zweck"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMedAnw.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtMedAnw, 2)
        Me.txtMedAnw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedAnw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedAnw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedAnw.Location = New System.Drawing.Point(152, 164)
        Me.txtMedAnw.MaxLength = 100
        Me.txtMedAnw.Name = "txtMedAnw"
        Me.txtMedAnw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedAnw.Size = New System.Drawing.Size(261, 21)
        Me.txtMedAnw.TabIndex = 43
        Me.txtMedAnw.Text = " "
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(3, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(143, 23)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "&Anmerkung"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMedAnm.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtMedAnm, 2)
        Me.txtMedAnm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedAnm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedAnm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedAnm.Location = New System.Drawing.Point(152, 187)
        Me.txtMedAnm.MaxLength = 100
        Me.txtMedAnm.Name = "txtMedAnm"
        Me.txtMedAnm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedAnm.Size = New System.Drawing.Size(261, 21)
        Me.txtMedAnm.TabIndex = 45
        Me.txtMedAnm.Text = " "
        Me.Panel13.Controls.Add(Me.grdTermine)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(419, 49)
        Me.Panel13.Name = "Panel13"
        Me.TableLayoutPanel5.SetRowSpan(Me.Panel13, 5)
        Me.Panel13.Size = New System.Drawing.Size(179, 109)
        Me.Panel13.TabIndex = 227
        Me.grdTermine.BackColor = System.Drawing.Color.White
        Me.grdTermine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grdTermine.ColumnInfo = resources.GetString("grdTermine.ColumnInfo")
        Me.grdTermine.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Manual
        Me.grdTermine.ExtendLastCol = True
        Me.grdTermine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTermine.Location = New System.Drawing.Point(19, 0)
        Me.grdTermine.Name = "grdTermine"
        Me.grdTermine.Rows.Count = 1
        Me.grdTermine.Rows.DefaultSize = 19
        Me.grdTermine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdTermine.Size = New System.Drawing.Size(131, 89)
        Me.grdTermine.StyleInfo = resources.GetString("grdTermine.StyleInfo")
        Me.grdTermine.TabIndex = 98
        Me.grdTermine.Visible = False
        Me.Label70.AutoSize = True
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Location = New System.Drawing.Point(604, 161)
        Me.Label70.Name = "Label70"
        Me.TableLayoutPanel5.SetRowSpan(Me.Label70, 2)
        Me.Label70.Size = New System.Drawing.Size(263, 46)
        Me.Label70.TabIndex = 228
        Me.Label70.Text = "Spalten beim Drucken optional ausblenden über Menü Optionen"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel4, 5)
        Me.Panel4.Controls.Add(Me.btnPrintAusw)
        Me.Panel4.Controls.Add(Me.btnMedikReset)
        Me.Panel4.Controls.Add(Me.btnMediAuswZ)
        Me.Panel4.Controls.Add(Me.btnTabMediAusw)
        Me.Panel4.Controls.Add(Me.btnDelMedikament)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.chkMedikEd)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 489)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(870, 50)
        Me.Panel4.TabIndex = 132
        Me.btnPrintAusw.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnPrintAusw.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnPrintAusw.Enabled = False
        Me.btnPrintAusw.Location = New System.Drawing.Point(555, 4)
        Me.btnPrintAusw.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPrintAusw.Name = "btnPrintAusw"
        Me.btnPrintAusw.Size = New System.Drawing.Size(176, 45)
        Me.btnPrintAusw.TabIndex = 221
        Me.btnPrintAusw.Text = "Nur Auswahl drucken"
        Me.btnPrintAusw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrintAusw.UseVisualStyleBackColor = False
        Me.btnMedikReset.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnMedikReset.Enabled = False
        Me.btnMedikReset.Location = New System.Drawing.Point(190, 3)
        Me.btnMedikReset.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMedikReset.Name = "btnMedikReset"
        Me.btnMedikReset.Size = New System.Drawing.Size(183, 23)
        Me.btnMedikReset.TabIndex = 220
        Me.btnMedikReset.Text = "Alle anzeigen"
        Me.btnMedikReset.UseVisualStyleBackColor = False
        Me.btnMediAuswZ.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnMediAuswZ.Enabled = False
        Me.btnMediAuswZ.Location = New System.Drawing.Point(190, 26)
        Me.btnMediAuswZ.Name = "btnMediAuswZ"
        Me.btnMediAuswZ.Size = New System.Drawing.Size(183, 23)
        Me.btnMediAuswZ.TabIndex = 219
        Me.btnMediAuswZ.Text = "Auswahl Zeilen"
        Me.btnMediAuswZ.UseVisualStyleBackColor = False
        Me.btnTabMediAusw.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnTabMediAusw.Enabled = False
        Me.btnTabMediAusw.Location = New System.Drawing.Point(2, 3)
        Me.btnTabMediAusw.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTabMediAusw.Name = "btnTabMediAusw"
        Me.btnTabMediAusw.Size = New System.Drawing.Size(184, 23)
        Me.btnTabMediAusw.TabIndex = 189
        Me.btnTabMediAusw.Text = "Nur Auswahl anzeigen"
        Me.btnTabMediAusw.UseVisualStyleBackColor = False
        Me.btnDelMedikament.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnDelMedikament.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnDelMedikament.Enabled = False
        Me.btnDelMedikament.Location = New System.Drawing.Point(2, 26)
        Me.btnDelMedikament.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDelMedikament.Name = "btnDelMedikament"
        Me.btnDelMedikament.Size = New System.Drawing.Size(184, 23)
        Me.btnDelMedikament.TabIndex = 188
        Me.btnDelMedikament.Text = "Auswahl Zeilen löschen"
        Me.btnDelMedikament.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelMedikament.UseVisualStyleBackColor = False
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(818, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(46, 46)
        Me.Button2.TabIndex = 187
        Me.Button2.UseVisualStyleBackColor = True
        Me.chkMedikEd.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMedikEd.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.chkMedikEd.Location = New System.Drawing.Point(377, 4)
        Me.chkMedikEd.Margin = New System.Windows.Forms.Padding(1)
        Me.chkMedikEd.Name = "chkMedikEd"
        Me.chkMedikEd.Size = New System.Drawing.Size(176, 45)
        Me.chkMedikEd.TabIndex = 186
        Me.chkMedikEd.Text = "Tabelle editieren"
        Me.chkMedikEd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMedikEd.UseVisualStyleBackColor = False
        Me.btnMedikamente.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel5.SetColumnSpan(Me.btnMedikamente, 2)
        Me.btnMedikamente.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnMedikamente.Enabled = False
        Me.btnMedikamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMedikamente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMedikamente.Location = New System.Drawing.Point(416, 230)
        Me.btnMedikamente.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMedikamente.Name = "btnMedikamente"
        Me.btnMedikamente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnMedikamente.Size = New System.Drawing.Size(217, 30)
        Me.btnMedikamente.TabIndex = 50
        Me.btnMedikamente.Text = "&Eingaben übernehmen"
        Me.btnMedikamente.UseVisualStyleBackColor = False
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel18, 5)
        Me.Panel18.Controls.Add(Me.tabMedik)
        Me.Panel18.Controls.Add(Me.tabMedikPlusN)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 260)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(870, 229)
        Me.Panel18.TabIndex = 232
        Me.tabMedik.AllowDelete = True
        Me.tabMedik.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabMedik.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabMedik.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabMedik.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabMedik.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.tabMedik.ColumnInfo = resources.GetString("tabMedik.ColumnInfo")
        Me.tabMedik.ExtendLastCol = True
        Me.tabMedik.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabMedik.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabMedik.Location = New System.Drawing.Point(54, 18)
        Me.tabMedik.Name = "tabMedik"
        Me.tabMedik.Rows.Count = 1
        Me.tabMedik.Rows.DefaultSize = 18
        Me.tabMedik.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabMedik.Size = New System.Drawing.Size(776, 80)
        Me.tabMedik.StyleInfo = resources.GetString("tabMedik.StyleInfo")
        Me.tabMedik.TabIndex = 209
        Me.tabMedikPlusN.AllowDelete = True
        Me.tabMedikPlusN.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabMedikPlusN.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabMedikPlusN.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabMedikPlusN.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabMedikPlusN.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.tabMedikPlusN.ColumnInfo = resources.GetString("tabMedikPlusN.ColumnInfo")
        Me.tabMedikPlusN.ExtendLastCol = True
        Me.tabMedikPlusN.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabMedikPlusN.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabMedikPlusN.Location = New System.Drawing.Point(54, 131)
        Me.tabMedikPlusN.Name = "tabMedikPlusN"
        Me.tabMedikPlusN.Rows.Count = 1
        Me.tabMedikPlusN.Rows.DefaultSize = 18
        Me.tabMedikPlusN.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabMedikPlusN.Size = New System.Drawing.Size(788, 76)
        Me.tabMedikPlusN.StyleInfo = resources.GetString("tabMedikPlusN.StyleInfo")
        Me.tabMedikPlusN.TabIndex = 208
        Me.tabMedikPlusN.Visible = False
        Me.chkPreis.AutoSize = True
        Me.chkPreis.Location = New System.Drawing.Point(250, 210)
        Me.chkPreis.Name = "chkPreis"
        Me.chkPreis.Size = New System.Drawing.Size(134, 17)
        Me.chkPreis.TabIndex = 229
        Me.chkPreis.Text = "In Tabelle anzeigen"
        Me.chkPreis.UseVisualStyleBackColor = True
        Me.chkZuzahlung.AutoSize = True
        Me.chkZuzahlung.Location = New System.Drawing.Point(250, 233)
        Me.chkZuzahlung.Name = "chkZuzahlung"
        Me.chkZuzahlung.Size = New System.Drawing.Size(134, 19)
        Me.chkZuzahlung.TabIndex = 230
        Me.chkZuzahlung.Text = "In Tabelle anzeigen"
        Me.chkZuzahlung.UseVisualStyleBackColor = True
        Me.mnuINfBest.Name = "mnuINfBest"
        Me.mnuINfBest.Size = New System.Drawing.Size(112, 20)
        Me.mnuINfBest.Text = "INFO / Bestellung"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 664)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(900, 700)
        Me.Name = "frmMediDatErf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Medizinische Daten erfassen"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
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
        Me.TabControl1.ResumeLayout(False)
        Me.regBlutdr.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.tabDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBlutdruck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.regLabor.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.tabLabor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.regNiere.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        CType(Me.tabNiere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.grpKalium.ResumeLayout(False)
        Me.grpKalium.PerformLayout()
        CType(Me.btnInfoDialyse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabKalium, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.regDiabetes.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.tabZuckDiagr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabZucker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.regDiabLabor.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.tabDiabetes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.regMedi.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        CType(Me.grdTermine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        CType(Me.tabMedik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMedikPlusN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
