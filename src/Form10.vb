''' <summary>
''' Simulates the gambler's ruin, with my win chance taken from ListBox1 and the starting points
''' from ListBox2, where the score runs from 0 (my ruin) to 2*shoji (the enemy's ruin). Button1 runs
''' one random walk and plots it dot by dot in PictureBox1. Button2 instead moves a whole
''' probability mass through the positions, draws it as bars in PictureBox2, and turns the mass that
''' reaches either end into win rates. Both handlers share the form-level layout values Boxw, Boxh,
''' xo, yo, Xl and Yl and rewrite them on each run. Both expect a selection in each list before they
''' start.
''' </summary>
Public Class Form10

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    ''' <summary>
    ''' Sets the red-on-white instruction text and hands both list boxes to RuinLists before any
    ''' handler reads them.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ページが立ち上がったときの初期設定をする

        Label10.BackColor = Color.White
        Label10.ForeColor = Color.Red
        Label10.Text = _
         "  " + vbLf + _
         " １．私の勝率指定 " & vbLf & _
         " ２．持ち点指定" & vbLf & _
         "  " + vbLf + _
         "  " + vbLf + _
         " ３．シミュレーション開始を押す " & vbLf + _
         " 　　 " & vbLf + _
         "  " + vbLf + _
         "  " + vbLf + _
         "  "

        RuinLists(ListBox1, ListBox2)
    End Sub


    ''' <summary>
    ''' Only brings frm9 forward and shows it; this form stays open.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'メニューへの戻り

        frm9.BringToFront()
        frm9.Show()

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' The list text is converted to Double implicitly, and the enemy's rate is its complement,
    ''' e.g. 0.6 gives 0.4.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        'ポピアから私の勝率を設定する、

        Dim myprob As Double

        myprob = ListBox1.Text
        Label4.Text = "私の勝率 =" + ListBox1.Text
        Label5.Text = "敵の勝率 =" & (1 - myprob)

    End Sub

    ''' <summary>
    ''' The score starts at shoji and moves one point per step until it reaches either end.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'シミュレーションスタート
        Dim prob As Double
        Dim pbx1, pbx2 As System.Drawing.Point
        Dim bx, by As Integer
        Dim total As Integer

        Dim shoji As Integer
        Dim a As Double

        Dim txt As String
        Dim X, Y As Integer

        Dim tick As Integer
        Dim uy, ux As Double

        Dim pp As Pen
        Dim sfont As System.Drawing.Font                    '文字列に対応する変数を宣言
        Dim g As System.Drawing.Graphics                    '描画オブジェクトに対応する変数を宣言
        Dim bs As SolidBrush
        Dim r As System.Random

        'まず描画オブジェクトを作成
        g = PictureBox1.CreateGraphics


        pp = New Pen(Color.Black, 1)
        sfont = New Font("MS UI Gothic", 12)
        bs = New SolidBrush(Color.Blue)

        '背景色でクリア

        r = New System.Random '新しい乱数の発生源
        g.Clear(PictureBox1.BackColor)


        Boxw = PictureBox1.Width
        Boxh = PictureBox1.Height

        ' The plot area starts 10% in from the left and 20% down, and spans 80% of the width and
        ' 60% of the height.
        xo = 0.1 * Boxw
        yo = Boxh * 0.2
        Xl = Boxw * 0.8
        Yl = Boxh * 0.6

        prob = ListBox1.Text
        shoji = ListBox2.Text

        ux = Xl / 2.0 / shoji
        ' The divisor is the usual expected length of the walk: shoji squared for a fair game,
        ' otherwise shoji divided by the drift |1-2p|. A column then holds a tenth of that many
        ' steps, e.g. shoji 10 and prob 0.5 give uy = Yl/10, so 10 steps per page.
        If prob = 0.5 Then
            uy = 10 * Yl / (shoji * shoji)
        Else
            uy = 10 * Yl / Math.Abs(shoji / (1 - 2 * prob))
        End If
        ' MyGet is the current score, starting at the midpoint of 0..2*shoji.
        MyGet = shoji
        ' Starting total at 10000 makes total*uy exceed Yl on the first pass, so the axes are
        ' drawn before the first dot.
        total = 10000
        Randomize()

        pp = New Pen(Color.Black, 1)
        bs = New SolidBrush(Color.Blue)
        Do
            ' Hitting 0 is my ruin and hitting 2*shoji is the enemy's, matching the labels at the
            ' left and right edges.
            If (MyGet <= 0 Or MyGet >= 2 * shoji) Then Exit Do


            ' When the next dot would fall below the plot, the picture is cleared, the axes are
            ' redrawn and time restarts at 0, so a long walk shows as pages.
            If total * uy > Yl Then
                g.Clear(PictureBox1.BackColor)

                pbx1 = New Point(xo, yo)
                pbx2 = New Point(xo + Xl, yo)
                g.DrawLine(pp, pbx1, pbx2)
                X = xo - 20
                Y = yo - 20
                txt = "私の破滅"
                g.DrawString(txt, sfont, bs, X, Y)
                X = xo + Xl * 0.4
                txt = "持ち点の位置"
                g.DrawString(txt, sfont, bs, X, Y)
                X = xo + Xl * 0.9
                txt = "敵の破滅"
                g.DrawString(txt, sfont, bs, X, Y)

                pbx2 = New Point(xo, yo + Yl)
                g.DrawLine(pp, pbx1, pbx2)
                X = xo - xo * 0.5
                Y = yo + Yl + 3
                txt = "経過時間"
                g.DrawString(txt, sfont, bs, X, Y)

                pbx1 = New Point(xo + Xl, yo)
                pbx2 = New Point(xo + Xl, yo + Yl)
                g.DrawLine(pp, pbx1, pbx2)

                pp = New Pen(Color.Blue, 1)

                pbx1 = New Point(xo + Xl / 2, yo)
                pbx2 = New Point(xo + Xl / 2, yo + Yl)
                g.DrawLine(pp, pbx1, pbx2)

                pp = New Pen(Color.Black, 1)

                ' Each of the 2*shoji score units gets a 3-pixel tick above the top axis.
                For tick = 1 To 2 * shoji
                    pbx1 = New Point(xo + tick * ux, yo)
                    pbx2 = New Point(xo + tick * ux, yo - 3)
                    g.DrawLine(pp, pbx1, pbx2)
                Next

                total = 0

            End If

            a = r.NextDouble()

            ' NextDouble is in [0,1), so this branch is taken with probability about prob.
            If a <= prob Then
                MyGet = MyGet + 1

            Else
                MyGet = MyGet - 1
            End If

            total = total + 1

            ' ux = Xl/2/shoji maps scores 0 to 2*shoji onto width Xl. Example: a width of 538
            ' gives Xl 430.4, and shoji 10 gives ux 21.52.
            bx = xo + MyGet * ux
            ' Time grows downward, one uy per step since the page began.
            by = yo + total * uy

            g.FillRectangle(bs, bx, by, 2, 2)
            ' Each step pauses 100 ms so the walk can be followed step by step; DoEvents then lets
            ' the screen show the step and the buttons answer, so a long walk does not freeze it.
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
        Loop

    End Sub

    ''' <summary>
    ''' Instead of sampling, the whole distribution moves one step at a time, so the win rates come
    ''' out as expected values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'スタート

        Dim brc As Color

        Dim pp As Pen


        Dim mass(200), nextMass(200), massShare(200) As Double
        Dim sfont As System.Drawing.Font                    '文字列に対応する変数を宣言
        Dim g As System.Drawing.Graphics                    '描画オブジェクトに対応する変数を宣言


        Dim bs As SolidBrush

        Dim sep As Integer
        Dim uprob As Double
        Dim pbx1, pbx2 As System.Drawing.Point
        Dim totalMass, myWinMass, enemyWinMass, totalrest As Double
        Dim yo2, xo2 As Integer, txt As String
        Dim yuk As Double
        Dim pph, ppt As Integer
        Dim shoji As Integer
        Dim x1, y1, x2, y2 As Integer

        'まず描画オブジェクトを作成
        g = PictureBox2.CreateGraphics

        pp = New Pen(Color.Black, 1)
        sfont = New Font("MS UI Gothic", 12)
        bs = New SolidBrush(Color.Blue)

        Label10.BackColor = Color.Black
        Label10.ForeColor = Color.Yellow
        Label10.Text = _
        "  " + vbLf + _
         " 期待値で状態を分解 " & vbLf + " " & vbLf + _
         " 指示画面で展開回数を指定 " & vbLf + _
        " 状態を展開して、残存状態が " & vbLf + _
         " 少なくなると停止 " & vbLf + _
         "  " + vbLf + _
         "  " + vbLf + _
         "  " + vbLf + "  "
        '背景色でクリア
        g.Clear(PictureBox2.BackColor)

        Boxh = PictureBox2.Height
        Boxw = PictureBox2.Width
        ' The x origin is the horizontal centre, with the score axis spanning Xl on each side of
        ' it.
        xo = Boxw * 0.5
        yo = Boxh * 0.2
        Xl = Boxw * 0.4
        Yl = Boxh * 0.6


        uprob = ListBox1.Text
        yuk = 1 - uprob
        shoji = ListBox2.Text

        ' The arrays hold positions 0..200, so 2*shoji must not exceed 200.
        For sep = 0 To 200  '待ち合い行列を初期化

            mass(sep) = 0
            nextMass(sep) = 0

        Next

        ' All 1000 units of mass start at the starting score.
        totalMass = 1000.0
        mass(shoji) = totalMass
        totalrest = totalMass
        enemyWinMass = 0
        myWinMass = 0

        pp = New Pen(Color.Black, 1)
        bs = New SolidBrush(Color.Blue)
        ' The loop repeats until less than 10% of the starting mass (100 units) is left on inner
        ' positions.
        Do While totalrest > 0.1 * totalMass


            g.Clear(PictureBox2.BackColor)


            pbx1 = New Point(xo - Xl, Boxh - yo)
            pbx2 = New Point(xo + Xl, Boxh - yo)
            g.DrawLine(pp, pbx1, pbx2)
            xo2 = (xo + Xl) - Xl * 0.8
            yo2 = Boxh - (yo) + 10
            txt = "存在位置"
            g.DrawString(txt, sfont, bs, xo2, yo2)


            pbx1 = New Point(xo, Boxh - yo)
            pbx2 = New Point(xo, Boxh - (yo + Yl))
            g.DrawLine(pp, pbx1, pbx2)
            xo2 = (xo)
            yo2 = Boxh - (yo + Yl) - 15
            txt = "存在確率"
            g.DrawString(txt, sfont, bs, xo2, yo2)


            UnitY = Yl
            UnitX = Xl / shoji

            ' The shares are taken against the starting 1000, so bars show absolute probability,
            ' not a renormalised one.
            For ppt = 0 To 2 * shoji
                massShare(ppt) = mass(ppt) / totalMass
            Next

            brc = Color.Black

            For pph = 0 To 2 * shoji


                ' Bars are centred on the starting score at xo, and UnitX = Xl/shoji lets 2*shoji
                ' positions span 2*Xl. Example: a width of 661 gives Xl 264.4, and shoji 10 gives
                ' UnitX 26.44.
                x1 = xo + (pph - shoji) * UnitX - UnitX * 0.3
                y1 = Boxh - yo
                x2 = xo + (pph - shoji) * UnitX + UnitX * 0.3
                ' UnitY equals Yl, so a fraction of 1 fills the whole axis height. Bars grow
                ' upward because the height is subtracted from Boxh.
                y2 = Boxh - (yo + massShare(pph) * UnitY)
                Call StickBox(g, x1, y1, x2, y2, brc)
            Next

            ' ShowDialog is modal, so each round waits for frm11 to close before Ahead steps run;
            ' if Ahead is below 1, nothing moves and the dialog comes back.
            frm11.BringToFront()
            frm11.ShowDialog()
            For sep = 1 To Ahead
                For ppt = 0 To 2 * shoji

                    nextMass(ppt) = 0

                Next

                ' Only inner positions spread. Positions 0 and 2*shoji absorb: mass that lands
                ' there is counted once below, then drops out because nextMass is cleared on the
                ' next step.
                For ppt = 1 To 2 * shoji - 1

                    ' Example with uprob 0.6: 1000 at position 10 becomes 400 at 9 and 600 at 11.
                    nextMass(ppt - 1) = nextMass(ppt - 1) + mass(ppt) * yuk

                    nextMass(ppt + 1) = nextMass(ppt + 1) + mass(ppt) * uprob

                Next

                For ppt = 0 To 2 * shoji

                    mass(ppt) = nextMass(ppt)

                Next

                ' Only mass that just arrived is added, because nextMass was cleared and end
                ' positions never pass mass on.
                enemyWinMass = enemyWinMass + nextMass(0)
                myWinMass = myWinMass + nextMass(2 * shoji)
            Next
            ' Without this check, a round in which no mass has reached either end would divide 0
            ' by 0.
            If enemyWinMass > 0 Or myWinMass > 0 Then

                Label6.Text = "私の勝率= " & Math.Round(myWinMass / (myWinMass + enemyWinMass), 3)
                Label7.Text = "敵の勝率= " & Math.Round(enemyWinMass / (myWinMass + enemyWinMass), 3)

            End If
            totalrest = 0


            ' Only inner positions count as still in play; absorbed mass is already in the two win
            ' totals.
            For ppt = 1 To 2 * shoji - 1

                totalrest = totalrest + mass(ppt)
            Next

        Loop

    End Sub
End Class
