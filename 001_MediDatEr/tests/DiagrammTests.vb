Imports MediDatEr.My

''' <summary>Blood-pressure statistics on tabBlutdruck, from the start form (UserTests)
''' with Anna's three measurements.</summary>
Public Class DiagrammTests
    ''' <summary>With the filter "Morgens" two of three rows show (150 and 140 of 150, 120, 140): the
    ''' average of the upper value and the diagram's average are those of the shown rows, 145.</summary>
    <Fact>
    Public Sub AverageOverVisibleRows()
        Dim header As String = ""
        Run(Sub()
                Dim f As frmAnlegen = UserTests.Start()
                UserTests.CreateUser(f, "Anna")
                File.WriteAllLines(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "VR-MediDatEr", "Benutzer", "AnnaBlutdruck.dat"),
                                   {"1" & vbTab & "15.01.2026" & vbTab & "150" & vbTab & "95" & vbTab & "88" & vbTab & "80" & vbTab & "Morgens" & vbTab,
                                    "2" & vbTab & "20.01.2026" & vbTab & "120" & vbTab & "80" & vbTab & "70" & vbTab & "80" & vbTab & "Abends" & vbTab,
                                    "3" & vbTab & "21.01.2026" & vbTab & "140" & vbTab & "90" & vbTab & "80" & vbTab & "80" & vbTab & "Morgens" & vbTab}, Text.Encoding.Unicode)
                f.btnStart.PerformClick()
                Dim m As frmMediDatErf = MyProject.Forms.frmMediDatErf
                m.cboTageszeit.SelectedItem = "Morgens"
                Click(m.optObWert)
                Assert.Equal("145", m.txtDurchschnitt.Text)
                Answer("frmDiagrAlle", Sub(d)
                                           header = CType(d, frmDiagrAlle).Diagr.Header.Text
                                           d.Close()
                                       End Sub)
                m.tlbDiagramm.PerformClick()
            End Sub)
        Assert.Contains("Durchschnittswert systolisch: 145,   diastolisch: 92", header)
    End Sub
End Class
