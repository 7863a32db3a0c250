Imports System.Reflection

''' <summary>
''' Runs the program's forms on the test thread: events come through the controls' own protected
''' On... methods, timers tick by hand or through a pumped message loop, and SModule starts anew.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        OpenPoint = OpenFormType.Childe
        ChengePoint = 0
        Speed = 40
        GetItemPoint = 0
        God = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
    End Sub

    Protected Shared Function Start() As MastorForm
        Dim main As New MastorForm
        main.Show()
        Return main
    End Function

    Protected Shared Sub Raise(target As Object, name As String, Optional e As EventArgs = Nothing)
        Dim method = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        method.Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Protected Shared Function Pump(done As Func(Of Boolean)) As Boolean
        Dim clock = Diagnostics.Stopwatch.StartNew()
        Do Until done()
            If clock.ElapsedMilliseconds > 5000 Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Runs act, presses the button of that text on the message box it opens, and returns its message.</summary>
    Protected Shared Function Answer(button As String, act As Action) As String
        Dim said As String = Nothing
        Dim watcher As New Timer With {.Interval = 100}
        AddHandler watcher.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm")
                    watcher.Stop()
                    said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                    box.Controls.OfType(Of Button)().Single(Function(b) b.Text = button).PerformClick()
                    Return
                Next
            End Sub
        watcher.Start()
        act()
        watcher.Dispose()
        Return said
    End Function
End Class
