Partial Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents regBlutdr As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboTageszeit As System.Windows.Forms.ComboBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents txtGewicht As System.Windows.Forms.TextBox
    Friend WithEvents btnFiltJahr As System.Windows.Forms.Button
    Friend WithEvents btnPulsRed As System.Windows.Forms.Button
    Friend WithEvents btnBlutdrRed As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkSpAnm As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpGew As System.Windows.Forms.CheckBox
    Public WithEvents btnDiagrAuswBl As System.Windows.Forms.Button
    Friend WithEvents btnBlutdAlle As System.Windows.Forms.Button
    Friend WithEvents btnBlAuswZei As System.Windows.Forms.Button
    Public WithEvents btnPrintAuswBl As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkEditTab As System.Windows.Forms.CheckBox
    Public WithEvents btnDelZeile As System.Windows.Forms.Button
    Friend WithEvents btnSelected As System.Windows.Forms.Button
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtPuls As System.Windows.Forms.TextBox
    Public WithEvents txtUntWert As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtObWert As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DatumMessung As System.Windows.Forms.DateTimePicker
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tabBlutdruck As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnBlutdrWerte As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txtAnmerkung As System.Windows.Forms.TextBox
    Friend WithEvents cboMoMiAb As System.Windows.Forms.ComboBox
    Friend WithEvents txtCount As System.Windows.Forms.TextBox
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents txtDurchschnitt As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents optPuls As System.Windows.Forms.RadioButton
End Class
