' Holds state shared by the simulation forms, plus small drawing helpers. Comb recursively lists
' M-element subsets into SolKeep, using Sol and ps as a working stack and Combcnt as the row
' counter. The helpers turn centre-and-radius or two-corner input into the bounding box that GDI+
' expects.
Option Explicit On 
Imports System.Math
Imports System.Drawing
Module Module2

    Public Structure BallStatus
        Dim x As Integer
        Dim y As Integer
        Dim Count As Integer
        Dim Cl As Integer
    End Structure


    Public Boxh, Boxw As Double
    Public xo, yo, Xl, Yl, Zl As Double
    Public UnitX, UnitY As Double
    Public p, q, r As Double
    Public N, Nsim, NsimCnt, NgenerateCnt As Integer
    Public SimLimit As Integer
    Public pos(30) As BallStatus
    Public BallCnt(30) As Integer

    Public First, Last, ps As Integer
    Public Sol(15), Combcnt, Mkeep As Integer
    Public ifEach, ifStop As Boolean
    Public SolKeep(7000, 15) As Integer


    ''' <summary>
    ''' Callers should set Combcnt and ps to zero and Mkeep to M first. Rows start at 1, and results
    ''' must fit in 7000 rows and 15 columns. Example: Comb(1,3,2) stores {1,2}, {1,3} and {2,3} in
    ''' that order, because each branch first takes iFrom and then skips it.
    ''' </summary>
    Public Sub Comb(ByVal iFrom As Integer, ByVal N As Integer, ByVal M As Integer)
        ' Checked before N, so a subset that is completed on the last element is still recorded.
        If M <= 0 Then
            Combcnt = Combcnt + 1

            Dim i As Integer
            For i = 1 To Mkeep
                SolKeep(Combcnt, i) = Sol(i)
            Next i

            Exit Sub
        End If
        If N <= 0 Then Exit Sub

        ps = ps + 1
        Sol(ps) = iFrom
        Comb(iFrom + 1, N - 1, M - 1)
        ' Popping before the skip branch keeps ps equal to the depth of the current partial
        ' subset.
        ps = ps - 1
        Comb(iFrom + 1, N - 1, M)
    End Sub


    Sub circle(ByVal g As Graphics, ByVal x As Double, ByVal y As Double, ByVal r As Double, ByVal cl As Color)
        ' Computes the bounding box from the centre and radius, rounded by CInt: x=10, y=20, r=5
        ' gives (5,15,10,10).
        Dim x1 As Integer = CInt(x - r)
        Dim y1 As Integer = CInt(y - r)
        Dim w1 As Integer = CInt(2.0 * r)
        Dim h1 As Integer = CInt(2.0 * r)
        Dim pen As New Pen(cl, 1)
        g.DrawEllipse(pen, x1, y1, w1, h1)
        pen.Dispose()
    End Sub
    Sub circleFill(ByVal g As Graphics, ByVal x As Double, ByVal y As Double, ByVal r As Double, ByVal cl As Color)
        Dim x1 As Integer = CInt(x - r)
        Dim y1 As Integer = CInt(y - r)
        Dim w1 As Integer = CInt(2.0 * r)
        Dim h1 As Integer = CInt(2.0 * r)
        Dim cbrh As New SolidBrush(cl)
        g.FillEllipse(cbrh, x1, y1, w1, h1)
        cbrh.Dispose()
    End Sub
    Sub StickGraph(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal cl As Color)
        Dim brh As Brush = New SolidBrush(cl)
        Dim w, h, xs, ys As Integer
        ' Corners may come in either order: (50,80)-(10,20) gives xs=10, w=40, ys=20, h=60.
        If (x1 < x2) Then xs = x1 : w = x2 - x1 Else xs = x2 : w = x1 - x2
        If (y1 < y2) Then ys = y1 : h = y2 - y1 Else ys = y2 : h = y1 - y2
        g.FillRectangle(brh, xs, ys, w, h)
        brh.Dispose()
    End Sub
    Sub StickBox(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal cl As Color)
        Dim pen As New Pen(cl)
        Dim w, h, xs, ys As Integer
        If (x1 < x2) Then xs = x1 : w = x2 - x1 Else xs = x2 : w = x1 - x2
        If (y1 < y2) Then ys = y1 : h = y2 - y1 Else ys = y2 : h = y1 - y2
        g.DrawRectangle(pen, xs, ys, w, h)
        pen.Dispose()
    End Sub

End Module
