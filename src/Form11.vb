Public Class Form11

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。
        ' The list is filled here, not in Load, so that a dialog shown again each round keeps the
        ' last choice.
        Dim i As Integer
        For i = 1 To 10
            ListBox1.Items.Add(i)
        Next
        For i = 20 To 100 Step 10
            ListBox1.Items.Add(i)
        Next
        ListBox1.Text = 10
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '展開回数を設定して Form10 へ戻る
        Ahead = ListBox1.Text
        Me.Close()
    End Sub
End Class
