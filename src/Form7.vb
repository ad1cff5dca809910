''' <summary>
''' Draws the binomial distribution for a chosen probability p and trial count N as bars, and
''' overlays the matching normal density curve over ±3 standard deviations. Two clicks on the
''' picture box then pick a range of outcomes, and the form shows the exact binomial sum for that
''' range next to a normal-curve area with a half-unit continuity correction. The click handler
''' reuses Prob, myu, sig and the scaling values xo, UnitX and UnitY, and all of these are only set
''' by Button1_Click, so drawing must come first. clickCnt links the two clicks and is reset after
''' each pair and on each redraw.
''' </summary>
Public Class Form7
    Dim myu As Double
    Dim sig As Double
    ''' <summary>
    ''' Indexes 0 to 100 cover every outcome for the largest N offered in ListBox2.
    ''' </summary>
    Dim Prob(100) As Double
    Dim clickCnt As Integer
    Dim xFrom, xTo As Integer

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim msg As String

        Label7.BackColor = Color.White
        Label7.ForeColor = Color.Red
        msg = "  " + Chr(10) + _
              " １．確率ｐ指定 " + Chr(10) + _
              " ２．回数Ｎ指定" + Chr(10) + _
              "  " + Chr(10) + _
              "  " + Chr(10) + _
              " ３．実行ボタンを押す " + Chr(10) + _
              "  " + Chr(10) + _
              "  " + Chr(10) + _
              "  " + Chr(10) + _
              "  "
        Label7.Text = msg

        ' Rounding keeps list entries such as 0.3 free of floating-point tails.
        For i = 1 To 9
            ListBox1.Items.Add(Math.Round(0.1 * i, 1))
        Next
        ListBox1.Text = 0.5

        For i = 10 To 100 Step 10
            ListBox2.Items.Add(i)
        Next
        ListBox2.Text = 30
        msg = " " + Chr(10) + _
              " 近似範囲指定は、画面のＸ軸上を２点" + Chr(10) + _
              " クリックで指定する。 "
        Label6.Text = msg
        clickCnt = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim y As Double
        Dim Xr, Yr As Integer
        Dim i, x1, y1, x2, y2, Kimaru, j, k As Integer
        Dim str As String
        Dim g As Graphics
        Dim pen1 As Pen
        Dim f1 As Font
        Dim sb As SolidBrush
        Dim ptStart, ptEnd As Point
        Dim SigRoot, fx, xx As Double
        Dim col1 As Color

        g = PictureBox1.CreateGraphics

        pen1 = New Pen(Color.Black, 1)
        f1 = New Font("MS UI Gothic", 12)
        sb = New SolidBrush(Color.Blue)

        Label7.BackColor = Color.Black
        Label7.ForeColor = Color.Yellow
        str = "  " + Chr(10) + _
              " ｘ軸上の2点をクリックして範囲指定 " + Chr(10) + _
              " " + Chr(10) + _
              "　範囲の正確な2項分布値と " + Chr(10) + _
              "　正規分布による近似値表示" + Chr(10) + _
              "　　  　　　" + Chr(10) + _
              "  　" + Chr(10) + _
              "　 " + Chr(10) + _
              "　  " + Chr(10) + _
              " "
        Label7.Text = str

        g.Clear(PictureBox1.BackColor)

        Boxh = PictureBox1.Height
        Boxw = PictureBox1.Width
        xo = Boxw * 0.1
        yo = Boxh * 0.1
        Xl = Boxw * 0.8
        Yl = Boxh * 0.8
        p = ListBox1.Text
        q = 1.0 - p
        N = ListBox2.Text

        ' Axis length grows in steps with N, so for N=30 the axis runs to 40 and each outcome gets
        ' Xl/40 pixels.
        If N <= 20 Then
            k = 20
        ElseIf N <= 40 Then
            k = 40
        ElseIf N <= 60 Then
            k = 60
        Else
            k = 100
        End If

        UnitX = Xl / k

        pen1 = New Pen(Color.Black, 1)

        'X軸描画
        ptStart = New Point(xo, Boxh - yo)
        ptEnd = New Point(xo + Xl, Boxh - yo)
        g.DrawLine(pen1, ptStart, ptEnd)

        'X軸値
        pen1 = New Pen(Color.Black)
        sb = New SolidBrush(Color.Blue)
        For i = 0 To k Step 5
            ptStart = New Point(xo + i * UnitX, Boxh - yo)
            ptEnd = New Point(xo + i * UnitX, Boxh - (yo - 5))
            g.DrawLine(pen1, ptStart, ptEnd)
            Xr = xo + i * UnitX - 7
            Yr = Boxh - (yo - 6)
            str = CType(i, String)
            g.DrawString(str, f1, sb, Xr, Yr)
        Next

        ptStart = New Point(xo, Boxh - yo)
        ptEnd = New Point(xo, Boxh - (yo + Yl))
        g.DrawLine(pen1, ptStart, ptEnd)

        Xr = xo - 10
        Yr = Boxh - (yo + Yl + 20)
        str = "確率"
        g.DrawString(str, f1, sb, Xr, Yr)


        ' Integer conversion rounds N*p, giving the outcome nearest the mean, such as 15 for N=30
        ' and p=0.5.
        Kimaru = N * p
        y = 1
        ' Builds C(N,Kimaru)·p^Kimaru one factor at a time, which avoids large factorials; the
        ' next line supplies the q power.
        For i = 1 To Kimaru
            y = y * (N - i + 1) * p / i
        Next
        y = y * (1 - p) ^ (N - Kimaru)

        ' Scales the vertical axis so that the bar near the peak reaches 60% of the plot height.
        UnitY = Yl * 0.6 / y

        ' Cleared first, so no probability above N is left from a run with a larger N.
        ReDim Prob(100)
        Prob(0) = q ^ N
        ' Each coefficient C(N,i) is rebuilt from scratch as a running product, then multiplied by
        ' p^i·q^(N−i).
        For i = 1 To N
            y = 1
            For j = 1 To i
                y = y * (N - j + 1) / j
            Next
            Prob(i) = y * p ^ i * q ^ (N - i)
        Next

        col1 = Color.Black

        For i = 0 To N
            ' Bars run from i−0.5 to i+0.5, so each one has unit width and is centred on its
            ' outcome.
            x1 = xo + (i - 0.5) * UnitX
            y1 = Boxh - yo
            x2 = xo + (i + 0.5) * UnitX
            y2 = Boxh - (yo + Prob(i) * UnitY)
            StickBox(g, x1, y1, x2, y2, col1)
        Next

        '正規分布によるグラフ描画
        myu = N * p
        sig = Math.Sqrt(N * p * q)
        ' A step of sig/20 draws the curve from −3σ to +3σ in about 120 segments.
        Dx = sig / 20.0

        pen1 = New Pen(Color.Red)

        SigRoot = 1.0 / (Math.Sqrt(2.0 * Math.PI) * sig)
        xx = -3.0 * sig
        fx = SigRoot * Math.Exp(-xx * xx / (2.0 * sig * sig))
        ' Curve x values are offsets from the mean, so myu is added to place them on the outcome
        ' axis.
        ptEnd = New Point(xo + (myu + xx) * UnitX, _
                          Boxh - (yo + fx * UnitY))

        For xx = -3.0 * sig + Dx To 3.0 * sig Step Dx
            fx = SigRoot * Math.Exp(-xx * xx / (2.0 * sig * sig))
            ptStart = New Point(xo + (myu + xx) * UnitX, _
                                Boxh - (yo + fx * UnitY))
            g.DrawLine(pen1, ptEnd, ptStart)
            ptEnd = ptStart
        Next

        clickCnt = 0

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frm1.BringToFront()
        frm1.Show()
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Dim x1, y1, x2, y2 As Integer
        Dim i As Integer
        Dim ProbSum As Double
        Dim col1 As Color
        Dim g As Graphics
        Dim SigRoot, CurveHi As Double
        Dim p1, P2, xx, sumArea As Double

        g = sender.CreateGraphics

        clickCnt = clickCnt + 1

        If clickCnt = 1 Then
            ' The pixel position becomes an outcome index; assigning to Integer rounds it, so with
            ' xo=50 and UnitX=10 a click at x=203 gives 15.
            xFrom = (e.X - xo) / UnitX
        Else
            xTo = (e.X - xo) / UnitX
        End If

        If clickCnt >= 2 Then
            ' The swap means the two clicks can be made in either order.
            If xFrom > xTo Then
                i = xFrom
                xFrom = xTo
                xTo = i
            End If
            If xFrom < 0 Then xFrom = 0
            If xTo > UBound(Prob) Then xTo = UBound(Prob)
            ' Alpha 100 lets the highlight show the original bars underneath.
            col1 = Color.FromArgb(100, 255, 100, 255)
            For i = xFrom To xTo
                x1 = xo + (i - 0.5) * UnitX
                y1 = Boxh - yo
                x2 = xo + (i + 0.5) * UnitX
                y2 = Boxh - (yo + Prob(i) * UnitY)
                StickGraph(g, x1, y1, x2, y2, col1)
            Next

            ProbSum = 0
            For i = xFrom To xTo
                ProbSum = ProbSum + Prob(i)
            Next

            ' Continuity correction: the range 12..18 with myu=15 becomes −3.5 to 3.5, so each
            ' bar's full width is integrated.
            p1 = xFrom - 0.5 - myu
            P2 = xTo + 0.5 - myu
            Dx = sig / 20.0
            SigRoot = 1.0 / (Math.Sqrt(2.0 * Math.PI) * sig)

            sumArea = 0.0
            ' Left Riemann sum of the density with step Dx, compared against ProbSum below.
            For xx = p1 To P2 Step Dx
                CurveHi = SigRoot * Math.Exp(-xx * xx / (2.0 * sig * sig))
                sumArea = sumArea + CurveHi * Dx
            Next

            Label4.Text = "正確な計算値＝" + CType(Math.Round(ProbSum, 4), String)
            Label5.Text = "近似計算値　＝" + CType(Math.Round(sumArea, 4), String)

            ' Resetting lets the next click start a new range.
            clickCnt = 0
        End If
        g.Dispose()

    End Sub
End Class
