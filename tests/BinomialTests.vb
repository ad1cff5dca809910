''' <summary>
''' Runs the binomial screens as a user would: each test opens a screen from the menu inside
''' RunMain, sets its lists, presses its buttons and checks the shared globals and the label text.
''' Range clicks land at xo + k * UnitX, which is the pixel of value k on the axis drawn by the last
''' run, so Approximate must run before any click.
''' </summary>
Public Class BinomialTests

    <Fact>
    Sub PachinkoRunCountsEachFinishedBallAtItsRightMoves()
        RunMain(Sub()
                    CType(frm1, Form1).Button1.PerformClick()
                    Dim f As Form2 = frm2
                    f.ListBox1.Text = 0.3
                    f.ListBox2.Text = 3
                    f.ListBox3.Text = 20
                    f.Button1.PerformClick()
                    ' The run advances on Timer1 ticks, so messages are pumped until it stops;
                    ' after 60 seconds the next assertion fails instead of hanging.
                    PumpUntil(Function() Not f.Timer1.Enabled, 60)
                    Assert.False(f.Timer1.Enabled)
                    Assert.Equal(0.3, p)
                    Assert.Equal(3, N)
                    Assert.True(NsimCnt >= 20)
                    Dim counted As Integer = 0
                    ' With 3 moves a ball can only finish at 0 to 3 right moves, and the slot
                    ' totals must add up to NsimCnt, so each finished ball is counted once.
                    For i As Integer = 0 To 30
                        counted += BallCnt(i)
                        If i > 3 Then Assert.Equal(0, BallCnt(i))
                    Next
                    Assert.Equal(NsimCnt, counted)
                End Sub)
    End Sub

    Private Shared Function Shown(ByVal l As Label) As Double
        ' Reads the number after the full-width equals sign; if there is none, IndexOf gives -1
        ' and the whole text is parsed.
        Return CDbl(l.Text.Substring(l.Text.IndexOf("＝") + 1))
    End Function

    ''' <summary>Opens 正規近似 from the menu and runs it for N = 10, p = 0.5.</summary>
    Private Shared Function Approximate() As Form7
        CType(frm1, Form1).Button2.PerformClick()
        Dim f As Form7 = frm7
        f.ListBox1.Text = 0.5
        f.ListBox2.Text = 10
        f.Button1.PerformClick()
        Return f
    End Function

    <Fact>
    Sub NormalApproximationOfAClickedRange()
        RunMain(Sub()
                    Dim f As Form7 = Approximate()
                    Click(f.PictureBox1, CInt(xo + 3 * UnitX), 100)
                    Click(f.PictureBox1, CInt(xo + 7 * UnitX), 100)
                    ' P(3 <= X <= 7) for N = 10, p = 0.5 is 912/1024; the normal curve gives 0.886.
                    Assert.Equal(0.8906, Shown(f.Label4))
                    ' The normal value is allowed 0.01 either side of 0.886.
                    Assert.InRange(Shown(f.Label5), 0.876, 0.896)
                End Sub)
    End Sub

    <Fact>
    Sub RangeNeedsTwoClicksInEitherOrderAndStaysOnTheAxis()
        RunMain(Sub()
                    Dim f As Form7 = Approximate()
                    Click(f.PictureBox1, CInt(xo + 5 * UnitX), 100)
                    Assert.Equal("", f.Label4.Text)
                    ' Clicking the same value twice makes a one-point range, so the result is P(X
                    ' = 5) = 252/1024, shown as 0.2461.
                    Click(f.PictureBox1, CInt(xo + 5 * UnitX), 100)
                    Assert.Equal(Math.Round(252 / 1024, 4), Shown(f.Label4))
                    ' Left of the axis is taken as 0, so the whole range holds all the probability.
                    Click(f.PictureBox1, 1, 100)
                    Click(f.PictureBox1, CInt(xo + 10 * UnitX), 100)
                    Assert.Equal(1.0, Shown(f.Label4))
                    Click(f.PictureBox1, CInt(xo + 7 * UnitX), 100)
                    ' The same range clicked high end first must give identical text in both
                    ' labels, which is checked just below.
                    Click(f.PictureBox1, CInt(xo + 3 * UnitX), 100)
                    Dim exact As String = f.Label4.Text, approx As String = f.Label5.Text
                    Click(f.PictureBox1, CInt(xo + 3 * UnitX), 100)
                    Click(f.PictureBox1, CInt(xo + 7 * UnitX), 100)
                    Assert.Equal(exact, f.Label4.Text)
                    Assert.Equal(approx, f.Label5.Text)
                    ' A run with a larger N first leaves nothing above N = 10 to add: P(8 <= X <= 10).
                    f.ListBox2.Text = 30
                    f.Button1.PerformClick()
                    f.ListBox2.Text = 10
                    f.Button1.PerformClick()
                    Click(f.PictureBox1, CInt(xo + 8 * UnitX), 100)
                    ' 15 lies past the axis end at 10, and the expected 56/1024 counts the 45 + 10
                    ' + 1 ways to get 8, 9 and 10 successes.
                    Click(f.PictureBox1, CInt(xo + 15 * UnitX), 100)
                    Assert.Equal(Math.Round(56 / 1024, 4), Shown(f.Label4))
                End Sub)
    End Sub

End Class
