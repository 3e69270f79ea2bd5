Imports MediDatEr.My
Public Class ProbeGen
    Sub L(s As String)
        IO.File.AppendAllText("/tmp/gen-dbg.txt", s & vbLf)
    End Sub
    <Fact>
    Public Sub P1()
        Run(Sub()
                Dim m As frmMediDatErf = GeneralTests.OpenMain()
                L("open " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & ":" & f.Visible & ":" & f.Modal)))
                Dim t As New Timer With {.Interval = 500}
                AddHandler t.Tick, Sub() L("tick " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & ":" & f.Visible & ":" & f.Modal)))
                t.Start()
                Answer("frmInfo", Sub(d)
                                      L("answer")
                                      Find(Of Button)(d, "OK_Button").PerformClick()
                                  End Sub)
                m.InfoToolStripMenuItem.PerformClick()
                L("done")
                t.Stop()
            End Sub)
    End Sub
End Class
