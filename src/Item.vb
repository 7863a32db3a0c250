''' <summary>
''' A pickup square whose Move setter relocates it to a pseudo-random spot and adds 100 to the
''' shared GetItemPoint score.
''' </summary>
Public Class Item

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "処理部"
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)

    End Sub

#End Region
    Private promove As Byte
    Public Property Move() As Byte
        Get
            Return promove
        End Get
        Set(ByVal Value As Byte)
            promove = Value
            Randomize()
            ' Three draws scaled by 10, 100 and 1000 give 0 to 1107, and up to three subtractions
            ' of 305 fold that back, e.g. 1000 -> 695 -> 390 -> 85.
            Dim y As Integer = Fix(Rnd() * 10)
            y += Fix(Rnd() * 100)
            y += Fix(Rnd() * 1000)
            If y < 40 Then
                y += 41
            End If
            If y > 305 Then
                y = y - 305
            End If
            If y > 305 Then
                y = y - 305
            End If
            If y > 305 Then
                y = y - 305
            End If
            Randomize()
            ' X uses the same scheme with a fold of 380, e.g. 800 -> 420 -> 40.
            Dim X As Integer = Fix(Rnd() * 10)
            X += Fix(Rnd() * 100)
            X += Fix(Rnd() * 1000)
            If X < 5 Then
                X += 20
            End If
            If X > 380 Then
                X = X - 380
            End If
            If X > 380 Then
                X = X - 380
            End If
            If X > 380 Then
                X = X - 380
            End If
            Me.Location = New System.Drawing.Point(X, y)
            ' The 100 points are added on every set, whatever value is assigned.
            GetItemPoint += 100
        End Set
    End Property

End Class
