''' <summary>A shown game screen whose timers tick only when a test raises them.</summary>
Public Class GameTests
    Inherits FormTest

    ''' <summary>
    ''' Built after FormTest's constructor resets Speed, God and the other shared values, since VB
    ''' runs field initializers once the base constructor returns.
    ''' </summary>
    Private ReadOnly game As New cYoke

    Public Sub New()
        game.Show()
        ' Timers are off after Show, so moves and spawns happen only when a test calls Tick.
        game.ProduceTimer.Enabled = False
        game.MoveTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Fires the timer's Tick handlers synchronously through its protected OnTick.
    ''' </summary>
    Private Sub Tick(timer As Timer, Optional times As Integer = 1)
        For i = 1 To times
            Raise(timer, "OnTick")
        Next
    End Sub

    ''' <summary>
    ''' Raises the named key method once per key, in order; held keys persist between calls.
    ''' </summary>
    Private Sub Key(name As String, ParamArray keys() As Keys)
        For Each k In keys
            Raise(game, name, New KeyEventArgs(k))
        Next
    End Sub

    <Fact> Public Sub KeysMoveThePlayerAndItSinksWithoutS()
        Using g = game.Player.CreateGraphics()
            Assert.False(game.Player.Region.IsEmpty(g))
        End Using
        Dim start = game.Player.Location
        ' Each tick moves 6 per axis: D with S gives +6 X and -6 Y, while without S the player
        ' sinks 6, so Y goes start-6, start-12, start-6.
        Key("OnKeyDown", Keys.D, Keys.S)
        Tick(game.MoveTimer)
        Assert.Equal(New Point(start.X + 6, start.Y - 6), game.Player.Location)
        Key("OnKeyUp", Keys.D)
        Key("OnKeyDown", Keys.A)
        Tick(game.MoveTimer)
        Assert.Equal(New Point(start.X, start.Y - 12), game.Player.Location)
        Key("OnKeyUp", Keys.A, Keys.S)
        Tick(game.MoveTimer)
        Assert.Equal(New Point(start.X, start.Y - 6), game.Player.Location)
    End Sub

    <Fact> Public Sub PlayerStaysInsideTheField()
        Dim player = game.Player
        player.Location = New Point(6, 6)
        Key("OnKeyDown", Keys.A, Keys.S)
        Tick(game.MoveTimer)
        Assert.Equal(New Point(6, 6), player.Location)
        Key("OnKeyUp", Keys.A, Keys.S)
        Key("OnKeyDown", Keys.D)
        ' Holding D without S pushes right and down, yet the player must stop 6 pixels inside the
        ' 388 by 322 field.
        Dim corner As New Point(388 - player.Width - 6, 322 - player.Height - 6)
        player.Location = corner
        Tick(game.MoveTimer)
        Assert.Equal(corner, player.Location)
    End Sub

    <Fact> Public Sub ProduceTimerAddsBarsAndCountsThem()
        Tick(game.ProduceTimer, 2)
        Assert.Equal({"1", "2"}, game.Controls.OfType(Of Bar)().Select(Function(b) b.Name))
        Assert.Equal("2", game.Watch.Text)
    End Sub

    <Fact> Public Sub BarsFallFasterEvery21SpawnsDownToTwo()
        ' The 22nd bar already falls at 38, and starting from 4, Speed must not go below 2.
        Tick(game.ProduceTimer, 21)
        Assert.Equal(40, Speed)
        Tick(game.ProduceTimer)
        Assert.Equal(38, game.Controls.OfType(Of Bar)().Last().MoveTimer.Interval)
        Speed = 4
        Tick(game.ProduceTimer, 42)
        Assert.Equal(2, Speed)
    End Sub

    <Fact> Public Sub BarHitsThePlayersCentreAndLeavesPastTheField()
        Tick(game.ProduceTimer)
        Dim bar = game.Controls.OfType(Of Bar)().Single()
        ' With its timer stopped, the bar moves 5 per tick by hand, so Top 95 becomes 100.
        bar.MoveTimer.Enabled = False
        bar.Location = New Point(100, 95)
        PlayerX = 108
        PlayerY = 100 + bar.Height + 10
        Tick(bar.MoveTimer)
        Assert.Equal(100, bar.Top)
        Assert.True(God)
        ' The bar reads the shared PlayerX and PlayerY; at Y 110 the point lies inside the bar at
        ' Top 105, so God turns false.
        PlayerY = 110
        Tick(bar.MoveTimer)
        Assert.False(God)
        bar.Top = 321
        Tick(bar.MoveTimer)
        Assert.True(bar.IsDisposed)
    End Sub

    <Fact> Public Sub PlayerOverTheItemScoresAndMovesIt()
        Dim item = game.Controls.OfType(Of Item)().Single()
        ' Six pixels above the item, one keyless tick sinks the player onto it for 100 points,
        ' which show after the next produce tick.
        game.Player.Location = New Point(item.Left, item.Top - 6)
        Tick(game.MoveTimer)
        Assert.Equal(100, GetItemPoint)
        Assert.InRange(item.Left, 0, 380)
        Assert.InRange(item.Top, 0, 305)
        Tick(game.ProduceTimer)
        Assert.Equal("100", game.GetPoint.Text)
    End Sub
End Class

Public Class GameOverTests
    Inherits FormTest

    <Fact> Public Sub GameOverAsksWithThePointsAndOpensTheAnsweredScreen()
        Dim main = Start()
        OpenPoint = OpenFormType.cYoke
        Assert.True(Pump(Function() TypeOf main.ActiveMdiChild Is cYoke))
        For Each answered In {"Yes", "No"}
            Dim game = CType(main.ActiveMdiChild, cYoke)
            game.Watch.Text = "30"
            GetItemPoint = 100
            Speed = 10
            God = False
            ' Answer clicks the modal box while the tick still runs; 130 is Watch 30 plus
            ' GetItemPoint 100.
            Dim said = Answer(answered, Sub() Raise(game.MoveTimer, "OnTick"))
            Assert.Equal("あなたのポイントは130です。もう一度しますか？", said)
            Assert.False(game.ProduceTimer.Enabled Or game.MoveTimer.Enabled)
            Assert.Equal({40, 0}, {Speed, GetItemPoint})
            Assert.True(God)
            Dim shown = If(answered = "Yes", GetType(cYoke), GetType(Childe1))
            Assert.True(Pump(Function() main.ActiveMdiChild IsNot game AndAlso shown.IsInstanceOfType(main.ActiveMdiChild)))
        Next
    End Sub
End Class
