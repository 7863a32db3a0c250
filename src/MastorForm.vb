' Hosts the screens as MDI children: on load it shows a Childe1 child, then a timer counts
' SModule.ChengePoint down to swap children. Setting SModule.OpenPoint starts the count at 5, and
' the ticks then move KR to the origin, close the active child, open the requested form, and at 0
' set KR.Left to -800.
Option Strict On
Partial Public Class MastorForm

    '非表示の状態でフォームを初期化します。
    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナがフォームのインスタンスを初期化するために必要です。
        InitializeComponent()

    End Sub

    <STAThread()> Public Shared Sub Main()

        Application.Run(New MastorForm)
    End Sub


    Private Sub MastorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles MyBase.Load

        Dim TitleScreen As New Childe1
        TitleScreen.MdiParent = Me
        TitleScreen.Show()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim NextScreen As Form
        ' Example: after OpenPoint is set, ticks see 5, 4, 3, 2, 1, 0, so the child closes on the
        ' second tick and its replacement opens on the third; at 0, KR.Left is set again on every
        ' tick.
        Select Case SModule.ChengePoint
            Case 5
                KR.Location = New Point(0, 0)
            Case 4
                ActiveMdiChild.Close()
            Case 3
                Select Case SModule.OpenPoint
                    Case SModule.OpenFormType.Childe
                        NextScreen = New Childe1
                    Case SModule.OpenFormType.cYoke
                        NextScreen = New cYoke
                End Select

                NextScreen.MdiParent = Me
                NextScreen.Show()
            Case 0
                KR.Left = -800
        End Select
        If SModule.ChengePoint > 0 Then
            SModule.ChengePoint -= CByte(1)
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If MsgBox("終了しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Me.Close()
        End If

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim About As New Version
        About.Show()
    End Sub


    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        System.Diagnostics.Process.Start("http://support.example/")
    End Sub
End Class
