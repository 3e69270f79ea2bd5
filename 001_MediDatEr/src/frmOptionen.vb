''' <summary>
''' Options of the main window, used through the default instance frmOptionen. The print options
''' of the lab/kidney tables and of the medication plan are read by the print code straight from
''' these controls and kept in PfadUser\OptionenDruck.dat; SwBlutdr, nachts and termin are module
''' options kept by SaveOptionen.
''' </summary>
Public Class frmOptionen

    Private ReadOnly Property DateiDruck As String
        Get
            Return PfadUser & "OptionenDruck.dat"
        End Get
    End Property

    ''' <summary>
    ''' The lines of OptionenDruck.dat: lab/kidney value columns (0 = all, 1 to 3 = the newest n),
    ''' lab/kidney black and white, medication black and white, columns Anwendung, Anmerkung,
    ''' Wirkstoff. Without the file the defaults.
    ''' </summary>
    Private Function LeseDatei() As String()
        Try
            If My.Computer.FileSystem.FileExists(DateiDruck) Then
                Dim z() As String = IO.File.ReadAllLines(DateiDruck)
                If z.Length >= 6 Then Return z
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim Lesen der Datei " & DateiDruck & " " & ex.Message)
        End Try
        Return New String() {"0", "False", "False", "True", "True", "True"}
    End Function

    Public Sub LadeOptPrintLab()
        Dim z() As String = LeseDatei()
        Select Case Val(z(0))
            Case 1 : opt1SpLabNi.Checked = True
            Case 2 : opt2SpLabNi.Checked = True
            Case 3 : opt3SpLabNi.Checked = True
            Case Else : optAlleLabNi.Checked = True
        End Select
        optSwLabNi.Checked = CBool(z(1))
        optFarbeLabNi.Checked = Not optSwLabNi.Checked
    End Sub

    Public Sub LadeOptPrintMed()
        Dim z() As String = LeseDatei()
        optSwMedi.Checked = CBool(z(2))
        optFarbeMedi.Checked = Not optSwMedi.Checked
        chkAnwMedi.Checked = CBool(z(3))
        chkAnmMedi.Checked = CBool(z(4))
        chkWirkstMedi.Checked = CBool(z(5))
    End Sub

    ''' <summary>
    ''' The black-and-white print of the blood pressure and sugar tables is the module option
    ''' SwBlutdr, which LadeOptionen has read before frmMediDatErf_Load calls this.
    ''' </summary>
    Public Sub LadeOptPrintBlutd()
        chkSwBlutdr.Checked = SwBlutdr
    End Sub

    Private Sub frmOptionen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            chkNachts.Checked = nachts
            chkTermin.Checked = termin
            LadeOptPrintBlutd()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim labSp As Integer = 0
        If opt1SpLabNi.Checked Then labSp = 1
        If opt2SpLabNi.Checked Then labSp = 2
        If opt3SpLabNi.Checked Then labSp = 3
        Try
            IO.File.WriteAllLines(DateiDruck, New String() {labSp.ToString, optSwLabNi.Checked.ToString, optSwMedi.Checked.ToString, _
                                                            chkAnwMedi.Checked.ToString, chkAnmMedi.Checked.ToString, chkWirkstMedi.Checked.ToString})
        Catch ex As Exception
            MessageBox.Show("Fehler beim Speichern der Datei " & DateiDruck & " " & ex.Message)
        End Try
        SwBlutdr = chkSwBlutdr.Checked
        termin = chkTermin.Checked
        ' The medication plan changes between tabMedik and tabMedikPlusN (column "nachts").
        If chkNachts.Checked <> nachts Then
            nachts = chkNachts.Checked
            frmMediDatErf.UmschaltenSpNachts()
        End If
        SaveOptionen()
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmOptionen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel or the window's X: the print options go back to what was saved.
        If DialogResult <> System.Windows.Forms.DialogResult.OK Then
            LadeOptPrintLab()
            LadeOptPrintMed()
        End If
    End Sub

End Class
