Imports MediDatEr.My
Public Class ProbeGen
    <Fact>
    Public Sub P1()
        Run(Sub()
                Dim m As frmMediDatErf = GeneralTests.OpenMain()
                Answer("frmInfo", Sub(d)
                                      IO.File.AppendAllText("/tmp/gen-dbg.txt", Find(Of Label)(d, "lblVersion").Text & "|" & GetType(frmInfo).Assembly.GetName().Version.ToString() & vbLf)
                                      Throw New Exception("x")
                                  End Sub)
                m.InfoToolStripMenuItem.PerformClick()
            End Sub)
    End Sub
End Class
