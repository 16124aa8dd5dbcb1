Imports System.Reflection

'Drives the real program under Xvfb: its own start, its controls' events, the real cursor and its timers.
Module Driver
    'Runs the program to its end and returns the main form it showed.
    Public Function RunProgram(ByVal whenShown As Action(Of Takepicture)) As Takepicture
        Dim shown As Takepicture = Nothing
        Dim onIdle As EventHandler =
            Sub()
                If shown Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                    shown = DirectCast(Application.OpenForms(0), Takepicture)
                    whenShown(shown)
                End If
            End Sub
        AddHandler Application.Idle, onIdle
        Try
            GetType(Takepicture).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.NotNull(shown)
        Return shown
    End Function

    Public Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Public Sub Press(ByVal target As Control)
        Raise(target, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Public Sub Release(ByVal target As Control)
        Raise(target, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    'Moves the real cursor by the given travel and lets the timers tick a few times.
    Public Sub MoveCursor(ByVal travel As Size)
        Cursor.Position += travel
        Dim until As Date = Date.Now.AddMilliseconds(400)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
