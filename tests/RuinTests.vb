''' <summary>
''' Exercises the gambler's ruin screens reached through frm9: the rate labels and the walk on
''' frm10, the step-by-step spread that loops through the Form11 dialog, and the equilibrium search
''' on frm12. Dialogs are answered by a timer that fires while the button's handler is still
''' running. Results are read back from labels through Shown, or from the globals MyGet and Ahead.
''' </summary>
Public Class RuinTests

    Private Shared Function Shown(ByVal l As Label) As Double
        ' Parses whatever follows the first ASCII equals sign, unlike the full-width sign read on
        ' the binomial screens.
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
                    OpenForm10()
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
                    ' The last argument compares to 10 decimal places, because 1.0 - 0.45 is not
                    ' exactly 0.55 in binary.
                    Assert.Equal(0.55, Shown(f.Label5), 10)
                End Sub)
    End Sub

    <Fact>
    Sub WalkRunsUntilOnePlayerIsRuined()
        RunMain(Sub()
                    Dim f As Form10 = OpenForm10()
                    f.ListBox1.Text = 0.45
                    f.ListBox2.Text = 2
                    ' 99 lies outside 0 to 4, so the final check passes only if the walk wrote
                    ' MyGet; 0 and 4 are the two ending values accepted for this setting.
                    MyGet = 99
                    ' The window answers while the walk goes on: a timer ticks before it ends.
                    Dim ticked As Boolean = False
                    Dim other As New Timer()
                    other.Interval = 20
                    AddHandler other.Tick, Sub() ticked = ticked OrElse (MyGet > 0 AndAlso MyGet < 4)
                    other.Start()
                    f.Button1.PerformClick()
                    other.Dispose()
                    Assert.True(ticked)
                    Assert.Contains(MyGet, New Integer() {0, 4})
                End Sub)
    End Sub

    ''' <summary>
    ''' Presses 方程式解視覚化 and answers the step dialog through its own list and button each time
    ''' Form10 shows it; returns how many rounds asked for steps.
    ''' </summary>
    Private Shared Function Spread(ByVal f As Form10, ByVal steps As Integer) As Integer
        Dim rounds As Integer = 0
        Dim answer As New Timer()
        answer.Interval = 20
        ' Each tick that finds the dialog open counts a round and answers it; Form11's Button1
        ' copies the choice into Ahead and closes the dialog.
        AddHandler answer.Tick, Sub()
                                    Dim d As Form11 = frm11
                                    If d.Visible Then
                                        rounds += 1
                                        d.ListBox1.Text = steps
                                        d.Button1.PerformClick()
                                    End If
                                End Sub
        answer.Start()
        f.Button2.PerformClick()
        ' The click returns after the last round, so at this point rounds holds every dialog shown
        ' during it.
        answer.Dispose()
        Return rounds
    End Function

    <Fact>
    Sub FairGameSpreadEndsWithEvenWinRates()
        RunMain(Sub()
                    Dim f As Form10 = OpenForm10()
                    f.ListBox1.Text = 0.5
                    f.ListBox2.Text = 2
                    ' One step a round: the mass in play halves every second round, and falls below a
                    ' tenth of 1000 in round 8, with 62.5 left.
                    Assert.Equal(8, Spread(f, 1))
                    ' Ahead keeps the last value that the dialog's Button1 stored.
                    Assert.Equal(1, Ahead)
                    Assert.Equal(0.5, Shown(f.Label6))
                    Assert.Equal(0.5, Shown(f.Label7))
                End Sub)
    End Sub

    <Fact>
    Sub UnfairGameWinRateFollowsTheRuinFormula()
        RunMain(Sub()
                    Dim f As Form10 = OpenForm10()
                    f.ListBox1.Text = 0.45
                    f.ListBox2.Text = 3
                    ' 100 steps leave almost nothing in play, so the rates come from the only round.
                    Assert.Equal(1, Spread(f, 100))
                    Dim r As Double = 0.55 / 0.45
                    ' r ≈ 1.2222 and r^3 ≈ 1.8258, so the expected rate is 1/2.8258 ≈ 0.354; this
                    ' equals (1 - r^3)/(1 - r^6), the ruin formula's win chance with both sides at
                    ' 3.
                    Assert.Equal(Math.Round(1 / (1 + r ^ 3), 3), Shown(f.Label6))
                    Assert.True(Shown(f.Label6) < 0.5)
                    Assert.Equal(1.0, Shown(f.Label6) + Shown(f.Label7), 10)
                End Sub)
    End Sub

    Private Shared Function Search(ByVal win As Double, ByVal total As Integer) As Form12
        CType(frm1, Form1).Button3.PerformClick()
        CType(frm9, Form9).Button2.PerformClick()
        Dim f As Form12 = frm12
        f.ListBox1.Text = win
        f.ListBox2.Text = total
        f.Button1.PerformClick()
        Return f
    End Function

    <Fact>
    Sub EquilibriumSearchFindsTheFirstStartWithRuinAtMostAHalf()
        RunMain(Sub()
                    ' r = 0.55 / 0.45: R(16) = 0.562 and R(17) = 0.4606 for a total of 20.
                    Dim f As Form12 = Search(0.45, 20)
                    ' The search stops at the first start that qualifies, so 17 is reported, and
                    ' the opponent holds 20 - 17.
                    Assert.Contains("私の持ち点 = 17", f.Label4.Text)
                    Assert.Contains("敵の持ち点 = 3", f.Label4.Text)
                    Assert.Contains("私の破滅確率 = 0.4606", f.Label4.Text)
                    frm9.Hide()
                    f.Button2.PerformClick()
                    Assert.True(frm9.Visible)
                End Sub)
    End Sub

    <Fact>
    Sub EquilibriumOfAFairGameIsTheMiddleAndALowRateHasNone()
        RunMain(Sub()
                    Dim f As Form12 = Search(0.5, 10)
                    Assert.Contains("私の持ち点 = 5", f.Label4.Text)
                    ' With p = 0.5 the ruin is 1 - z/10, which first reaches 0.5 at z = 5;
                    ' rounding 0.5 to 4 places prints just 0.5.
                    Assert.Contains("私の破滅確率 = 0.5", f.Label4.Text)
                    f.ListBox1.Text = 0.1
                    ' At p = 0.1, r = 9 and R(9) = 8 * 9^9 / (9^10 - 1) ≈ 0.889; R falls as z
                    ' grows, so every start is above 0.5 and zs runs out at a.
                    f.Button1.PerformClick()
                    Assert.Equal("均衡点なし", f.Label4.Text)
                End Sub)
    End Sub

End Class
