' Declares the Boolean flags and editor text boxes shared across the partial form class, the
' constructor that builds the designer controls, and the Dispose override that releases them.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Classic
Imports System.Deployment.Application
Imports System.Drawing.Text

Partial Public Class frmZuz
	Inherits Form

	'########################################################
	'### Tab Zuzahlung - PART 1                           ###
	'########################################################

	Dim newItem As Boolean = False
	Dim edBrutto As Boolean = False

	Dim tabPersShow As Boolean = False
	Dim SaveTabZuz As Boolean = False
	Dim SavePersonen As Boolean = False
	'Blinken der Zeile beim "wählen" ("sichtbare" Personen-Filterung)
	Dim btnBlink As Short = 0
	Dim NoFiltern As Boolean = False

	''' <summary>
	''' Field initializers create these text boxes before InitializeComponent runs in the
	''' constructor.
	''' </summary>
	Dim editorTxt As New TextBox
	Dim edTxt As New TextBox
	Dim editorBetrTxt As New TextBox
	Dim NoRowColChange As Boolean = False
	Dim tabEd As Boolean = False
	Dim xStart As Boolean = False

	' ################# Font defaults ##################################################
	Dim f As String = "Tahoma"
	Dim sf As Integer = 9

	''' <summary>
	''' InitializeComponent must run before any designer control is used.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Finally makes sure the base form is disposed even if releasing components throws.
		Try
			' Components are released only on an explicit Dispose; on the finalizer path, where
			' disposing is False, managed objects are left alone.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'###########################################################################
	'### END Tab Zuzahlung - PART 1                                          ###
	'###########################################################################

End Class
