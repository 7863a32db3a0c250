Partial Public Class Bar
    Inherits System.Windows.Forms.Label

    Friend WithEvents MoveTimer As System.Windows.Forms.Timer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: 次のプロシージャは Windows フォーム デザイナで必要です。
    'このプロシージャはフォーム デザイナで変更されます。
    'このプロシージャに唯一存在できるものは、コード エディタを使って
    'フォーム デザイナで変更したものだけです。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MoveTimer = New System.Windows.Forms.Timer(Me.components)
        '
        'MoveTimer
        '
        Me.MoveTimer.Enabled = True
        Me.MoveTimer.Interval = 10

    End Sub

End Class
