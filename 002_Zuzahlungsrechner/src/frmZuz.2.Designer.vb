Partial Class frmZuz
    Inherits System.Windows.Forms.Form
#Region "Windows Form-Designer-generierter Code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
        'Achtung: Prozedur mit dem Windows FOrm-Designer modifizieren.  Verwenden 
        'Sie zum Modifizieren nicht den Code-Editor.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZuz))
        '
        'txtEuro
        '
        Me.txtEuro.BackColor = System.Drawing.SystemColors.Window
        Me.txtEuro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEuro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEuro.Location = New System.Drawing.Point(326, 75)
        Me.txtEuro.MaxLength = 0
        Me.txtEuro.Name = "txtEuro"
        Me.txtEuro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEuro.Size = New System.Drawing.Size(104, 21)
        Me.txtEuro.TabIndex = 8
        Me.txtEuro.Text = "0"
        Me.txtEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cornsilk
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel1, 6)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Controls.Add(Me.Label78)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.txtSumZuzahlungen)
        Me.Panel1.Controls.Add(Me.lblAnzKinder)
        Me.Panel1.Controls.Add(Me.lblProzent)
        Me.Panel1.Controls.Add(Me.lblAnzEhep)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.lblEhe)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.lblFreibetrKind)
        Me.Panel1.Controls.Add(Me.lblFreiBetrEhe)
        Me.Panel1.Controls.Add(Me.lblErstattung)
        Me.Panel1.Controls.Add(Me.lblBelastungsgr)
        Me.Panel1.Controls.Add(Me.lblZuzahlung)
        Me.Panel1.Controls.Add(Me.lblBelastungsgrenze)
        Me.Panel1.Controls.Add(Me.lblZwischenSum)
        Me.Panel1.Controls.Add(Me.lblSumFreibKind)
        Me.Panel1.Controls.Add(Me.lblSumEhep)
        Me.Panel1.Controls.Add(Me.txtBruttoGesamt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 400)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 155)
        Me.Panel1.TabIndex = 237
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 110)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(170, 30)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Berechnen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.MintCream
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(569, 110)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(24, 22)
        Me.Label79.TabIndex = 26
        Me.Label79.Text = "%"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(12, 60)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(170, 22)
        Me.Label78.TabIndex = 25
        Me.Label78.Text = "Erstattungsbetrag"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(12, 35)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(170, 22)
        Me.Label77.TabIndex = 24
        Me.Label77.Text = "Belastungsgrenze"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSumZuzahlungen
        '
        Me.txtSumZuzahlungen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSumZuzahlungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSumZuzahlungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumZuzahlungen.ForeColor = System.Drawing.Color.Black
        Me.txtSumZuzahlungen.Location = New System.Drawing.Point(12, 10)
        Me.txtSumZuzahlungen.Name = "txtSumZuzahlungen"
        Me.txtSumZuzahlungen.Size = New System.Drawing.Size(170, 22)
        Me.txtSumZuzahlungen.TabIndex = 23
        Me.txtSumZuzahlungen.Text = "Geleistete Zuzahlung"
        Me.txtSumZuzahlungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAnzKinder
        '
        Me.lblAnzKinder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAnzKinder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnzKinder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzKinder.ForeColor = System.Drawing.Color.Black
        Me.lblAnzKinder.Location = New System.Drawing.Point(539, 60)
        Me.lblAnzKinder.Name = "lblAnzKinder"
        Me.lblAnzKinder.Size = New System.Drawing.Size(24, 22)
        Me.lblAnzKinder.TabIndex = 22
        Me.lblAnzKinder.Text = "0"
        Me.lblAnzKinder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProzent
        '
        Me.lblProzent.BackColor = System.Drawing.Color.MintCream
        Me.lblProzent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProzent.ForeColor = System.Drawing.Color.Black
        Me.lblProzent.Location = New System.Drawing.Point(539, 110)
        Me.lblProzent.Name = "lblProzent"
        Me.lblProzent.Size = New System.Drawing.Size(24, 22)
        Me.lblProzent.TabIndex = 21
        Me.lblProzent.Text = "2"
        Me.lblProzent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnzEhep
        '
        Me.lblAnzEhep.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAnzEhep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnzEhep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzEhep.ForeColor = System.Drawing.Color.Black
        Me.lblAnzEhep.Location = New System.Drawing.Point(539, 35)
        Me.lblAnzEhep.Name = "lblAnzEhep"
        Me.lblAnzEhep.Size = New System.Drawing.Size(24, 22)
        Me.lblAnzEhep.TabIndex = 20
        Me.lblAnzEhep.Text = "0"
        Me.lblAnzEhep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(569, 60)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(24, 22)
        Me.Label72.TabIndex = 19
        Me.Label72.Text = "x"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(569, 35)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(24, 22)
        Me.Label71.TabIndex = 18
        Me.Label71.Text = "x"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(729, 110)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(24, 22)
        Me.Label70.TabIndex = 17
        Me.Label70.Text = "="
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(729, 60)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 22)
        Me.Label69.TabIndex = 16
        Me.Label69.Text = "="
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(729, 35)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 22)
        Me.Label68.TabIndex = 15
        Me.Label68.Text = "="
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(326, 110)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(205, 22)
        Me.Label67.TabIndex = 14
        Me.Label67.Text = "Belastungsgrenze"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(326, 85)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(205, 22)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "Zwischensumme"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(326, 60)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(205, 22)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "Freibetrag für Kinder"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEhe
        '
        Me.lblEhe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEhe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEhe.ForeColor = System.Drawing.Color.Black
        Me.lblEhe.Location = New System.Drawing.Point(326, 35)
        Me.lblEhe.Name = "lblEhe"
        Me.lblEhe.Size = New System.Drawing.Size(205, 22)
        Me.lblEhe.TabIndex = 11
        Me.lblEhe.Text = "Freibetrag für Ehepartner"
        Me.lblEhe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(326, 10)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(205, 22)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = " Brutto Familien - Einkommen"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFreibetrKind
        '
        Me.lblFreibetrKind.BackColor = System.Drawing.Color.Honeydew
        Me.lblFreibetrKind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFreibetrKind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreibetrKind.Location = New System.Drawing.Point(599, 60)
        Me.lblFreibetrKind.Name = "lblFreibetrKind"
        Me.lblFreibetrKind.Size = New System.Drawing.Size(97, 22)
        Me.lblFreibetrKind.TabIndex = 9
        Me.lblFreibetrKind.Text = "7248,00"
        Me.lblFreibetrKind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFreiBetrEhe
        '
        Me.lblFreiBetrEhe.BackColor = System.Drawing.Color.Honeydew
        Me.lblFreiBetrEhe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFreiBetrEhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreiBetrEhe.Location = New System.Drawing.Point(599, 35)
        Me.lblFreiBetrEhe.Name = "lblFreiBetrEhe"
        Me.lblFreiBetrEhe.Size = New System.Drawing.Size(97, 22)
        Me.lblFreiBetrEhe.TabIndex = 8
        Me.lblFreiBetrEhe.Text = "5229,00"
        Me.lblFreiBetrEhe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblErstattung
        '
        Me.lblErstattung.BackColor = System.Drawing.Color.Honeydew
        Me.lblErstattung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblErstattung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErstattung.Location = New System.Drawing.Point(188, 60)
        Me.lblErstattung.Name = "lblErstattung"
        Me.lblErstattung.Size = New System.Drawing.Size(115, 22)
        Me.lblErstattung.TabIndex = 7
        Me.lblErstattung.Text = "0,00"
        Me.lblErstattung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBelastungsgr
        '
        Me.lblBelastungsgr.BackColor = System.Drawing.Color.Honeydew
        Me.lblBelastungsgr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBelastungsgr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBelastungsgr.Location = New System.Drawing.Point(188, 35)
        Me.lblBelastungsgr.Name = "lblBelastungsgr"
        Me.lblBelastungsgr.Size = New System.Drawing.Size(115, 22)
        Me.lblBelastungsgr.TabIndex = 6
        Me.lblBelastungsgr.Text = "0,00"
        Me.lblBelastungsgr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZuzahlung
        '
        Me.lblZuzahlung.BackColor = System.Drawing.Color.Honeydew
        Me.lblZuzahlung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZuzahlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZuzahlung.Location = New System.Drawing.Point(188, 10)
        Me.lblZuzahlung.Name = "lblZuzahlung"
        Me.lblZuzahlung.Size = New System.Drawing.Size(115, 22)
        Me.lblZuzahlung.TabIndex = 5
        Me.lblZuzahlung.Text = "0,00"
        Me.lblZuzahlung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBelastungsgrenze
        '
        Me.lblBelastungsgrenze.BackColor = System.Drawing.Color.Honeydew
        Me.lblBelastungsgrenze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBelastungsgrenze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBelastungsgrenze.Location = New System.Drawing.Point(759, 110)
        Me.lblBelastungsgrenze.Name = "lblBelastungsgrenze"
        Me.lblBelastungsgrenze.Size = New System.Drawing.Size(96, 22)
        Me.lblBelastungsgrenze.TabIndex = 4
        Me.lblBelastungsgrenze.Text = "0,00"
        Me.lblBelastungsgrenze.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZwischenSum
        '
        Me.lblZwischenSum.BackColor = System.Drawing.Color.Honeydew
        Me.lblZwischenSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZwischenSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZwischenSum.Location = New System.Drawing.Point(759, 85)
        Me.lblZwischenSum.Name = "lblZwischenSum"
        Me.lblZwischenSum.Size = New System.Drawing.Size(96, 22)
        Me.lblZwischenSum.TabIndex = 3
        Me.lblZwischenSum.Text = "0,00"
        Me.lblZwischenSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumFreibKind
        '
        Me.lblSumFreibKind.BackColor = System.Drawing.Color.Honeydew
        Me.lblSumFreibKind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSumFreibKind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumFreibKind.Location = New System.Drawing.Point(759, 60)
        Me.lblSumFreibKind.Name = "lblSumFreibKind"
        Me.lblSumFreibKind.Size = New System.Drawing.Size(96, 22)
        Me.lblSumFreibKind.TabIndex = 2
        Me.lblSumFreibKind.Text = "0,00"
        Me.lblSumFreibKind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumEhep
        '
        Me.lblSumEhep.BackColor = System.Drawing.Color.Honeydew
        Me.lblSumEhep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSumEhep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumEhep.Location = New System.Drawing.Point(759, 35)
        Me.lblSumEhep.Name = "lblSumEhep"
        Me.lblSumEhep.Size = New System.Drawing.Size(96, 22)
        Me.lblSumEhep.TabIndex = 1
        Me.lblSumEhep.Text = "0,00"
        Me.lblSumEhep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBruttoGesamt
        '
        Me.txtBruttoGesamt.AccessibleDescription = ""
        Me.txtBruttoGesamt.BackColor = System.Drawing.Color.Honeydew
        Me.txtBruttoGesamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBruttoGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBruttoGesamt.Location = New System.Drawing.Point(759, 10)
        Me.txtBruttoGesamt.Name = "txtBruttoGesamt"
        Me.txtBruttoGesamt.Size = New System.Drawing.Size(96, 22)
        Me.txtBruttoGesamt.TabIndex = 0
        Me.txtBruttoGesamt.Text = "0,00"
        Me.txtBruttoGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel11, 2)
        Me.Panel11.Controls.Add(Me.lblKinder)
        Me.Panel11.Controls.Add(Me.Label64)
        Me.Panel11.Controls.Add(Me.Label63)
        Me.Panel11.Controls.Add(Me.chkSozialhilfe)
        Me.Panel11.Controls.Add(Me.chkEhePart)
        Me.Panel11.Controls.Add(Me.chkCronKrank)
        Me.Panel11.Controls.Add(Me.Label60)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(585, 3)
        Me.Panel11.Name = "Panel11"
        Me.TableLayoutPanel2.SetRowSpan(Me.Panel11, 6)
        Me.Panel11.Size = New System.Drawing.Size(276, 138)
        Me.Panel11.TabIndex = 239
        '
        'lblKinder
        '
        Me.lblKinder.BackColor = System.Drawing.Color.White
        Me.lblKinder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKinder.Location = New System.Drawing.Point(224, 74)
        Me.lblKinder.Name = "lblKinder"
        Me.lblKinder.Size = New System.Drawing.Size(36, 21)
        Me.lblKinder.TabIndex = 41
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label64.Location = New System.Drawing.Point(66, 8)
        Me.Label64.Margin = New System.Windows.Forms.Padding(0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(102, 15)
        Me.Label64.TabIndex = 235
        Me.Label64.Text = " Sozialhilfe ALG II"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label63.Location = New System.Drawing.Point(66, 32)
        Me.Label63.Margin = New System.Windows.Forms.Padding(0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 15)
        Me.Label63.TabIndex = 234
        Me.Label63.Text = "Chronisch Krank:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSozialhilfe
        '
        Me.chkSozialhilfe.AutoSize = True
        Me.chkSozialhilfe.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.chkSozialhilfe.Location = New System.Drawing.Point(224, 8)
        Me.chkSozialhilfe.Margin = New System.Windows.Forms.Padding(0)
        Me.chkSozialhilfe.Name = "chkSozialhilfe"
        Me.chkSozialhilfe.Size = New System.Drawing.Size(15, 14)
        Me.chkSozialhilfe.TabIndex = 228
        Me.chkSozialhilfe.UseVisualStyleBackColor = False
        '
        'chkEhePart
        '
        Me.chkEhePart.AutoSize = True
        Me.chkEhePart.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.chkEhePart.Location = New System.Drawing.Point(224, 56)
        Me.chkEhePart.Margin = New System.Windows.Forms.Padding(0)
        Me.chkEhePart.Name = "chkEhePart"
        Me.chkEhePart.Size = New System.Drawing.Size(15, 14)
        Me.chkEhePart.TabIndex = 231
        Me.chkEhePart.UseVisualStyleBackColor = False
        '
        'chkCronKrank
        '
        Me.chkCronKrank.AutoSize = True
        Me.chkCronKrank.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.chkCronKrank.Location = New System.Drawing.Point(224, 32)
        Me.chkCronKrank.Margin = New System.Windows.Forms.Padding(0)
        Me.chkCronKrank.Name = "chkCronKrank"
        Me.chkCronKrank.Size = New System.Drawing.Size(15, 14)
        Me.chkCronKrank.TabIndex = 230
        Me.chkCronKrank.UseVisualStyleBackColor = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label60.Location = New System.Drawing.Point(66, 56)
        Me.Label60.Margin = New System.Windows.Forms.Padding(0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(71, 15)
        Me.Label60.TabIndex = 232
        Me.Label60.Text = "Ehepartner:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label19.Location = New System.Drawing.Point(66, 80)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 15)
        Me.Label19.TabIndex = 230
        Me.Label19.Text = "Kinder:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSumme
        '
        Me.txtSumme.AutoSize = True
        Me.txtSumme.BackColor = System.Drawing.Color.Honeydew
        Me.txtSumme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSumme.Location = New System.Drawing.Point(743, 168)
        Me.txtSumme.Name = "txtSumme"
        Me.txtSumme.Size = New System.Drawing.Size(118, 24)
        Me.txtSumme.TabIndex = 240
        Me.txtSumme.Text = "0,00"
        Me.txtSumme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkRezept
        '
        Me.chkRezept.AutoSize = True
        Me.chkRezept.Location = New System.Drawing.Point(326, 123)
        Me.chkRezept.Name = "chkRezept"
        Me.chkRezept.Size = New System.Drawing.Size(126, 18)
        Me.chkRezept.TabIndex = 214
        Me.chkRezept.Text = "&Rezept vorhanden"
        Me.chkRezept.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(585, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(152, 24)
        Me.Label14.TabIndex = 182
        Me.Label14.Text = "Summe Zuzahlungen:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDelZuz
        '
        Me.btnDelZuz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelZuz.Enabled = False
        Me.btnDelZuz.Location = New System.Drawing.Point(0, 168)
        Me.btnDelZuz.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelZuz.Name = "btnDelZuz"
        Me.btnDelZuz.Size = New System.Drawing.Size(165, 24)
        Me.btnDelZuz.TabIndex = 178
        Me.btnDelZuz.Text = "Zeilen löschen"
        Me.ToolTip1.SetToolTip(Me.btnDelZuz, "Ausgewählte Zeile (Zuzahlung) löschen")
        Me.btnDelZuz.UseVisualStyleBackColor = True
        '
        'lblTabZuzJahr
        '
        Me.lblTabZuzJahr.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblTabZuzJahr, 3)
        Me.lblTabZuzJahr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTabZuzJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabZuzJahr.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTabZuzJahr.Location = New System.Drawing.Point(168, 168)
        Me.lblTabZuzJahr.Name = "lblTabZuzJahr"
        Me.lblTabZuzJahr.Size = New System.Drawing.Size(411, 24)
        Me.lblTabZuzJahr.TabIndex = 241
        Me.lblTabZuzJahr.Text = "    "
        '
        'regMitglieder
        '
        Me.regMitglieder.Controls.Add(Me.TableLayoutPanel5)
        Me.regMitglieder.ImageIndex = 1
        Me.regMitglieder.Location = New System.Drawing.Point(4, 30)
        Me.regMitglieder.Name = "regMitglieder"
        Me.regMitglieder.Padding = New System.Windows.Forms.Padding(3)
        Me.regMitglieder.Size = New System.Drawing.Size(870, 561)
        Me.regMitglieder.TabIndex = 4
        Me.regMitglieder.Text = "Daten Personen"
        Me.regMitglieder.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lblBruttoGes, 4, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.Label43, 3, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.btnKinder, 1, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.Label57, 3, 7)
        Me.TableLayoutPanel5.Controls.Add(Me.Label56, 3, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.Label55, 3, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Label16, 3, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label15, 3, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label2, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.txtVers, 1, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Label7, 0, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.txtMitglName, 1, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label20, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.txtKk, 1, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label18, 0, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.tabPersonen, 0, 10)
        Me.TableLayoutPanel5.Controls.Add(Me.txtEink5, 4, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.txtEink4, 4, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.txtEink3, 4, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.txtEink2, 4, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.txtEink1, 4, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label11, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblBrutto, 4, 7)
        Me.TableLayoutPanel5.Controls.Add(Me.btnEhepartner, 1, 7)
        Me.TableLayoutPanel5.Controls.Add(Me.btnMitglieder, 3, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.lblStatus, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.btnDelPerson, 1, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.Button2, 0, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.cboMitglName, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.txtAuswMitgl, 1, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 12
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(864, 555)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'lblBruttoGes
        '
        Me.lblBruttoGes.AutoSize = True
        Me.lblBruttoGes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBruttoGes.Location = New System.Drawing.Point(739, 191)
        Me.lblBruttoGes.Name = "lblBruttoGes"
        Me.lblBruttoGes.Size = New System.Drawing.Size(122, 30)
        Me.lblBruttoGes.TabIndex = 232
        Me.lblBruttoGes.Text = "0"
        Me.lblBruttoGes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Beige
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(348, 191)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(385, 30)
        Me.Label43.TabIndex = 222
        Me.Label43.Text = "Summe Brutto gesamt"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnKinder
        '
        Me.btnKinder.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel5.SetColumnSpan(Me.btnKinder, 2)
        Me.btnKinder.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnKinder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKinder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnKinder.Location = New System.Drawing.Point(120, 191)
        Me.btnKinder.Margin = New System.Windows.Forms.Padding(0)
        Me.btnKinder.Name = "btnKinder"
        Me.btnKinder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnKinder.Size = New System.Drawing.Size(225, 30)
        Me.btnKinder.TabIndex = 229
        Me.btnKinder.Text = "Kind hinzufügen"
        Me.btnKinder.UseVisualStyleBackColor = False
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Beige
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(348, 161)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(385, 30)
        Me.Label57.TabIndex = 53
        Me.Label57.Text = "Summe Brutto ausgewählte Person"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Beige
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(348, 138)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(385, 23)
        Me.Label56.TabIndex = 51
        Me.Label56.Text = "Arbeitslosengeld"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Beige
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(348, 115)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(385, 23)
        Me.Label55.TabIndex = 49
        Me.Label55.Text = "Mieteinnahmen"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Beige
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(348, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(385, 23)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Einkommen aus Selbständiger Tätigkeit"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Beige
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(348, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(385, 23)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Renten, Pensionen, Betriebsrenten"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Beige
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(348, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(385, 23)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Jahres Brutto - Einkommen ( Lohn, Gehalt) laut Lohnsteuerkarte"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVers
        '
        Me.txtVers.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtVers, 2)
        Me.txtVers.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVers.Location = New System.Drawing.Point(123, 118)
        Me.txtVers.MaxLength = 0
        Me.txtVers.Name = "txtVers"
        Me.txtVers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVers.Size = New System.Drawing.Size(219, 21)
        Me.txtVers.TabIndex = 40
        Me.txtVers.Text = " "
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(3, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(114, 23)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "V&ersicherungs Nr.:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMitglName
        '
        Me.txtMitglName.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtMitglName, 2)
        Me.txtMitglName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMitglName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMitglName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMitglName.Location = New System.Drawing.Point(123, 95)
        Me.txtMitglName.MaxLength = 0
        Me.txtMitglName.Name = "txtMitglName"
        Me.txtMitglName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMitglName.Size = New System.Drawing.Size(219, 21)
        Me.txtMitglName.TabIndex = 37
        Me.txtMitglName.Text = " "
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(3, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(114, 23)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "&Vor- u. Nachname:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKk
        '
        Me.txtKk.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtKk, 2)
        Me.txtKk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKk.Location = New System.Drawing.Point(123, 141)
        Me.txtKk.MaxLength = 0
        Me.txtKk.Name = "txtKk"
        Me.txtKk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKk.Size = New System.Drawing.Size(219, 21)
        Me.txtKk.TabIndex = 42
        Me.txtKk.Text = " "
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(3, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(114, 23)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "&Status:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(114, 23)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "&Krankenkasse:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabPersonen
        '
        Me.tabPersonen.AllowDelete = True
        Me.tabPersonen.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabPersonen.AllowEditing = True
        Me.tabPersonen.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabPersonen.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabPersonen.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabPersonen.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.tabPersonen.ColumnInfo = resources.GetString("tabPersonen.ColumnInfo")
        Me.TableLayoutPanel5.SetColumnSpan(Me.tabPersonen, 5)
        Me.tabPersonen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPersonen.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabPersonen.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.tabPersonen.Location = New System.Drawing.Point(3, 259)
        Me.tabPersonen.Name = "tabPersonen"
        Me.tabPersonen.Rows.Count = 1
        Me.tabPersonen.Rows.DefaultSize = 18
        Me.TableLayoutPanel5.SetRowSpan(Me.tabPersonen, 2)
        Me.tabPersonen.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.tabPersonen.Size = New System.Drawing.Size(858, 293)
        Me.tabPersonen.StyleInfo = resources.GetString("tabPersonen.StyleInfo")
        Me.tabPersonen.TabIndex = 208
        '
        'txtEink5
        '
        Me.txtEink5.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEink5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink5.Location = New System.Drawing.Point(739, 141)
        Me.txtEink5.MaxLength = 100
        Me.txtEink5.Name = "txtEink5"
        Me.txtEink5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink5.Size = New System.Drawing.Size(122, 21)
        Me.txtEink5.TabIndex = 52
        Me.txtEink5.Text = " 0"
        Me.txtEink5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink4
        '
        Me.txtEink4.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEink4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink4.Location = New System.Drawing.Point(739, 118)
        Me.txtEink4.MaxLength = 100
        Me.txtEink4.Name = "txtEink4"
        Me.txtEink4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink4.Size = New System.Drawing.Size(122, 21)
        Me.txtEink4.TabIndex = 50
        Me.txtEink4.Text = " 0"
        Me.txtEink4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink3
        '
        Me.txtEink3.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEink3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink3.Location = New System.Drawing.Point(739, 95)
        Me.txtEink3.MaxLength = 100
        Me.txtEink3.Name = "txtEink3"
        Me.txtEink3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink3.Size = New System.Drawing.Size(122, 21)
        Me.txtEink3.TabIndex = 48
        Me.txtEink3.Text = " 0"
        Me.txtEink3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink2
        '
        Me.txtEink2.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEink2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink2.Location = New System.Drawing.Point(739, 72)
        Me.txtEink2.MaxLength = 100
        Me.txtEink2.Name = "txtEink2"
        Me.txtEink2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink2.Size = New System.Drawing.Size(122, 21)
        Me.txtEink2.TabIndex = 46
        Me.txtEink2.Text = " 0"
        Me.txtEink2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEink1
        '
        Me.txtEink1.BackColor = System.Drawing.SystemColors.Window
        Me.txtEink1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEink1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEink1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEink1.Location = New System.Drawing.Point(739, 49)
        Me.txtEink1.MaxLength = 100
        Me.txtEink1.Name = "txtEink1"
        Me.txtEink1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEink1.Size = New System.Drawing.Size(122, 21)
        Me.txtEink1.TabIndex = 44
        Me.txtEink1.Text = " 0"
        '
    End Sub
#End Region
End Class
