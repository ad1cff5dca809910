Public Class Form12

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub Form12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RuinLists(ListBox1, ListBox2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'メニューへの戻り
        frm9.BringToFront()
        frm9.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '均衡点探索
        Dim a, z, zs As Integer
        Dim Ruin(50) As Double
        Dim g As Graphics
        Dim pen1 As Pen
        Dim f1 As Font
        Dim sb As SolidBrush
        Dim half As Integer

        g = PictureBox1.CreateGraphics
        pen1 = New Pen(Color.Black, 1)
        f1 = New Font("MS UI Gothic", 12)
        sb = New SolidBrush(Color.Blue)
        g.Clear(PictureBox1.BackColor)

        Boxh = PictureBox1.Height
        Boxw = PictureBox1.Width
        xo = Boxw * 0.1
        yo = Boxh * 0.1
        Xl = Boxw * 0.8
        Yl = Boxh * 0.8
        p = ListBox1.Text
        q = 1.0 - p
        a = ListBox2.Text
        r = q / p

        ' My ruin probability from z, where R(z) = p*R(z+1) + q*R(z-1), R(0) = 1 and R(a) = 0.
        ' The fair game is handled apart because r = 1 makes the denominator zero.
        For z = 0 To a
            If p = 0.5 Then
                Ruin(z) = 1.0 - z / a
            Else
                Ruin(z) = (r ^ z - r ^ a) / (1.0 - r ^ a)
            End If
        Next

        ' The equilibrium point is the smallest z at which my ruin is no more likely than the
        ' opponent's. zs ends at a when there is none.
        For zs = 1 To a - 1
            If Ruin(zs) <= 0.5 Then Exit For
        Next

        UnitX = Xl / a
        UnitY = Yl

        'X軸描画
        g.DrawLine(pen1, New Point(xo, Boxh - yo), New Point(xo + Xl, Boxh - yo))
        For z = 0 To a
            If a <= 10 Or z Mod 5 = 0 Then
                g.DrawLine(pen1, New Point(xo + z * UnitX, Boxh - yo), New Point(xo + z * UnitX, Boxh - (yo - 5)))
                g.DrawString(CStr(z), f1, sb, xo + z * UnitX - 7, Boxh - (yo - 6))
            End If
        Next
        g.DrawString("私の持ち点", f1, sb, xo + Xl * 0.8, Boxh - (yo - 22))

        'Y軸描画
        g.DrawLine(pen1, New Point(xo, Boxh - yo), New Point(xo, Boxh - (yo + Yl)))
        g.DrawString("私の破滅確率", f1, sb, xo - 10, Boxh - (yo + Yl + 20))

        ' 1/2 の線
        half = Boxh - (yo + 0.5 * UnitY)
        pen1 = New Pen(Color.Red, 1)
        pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        g.DrawLine(pen1, New Point(xo, half), New Point(xo + Xl, half))
        g.DrawString("1/2", f1, New SolidBrush(Color.Red), xo - 40, half - 8)

        ' Bars span z - 0.3 to z + 0.3; the equilibrium point's bar is filled.
        For z = 0 To a
            If z = zs And zs < a Then
                StickGraph(g, xo + (z - 0.3) * UnitX, Boxh - yo, xo + (z + 0.3) * UnitX, Boxh - (yo + Ruin(z) * UnitY), Color.Blue)
            Else
                StickBox(g, xo + (z - 0.3) * UnitX, Boxh - yo, xo + (z + 0.3) * UnitX, Boxh - (yo + Ruin(z) * UnitY), Color.Black)
            End If
        Next

        If zs < a Then
            Label4.Text = "私の持ち点 = " & zs & vbLf _
                        & "敵の持ち点 = " & (a - zs) & vbLf _
                        & "私の破滅確率 = " & Math.Round(Ruin(zs), 4)
        Else
            Label4.Text = "均衡点なし"
        End If
    End Sub
End Class
