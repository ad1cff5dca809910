Public Class RuinTests

    Private Shared Function Shown(ByVal l As Label) As Double
        Return CDbl(l.Text.Substring(l.Text.IndexOf("=") + 1))
    End Function

    Private Shared Function OpenForm10() As Form10
        CType(frm1, Form1).Button3.PerformClick()
        CType(frm9, Form9).Button1.PerformClick()
        Return frm10
    End Function

    <Fact>
    Sub GamblerScreenOpensTheSimulationAndTheEquilibriumSearch()
        RunMain(Sub()
                    CType(frm1, Form1).Button3.PerformClick()
                    CType(frm9, Form9).Button1.PerformClick()
                    Assert.True(frm10.Visible)
                    CType(frm9, Form9).Button2.PerformClick()
                    Assert.True(frm12.Visible)
                End Sub)
    End Sub

    <Fact>
    Sub ChoosingMyWinRateShowsBothRates()
        RunMain(Sub()
                    Dim f As Form10 = OpenForm10()
                    f.ListBox1.Text = 0.45
                    Assert.Equal(0.45, Shown(f.Label4))
                    Assert.Equal(0.55, Shown(f.Label5), 10)
                End Sub)
    End Sub

    <Fact>
    Sub WalkRunsUntilOnePlayerIsRuined()
        RunMain(Sub()
                    Dim f As Form10 = OpenForm10()
                    f.ListBox1.Text = 0.45
                    f.ListBox2.Text = 2
                    MyGet = 99
                    f.Button1.PerformClick()
                    Assert.Contains(MyGet, New Integer() {0, 4})
                End Sub)
    End Sub

End Class
