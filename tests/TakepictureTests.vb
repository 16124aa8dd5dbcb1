''' <summary>
''' Checks Takepicture through the Driver module, covering start-up from the assembly's entry point,
''' moving the window by its picture or panel, resizing from corner grips, the size limits and the
''' close label. Every expected move or size change equals the real cursor travel that MoveCursor
''' makes while the form's timers run, and each release must stop any later change. Tests that use
''' RunProgram must close the form inside their callback, or the entry point never returns.
''' </summary>
Public Class TakepictureTests
    <Fact>
    Public Sub ProgramStartShowsTakepictureAsMainForm()
        RunProgram(Sub(form)
                       Assert.Same(form, Global.BrownEasyTake.My.MyProject.Application.ApplicationContext.MainForm)
                       Assert.Equal("Take Picture - Brown EasyTake", form.Text)
                       Assert.Equal(New Size(1, 1), form.Icon.Size)
                       Assert.Equal(New Size(1, 1), form.PictureBox1.Image.Size)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub DraggingThePictureOrThePanelMovesTheWindowUntilReleased()
        Using form As New Takepicture()
            form.Show()
            For Each grip As Control In {form.PictureBox1, form.PanelEx1}
                ' Each grip starts from the window's current location, so the second pass is
                ' measured from where the first one left it.
                Cursor.Position = form.Location + New Size(60, 40)
                Dim start As Point = form.Location
                Press(grip)
                MoveCursor(New Size(30, -20))
                Assert.Equal(start + New Size(30, -20), form.Location)
                Release(grip)
                ' After release the cursor keeps moving, and the window must stay where the drag
                ' left it.
                MoveCursor(New Size(25, 15))
                Assert.Equal(start + New Size(30, -20), form.Location)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DraggingACornerGripResizesByTheCursorTravelUntilReleased()
        Using form As New Takepicture()
            form.Show()
            'The bottom-right grip keeps the left edge put, the bottom-left one the right edge.
            For Each grip As Control In {form.PanelEx2, form.PanelEx3}
                Cursor.Position = New Point(800, 500)
                Dim start As Rectangle = form.Bounds
                ' For example, with start at X 100 and width 200, the bottom-left grip gives X 70
                ' and width 230, so the right edge stays at 300.
                Dim resized As Rectangle = If(grip Is form.PanelEx2,
                    New Rectangle(start.X, start.Y, start.Width - 30, start.Height - 10),
                    New Rectangle(start.X - 30, start.Y, start.Width + 30, start.Height - 10))
                Press(grip)
                MoveCursor(New Size(-30, -10))
                Assert.Equal(resized, form.Bounds)
                Release(grip)
                MoveCursor(New Size(-20, -20))
                Assert.Equal(resized, form.Bounds)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ResizeStopsAtMaximumAndMinimumSize()
        Using form As New Takepicture()
            form.Show()
            Cursor.Position = New Point(600, 400)
            Press(form.PanelEx2)
            MoveCursor(New Size(300, 300))
            ' Pulling 300 pixels outward from the bottom-right grip stops at the maximum size, not
            ' at the full travel.
            Assert.Equal(New Size(470, 240), form.Size)
            MoveCursor(New Size(-600, -600))
            ' Moving back 600 pixels overshoots the other way and stops at the minimum size.
            Assert.Equal(New Size(132, 131), form.Size)
            Release(form.PanelEx2)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingTheXClosesTheWindowAndEndsTheProgram()
        Dim shutDown As Boolean
        'Reading My.Settings hooks its save on exit to My.Application.Shutdown, as in the program.
        Assert.NotNull(Global.BrownEasyTake.My.MySettings.Default)
        AddHandler Global.BrownEasyTake.My.MyProject.Application.Shutdown, Sub() shutDown = True
        Dim closed As Takepicture = RunProgram(Sub(form)
                                                   ' Hovering turns the label dark red and leaving
                                                   ' turns it dark gray before the click closes the
                                                   ' form.
                                                   Raise(form.Label1, "OnMouseEnter", EventArgs.Empty)
                                                   Assert.Equal(Color.DarkRed, form.Label1.ForeColor)
                                                   Raise(form.Label1, "OnMouseLeave", EventArgs.Empty)
                                                   Assert.Equal(Color.DarkGray, form.Label1.ForeColor)
                                                   Raise(form.Label1, "OnClick", EventArgs.Empty)
                                               End Sub)
        ' The click must both dispose the form and raise Shutdown, which lets the entry point
        ' return.
        Assert.True(closed.IsDisposed)
        Assert.True(shutDown)
    End Sub
End Class
