Imports MediDatEr.My

''' <summary>The blood-pressure tab (regBlutdr) of frmMediDatErf, reached as the program starts:
''' frmAnlegen → new user → Start. Each job runs through the tab's own controls.</summary>
Public Class BlutdruckTests
    Private Shared ReadOnly Daten As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr")
    Private Shared ReadOnly Tabelle As String = Path.Combine(Daten, "Benutzer", "BerndBlutdruck.dat")

    ''' <summary>Starts as the program does; with fresh, on an empty data folder with the new user Bernd
    ''' (written lines, if given, are Bernd's blood-pressure file before the start).</summary>
    Private Shared Function Open(Optional fresh As Boolean = True, Optional lines As IEnumerable(Of String) = Nothing) As frmMediDatErf
        If fresh Then FreshFolder("VR-MediDatEr")
        Dim f As frmAnlegen = MyProject.Forms.frmAnlegen
        f.Show()
        If fresh Then
            Type(f.txtNewBenutzer, "Bernd")
            Answer("Optional können Sie jetzt", DialogResult.OK)
            f.btnSaveNewKonto.PerformClick()
        End If
        If lines IsNot Nothing Then File.WriteAllLines(Tabelle, lines, Text.Encoding.Unicode)
        f.btnStart.PerformClick()
        Return MyProject.Forms.frmMediDatErf
    End Function

    ''' <summary>Types one measurement into the entry fields and clicks "Werte übernehmen".</summary>
    Private Shared Sub Enter(m As frmMediDatErf, day As Date, ob As String, unt As String, puls As String, gew As String, zeit As String, anm As String)
        m.DatumMessung.Value = day
        For Each t In {New With {.Box = m.txtObWert, .Text = ob}, New With {.Box = m.txtUntWert, .Text = unt},
                       New With {.Box = m.txtPuls, .Text = puls}, New With {.Box = m.txtGewicht, .Text = gew}}
            t.Box.Text = ""
            Type(t.Box, t.Text) : Leave(t.Box)
        Next
        m.cboMoMiAb.Text = zeit : Leave(m.cboMoMiAb)
        m.txtAnmerkung.Text = ""
        Type(m.txtAnmerkung, anm)
        m.btnBlutdrWerte.PerformClick()
    End Sub

    ''' <summary>Dates (dd.MM.yyyy) of the rows the table shows.</summary>
    Private Shared Function Shown(m As frmMediDatErf) As String
        Dim l As New List(Of String)
        For r = 2 To m.tabBlutdruck.Rows.Count - 1
            If m.tabBlutdruck.Rows(r).Visible Then l.Add(CDate(m.tabBlutdruck(r, 2)).ToString("dd.MM."))
        Next
        Return String.Join(" ", l)
    End Function

    <Fact>
    Public Sub EnterValues()
        Run(Sub()
                Dim m = Open()
                Enter(m, #3/4/2024#, "135", "85", "72", "82,5", "Morgens", "nach Sport")
                Assert.Equal(3, m.tabBlutdruck.Rows.Count)
                Assert.Equal(135, CInt(m.tabBlutdruck(2, 3)))
                m.tlbBeenden.PerformClick()
                m = Open(False)
                Assert.Equal(3, m.tabBlutdruck.Rows.Count)
                Assert.Equal("04.03.2024 135 85 72 82,5 Morgens nach Sport",
                             String.Join(" ", Enumerable.Range(2, 7).Select(Function(c) CStr(m.tabBlutdruck(2, c)))))
            End Sub)
        Assert.Contains("135" & vbTab & "85" & vbTab & "72" & vbTab & "82,5" & vbTab & "Morgens" & vbTab & "nach Sport", File.ReadAllText(Tabelle, Text.Encoding.Unicode))
    End Sub
End Class
