''' <summary>
''' Checks that each of the menu's first three buttons shows its screen and that the screen's end
''' button makes the menu visible again, then that Button4 closes the menu.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub MenuOpensEachScreenAndItsEndButtonBringsTheMenuBack()
        Dim ended As Boolean = False
        RunMain(Sub()
                    Dim menu As Form1 = frm1
                    Dim screens = New Form() {frm2, frm7, frm9}
                    Dim opens = New Button() {menu.Button1, menu.Button2, menu.Button3}
                    Dim ends = New Button() {CType(frm2, Form2).Button2, CType(frm7, Form7).Button2, CType(frm9, Form9).Button3}
                    For i As Integer = 0 To 2
                        opens(i).PerformClick()
                        Assert.True(screens(i).Visible)
                        ' Hiding the menu first means the Visible check below passes only if the
                        ' end button showed it again.
                        frm1.Hide()
                        ends(i).PerformClick()
                        Assert.True(frm1.Visible)
                    Next
                    menu.Button4.PerformClick()
                    ended = Not frm1.Visible
                End Sub)
        Assert.True(ended)
    End Sub

End Class
