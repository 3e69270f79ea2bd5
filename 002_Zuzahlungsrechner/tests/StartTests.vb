Imports Zuzahlungsrechner.My

Public Class StartTests
    ''' <summary>The program's start: no person yet, so frmStart opens frmAnlegen at once; Meier is
    ''' created through its own fields, and Start opens frmZuz on this year's table.</summary>
    <Fact>
    Public Sub CreatePersonAndOpenCalculator()
        ' FreshFolder deletes this folder, so the program starts with no saved person and the file
        ' checks below begin from nothing.
        Dim data As String = FreshFolder("VR-Zuzahlungsrechner")
        Dim year As String = Date.Today.Year.ToString()
        ' Answers are only registered here; Ui's timer hands each modal window the first unused
        ' answer whose key is its type name or part of its text.
        Run(Sub()
                Answer("frmAnlegen", Sub(f)
                                         Type(Find(Of TextBox)(f, "txtName"), "Meier")
                                         Type(Find(Of TextBox)(f, "txtKk"), "AOK")
                                         Find(Of Button)(f, "btnWeiter").PerformClick()
                                     End Sub)
                ' These two message boxes are matched by a fragment of their wording, not by a
                ' window type.
                Answer("Soll der neue Benutzer gespeichert werden?", DialogResult.Yes)
                Answer("Klicken Sie jetzt auf die Schaltfläche", DialogResult.OK)
                Answer("frmZuz", Sub(f)
                                     ' The check runs while frmZuz is still open, so the year's
                                     ' table must already be written by then.
                                     Assert.True(File.Exists(Path.Combine(data, "Benutzer", "Meier", year & "-Zuzahlungen.zuz")))
                                     f.Close()
                                 End Sub)
                Dim start As frmStart = MyProject.Forms.frmStart
                ' Showing frmStart is what opens frmAnlegen as a modal dialog, which the first
                ' answer fills in.
                start.Show()
                Assert.Equal("Meier.vrz", start.lstKto.Text)
                start.btnStart.PerformClick()
            End Sub)
        ' Run has disposed every window by now, so only the files on disk are left to check.
        Assert.True(File.Exists(Path.Combine(data, "Benutzer", "Meier.vrz")))
        Assert.True(File.Exists(Path.Combine(data, "Benutzer", "Meier", "DatenBenutzer.vrz")))
        ' No message box shown during the run may contain the word "Fehler".
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Fehler"))
    End Sub
End Class
