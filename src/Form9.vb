' Shows a text page explaining the gambler's ruin problem, with buttons leading to other pages. On
' load it fills Label2 with the rules: players A and B exchange a stake of 1 each round, A wins
' with probability p, A starts with z and B with a−z, and play stops when one runs out. Each
' button raises one of the shared forms created in main.
Option Explicit On 
Partial Public Class Form9

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub Form9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Msg As String
        'ラベルの表示
        Msg = " " & vbLf
        Msg = Msg & "  破滅問題とは、賭博師の破滅の確率を計算する次のような問題である。  " & vbLf
        Msg = Msg & "  　＊　２人の賭博師A,Bが賭けをする。" & vbLf
        Msg = Msg & "  　＊　１回ごとの勝率は、Aはｐ、Bは１－ｐである。" & vbLf
        Msg = Msg & "  　＊　勝敗にしたがって、賭け金1をやりとりする。" & vbLf
        Msg = Msg & "  　＊　はじめのAの持ち金はｚ、Bはａ－ｚで賭け金合計はａである。" & vbLf
        Msg = Msg & "  　＊　どちらかの手持ちがなくなれば、ゲームは終了。"
        Label2.Text = Msg
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Reuses the single frm1 instance built in main instead of creating a new form.
        frm1.BringToFront()
        frm1.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frm10.BringToFront()
        frm10.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frm12.BringToFront()
        frm12.Show()
    End Sub
End Class
