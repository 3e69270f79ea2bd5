Imports MediDatEr.My
Public Class ProbeGen
    <Fact>
    Public Sub P1()
        Run(Sub()
                Dim m As frmMediDatErf = GeneralTests.OpenMain()
                Dim fi = GetType(frmMediDatErf).GetField("akt", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                IO.File.AppendAllText("/tmp/gen-dbg.txt", "akt1 " & fi.GetValue(m).ToString() & " termin " & termin & vbLf)
                For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
                IO.File.AppendAllText("/tmp/gen-dbg.txt", "akt2 " & fi.GetValue(m).ToString() & " " & (Form.ActiveForm Is Nothing) & vbLf)
                m.Activate()
                For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
                IO.File.AppendAllText("/tmp/gen-dbg.txt", "akt3 " & fi.GetValue(m).ToString() & vbLf)
            End Sub)
    End Sub
End Class
