Imports DevComponents.DotNetBar
Public Class Takepicture
    Dim msdwn As Boolean
    ''' <summary>
    ''' The window follows the cursor only on each tick while the button is held.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Left = Cursor.Position.X - offsetX
        Me.Top = Cursor.Position.Y - offsetY
    End Sub
    Dim offsetX, offsetY As Integer
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Timer1.Start()
        SyncMove()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Timer1.Stop()
        SyncMove()
    End Sub
    Dim CurPos As Point
    Dim AppSize As Point
    Dim AppRight As Integer
    Dim LeftGrip As Boolean
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Grows the size by how far the cursor has moved since Sync. For example, 365x195 grabbed
        ' at (800,500) with the cursor now at (830,510) gives 395x205. MinimumSize and MaximumSize
        ' clamp the result. Both corner grips use this; the bottom-right one keeps the top-left corner
        ' put, the bottom-left one (LeftGrip) grows the width leftwards and keeps the right edge put.
        ' Mono's Form, unlike .NET's, lets Size pass them, so the clamp is done here.
        Dim NewSize As Size = AppSize - CurPos + Cursor.Position
        If LeftGrip Then NewSize.Width = AppSize.X + CurPos.X - Cursor.Position.X
        Me.Size = New Size(Math.Min(Math.Max(NewSize.Width, MinimumSize.Width), MaximumSize.Width), Math.Min(Math.Max(NewSize.Height, MinimumSize.Height), MaximumSize.Height))
        If LeftGrip Then Me.Left = AppRight - Me.Width
    End Sub
    ''' <summary>
    ''' Timer2_Tick measures cursor movement from this snapshot, so it must be taken when the grip
    ''' is pressed.
    ''' </summary>
    Private Sub Sync()
        CurPos = Cursor.Position
        AppSize = Me.Size
        AppRight = Me.Right
    End Sub
    ''' <summary>
    ''' Stores where the cursor grabbed the window, so Timer1 moves it without snapping its top-left
    ''' corner to the cursor.
    ''' </summary>
    Private Sub SyncMove()
        offsetX = Cursor.Position.X - Me.Location.X
        offsetY = Cursor.Position.Y - Me.Location.Y
    End Sub
    Private Sub PanelEx1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelEx1.MouseDown
        Timer1.Start()
        SyncMove()
    End Sub
    Private Sub PanelEx1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelEx1.MouseUp
        Timer1.Stop()
        SyncMove()
    End Sub
    Private Sub PanelEx2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelEx2.MouseDown
        LeftGrip = False
        Timer2.Start()
        Sync()
    End Sub
    Private Sub PanelEx2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelEx2.MouseUp
        Timer2.Stop()
        Sync()
    End Sub

    Private Sub PanelEx3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelEx3.MouseDown
        LeftGrip = True
        Timer2.Start()
        Sync()
    End Sub
    Private Sub PanelEx3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelEx3.MouseUp
        Timer2.Stop()
        Sync()
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.Close()
    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DarkRed
    End Sub
    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkGray
    End Sub
End Class
