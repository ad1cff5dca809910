' Starts the program and keeps one shared instance of each of the thirteen forms in public fields,
' so any form can raise another by name. main builds all of them before running frm1 modally, and
' the program ends when that dialog closes.
Option Explicit On 
Imports System
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Module Module1

    Public frm1 As Form
    Public frm2 As Form
    Public frm3 As Form
    Public frm4 As Form
    Public frm5 As Form
    Public frm6 As Form
    Public frm7 As Form
    Public frm8 As Form
    Public frm9 As Form
    Public frm10 As Form
    Public frm11 As Form
    Public frm12 As Form
    Public frm13 As Form


    ''' <summary>
    ''' Windows Forms needs the single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Sub main()

        frm1 = New Form1()
        frm2 = New Form2()
        frm3 = New Form3()
        frm4 = New Form4()
        frm5 = New Form5()
        frm6 = New Form6()
        frm7 = New Form7()
        frm8 = New Form8()
        frm9 = New Form9()
        frm10 = New Form10()
        frm11 = New Form11()
        frm12 = New Form12()
        frm13 = New Form13()

        frm1.BringToFront()
        frm1.ShowDialog()
    End Sub

End Module
