' Partial designer class for a Windows Forms form that declares its controls as WithEvents fields
' and holds per-instance chart settings with default values. The constructor calls
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form's cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDiagrAlle
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause naming them attaches automatically,
    ''' and assigning a new control to a field moves the handlers to it.
    ''' </summary>
    Friend WithEvents PaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OriginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpulentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RotationText270 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetEinst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optPuls As System.Windows.Forms.RadioButton
    Friend WithEvents chkStacked As System.Windows.Forms.CheckBox
    Friend WithEvents btnMax As System.Windows.Forms.Button
    Friend WithEvents optGewicht As System.Windows.Forms.RadioButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents updLineDicke As System.Windows.Forms.NumericUpDown
    Friend WithEvents optBluUndGew As System.Windows.Forms.RadioButton
    Friend WithEvents optBluUndPuls As System.Windows.Forms.RadioButton
    Friend WithEvents btnOptBereich As System.Windows.Forms.Button
    Friend WithEvents btnNormBereich As System.Windows.Forms.Button
    Friend WithEvents btnNullWert As System.Windows.Forms.Button
    Friend WithEvents mnuOpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveOpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLegendeOnOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRahmen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents chkInvert As System.Windows.Forms.CheckBox
    Friend WithEvents mnuLegendeRevers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbDrucker As System.Windows.Forms.ToolStripComboBox

    ''' <summary>
    ''' Class-level Dim is Private, and this field stays Nothing until something assigns it.
    ''' </summary>
    Dim printPreviewDialog As PrintPreviewDialog

    ''' <summary>
    ''' VB array bounds are upper limits, so uWert, oWert and Puls each have two elements, at
    ''' indices 0 and 1.
    ''' </summary>
    Dim uWert(1), oWert(1) As Double
    ''' <summary>
    ''' Declared without a size, so d is Nothing until it is assigned or ReDim'd; code indexing it
    ''' first would fail.
    ''' </summary>
    Dim d() As String
    Dim Puls(1) As Double
    ''' <summary>
    ''' Also two elements (0 and 1), but these hold strings, not Doubles like Puls.
    ''' </summary>
    Dim Gewicht(1) As String
    ''' <summary>
    ''' These initial values are set when an instance is built, after the base constructor runs and
    ''' before the body of New continues.
    ''' </summary>
    Dim xRotation As Short = 0
    Dim xPostext As Short = 10
    Dim xDepth As Short = 5
    Dim xElevation As Short = 10
    Dim xHorizSchat As Short = 10
    Dim zeilen As Integer = 11

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
