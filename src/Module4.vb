' Draws an oblique-projection view of a box on a Graphics surface, with axes, a floor grid, z-axis
' ticks and a triangle through three axis points, in two variants. It also declares module-wide
' ball-state storage and fills two list boxes with preset choices. Each model point (cx, cy, cz)
' is dotted with the module-level vectors (ux, uy, uz) and (vx, vy, vz) to get a screen direction,
' scaled by a length, and offset from the origin (xo, Boxh - yo). Subtracting from Boxh turns
' upward model height into downward screen y. axisType02 computes the origin and edge lengths from
' Boxw and Boxh, but axisType04 only reads them, so they must be set before axisType04 runs.
Option Strict Off
Option Explicit On 
Imports System.Drawing.Drawing2D

Module Module4
    ''' <summary>
    ''' Process below holds 51 of these records, indexed 0 to 50, because VB array bounds are
    ''' inclusive.
    ''' </summary>
    Public Structure BallStatus02
        Dim x As Integer '// エリア番号(x方向）
        Dim y As Integer '// エリア番号(y方向）
        Dim z As Integer '// エリア番号(z方向）
        Dim Count As Integer '//  現在のエリア内でのボールの数
        Dim Cl As Integer '//  半径
    End Structure
    '//ボールの状態
    Public Process(50) As BallStatus02
    ''' <summary>
    ''' The bounds are inclusive, so this table is 16 by 16, indexed 0 to 15 on each side.
    ''' </summary>
    Public SimCnt(15, 15) As Double
    Public MyGet As Integer
    Public Ahead As Integer '//異なった状態数 
    Public Sub axisType02(ByVal g As Graphics) '// 座標軸
        '// 斜軸図法
        Dim cx, cy, cz As Double
        Dim rx, ry As Double
        Dim sx, sy As Double
        Dim p As System.Drawing.Point, q As System.Drawing.Point
        Dim NewBrush As System.Drawing.SolidBrush
        Dim NewPen As System.Drawing.Pen
        Dim MyFont As System.Drawing.Font
        Dim i As Integer, str As String
        Dim x, y As Integer

        NewPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
        MyFont = New System.Drawing.Font("MS UI Gothic", 12)
        NewBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)

        '===
        xo = Boxw * 0.1
        ' The origin sits 10% of the width in from the left and 35% of the height up from the
        ' bottom. For example, Boxw = 500 and Boxh = 400 give xo = 50, yo = 140, Xl = Yl = 400 and
        ' Zl = 240.
        yo = Boxh * 0.35
        Xl = Boxw * 0.8 '//ボックス斜辺の長さ
        Yl = Xl '//ボックス斜辺の長さ
        Zl = Boxh * 0.6 '//ボックス高さ
        ' (1, 0, 0) is the model x direction; rx and ry are its projected screen direction, and
        ' multiplying by Xl gives the pixel offset of the axis end from the origin.
        cx = 1.0 : cy = 0 : cz = 0
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Xl : sy = ry * Xl
        'X軸描画
        NewPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
        ' Both ends are converted with CInt, which rounds to the nearest integer; q is the shared
        ' origin that all three axes start from.
        q = New Point(CInt(xo), CInt(Boxh - yo))
        p = New System.Drawing.Point(CInt(sx + xo), CInt(Boxh - (sy + yo)))
        g.DrawLine(NewPen, q, p)
        NewBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)
        ' The X label sits 10 pixels right of and 10 below the axis tip; the Y and Z labels use
        ' their own offsets so the three labels do not overlap the lines.
        x = CInt(sx + xo + 10) : y = CInt(Boxh - (sy + yo - 10))
        str = "X"
        g.DrawString(str, MyFont, NewBrush, x, y)
        ' 
        cx = 0.0 : cy = 1.0 : cz = 0
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Yl : sy = ry * Yl
        'Y軸描画（と言ってもX軸の原点よりの線を設定するだけ）
        q = New Point(CInt(xo), CInt(Boxh - yo))
        p = New System.Drawing.Point(CInt(sx + xo), CInt(Boxh - (sy + yo)))
        g.DrawLine(NewPen, q, p)
        x = CInt(sx + xo + 5) : y = CInt(Boxh - (sy + yo + 20))
        str = "Y"
        g.DrawString(str, MyFont, NewBrush, x, y)
        ' Z軸描画
        cx = 0.0 : cy = 0 : cz = 1.0
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Zl : sy = ry * Zl
        q = New Point(CInt(xo), CInt(Boxh - yo))
        p = New System.Drawing.Point(CInt(sx + xo), CInt(Boxh - (sy + yo)))
        g.DrawLine(NewPen, q, p)
        x = CInt(sx + xo - 12) : y = CInt(Boxh - (sy + yo + 30))
        str = "Z"
        g.DrawString(str, MyFont, NewBrush, x, y)
        '= verticle grid Line
        Dx = Xl / Ncase : Dy = Dx
        ' The grid step Dx is one Ncase-th of the x edge, and Dy equals it so the floor cells are
        ' square in model units; Xl = 400 with Ncase = 4 gives a step of 100.
        NewPen = New System.Drawing.Pen(System.Drawing.Color.FromArgb(255, 200, 200, 200))
        NewPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        For i = 1 To Ncase
            ' Each line runs at x = i grid units from y = 0 to y = Ncase, covering the far edge at
            ' i = Ncase; i = 0 is skipped because the Y axis already lies there.
            cx = i : cy = 0 : cz = 0
            rx = cx * ux + cy * uy + cz * uz
            ry = cx * vx + cy * vy + cz * vz
            sx = rx * Dx : sy = ry * Dy
            p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            cx = i : cy = Ncase : cz = 0
            rx = cx * ux + cy * uy + cz * uz
            ry = cx * vx + cy * vy + cz * vz
            sx = rx * Dx : sy = ry * Dy
            q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            g.DrawLine(NewPen, p, q)
        Next i
        '=== horizontal grid line
        For i = 1 To Ncase
            ' Mirrors the previous loop with x and y swapped, drawing lines at y = i from x = 0 to
            ' x = Ncase.
            cx = 0 : cy = i : cz = 0
            rx = cx * ux + cy * uy + cz * uz
            ry = cx * vx + cy * vy + cz * vz
            sx = rx * Dx : sy = ry * Dy
            p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))

            cx = Ncase : cy = i : cz = 0
            rx = cx * ux + cy * uy + cz * uz
            ry = cx * vx + cy * vy + cz * vz
            sx = rx * Dx : sy = ry * Dy
            q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            g.DrawLine(NewPen, p, q)
        Next i
        NewPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
        For i = 1 To Ncase
            ' cz = i*Zl/Xl in grid units, times Dx = Xl/Ncase, is i*Zl/Ncase pixels, so the ticks
            ' split Zl into Ncase equal steps; with Zl = 240 and Ncase = 4 they fall at 60, 120,
            ' 180 and 240. Each tick reaches 0.3 grid units along y.
            cx = 0 : cy = 0 : cz = (i) * Zl / Xl
            rx = cx * ux + cy * uy + cz * uz
            ry = cx * vx + cy * vy + cz * vz
            sx = rx * Dx : sy = ry * Dy
            p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            cx = 0 : cy = 0.3 : cz = (i) * Zl / Xl
            rx = cx * ux + cy * uy + cz * uz
            ry = cx * vx + cy * vy + cz * vz
            sx = rx * Dx : sy = ry * Dy
            q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            g.DrawLine(NewPen, p, q)
        Next i
        ' vertical line
        NewPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        ' The dashed triangle joins the z point N*Zl/Xl to (N, 0, 0) and to (0, N, 0). Its corners
        ' land on the axis ends only when N equals Ncase; otherwise they fall short of the ends or
        ' go past them.
        cx = 0 : cy = 0 : cz = N * Zl / Xl
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Dx : sy = ry * Dy
        p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        cx = N : cy = 0 : cz = 0
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Dx : sy = ry * Dy
        q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        g.DrawLine(NewPen, p, q)
        ' 
        p = q
        cx = 0 : cy = N : cz = 0
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Dx : sy = ry * Dy
        q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        g.DrawLine(NewPen, p, q)
        p = q
        cx = 0 : cy = 0 : cz = N * Zl / Xl
        rx = cx * ux + cy * uy + cz * uz
        ry = cx * vx + cy * vy + cz * vz
        sx = rx * Dx : sy = ry * Dy
        q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        g.DrawLine(NewPen, p, q)
    End Sub

    ''' <summary>
    ''' Draws the same axes, grid, ticks and triangle as axisType02, but first sets Ncase to N, so
    ''' the triangle corners always meet the axis ends. It uses dotted grid lines, and its triangle
    ''' is solid because the black pen created for the ticks is never given a dash style.
    ''' </summary>
    Public Sub axisType04(ByVal g As Graphics) '// 座標軸
        '// 斜軸図法 4
        Dim cx, cy, cz As Double
        Dim sx, sy As Double
        Dim p As System.Drawing.Point, q As System.Drawing.Point
        Dim NewBrush As System.Drawing.SolidBrush
        Dim NewPen As System.Drawing.Pen
        Dim MyFont As System.Drawing.Font
        Dim i As Integer, str As String
        Dim x, y As Integer

        NewPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
        MyFont = New System.Drawing.Font("MS UI Gothic", 12)
        NewBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)
        '
        Ncase = N ' case数合わせ
        cx = 1.0 : cy = 0 : cz = 0
        ' The projection and the scaling are folded into one expression here, with no rx and ry
        ' temporaries, but the result is the same as in axisType02.
        sx = (cx * ux + cy * uy + cz * uz) * Xl
        sy = (cx * vx + cy * vy + cz * vz) * Xl
        'X軸描画
        NewPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
        q = New Point(CInt(xo), CInt(Boxh - yo))
        p = New System.Drawing.Point(CInt(sx + xo), CInt(Boxh - (sy + yo)))
        g.DrawLine(NewPen, q, p)
        NewBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)
        x = CInt(sx + xo + 10) : y = CInt(Boxh - (sy + yo - 10))
        str = "X"
        g.DrawString(str, MyFont, NewBrush, x, y)
        ' 
        cx = 0.0 : cy = 1.0 : cz = 0
        sx = (cx * ux + cy * uy + cz * uz) * Yl
        sy = (cx * vx + cy * vy + cz * vz) * Yl
        'Y軸描画（と言ってもX軸の原点よりの線を設定するだけ）
        q = New Point(CInt(xo), CInt(Boxh - yo))
        p = New System.Drawing.Point(CInt(sx + xo), CInt(Boxh - (sy + yo)))
        g.DrawLine(NewPen, q, p)
        x = CInt(sx + xo + 5) : y = CInt(Boxh - (sy + yo + 20))
        str = "Y"
        g.DrawString(str, MyFont, NewBrush, x, y)
        ' Z軸描画
        cx = 0.0 : cy = 0 : cz = 1.0
        sx = (cx * ux + cy * uy + cz * uz) * Zl
        sy = (cx * vx + cy * vy + cz * vz) * Zl
        q = New Point(CInt(xo), CInt(Boxh - yo))
        p = New System.Drawing.Point(CInt(sx + xo), CInt(Boxh - (sy + yo)))
        g.DrawLine(NewPen, q, p)
        x = CInt(sx + xo - 12) : y = CInt(Boxh - (sy + yo + 30))
        str = "Z"
        g.DrawString(str, MyFont, NewBrush, x, y)
        '==縦線
        Dx = Xl / Ncase : Dy = Dx
        NewPen = New System.Drawing.Pen(System.Drawing.Color.FromArgb(255, 200, 200, 200), 1.0F)
        ' Only the grid pen is dotted; the tick pen below is a fresh solid pen.
        NewPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        For i = 1 To Ncase
            cx = i : cy = 0 : cz = 0
            sx = (cx * ux + cy * uy + cz * uz) * Dx
            sy = (cx * vx + cy * vy + cz * vz) * Dy
            p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            cx = i : cy = Ncase : cz = 0
            sx = (cx * ux + cy * uy + cz * uz) * Dx
            sy = (cx * vx + cy * vy + cz * vz) * Dy
            q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            g.DrawLine(NewPen, p, q)
        Next i
        '=== horizontal grid line
        For i = 1 To Ncase
            cx = 0 : cy = i : cz = 0
            sx = (cx * ux + cy * uy + cz * uz) * Dx
            sy = (cx * vx + cy * vy + cz * vz) * Dy
            p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            cx = Ncase : cy = i : cz = 0
            sx = (cx * ux + cy * uy + cz * uz) * Dx
            sy = (cx * vx + cy * vy + cz * vz) * Dy
            q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            g.DrawLine(NewPen, p, q)
        Next i
        NewPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1.0F)
        For i = 1 To Ncase
            cx = 0 : cy = 0 : cz = (i) * Zl / Xl
            sx = (cx * ux + cy * uy + cz * uz) * Dx
            sy = (cx * vx + cy * vy + cz * vz) * Dy
            p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            cx = 0 : cy = 0.3 : cz = (i) * Zl / Xl
            sx = (cx * ux + cy * uy + cz * uz) * Dx
            sy = (cx * vx + cy * vy + cz * vz) * Dy
            q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
            g.DrawLine(NewPen, p, q)
        Next i
        '==
        cx = 0 : cy = 0 : cz = N * Zl / Xl
        ' This is the same triangle as in axisType02, but since Ncase was set to N above, the z
        ' corner is exactly Zl pixels up the axis.
        sx = (cx * ux + cy * uy + cz * uz) * Dx
        sy = (cx * vx + cy * vy + cz * vz) * Dy
        p = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        cx = N : cy = 0 : cz = 0
        sx = (cx * ux + cy * uy + cz * uz) * Dx
        sy = (cx * vx + cy * vy + cz * vz) * Dy
        q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        g.DrawLine(NewPen, p, q)
        ' 
        p = q
        cx = 0 : cy = N : cz = 0
        sx = (cx * ux + cy * uy + cz * uz) * Dx
        sy = (cx * vx + cy * vy + cz * vz) * Dy
        q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        g.DrawLine(NewPen, p, q)
        p = q
        cx = 0 : cy = 0 : cz = N * Zl / Xl
        sx = (cx * ux + cy * uy + cz * uz) * Dx
        sy = (cx * vx + cy * vy + cz * vz) * Dy
        q = New System.Drawing.Point(CInt(xo + sx), CInt(Boxh - (yo + sy)))
        g.DrawLine(NewPen, p, q)
    End Sub
    ''' <summary>
    ''' Fills the lists of 私の勝率 and 持ち点 that Form10 and Form12 share, with 0.49 and 10 selected.
    ''' </summary>
    Public Sub RuinLists(ByVal ListBox1 As System.Windows.Forms.ListBox, ByVal ListBox2 As System.Windows.Forms.ListBox)
        Dim i As Integer
        Dim t As Double

        ' The first list climbs in coarse steps of 0.1 up to 0.4, then adds 0.45, then fine steps
        ' of 0.01 from 0.46 toward 0.55, so the choices are densest around one half.
        t = 0.1
        Do Until t > 0.4
            ' Rounding to two places hides the drift from adding 0.1 repeatedly in binary, so an
            ' item shows as 0.3 rather than 0.30000000000000004.
            ListBox1.Items.Add(Math.Round(t, 2))
            t = t + 0.1
        Loop
        ListBox1.Items.Add(0.45)
        t = 0.46
        Do Until t > 0.55
            ListBox1.Items.Add(Math.Round(t, 2))
            t = t + 0.01
        Loop
        ' Option Strict Off lets the Double convert implicitly to the string assigned to Text, and
        ' the list box selects the item whose text matches it.
        ListBox1.Text = 0.49


        ' The second list takes the integers 2 to 10 in steps of one, then 15 to 50 in steps of
        ' five, for 17 entries; integer steps keep the loop bounds exact.
        i = 2
        Do Until i > 10
            ListBox2.Items.Add(i)
            i = i + 1
        Loop
        i = 15
        Do Until i > 50
            ListBox2.Items.Add(i)
            i = i + 5
        Loop
        ' The default selection of 10 is the last item of the step-of-one run.
        ListBox2.Text = 10
    End Sub
End Module
