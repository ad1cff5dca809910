' Draws a perspective frame for a probability chart over two integer axes. uvaxis turns a view
' direction into two unit screen axes stored in ux through vz. axisDistribution then projects
' world points onto the screen by taking dot products with those axes, scaled and offset from an
' origin placed within Boxw and Boxh, with y flipped because screen y grows downward. uvaxis must
' run first, and Boxw, Boxh and Ncase must already be set.
Option Explicit On 
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Module Module3


    Public Unit, Dx, Dy, Dz As Double
    Public Ncase, CasePos As Integer
    Public cx, cy, cz As Double
    Public ux, uy, uz, vx, vy, vz As Double
    Public Uscale, Vscale As Double

    ''' <summary>
    ''' The parameters hide the module's cx, cy and cz, which stay unchanged. The view direction
    ''' must not be vertical: cz=±1 makes L zero, and cx=cy=0 makes the determinant zero.
    ''' </summary>
    Public Sub uvaxis(ByVal cx As Double, ByVal cy As Double, ByVal cz As Double)
        Dim a(3, 3) As Double
        Dim wx, wy, wz, L As Double
        ' w is the z axis minus its component along c (for a unit c), so v becomes the screen's up
        ' direction.
        wx = -cx * cz
        wy = -cy * cz
        wz = 1.0 - cz * cz
        L = Sqrt(wx * wx + wy * wy + wz * wz)
        vx = wx / L : vy = wy / L : vz = wz / L
        a(1, 1) = cx : a(1, 2) = cy
        a(2, 1) = vy * cz - cy * vz : a(2, 2) = -(vx * cz - cx * vz)
        ' Uses Cramer's rule on cx·ux+cy·uy=0 and a21·ux+a22·uy=1, so u is horizontal and
        ' perpendicular to c, and the second row fixes its sign. Example: c=(1,0,0) gives
        ' v=(0,0,1), a determinant of 1 and u=(0,1,0).
        ux = -a(1, 2) / (a(1, 1) * a(2, 2) - a(1, 2) * a(2, 1))
        uy = a(1, 1) / (a(1, 1) * a(2, 2) - a(1, 2) * a(2, 1))
        uz = 0.0

        L = Sqrt(ux * ux + uy * uy + uz * uz)
        ux = ux / L : uy = uy / L : uz = uz / L
    End Sub

    Public Sub axisDistribution(ByVal g As Graphics)
        Dim a, b, c As Double
        Dim i, l As Double
        Dim k As Integer
        Dim p1, p2 As Point
        Dim x, y As Integer
        Dim s As String
        Dim pen As New Pen(Color.Black, 1)
        Dim fnt As New Font("MS UI Gothic", 12)
        Dim b1 As New SolidBrush(Color.Blue)
        ' The origin sits 45% across and 65% up the box; the first two axes are 0.8·Boxw long and
        ' the probability axis is 0.3·Boxh long.
        xo = Boxw * 0.45
        yo = Boxh * 0.65
        Xl = Boxw * 0.8
        Yl = Xl
        Zl = Boxh * 0.3
        a = 1.0 : b = 0.0 : c = 0.0
        i = a * ux + b * uy + c * uz
        l = a * vx + b * vy + c * vz
        Dim Px As Double = i * Xl
        Dim Py As Double = l * Xl
        pen = New Pen(Color.Black, 1)
        ' Subtracting from Boxh converts the upward projection into screen coordinates.
        p2 = New Point(CInt(xo), CInt(Boxh - yo))
        p1 = New Point(CInt(Px + xo), CInt(Boxh - (Py + yo)))
        g.DrawLine(pen, p2, p1)

        b1 = New SolidBrush(Color.Blue)
        x = CInt(Px + xo + 60.0)
        y = CInt(Boxh - (Py + yo + 90.0))
        s = "Case"
        g.DrawString(s, fnt, b1, x, y)

        a = 0.0 : b = 1.0 : c = 0.0
        i = a * ux + b * uy + c * uz
        l = a * vx + b * vy + c * vz
        Dim Qx As Double = i * Yl
        Dim Qy As Double = l * Yl
        pen = New Pen(Color.Black, 1)
        p2 = New Point(CInt(xo), CInt(Boxh - yo))
        p1 = New Point(CInt(Qx + xo), CInt(Boxh - (Qy + yo)))
        g.DrawLine(pen, p2, p1)
        b1 = New SolidBrush(Color.Blue)
        x = CInt(Qx + xo - 120.0)
        y = CInt(Boxh - (Qy + yo + 90.0))
        s = "X"
        g.DrawString(s, fnt, b1, x, y)
        a = 0.0 : b = 0.0 : c = 1.0
        i = a * ux + b * uy + c * uz
        l = a * vx + b * vy + c * vz
        Dim Rx As Double = i * Zl
        Dim Ry As Double = l * Zl
        pen = New Pen(Color.Black, 1)
        p2 = New Point(CInt(xo), CInt(Boxh - yo))
        p1 = New Point(CInt(Rx + xo), CInt(Boxh - (Ry + yo)))
        g.DrawLine(pen, p2, p1)

        b1 = New SolidBrush(Color.Blue)
        x = CInt(Rx + xo - 12.0)
        y = CInt(Boxh - (Ry + yo + 10.0))
        s = "確率 P(x)"
        g.DrawString(s, fnt, b1, x, y)

        ' Ncase cells span each base axis, so Ncase must be at least 1; with Boxw=500 and
        ' Ncase=10, Xl=400 and Dx=40.
        Dx = Xl / Ncase
        Dy = Dx
        pen.DashStyle = Drawing2D.DashStyle.Dash
        ' Dashed lines from (k,0) to (k,Ncase) run parallel to the X axis.
        For k = 1 To Ncase
            a = CDbl(k) : b = 0.0 : c = 0.0
            i = a * ux + b * uy + c * uz
            l = a * vx + b * vy + c * vz
            Px = i * Dx
            Py = l * Dy
            p2 = New Point(CInt(xo + Px), CInt(Boxh - (yo + Py)))
            a = CDbl(k) : b = CDbl(Ncase) : c = 0.0
            i = a * ux + b * uy + c * uz
            l = a * vx + b * vy + c * vz
            Px = i * Dx
            Py = l * Dy
            p1 = New Point(CInt(xo + Px), CInt(Boxh - (yo + Py)))
            g.DrawLine(pen, p2, p1)
        Next k
        b1 = New SolidBrush(Color.Blue)
        ' Numbers 1 to Ncase are written 20 pixels above the X-axis ticks, and each line runs from
        ' (0,k) to (Ncase,k).
        For k = 1 To Ncase
            a = 0.0 : b = CDbl(k) : c = 0.0
            i = a * ux + b * uy + c * uz
            l = a * vx + b * vy + c * vz
            Px = i * Dx
            Py = l * Dy
            x = CInt(xo + Px)
            y = CInt(Boxh - (yo + Py) - 20.0)
            s = CStr(k)
            g.DrawString(s, fnt, b1, x, y)
            p2 = New Point(CInt(xo + Px), CInt(Boxh - (yo + Py)))
            a = CDbl(Ncase) : b = CDbl(k) : c = 0.0
            i = a * ux + b * uy + c * uz
            l = a * vx + b * vy + c * vz
            Px = i * Dx
            Py = l * Dy
            p1 = New Point(CInt(xo + Px), CInt(Boxh - (yo + Py)))
            g.DrawLine(pen, p2, p1)
        Next k
    End Sub

End Module
