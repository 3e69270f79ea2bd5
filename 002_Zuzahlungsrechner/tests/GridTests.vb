''' <summary>grdZuzahlung jobs, from frmStart with Meier (Jobs module): an amount typed
''' into the grid in edit mode, and the date sort of the entries.</summary>
Public Class GridTests
    ''' <summary>The year's co-payment table of Meier.</summary>
    Private Shared Function Table() As String
        Return Path.Combine(Fresh(), "Benutzer", "Meier", Date.Today.Year & "-Zuzahlungen.zuz")
    End Function

    ''' <summary>In edit mode ("Tabelle editieren") an amount typed into the cell editor is saved to
    ''' the year's file when editing ends, and the total follows.</summary>
    <Fact>
    Public Sub EditedAmountSavedAndTotalFollows()
        Dim zuz As String = Table()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            JobTests.Pay(z, New Date(Date.Today.Year, 3, 15), "Arzneimittel", "12,50", True, "Apotheke")
                            JobTests.Pay(z, New Date(Date.Today.Year, 4, 1), "Kur", "20", False, "Klinik")
                            Answer("können jetzt editiert werden", DialogResult.OK)
                            z.btnEditZuz.PerformClick()
                            ClickCell(z.grdZuzahlung, 1, 6)
                            Dim ed = CType(z.grdZuzahlung.Editor, TextBox)
                            ed.Text = "" : Type(ed, "7,5") : Press(ed, Keys.Enter)
                            z.btnEditZuz.PerformClick()
                            Assert.Equal({"27,50", "27,50"}, {z.txtSumme.Text, z.lblZuzahlung.Text})
                        End Sub)
            End Sub)
        Assert.Equal({"7,5", "20"}, File.ReadAllLines(zuz).Select(Function(l) l.Split(ControlChars.Tab)(5)))
    End Sub

    ''' <summary>Entries of late December and early January in one table sort by date, not by text:
    ''' 31.12.2025 before 02.01.2026, in the grid and in the file.</summary>
    <Fact>
    Public Sub SortsByDateAcrossYearBoundary()
        Dim zuz As String = Table()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            JobTests.Pay(z, #1/2/2026#, "Kur", "20", False, "Klinik")
                            JobTests.Pay(z, #12/31/2025#, "Arzneimittel", "12,50", True, "Apotheke")
                            Assert.Equal({"31.12.2025", "02.01.2026"}, {z.grdZuzahlung(1, 2), z.grdZuzahlung(2, 2)}.Select(Function(d) CDate(d).ToString("dd.MM.yyyy")))
                        End Sub)
            End Sub)
        Assert.Equal({"31.12.2025", "02.01.2026"}, File.ReadAllLines(zuz).Select(Function(l) l.Split(ControlChars.Tab)(1)))
    End Sub
End Class
