' Shows an about box whose Label2 displays the application's product version on load; Button1
' closes it.
Option Strict On
Partial Public Class Version

    '非表示の状態でフォームを初期化します。
    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナがフォームのインスタンスを初期化するために必要です。
        InitializeComponent()

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Version_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = Application.ProductVersion
    End Sub
End Class
