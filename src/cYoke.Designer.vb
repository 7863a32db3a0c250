Partial Public Class cYoke
    Inherits System.Windows.Forms.Form

    Friend WithEvents MoveTimer As System.Windows.Forms.Timer
    Friend WithEvents Player As System.Windows.Forms.Label

#Region " Windows フォーム デザイナで生成されたコード "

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
    Friend WithEvents Watch As System.Windows.Forms.Label
    Friend WithEvents ProduceTimer As System.Windows.Forms.Timer
    Friend WithEvents GetPoint As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Player = New System.Windows.Forms.Label
        Me.ProduceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MoveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Watch = New System.Windows.Forms.Label
        Me.GetPoint = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Player
        '
        Me.Player.BackColor = System.Drawing.Color.Blue
        Me.Player.Location = New System.Drawing.Point(184, 256)
        Me.Player.Name = "Player"
        Me.Player.Size = New System.Drawing.Size(16, 16)
        Me.Player.TabIndex = 0
        '
        'ProduceTimer
        '
        Me.ProduceTimer.Enabled = True
        Me.ProduceTimer.Interval = 300
        '
        'MoveTimer
        '
        Me.MoveTimer.Enabled = True
        Me.MoveTimer.Interval = 60
        '
        'Watch
        '
        Me.Watch.BackColor = System.Drawing.Color.Transparent
        Me.Watch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Watch.Location = New System.Drawing.Point(328, 8)
        Me.Watch.Name = "Watch"
        Me.Watch.Size = New System.Drawing.Size(48, 16)
        Me.Watch.TabIndex = 1
        Me.Watch.Text = "0"
        '
        'GetPoint
        '
        Me.GetPoint.BackColor = System.Drawing.Color.Transparent
        Me.GetPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GetPoint.Location = New System.Drawing.Point(328, 32)
        Me.GetPoint.Name = "GetPoint"
        Me.GetPoint.Size = New System.Drawing.Size(48, 16)
        Me.GetPoint.TabIndex = 2
        Me.GetPoint.Text = "0"
        '
        'cYoke
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(390, 325)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetPoint, Me.Watch, Me.Player})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "cYoke"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "cYoke"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
