' Declares part of a Windows Forms class: its private state fields, a constructor that builds the
' designer controls, and a Dispose override. All Boolean flags start False and all strings start
' empty, so the form's state starts out the same for each new instance. Dispose releases the
' designer's component container first and then always hands off to the base form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Interop.Shell32
Imports C1.Win.C1FlexGrid

#Disable Warning BC42020 ' Die Rückgabe des Variant-Typs an den feste-Schnittstellentyp 'Object' wird nicht unterstützt.
Partial Public Class frmMediDatErf
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

#Region "Membervariablen/Eigenschaften"

    Private LastPfad As String = ""
    Private newDok As String = ""
    Private FullPfadDok As String = ""
    Private tGef As Boolean = False
    Private MedikEd As Boolean = False
    Private SaveTab As Boolean = False, SaveTabZ As Boolean = False, SaveTabDia As Boolean = False
    Private SaveLabor As Boolean = False, SaveNiere As Boolean = False, SaveMed As Boolean = False
    Private SaveMedPlus As Boolean = False
    Private xMo As String = ""
    Private NoFiltern As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so these editor text boxes already exist
    ''' when InitializeComponent runs.
    ''' </summary>
    Private editorText As New TextBox()
    Private editorZahl As New TextBox()
    Private ladeNorm As Boolean = False
    Private edTxt As New TextBox
    Private edWert As New TextBox
    Private editorMePl As New TextBox()
    Private editorPreis As New TextBox()
    Private tabEdZu As Boolean = False, noColCh As Boolean = False, NoRoCoChg As Boolean = False,
            tabEd As Boolean = False, tabEdLab As Boolean = False, tabEdNi As Boolean = False,
            NoEdTab As Boolean = False, NoEdNiere As Boolean = False

    Private cAusw As Integer = -1
    Private newItem As Boolean = False
    Private MiMa As Int16 = 3
    Private xStart As Boolean = False
    Private oeffneHhb As Boolean = False
    Private tx As Integer = 0
    Private xDrag As Boolean = False
    Private akt As Boolean = False
    Private newEintr As Boolean = False
    Private xAlt As Boolean = False
    Private NoSpEntf As Boolean = False

#End Region

    ''' <summary>
    ''' Code that uses the designer controls must run after InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if components.Dispose throws.
        Try
            ' Components are released only on explicit disposal and only when the designer created
            ' a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
