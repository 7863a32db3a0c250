' Clicking the label sets the shared OpenPoint to cYoke, and clicking the form saves its
' background image to a.bmp.
Partial Public Class Childe1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        OpenPoint = OpenFormType.cYoke
    End Sub

    Private Sub Childe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.BackgroundImage.Save("a.bmp")
    End Sub
End Class
