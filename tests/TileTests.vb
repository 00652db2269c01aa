Public Class TileTests
    Inherits ViewTest

    <Fact>
    Public Sub HoverOutlineIsDrawnOnTheScreenAndHiddenOnLeave()
        Configure(2)
        View.SetRoomStateColor(Table("State_Name State_Color", "State_Name=空房;State_Color=-16744448"))
        View.RefreshRoomView(RoomTable("101", "102"), Nothing, Nothing, Nothing, Nothing)
        Application.DoEvents()
        Dim suit = Tile("102")
        Act(suit, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(Color.DarkOrange.ToArgb(), ScreenPixel(suit, 1, 20).ToArgb())
        Act(suit, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(Color.Green.ToArgb(), ScreenPixel(suit, 1, 20).ToArgb())
    End Sub

    Private Shared Function ScreenPixel(ByVal c As Control, ByVal x As Integer, ByVal y As Integer) As Color
        Application.DoEvents()
        Using bmp As New Bitmap(1, 1)
            Using g = Graphics.FromImage(bmp)
                g.CopyFromScreen(c.PointToScreen(New Point(x, y)), Point.Empty, New Size(1, 1))
            End Using
            Return bmp.GetPixel(0, 0)
        End Using
    End Function

End Class
