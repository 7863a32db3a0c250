Imports System.IO

Public Class MainWindowTests
    Inherits FormTest

    <Fact> Public Sub StartShowsTheTitleScreen()
        Dim main = Start()
        ' Start only shows MastorForm, yet Childe1 is already the active MDI child.
        Assert.Equal("DodgeRectangle", main.Text)
        Assert.NotNull(main.Icon)
        Assert.IsType(Of Childe1)(main.ActiveMdiChild)
    End Sub

    <Fact> Public Sub TitleCaptionFadesIntoARound()
        Dim main = Start()
        Raise(CType(main.ActiveMdiChild, Childe1).Label1, "OnClick")
        ' Clicking the caption leads to a round once KR reaches Left -800 under the pumped loop,
        ' leaving cYoke as the only MDI child.
        Assert.True(Pump(Function() TypeOf main.ActiveMdiChild Is cYoke AndAlso main.KR.Left = -800))
        Assert.Single(main.MdiChildren)
    End Sub

    <Fact> Public Sub ClickOnTitleSavesItsPicture()
        ' The picture is saved as a.bmp in the current directory, so a fresh temp folder is made
        ' current and restored in Finally.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim was = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            Raise(Start().ActiveMdiChild, "OnClick")
        Finally
            Environment.CurrentDirectory = was
        End Try
        Using picture = Image.FromFile(Path.Combine(folder, "a.bmp"))
            Assert.Equal(New Size(390, 325), picture.Size)
        End Using
    End Sub

    <Fact> Public Sub ExitClosesOnlyOnYes()
        Dim main = Start()
        ' MenuItem3 asks before closing; No keeps the window and Yes disposes it.
        Assert.Equal("終了しますか？", Answer("No", AddressOf main.MenuItem3.PerformClick))
        Assert.False(main.IsDisposed)
        Answer("Yes", AddressOf main.MenuItem3.PerformClick)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact> Public Sub AboutShowsTheVersionAndOkClosesIt()
        ' MenuItem7 opens the Version form without blocking, so Single finds it right after the
        ' click.
        Start().MenuItem7.PerformClick()
        Dim about = Application.OpenForms.OfType(Of Version)().Single()
        Assert.Equal(Application.ProductVersion, about.Label2.Text)
        about.Button1.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub
End Class
