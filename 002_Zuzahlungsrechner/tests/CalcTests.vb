Imports Zuzahlungsrechner.My

''' <summary>The branches of the calculation (ZuzBerechnen through "Berechnen"), worked out by
''' hand for Meier: gross income 30.000,00, allowances 5.229,00 (spouse) and 7.248,00 (child).</summary>
Public Class CalcTests
    ''' <summary>Creates Meier, enters a co-payment of euro and runs act on tab 0.</summary>
    Private Shared Sub Meier(euro As String, act As Action(Of frmZuz))
        Fresh()
        Run(Sub()
                AnswerMeier()
                OpenZuz(Sub(z)
                            JobTests.Pay(z, Date.Today, "Zahnersatz", euro, False, "")
                            act(z)
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>Presses "Berechnen" and returns limit and refund as shown.</summary>
    Private Shared Function Calc(z As frmZuz) As String()
        z.Button1.PerformClick()
        Return {z.lblBelastungsgrenze.Text, z.lblErstattung.Text}
    End Function

    ''' <summary>Spouse and one child: 30.000 − 5.229 − 7.248 = 17.523, 2 % = 350,46, refund
    ''' 650 − 350,46 = 299,54. Spouse unticked and children back to 0: 600,00 and 50,00 again.</summary>
    <Fact>
    Public Sub AllowancesFollowSpouseAndChildren()
        Meier("650", Sub(z)
                         Click(z.chkEhePart)
                         z.lblKinder.Value = 1 : Leave(z.lblKinder)
                         Assert.Equal({"350,46", "299,54"}, Calc(z))
                         Assert.Equal({"5.229,00", "7.248,00", "17.523,00"}, {z.lblSumEhep.Text, z.lblSumFreibKind.Text, z.lblZwischenSum.Text})
                         Click(z.chkEhePart)
                         z.lblKinder.Value = 0 : Leave(z.lblKinder)
                         Assert.Equal({"600,00", "50,00"}, Calc(z))
                     End Sub)
    End Sub

    ''' <summary>ALG II ticked (it clears spouse box and children) and unticked: no allowance is
    ''' left; two children set with the spinner's arrows: 2 × 7.248 = 14.496,00.</summary>
    <Fact>
    Public Sub AllowancesFollowBoxesSetByCodeAndArrows()
        Meier("650", Sub(z)
                         Click(z.chkEhePart)
                         z.lblKinder.Value = 1 : Leave(z.lblKinder)
                         Answer("frmDialog", Sub(f) Find(Of Button)(f, "btnOk").PerformClick())
                         Click(z.chkSozialhilfe) : Click(z.chkSozialhilfe)
                         Calc(z)
                         Assert.Equal({"0,00", "0,00"}, {z.lblSumEhep.Text, z.lblSumFreibKind.Text})
                         z.lblKinder.UpButton() : z.lblKinder.UpButton()
                         Calc(z)
                         Assert.Equal("14.496,00", z.lblSumFreibKind.Text)
                     End Sub)
    End Sub

    ''' <summary>Chronically ill: 1 % of 30.000 = 300,00, refund 350,00.</summary>
    <Fact>
    Public Sub ChronicallyIllOnePercent()
        Meier("650", Sub(z)
                         Click(z.chkCronKrank)
                         Assert.Equal({"300,00", "350,00"}, Calc(z))
                     End Sub)
    End Sub

    ''' <summary>ALG II (ticked when Meier is created) with a monthly rate of 404,00: 12 × 404 =
    ''' 4.848, 2 % = 96,96, refund 650 − 96,96 = 553,04; the allowances do not count. A lone "-"
    ''' computes nothing; 400,00 gives 4.800 and exactly 96,00.</summary>
    <Fact>
    Public Sub AlgIiTwelveMonthlyRates()
        Fresh()
        Run(Sub()
                Answer("frmDialog", Sub(f)
                                        Dim rate = Find(Of TextBox)(f, "TextBox1")
                                        rate.Text = "" : Type(rate, "-")
                                        Find(Of Button)(f, "Button1").PerformClick()
                                        rate.Text = "" : Type(rate, "400")
                                        Find(Of Button)(f, "Button1").PerformClick()
                                        Assert.Equal("96,00", Find(Of Label)(f, "txtBrutto").Text)
                                        rate.Text = "" : Type(rate, "404")
                                        Find(Of Button)(f, "Button1").PerformClick()
                                        Find(Of Button)(f, "btnOk").PerformClick()
                                    End Sub)
                AnswerMeier(Sub(f) Click(Find(Of CheckBox)(f, "chkSozial")))
                OpenZuz(Sub(z)
                            JobTests.Pay(z, Date.Today, "Zahnersatz", "650", False, "")
                            Assert.Equal({"96,96", "553,04"}, Calc(z))
                            Assert.Equal({"4.848,00", "0,00"}, {z.txtBruttoGesamt.Text, z.lblSumEhep.Text})
                        End Sub)
            End Sub)
    End Sub

    ''' <summary>Paid 100 below the limit of 600: no refund (red). Five children (5 × 7.248 =
    ''' 36.240) exceed the income: the limit is 0 and all 100,00 are refunded.</summary>
    <Fact>
    Public Sub NoRefundBelowLimitAllPaidAboveAllowances()
        Meier("100", Sub(z)
                         Assert.Equal({"600,00", "0,00"}, Calc(z))
                         Assert.Equal(Drawing.Color.Red, z.lblErstattung.BackColor)
                         z.lblKinder.Value = 5 : Leave(z.lblKinder)
                         Assert.Equal({"0,00", "100,00"}, Calc(z))
                     End Sub)
    End Sub
End Class
