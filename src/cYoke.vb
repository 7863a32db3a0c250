' Runs a dodging game. ProduceTimer spawns a falling Bar at a random column on each tick and
' refreshes the score and the tick counter. MoveTimer moves the triangular Player from held keys,
' collects the Item and handles game over. The key handlers only set flags that MoveTimer reads.
' State is shared through God, Speed, GetItemPoint, PlayerX, PlayerY and OpenPoint, which Bar and
' Item also use.
Imports System.Drawing.Drawing2D
Public Class cYoke

    Dim LeftMove As Boolean
    Dim UpMove As Boolean
    Dim RightMove As Boolean
    Dim SpawnsSinceSpeedUp As Integer
    ''' <summary>
    ''' Indexing starts at 1, so bar(0) is never filled.
    ''' </summary>
    Dim BarNumber As Long = 1
    Dim bar() As Bar

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ProduceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProduceTimer.Tick
        Randomize()
        ' The raw value is 0 to 1107, and two subtractions of 400 fold it, e.g. 950 -> 550 -> 150.
        Dim barX As Long = Fix(Rnd() * 10)
        barX += Fix(Rnd() * 100)
        barX += Fix(Rnd() * 1000)
        If barX > 400 Then
            barX = barX - 400
        End If
        If barX > 400 Then
            barX = barX - 400
        End If
        Dim bar1 As New Bar
        ' This grows the array to index BarNumber before the new bar is stored there.
        ReDim Preserve bar(BarNumber)
        If SpawnsSinceSpeedUp > 20 Then
            ' After more than 20 spawns, the interval drops by 2 while it stays above 1, e.g. from
            ' 40 it steps down to 2.
            If Speed - 2 > 1 Then
                Speed = Speed - 2
            End If
            SpawnsSinceSpeedUp = 0
        End If
        bar1.Name = Me.BarNumber
        ' Only newly spawned bars get the faster interval; bars already falling keep theirs.
        bar1.MoveTimer.Interval = Speed
        bar1.Location = New System.Drawing.Point(barX, -20)
        bar1.Size = New System.Drawing.Size(16, 16)
        bar1.BackColor = Color.Chocolate
        bar(Me.BarNumber) = bar1
        Me.Controls.Add(bar(Me.BarNumber))
        SpawnsSinceSpeedUp += 1
        BarNumber += 1
        GetPoint.Text = GetItemPoint
        With Watch
            ' Watch counts spawn ticks, and this count is added to the score at game over.
            .Text = .Text + 1
        End With
    End Sub
    Private Sub MoveTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTimer.Tick
        With Player
            ' The 388 and 322 limits keep the player inside the play area. Without S held, the
            ' player sinks 6 pixels per tick.
            If RightMove AndAlso .Left + .Width + 6 < 388 Then
                .Left += 6
            End If
            If LeftMove AndAlso .Left - 6 > 0 Then
                .Left -= 6
            End If
            If UpMove Then
                If .Top - 6 > 0 Then
                    .Top -= 6
                End If
            ElseIf .Top + .Height + 6 < 322 Then
                .Top += 6
            End If
            ' The player must span the item to within 10 pixels on every side. Setting Move then
            ' relocates the item and scores 100.
            If .Top < Item.Top + 10 AndAlso .Top + .Height > Item.Top + Item.Height - 10 _
                AndAlso .Left < Item.Left + 10 AndAlso .Left + .Width > Item.Left + Item.Width - 10 Then
                Item.Move += 1
            End If
        End With
        ' The offset of 8 is the centre of the 16-pixel triangle region.
        PlayerX = Player.Left + 8
        PlayerY = Player.Top + 8

        ' Both timers stop first, so this block runs once. The shared values are then reset for
        ' the next game, and OpenPoint chooses between restart and return.
        If God = False Then
            ProduceTimer.Enabled = False
            MoveTimer.Enabled = False
            GetItemPoint += Watch.Text
            If MsgBox("あなたのポイントは" + CStr(GetItemPoint) + "です。もう一度しますか？",
                MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ゲームオーバー") = MsgBoxResult.Yes Then
                OpenPoint = OpenFormType.cYoke
            Else
                OpenPoint = OpenFormType.Childe
            End If
            Speed = 40
            GetItemPoint = 0
            God = True
        End If
    End Sub
    Private Sub cYoke_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.A
                LeftMove = True
            Case Keys.D
                RightMove = True
            Case Keys.S
                UpMove = True
        End Select
    End Sub

    Private Sub cYoke_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.A
                LeftMove = False
            Case Keys.D
                RightMove = False
            Case Keys.S
                UpMove = False
        End Select
    End Sub

    Dim Item As New Item
    Private Sub cYoke_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Controls.Add(Item)
        Item.BackColor = Color.Red
        Item.Location = New System.Drawing.Point(184, 48)
        Item.Size = New System.Drawing.Size(16, 16)
        ' This keeps the player drawn above the item that was just added.
        Player.BringToFront()
        '領域を作成する
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath( _
            New System.Drawing.Point() { _
            New System.Drawing.Point(8, 2), _
            New System.Drawing.Point(16, 16), _
            New System.Drawing.Point(0, 16) _
            }, _
            New Byte() {0, 1, 129} _
        )
        'コントロールの表示を、三角形に切り抜く
        Player.Region = New System.Drawing.Region(gp)
    End Sub

End Class
