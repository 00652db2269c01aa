Public Class LayoutTests
    Inherits ViewTest

    <Fact>
    Public Sub ResizeRewrapsTilesWithAutoPlacement()
        View.Dock = DockStyle.None
        View.Width = 800
        Configure(10, auto:=True)
        View.RefreshRoomView(RoomTable("1", "2", "3", "4", "5", "6", "7", "8", "9", "10"), Nothing, Nothing, Nothing, Nothing)
        ' 110 pixels a tile with its spacing: seven to a row at 800, three at 400.
        Assert.Equal(New Point(3, 58), Tile("8").Location)
        View.Width = 400
        Assert.Equal(New Point(3, 58), Tile("4").Location)
        Assert.Equal(New Point(3, 113), Tile("7").Location)
    End Sub

End Class
