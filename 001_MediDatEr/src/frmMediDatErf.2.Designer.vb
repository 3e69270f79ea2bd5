Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMediDatErf))
        Me.tlbPrintNiere.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintNiere.Text = "Nierenwerte drucken"
        Me.tlbDiagrNiere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDiagrNiere.Image = CType(resources.GetObject("tlbDiagrNiere.Image"), System.Drawing.Image)
        Me.tlbDiagrNiere.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDiagrNiere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDiagrNiere.Name = "tlbDiagrNiere"
        Me.tlbDiagrNiere.Size = New System.Drawing.Size(36, 36)
        Me.tlbDiagrNiere.Text = "Diagramm Nierenwerte"
        Me.sepNier.Name = "sepNier"
        Me.sepNier.Size = New System.Drawing.Size(6, 39)
        Me.tlbPrintMediPlan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintMediPlan.Image = CType(resources.GetObject("tlbPrintMediPlan.Image"), System.Drawing.Image)
        Me.tlbPrintMediPlan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintMediPlan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintMediPlan.Name = "tlbPrintMediPlan"
        Me.tlbPrintMediPlan.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintMediPlan.Text = "Medikamenten - Plan drucken"
        Me.tlbPrintMediPlan.ToolTipText = "Medikamenten - Plan drucken"
        Me.sepEnd.Name = "sepEnd"
        Me.sepEnd.Size = New System.Drawing.Size(6, 39)
        Me.tlbPrintZucker.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintZucker.Image = CType(resources.GetObject("tlbPrintZucker.Image"), System.Drawing.Image)
        Me.tlbPrintZucker.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintZucker.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintZucker.Name = "tlbPrintZucker"
        Me.tlbPrintZucker.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintZucker.Text = "Drucke Tabelle Zuckerwerte (siehe auch Menü Optionen)"
        Me.tlbDiagrZucker.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDiagrZucker.Image = CType(resources.GetObject("tlbDiagrZucker.Image"), System.Drawing.Image)
        Me.tlbDiagrZucker.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDiagrZucker.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDiagrZucker.Name = "tlbDiagrZucker"
        Me.tlbDiagrZucker.Size = New System.Drawing.Size(36, 36)
        Me.tlbDiagrZucker.Text = "Diagramm Blutzuckerwerte"
        Me.tlbPrintDiab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintDiab.Image = CType(resources.GetObject("tlbPrintDiab.Image"), System.Drawing.Image)
        Me.tlbPrintDiab.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintDiab.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintDiab.Name = "tlbPrintDiab"
        Me.tlbPrintDiab.Size = New System.Drawing.Size(36, 36)
        Me.tlbPrintDiab.Text = "Drucke Tabelle HbA1c (siehe auch Menü Optionen)"
        Me.tlbDiagrHbA1c.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDiagrHbA1c.Image = CType(resources.GetObject("tlbDiagrHbA1c.Image"), System.Drawing.Image)
        Me.tlbDiagrHbA1c.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDiagrHbA1c.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDiagrHbA1c.Name = "tlbDiagrHbA1c"
        Me.tlbDiagrHbA1c.Size = New System.Drawing.Size(36, 36)
        Me.tlbDiagrHbA1c.Text = "Diagramm HbA1c"
        Me.tlbDokumente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDokumente.Image = CType(resources.GetObject("tlbDokumente.Image"), System.Drawing.Image)
        Me.tlbDokumente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDokumente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDokumente.Name = "tlbDokumente"
        Me.tlbDokumente.Size = New System.Drawing.Size(36, 36)
        Me.tlbDokumente.Text = "Dokumente (Berichte, Befunde usw.) anzeigen"
        Me.tlbHoleDok.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbHoleDok.Image = CType(resources.GetObject("tlbHoleDok.Image"), System.Drawing.Image)
        Me.tlbHoleDok.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbHoleDok.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbHoleDok.Name = "tlbHoleDok"
        Me.tlbHoleDok.Size = New System.Drawing.Size(36, 36)
        Me.tlbHoleDok.Text = "Dokument (Bericht, Befund usw.) hinzufügen"
        Me.sepOpt.Name = "sepOpt"
        Me.sepOpt.Size = New System.Drawing.Size(6, 39)
        Me.tlbTermine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbTermine.Image = CType(resources.GetObject("tlbTermine.Image"), System.Drawing.Image)
        Me.tlbTermine.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbTermine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbTermine.Name = "tlbTermine"
        Me.tlbTermine.Size = New System.Drawing.Size(33, 36)
        Me.tlbTermine.Text = "Terminkalender"
        Me.sepTerrmin.Name = "sepTerrmin"
        Me.sepTerrmin.Size = New System.Drawing.Size(6, 39)
        Me.tlbBmi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbBmi.Image = CType(resources.GetObject("tlbBmi.Image"), System.Drawing.Image)
        Me.tlbBmi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbBmi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbBmi.Name = "tlbBmi"
        Me.tlbBmi.Size = New System.Drawing.Size(36, 36)
        Me.tlbBmi.Text = "BMI ermitteln"
        Me.tlbZuz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbZuz.Image = CType(resources.GetObject("tlbZuz.Image"), System.Drawing.Image)
        Me.tlbZuz.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbZuz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbZuz.Name = "tlbZuz"
        Me.tlbZuz.Size = New System.Drawing.Size(36, 36)
        Me.tlbZuz.Text = "&Zuzahlungs-Erstattungs-Rechner starten"
        Me.tlbZuz.Visible = False
        Me.sepBmiwert.Name = "sepBmiwert"
        Me.sepBmiwert.Size = New System.Drawing.Size(6, 39)
        Me.tlbOpt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbOpt.Image = CType(resources.GetObject("tlbOpt.Image"), System.Drawing.Image)
        Me.tlbOpt.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbOpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbOpt.Name = "tlbOpt"
        Me.tlbOpt.Size = New System.Drawing.Size(36, 36)
        Me.tlbOpt.Text = "Einstellungen"
        Me.sepEnde.Name = "sepEnde"
        Me.sepEnde.Size = New System.Drawing.Size(6, 39)
        Me.tlbBeenden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbBeenden.Image = CType(resources.GetObject("tlbBeenden.Image"), System.Drawing.Image)
        Me.tlbBeenden.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbBeenden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbBeenden.Name = "tlbBeenden"
        Me.tlbBeenden.Size = New System.Drawing.Size(36, 36)
        Me.tlbBeenden.Text = "Programm beenden"
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "hert.png")
        Me.ImageList1.Images.SetKeyName(1, "labor34.png")
        Me.ImageList1.Images.SetKeyName(2, "niere4.png")
        Me.ImageList1.Images.SetKeyName(3, "medidater-red-new.png")
        Me.ImageList1.Images.SetKeyName(4, "labor.png")
        Me.ImageList1.Images.SetKeyName(5, "diabete3.png")
        Me.ImageList1.Images.SetKeyName(6, "diabetes5.png")
        Me.PrintDialog1.UseEXDialog = True
        Me.Button16.BackColor = System.Drawing.Color.Cornsilk
        Me.Button16.Location = New System.Drawing.Point(525, 3)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(190, 25)
        Me.Button16.TabIndex = 213
        Me.Button16.Text = "Abweichungen anzeigen"
        Me.ToolTip1.SetToolTip(Me.Button16, "Abweichungen vom Normalwert anzeigen")
        Me.Button16.UseVisualStyleBackColor = False
        Me.Button27.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button27.Image = CType(resources.GetObject("Button27.Image"), System.Drawing.Image)
        Me.Button27.Location = New System.Drawing.Point(800, 2)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(46, 46)
        Me.Button27.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.Button27, "Programm beenden")
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button40.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button40.Image = CType(resources.GetObject("Button40.Image"), System.Drawing.Image)
        Me.Button40.Location = New System.Drawing.Point(808, 7)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(39, 38)
        Me.Button40.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.Button40, "Programm beenden")
        Me.Button40.UseVisualStyleBackColor = True
        Me.btnNewRow.BackColor = System.Drawing.Color.AliceBlue
        Me.btnNewRow.Location = New System.Drawing.Point(525, 31)
        Me.btnNewRow.Name = "btnNewRow"
        Me.btnNewRow.Size = New System.Drawing.Size(194, 25)
        Me.btnNewRow.TabIndex = 224
        Me.btnNewRow.Text = "Neue Zeile hinzufügen"
        Me.ToolTip1.SetToolTip(Me.btnNewRow, "Neue Zeile über Auswahl - Position einfügen")
        Me.btnNewRow.UseVisualStyleBackColor = False
        Me.btnLabInsertZeile.BackColor = System.Drawing.Color.AliceBlue
        Me.btnLabInsertZeile.Location = New System.Drawing.Point(525, 4)
        Me.btnLabInsertZeile.Name = "btnLabInsertZeile"
        Me.btnLabInsertZeile.Size = New System.Drawing.Size(194, 25)
        Me.btnLabInsertZeile.TabIndex = 222
        Me.btnLabInsertZeile.Text = "Zeile über Auswahl einfügen"
        Me.ToolTip1.SetToolTip(Me.btnLabInsertZeile, "Neue Zeile über Auswahl - Position einfügen")
        Me.btnLabInsertZeile.UseVisualStyleBackColor = False
        Me.btnDurchschnitt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDurchschnitt.BackColor = System.Drawing.Color.Cornsilk
        Me.btnDurchschnitt.Location = New System.Drawing.Point(731, 86)
        Me.btnDurchschnitt.Name = "btnDurchschnitt"
        Me.btnDurchschnitt.Size = New System.Drawing.Size(130, 44)
        Me.btnDurchschnitt.TabIndex = 217
        Me.btnDurchschnitt.Text = "Durchschnittswert ermitteln"
        Me.ToolTip1.SetToolTip(Me.btnDurchschnitt, "Durchschnittswert ermitteln")
        Me.btnDurchschnitt.UseVisualStyleBackColor = False
        Me.btnEndLab.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEndLab.Image = CType(resources.GetObject("btnEndLab.Image"), System.Drawing.Image)
        Me.btnEndLab.Location = New System.Drawing.Point(820, 2)
        Me.btnEndLab.Name = "btnEndLab"
        Me.btnEndLab.Size = New System.Drawing.Size(46, 46)
        Me.btnEndLab.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.btnEndLab, "Programm beenden")
        Me.btnEndLab.UseVisualStyleBackColor = True
        Me.btnLabWertZuHoch.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnLabWertZuHoch.Location = New System.Drawing.Point(629, 3)
        Me.btnLabWertZuHoch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLabWertZuHoch.Name = "btnLabWertZuHoch"
        Me.btnLabWertZuHoch.Size = New System.Drawing.Size(118, 46)
        Me.btnLabWertZuHoch.TabIndex = 213
        Me.btnLabWertZuHoch.Text = "Abweichungen anzeigen"
        Me.ToolTip1.SetToolTip(Me.btnLabWertZuHoch, "Abweichungen vom Normalwert anzeigen")
        Me.btnLabWertZuHoch.UseVisualStyleBackColor = False
        Me.btnRechnen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnRechnen.Enabled = False
        Me.btnRechnen.Image = CType(resources.GetObject("btnRechnen.Image"), System.Drawing.Image)
        Me.btnRechnen.Location = New System.Drawing.Point(257, 76)
        Me.btnRechnen.Name = "btnRechnen"
        Me.btnRechnen.Size = New System.Drawing.Size(58, 42)
        Me.btnRechnen.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.btnRechnen, "Werte berechnen")
        Me.btnRechnen.UseVisualStyleBackColor = False
        Me.chkZeilenOnOffNi.AutoSize = True
        Me.chkZeilenOnOffNi.Location = New System.Drawing.Point(315, 104)
        Me.chkZeilenOnOffNi.Name = "chkZeilenOnOffNi"
        Me.chkZeilenOnOffNi.Size = New System.Drawing.Size(187, 19)
        Me.chkZeilenOnOffNi.TabIndex = 230
        Me.chkZeilenOnOffNi.Text = "&Spalte Zeilenauswahl ein/aus"
        Me.ToolTip1.SetToolTip(Me.chkZeilenOnOffNi, "Spalte zur Zeilenauswahl ein/ausblenden")
        Me.chkZeilenOnOffNi.UseVisualStyleBackColor = True
        Me.btnDurchschnNi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDurchschnNi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDurchschnNi.Location = New System.Drawing.Point(721, 75)
        Me.btnDurchschnNi.Name = "btnDurchschnNi"
        Me.btnDurchschnNi.Size = New System.Drawing.Size(140, 23)
        Me.btnDurchschnNi.TabIndex = 217
        Me.btnDurchschnNi.Text = "Durchschnittswert"
        Me.ToolTip1.SetToolTip(Me.btnDurchschnNi, "Durchschnittswert der ausgewählten Zeile ermitteln")
        Me.btnDurchschnNi.UseVisualStyleBackColor = False
        Me.btnWerteZuHoch.BackColor = System.Drawing.Color.Cornsilk
        Me.btnWerteZuHoch.Location = New System.Drawing.Point(638, 3)
        Me.btnWerteZuHoch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWerteZuHoch.Name = "btnWerteZuHoch"
        Me.btnWerteZuHoch.Size = New System.Drawing.Size(114, 46)
        Me.btnWerteZuHoch.TabIndex = 213
        Me.btnWerteZuHoch.Text = "Abweichungen anzeigen"
        Me.ToolTip1.SetToolTip(Me.btnWerteZuHoch, "Abweichungen vom Normalwert anzeigen")
        Me.btnWerteZuHoch.UseVisualStyleBackColor = False
        Me.btnNiereEnd.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNiereEnd.Image = CType(resources.GetObject("btnNiereEnd.Image"), System.Drawing.Image)
        Me.btnNiereEnd.Location = New System.Drawing.Point(826, 2)
        Me.btnNiereEnd.Name = "btnNiereEnd"
        Me.btnNiereEnd.Size = New System.Drawing.Size(46, 46)
        Me.btnNiereEnd.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.btnNiereEnd, "Programm beenden")
        Me.btnNiereEnd.UseVisualStyleBackColor = True
        Me.Panel15.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Panel15.Controls.Add(Me.Label66)
        Me.Panel15.Controls.Add(Me.txtKcal)
        Me.Panel15.Controls.Add(Me.Label68)
        Me.Panel15.Controls.Add(Me.optFrau)
        Me.Panel15.Controls.Add(Me.optMann)
        Me.Panel15.Controls.Add(Me.Label65)
        Me.Panel15.Controls.Add(Me.Label67)
        Me.Panel15.Controls.Add(Me.txtAlter)
        Me.Panel15.Controls.Add(Me.txtGewKg)
        Me.Panel15.Location = New System.Drawing.Point(578, 66)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(287, 78)
        Me.Panel15.TabIndex = 243
        Me.ToolTip1.SetToolTip(Me.Panel15, "Je nach körperlicher Aktivität mit 1,4 bis 2,0  multiplizieren")
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(225, 54)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(57, 16)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "Kcal"
        Me.txtKcal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKcal.Location = New System.Drawing.Point(148, 49)
        Me.txtKcal.Name = "txtKcal"
        Me.txtKcal.Size = New System.Drawing.Size(71, 21)
        Me.txtKcal.TabIndex = 12
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(66, 54)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(90, 16)
        Me.Label68.TabIndex = 10
        Me.Label68.Text = "Alter/Jahre"
        Me.optFrau.AutoSize = True
        Me.optFrau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.optFrau.Location = New System.Drawing.Point(206, 27)
        Me.optFrau.Name = "optFrau"
        Me.optFrau.Size = New System.Drawing.Size(46, 17)
        Me.optFrau.TabIndex = 9
        Me.optFrau.Text = "Frau"
        Me.optFrau.UseVisualStyleBackColor = True
        Me.optMann.AutoSize = True
        Me.optMann.Checked = True
        Me.optMann.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.optMann.Location = New System.Drawing.Point(148, 26)
        Me.optMann.Name = "optMann"
        Me.optMann.Size = New System.Drawing.Size(52, 17)
        Me.optMann.TabIndex = 8
        Me.optMann.TabStop = True
        Me.optMann.Text = "Mann"
        Me.optMann.UseVisualStyleBackColor = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(3, 2)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(244, 19)
        Me.Label65.TabIndex = 7
        Me.Label65.Text = "Täglicher Kalorienbedarf Grundumsatz"
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(63, 25)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(93, 16)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Gewich/Kg"
        Me.txtAlter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlter.Location = New System.Drawing.Point(6, 51)
        Me.txtAlter.Name = "txtAlter"
        Me.txtAlter.Size = New System.Drawing.Size(54, 21)
        Me.txtAlter.TabIndex = 1
        Me.txtAlter.Text = "0"
        Me.txtAlter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtGewKg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewKg.Location = New System.Drawing.Point(6, 24)
        Me.txtGewKg.Name = "txtGewKg"
        Me.txtGewKg.Size = New System.Drawing.Size(54, 21)
        Me.txtGewKg.TabIndex = 0
        Me.txtGewKg.Text = "0"
        Me.txtGewKg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNormLow.Location = New System.Drawing.Point(476, 7)
        Me.txtNormLow.Name = "txtNormLow"
        Me.txtNormLow.Size = New System.Drawing.Size(36, 21)
        Me.txtNormLow.TabIndex = 2
        Me.txtNormLow.Text = "80"
        Me.txtNormLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtNormLow, "Eventuell an eigenen Wert anpassen (unterer Wert) ")
        Me.txtNormHi.Location = New System.Drawing.Point(519, 7)
        Me.txtNormHi.Name = "txtNormHi"
        Me.txtNormHi.Size = New System.Drawing.Size(36, 21)
        Me.txtNormHi.TabIndex = 3
        Me.txtNormHi.Text = "130"
        Me.txtNormHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtNormHi, "Eventuell an eigenen Wert anpassen (oberer Wert) ")
        Me.btnAnzAusw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnzAusw.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnAnzAusw.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAnzAusw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAnzAusw.Location = New System.Drawing.Point(729, 31)
        Me.btnAnzAusw.Name = "btnAnzAusw"
        Me.btnAnzAusw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAnzAusw.Size = New System.Drawing.Size(139, 27)
        Me.btnAnzAusw.TabIndex = 248
        Me.btnAnzAusw.Text = "Durchschnitt Ausw."
        Me.ToolTip1.SetToolTip(Me.btnAnzAusw, "Durchschnitt für Auswahl berechnen")
        Me.btnAnzAusw.UseVisualStyleBackColor = False
        Me.btnAnzAusw.Visible = False
        Me.Button43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button43.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button43.Location = New System.Drawing.Point(730, 60)
        Me.Button43.Name = "Button43"
        Me.Button43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button43.Size = New System.Drawing.Size(139, 27)
        Me.Button43.TabIndex = 252
        Me.Button43.Text = "Filter Jahr"
        Me.ToolTip1.SetToolTip(Me.Button43, "Durchschnitt für Auswahl berechnen")
        Me.Button43.UseVisualStyleBackColor = False
        Me.txtNormU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNormU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNormU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNormU.ForeColor = System.Drawing.Color.Red
        Me.txtNormU.Location = New System.Drawing.Point(475, 51)
        Me.txtNormU.Name = "txtNormU"
        Me.txtNormU.Size = New System.Drawing.Size(84, 13)
        Me.txtNormU.TabIndex = 232
        Me.txtNormU.Text = "80"
        Me.txtNormU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtNormU, "Anpassung Grenzwerte (unterer Wert)")
        Me.txtNormO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNormO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNormO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNormO.ForeColor = System.Drawing.Color.Red
        Me.txtNormO.Location = New System.Drawing.Point(475, 27)
        Me.txtNormO.Name = "txtNormO"
        Me.txtNormO.Size = New System.Drawing.Size(84, 13)
        Me.txtNormO.TabIndex = 233
        Me.txtNormO.Text = "139"
        Me.txtNormO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtNormO, "Anpassung Grenzwerte (oberer Wert)")
        Me.Timer1.Interval = 500
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(864, 561)
        Me.TabControl2.TabIndex = 131
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(856, 533)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "BLUTDRUCK-PULS-GEWICHT"
        Me.TabPage1.UseVisualStyleBackColor = True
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
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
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
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Alle anzeigen", "Morgens", "Mittags", "Abends"})
        Me.ComboBox1.Location = New System.Drawing.Point(3, 51)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(159, 23)
        Me.ComboBox1.TabIndex = 210
        Me.ComboBox1.Text = "Filter Tageszeit"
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
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Location = New System.Drawing.Point(0, 120)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(165, 24)
        Me.Button3.TabIndex = 187
        Me.Button3.Text = "Filter Jahr"
        Me.Button3.UseVisualStyleBackColor = True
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
        Me.C1FlexGrid1.AllowDelete = True
        Me.C1FlexGrid1.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid1.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid1.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.C1FlexGrid1.ColumnInfo = resources.GetString("C1FlexGrid1.ColumnInfo")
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
        Me.C1FlexGrid1.StyleInfo = resources.GetString("C1FlexGrid1.StyleInfo")
        Me.C1FlexGrid1.TabIndex = 209
        Me.C1FlexGrid1.Visible = False
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(796, 7)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 38)
        Me.Button4.TabIndex = 187
        Me.Button4.UseVisualStyleBackColor = True
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CheckBox1.Location = New System.Drawing.Point(571, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(134, 46)
        Me.CheckBox1.TabIndex = 186
        Me.CheckBox1.Text = "Tabelle editieren"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = False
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
        Me.Button6.Location = New System.Drawing.Point(356, 3)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(211, 23)
        Me.Button6.TabIndex = 184
        Me.Button6.Text = "Hohe Puls-Werte hervorheben"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(201, 3)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(149, 23)
        Me.Button7.TabIndex = 183
        Me.Button7.Text = "Nur Auswahl anzeigen"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button8.Location = New System.Drawing.Point(356, 27)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(211, 23)
        Me.Button8.TabIndex = 180
        Me.Button8.Text = "Hohe Blutdruck-Werte hervorheben"
        Me.Button8.UseVisualStyleBackColor = True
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
        Me.TableLayoutPanel7.SetColumnSpan(Me.DateTimePicker2, 2)
        Me.DateTimePicker2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker2.Location = New System.Drawing.Point(350, 3)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(194, 21)
        Me.DateTimePicker2.TabIndex = 2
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
        Me.C1FlexGrid2.AllowDelete = True
        Me.C1FlexGrid2.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexGrid2.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.C1FlexGrid2.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FlexGrid2.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.C1FlexGrid2.ColumnInfo = resources.GetString("C1FlexGrid2.ColumnInfo")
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
        Me.C1FlexGrid2.StyleInfo = resources.GetString("C1FlexGrid2.StyleInfo")
        Me.C1FlexGrid2.TabIndex = 208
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
        Me.Button9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel7.SetColumnSpan(Me.Button9, 2)
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Enabled = False
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Location = New System.Drawing.Point(347, 168)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
    End Sub

End Class
