<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabBmi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabBmi))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.tabBmiW = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tabBmiM = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabBmiW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBmiM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabBmiW, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabBmiM, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(804, 532)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabBmiW
        '
        Me.tabBmiW.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabBmiW.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabBmiW.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabBmiW.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabBmiW.ColumnInfo = resources.GetString("tabBmiW.ColumnInfo")
        Me.tabBmiW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabBmiW.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBmiW.ForeColor = System.Drawing.Color.SteelBlue
        Me.tabBmiW.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.tabBmiW.Location = New System.Drawing.Point(3, 25)
        Me.tabBmiW.Name = "tabBmiW"
        Me.tabBmiW.Rows.Count = 8
        Me.tabBmiW.Rows.DefaultSize = 20
        Me.tabBmiW.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabBmiW.Size = New System.Drawing.Size(798, 205)
        Me.tabBmiW.StyleInfo = resources.GetString("tabBmiW.StyleInfo")
        Me.tabBmiW.TabIndex = 209
        '
        'tabBmiM
        '
        Me.tabBmiM.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.tabBmiM.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.tabBmiM.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.tabBmiM.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabBmiM.ColumnInfo = resources.GetString("tabBmiM.ColumnInfo")
        Me.tabBmiM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabBmiM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBmiM.ForeColor = System.Drawing.Color.SteelBlue
        Me.tabBmiM.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.tabBmiM.Location = New System.Drawing.Point(3, 258)
        Me.tabBmiM.Name = "tabBmiM"
        Me.tabBmiM.Rows.Count = 8
        Me.tabBmiM.Rows.DefaultSize = 20
        Me.tabBmiM.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabBmiM.Size = New System.Drawing.Size(798, 205)
        Me.tabBmiM.StyleInfo = resources.GetString("tabBmiM.StyleInfo")
        Me.tabBmiM.TabIndex = 210
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(798, 22)
        Me.Label1.TabIndex = 211
        Me.Label1.Text = "BMI Frauen"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 233)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(798, 22)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "BMI Männer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(755, 476)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(46, 46)
        Me.btnClose.TabIndex = 213
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmTabBmi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 532)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTabBmi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tabelle BMI"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.tabBmiW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBmiM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabBmiW As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tabBmiM As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
