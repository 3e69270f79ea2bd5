' Declares the controls and a few private state fields of a Windows Forms form class that inherits
' Form. The DesignerGenerated attribute marks the class as Windows Forms Designer output. Partial
' lets other declarations of frmZuz add members to the same class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmZuz
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents wires any
    ''' method of this class whose Handles clause names a field to that field's events. Assigning a
    ''' new instance to such a field moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents C1FlexGrid5 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents RadioButton10 As RadioButton
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents Button35 As Button
    Friend WithEvents Button36 As Button
    Friend WithEvents Button37 As Button
    Friend WithEvents Button38 As Button
    Friend WithEvents Button39 As Button
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Button40 As Button
    Friend WithEvents mnuExtras As ToolStripMenuItem
    Friend WithEvents Label47 As Label
    Friend WithEvents Panel19 As Panel
    Friend WithEvents pnlLinien As Panel
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents tlbHoleDok As ToolStripButton
    Friend WithEvents mnuOptionen As ToolStripMenuItem
    Friend WithEvents mnuVerknuepf As ToolStripMenuItem
    Friend WithEvents mnuCopyToUsb As ToolStripMenuItem
    Friend WithEvents chkRezept As CheckBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents chkSozialhilfe As CheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents lblBrutto As Label
    Friend WithEvents mnuSicherung As ToolStripMenuItem
    Friend WithEvents chkCronKrank As CheckBox
    Friend WithEvents chkEhePart As CheckBox
    Friend WithEvents cboNameMitgl As ComboBox
    Friend WithEvents btnEhepartner As Button
    Friend WithEvents lblStatus As Label
    Friend WithEvents btnKinder As Button
    Friend WithEvents lblBruttoGes As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents mnuZuzDelRow As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' Despite its txt prefix this is a Label, so the user cannot type into it; code can only set
    ''' its Text for display.
    ''' </summary>
    Friend WithEvents txtBruttoGesamt As Label
    Friend WithEvents lblZwischenSum As Label
    Friend WithEvents lblSumFreibKind As Label
    Friend WithEvents lblSumEhep As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents lblFreibetrKind As Label
    Friend WithEvents btnDelZuz As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents cboMitglName As ComboBox
    ''' <summary>
    ''' Like txtBruttoGesamt, this is a Label rather than a text box, so it only shows text.
    ''' </summary>
    Friend WithEvents txtAuswMitgl As Label
    Friend WithEvents mnuNeuesJahr As ToolStripMenuItem
    Friend WithEvents lblTabZuzJahr As Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update the controls
    ''' declared here without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label51 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents chkSpAnm As CheckBox
    Friend WithEvents chkSpRezept As CheckBox
    Friend WithEvents mnuOpenOldYear As ToolStripMenuItem

    ''' <summary>
    ''' A plain Dim at class level declares a Private field. These integers start at 0 until code
    ''' assigns them.
    ''' </summary>
    Dim w As Integer
    Dim h As Integer
    Dim l As Integer
    Dim t As Integer
    ''' <summary>
    ''' Until assigned, pFormInfo is Nothing, edOpt is False and AuswMo is 0.
    ''' </summary>
    Dim pFormInfo As String
    Dim edOpt As Boolean
    Dim AuswMo As Integer
End Class
