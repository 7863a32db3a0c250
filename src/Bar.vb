''' <summary>
''' A falling obstacle that moves down on its own timer, ends the game by clearing the shared God
''' flag on contact, and disposes itself once it passes below 325.
''' </summary>
Public Class Bar

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "処理部"
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)

    End Sub
    Private Sub MoveTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTimer.Tick
        With Me
            .Top += 5
            ' Only the player's centre point (PlayerX, PlayerY) is tested, so contact counts only
            ' when that point lies strictly inside this bar.
            If (.Top < PlayerY) And (.Top + .Height > PlayerY) And (.Left < PlayerX) And (.Left + .Width > PlayerX) Then
                God = False
            End If
            If .Top > 325 Then
                .Dispose()
            End If
        End With
    End Sub
#End Region

End Class
