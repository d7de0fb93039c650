''' <summary>
''' Checks that a left press on Form1 starts Timer3, and that each Timer3 tick moves the window by
''' the cursor's movement; a move from 200,200 to 210,205 shifts it by 10,5. Releasing the button
''' stops Timer3.
''' </summary>
Public Class DragTests

    <Fact>
    Public Sub DraggingTheBorderlessWindowMovesItWithTheCursor()
        Dim f = ShownForm1()
        Cursor.Position = New Point(200, 200)
        Raise(f, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.True(f.Timer3.Enabled)

        Dim start = f.Location
        Cursor.Position = New Point(210, 205)
        Tick(f.Timer3)
        Assert.Equal(start + New Size(10, 5), f.Location)

        Raise(f, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.False(f.Timer3.Enabled)
    End Sub
End Class
