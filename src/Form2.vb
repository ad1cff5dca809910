''' <summary>
''' Runs an animated Galton-board style simulation of a binomial experiment: on each timer tick,
''' every ball on the grid moves one row down, and also one column right with probability p, and a
''' new ball starts at the origin. Button1_Click reads p, the trial count N and the repetition count
''' Nsim from the list boxes, resets the shared counters and the queue indices First and Last, and
''' starts Timer1. Timer1_Tick redraws the board and advances the queue pos(First..Last). It tallies
''' each ball that reaches row N into BallCnt by its column. Every ten finished balls, it plots the
''' observed frequencies against exact binomial probabilities.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期設定を InitializeComponent() 呼び出しの後に追加します。

    End Sub

    ''' <summary>
    ''' Prepares a run: clears the board, recomputes the plot area, resets counters and the tally,
    ''' and seeds the queue with one ball before the timer starts.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim gr As System.Drawing.Graphics = PictureBox1.CreateGraphics
        Dim b As Integer

        Label7.BackColor = Color.Black
        Label7.ForeColor = Color.Yellow
        Label7.Text = "  " + vbLf _
              + " 球の右への移動が生起を表す " + vbLf _
              + " " + vbLf _
              + " 分布統計は１０回のシミュレーション " + vbLf _
              + " ごとに表示 " + vbLf _
              + "  " + vbLf _
              + "  " + vbLf _
              + " データを設定しなおして再試行可 " + vbLf _
              + "  " + vbLf _
              + "  "

        gr.Clear(PictureBox1.BackColor)
        Boxh = PictureBox1.Height
        Boxw = PictureBox1.Width
        ' The board keeps a 10% margin at left and top and uses 80% of each dimension; Timer1_Tick
        ' recomputes the same values every tick.
        xo = Boxw * 0.1
        yo = Boxh * 0.1
        Xl = Boxw * 0.8
        Yl = Boxh * 0.8

        p = ListBox1.Text
        N = ListBox2.Text
        Nsim = ListBox3.Text
        First = 0 : Last = 0 : NsimCnt = 0 : NgenerateCnt = 0

        ' Columns above N stay zero, since a ball moves right at most N times.
        For b = 0 To 30 : BallCnt(b) = 0 : Next

        ' Columns are at most a tenth of the width, so for N = 5 the grid fills only half the area
        ' instead of stretching.
        If N <= 10 Then
            UnitX = Xl / 10
        Else
            UnitX = Xl / N
        End If
        UnitY = Yl / N
        NsimCnt = 0 : First = 0 : Last = 0
        ' The first ball starts at the origin with Cl 0 and is drawn red; later balls alternate
        ' colours by the parity of NgenerateCnt.
        pos(0).x = 0 : pos(0).y = 0 : pos(0).Count = NsimCnt : pos(0).Cl = NsimCnt Mod 2
        Timer1.Enabled = True
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Offers p from 0.10 to 0.90 in steps of 0.01, N from 3 to 20, and repetitions by tens up to
    ''' 100 then by hundreds up to 1000, with defaults 0.5, 10 and 100.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label7.BackColor = Color.White
        Label7.ForeColor = Color.Red
        Label7.Text = "  " + vbLf _
                   + " １．生起確率ｐ指定 " + vbLf _
                   + " ２．試行回数Ｎ指定" + vbLf _
                   + " ３．繰り返し回数指定 " + vbLf _
                   + "  " + vbLf _
                   + " ４．実験開始ボタンを押す " + vbLf _
                   + "  " + vbLf _
                   + "  " + vbLf _
                   + "  " + vbLf _
                   + "  "
        Dim r As Single
        Dim i As Integer
        For r = 0.1 To 0.9 Step 0.01
            ' Rounding to two places hides the drift that adding 0.01 to a Single builds up.
            ListBox1.Items.Add(Math.Round(r, 2))
        Next
        ListBox1.Text = 0.5
        For i = 3 To 20
            ListBox2.Items.Add(i)
        Next
        ListBox2.Text = 10
        For i = 10 To 100 Step 10
            ListBox3.Items.Add(i)
        Next
        For i = 200 To 1000 Step 100
            ListBox3.Items.Add(i)
        Next
        ListBox3.Text = 100
    End Sub

    ''' <summary>
    ''' The board is cleared and redrawn every tick, so only pos, the indices and the counters carry
    ''' over between ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i, j As Integer
        Dim pnt1, pnt2 As Point
        Dim Msg As String
        Dim k, num1, num2 As Integer
        Dim x1, y1, x2, y2 As Integer
        Dim fx() As Double
        Dim num As Integer
        Dim b As Integer
        Dim FuncValue As Double
        Dim x0, y0, Xl0, Yl0, UnitX0, UnitY0, Boxh0, Boxw0 As Double
        Dim pen As System.Drawing.Pen
        Dim Col As System.Drawing.Color
        Dim fnt As System.Drawing.Font
        Dim gr As System.Drawing.Graphics
        Dim brs As SolidBrush

        gr = PictureBox1.CreateGraphics
        pen = New System.Drawing.Pen(System.Drawing.Color.Black)
        fnt = New System.Drawing.Font("MS UI Gothic", 12)
        brs = New SolidBrush(System.Drawing.Color.Blue)

        gr.Clear(PictureBox1.BackColor)
        Boxh = PictureBox1.Height : Boxw = PictureBox1.Width
        xo = Boxw * 0.1 : yo = Boxh * 0.1 : Xl = Boxw * 0.8 : Yl = Boxh * 0.8

        pen = New System.Drawing.Pen(System.Drawing.Color.Black, 1)
        pnt2 = New System.Drawing.Point(xo, yo) : pnt1 = New System.Drawing.Point(xo + Xl, yo)
        gr.DrawLine(pen, pnt2, pnt1) : pnt1 = New System.Drawing.Point(xo, yo + Yl) : gr.DrawLine(pen, pnt2, pnt1)

        pen = New System.Drawing.Pen(System.Drawing.Color.FromArgb(255, 200, 200, 200), 1)
        For i = 1 To N
            pnt2 = New System.Drawing.Point(xo + i * UnitX, yo) : pnt1 = New System.Drawing.Point(xo + i * UnitX, yo + Yl)
            gr.DrawLine(pen, pnt2, pnt1)
        Next
        For i = 1 To N
            pnt2 = New System.Drawing.Point(xo, yo + i * UnitY) : pnt1 = New System.Drawing.Point(xo + Xl, yo + i * UnitY)
            gr.DrawLine(pen, pnt2, pnt1)
        Next

        Col = Color.FromArgb(255, 200, 150, 200)
        ' Marks the (N+1)×(N+1) grid nodes, each a spot a ball can reach after j steps with i
        ' successes.
        For i = 0 To N
            For j = 0 To N
                circle(gr, xo + i * UnitX, yo + j * UnitY, 8, Col)
            Next
        Next

        ' After N steps a ball's column equals its number of successes, which makes it a binomial
        ' count.
        For i = First To Last
            pos(i).y = pos(i).y + 1
            If Rnd() <= p Then pos(i).x = pos(i).x + 1
        Next
        'Random生起
        NgenerateCnt = NgenerateCnt + 1
        ' One ball is added per tick, so balls sit one row apart and about N+1 are live at once.
        Last = Last + 1 : pos(Last).x = 0 : pos(Last).y = 0 : pos(Last).Count = NgenerateCnt : pos(Last).Cl = NgenerateCnt Mod 2

        For i = First To Last
            num1 = pos(i).x : num2 = pos(i).y : b = pos(i).Cl
            If b = 0 Then Col = Color.Red Else Col = Color.Blue
            circleFill(gr, xo + num1 * UnitX, yo + num2 * UnitY, 6, Col)
        Next

        '終結球
        If pos(First).y >= N Then
            i = pos(First).x : BallCnt(i) = BallCnt(i) + 1
            First = First + 1 : NsimCnt = NsimCnt + 1
            If NsimCnt > Nsim Then Timer1.Enabled = False : Exit Sub
        End If

        '無限前進抑止
        If Last >= 29 Then
            For i = 0 To Last - First
                pos(i) = pos(First + i)
            Next
            Last = Last - First
            First = 0
        End If

        If NsimCnt > 0 And NsimCnt Mod 10 = 0 Then 'シミュレーション回数10回ごとに分布描画
            '<<分布描画　このプログラムではN<=20と仮定 >>
            gr = PictureBox2.CreateGraphics : gr.Clear(PictureBox2.BackColor)
            ReDim fx(30) : Boxh0 = PictureBox2.Height : Boxw0 = PictureBox2.Width
            x0 = Boxw0 * 0.1 : Xl0 = Boxw0 * 0.8 : Yl0 = Boxh0 * 0.7 : y0 = Boxh0 * 0.2
            If N <= 10 Then UnitX0 = Xl0 / 10 Else UnitX0 = Xl0 / N
            ' Scales the vertical axis so the binomial probability at num = N*p (converted to
            ' Integer) fills 60% of the plot height; for p = 0.5, N = 10 that value is
            ' C(10,5)/1024 ≈ 0.246.
            num = N * p : FuncValue = 1
            For i = 1 To num : FuncValue = FuncValue * (N - i + 1) * p / i : Next
            FuncValue = FuncValue * (1 - p) ^ (N - num) : UnitY0 = (Yl0 * 0.6) / FuncValue

            pen = New System.Drawing.Pen(System.Drawing.Color.Black, 1)
            pnt2 = New System.Drawing.Point(x0, Boxh0 - y0) : pnt1 = New System.Drawing.Point(x0 + Xl0, Boxh0 - y0)
            gr.DrawLine(pen, pnt2, pnt1)
            num1 = x0 + Xl0 + 5 : num2 = Boxh0 - y0 : Msg = "確率" : brs = New SolidBrush(System.Drawing.Color.Black)
            gr.DrawString(Msg, fnt, brs, num1, num2)

            '確率関数の描画
            k = 0 : For i = 0 To N : k = k + BallCnt(i) : Next
            For i = 0 To N : fx(i) = BallCnt(i) / k : Next
            fnt = New System.Drawing.Font("MS UI Gothic", 9, FontStyle.Bold)
            Col = Color.Blue
            For i = 0 To N ' 離散関数棒グラフ表示
                ' Each bar spans column i to i + 0.5 units and rises fx(i)·UnitY0 above the base
                ' line.
                x1 = x0 + i * UnitX0 : y1 = Boxh0 - y0 : x2 = x0 + (i + 0.5) * UnitX0 : y2 = Boxh0 - (y0 + fx(i) * UnitY0)
                StickGraph(gr, x1, y1, x2, y2, Col)
                num1 = x0 + i * UnitX0 : num2 = Boxh0 - (y0 - 3) : Msg = i
                gr.DrawString(Msg, fnt, brs, num1, num2)
            Next
            pen = New System.Drawing.Pen(System.Drawing.Color.Red)

            '二項分布予見線
            FuncValue = (1 - p) ^ N
            pnt2 = New System.Drawing.Point(x0 + 0.4 * UnitX0, Boxh0 - (y0 + FuncValue * UnitY0))
            For i = 1 To N
                FuncValue = FuncValue * (N - i + 1) * p / (i * (1 - p))
                pnt1 = New System.Drawing.Point(x0 + (i + 0.4) * UnitX0, Boxh0 - (y0 + FuncValue * UnitY0)) : gr.DrawLine(pen, pnt2, pnt1)
                pnt2 = pnt1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows frm1 and brings it in front of this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frm1.BringToFront()
        frm1.Show()
    End Sub
End Class
