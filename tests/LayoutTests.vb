''' <summary>
''' Tests where tiles land on the map. With a fixed layout, each RowIndex is one row. With auto
''' placement, tiles wrap to the view's width and rewrap when it changes.
''' </summary>
Public Class LayoutTests
    Inherits ViewTest

    <Fact>
    Public Sub TilesLieOneRowPerFloorWithTheConfiguredSizeAndSpacing()
        Configure(3, width:=120, height:=60)
        View.RefreshRoomView(Table(RoomColumns, "Room_No=101;RowIndex=1", "Room_No=102;RowIndex=1", "Room_No=201;RowIndex=2"), Nothing, Nothing, Nothing, Nothing)
        ' The bounds show a 3-pixel margin, a 10-pixel gap across and a 5-pixel gap down: 133 = 3
        ' + 120 + 10 and 68 = 3 + 60 + 5.
        Assert.Equal({New Rectangle(3, 3, 120, 60), New Rectangle(133, 3, 120, 60), New Rectangle(3, 68, 120, 60)},
                     {Tile("101").Bounds, Tile("102").Bounds, Tile("201").Bounds})
    End Sub

    <Fact>
    Public Sub ResizeRewrapsTilesWithAutoPlacement()
        View.Dock = DockStyle.None
        View.Width = 800
        Configure(10, auto:=True)
        View.RefreshRoomView(RoomTable("1", "2", "3", "4", "5", "6", "7", "8", "9", "10"), Nothing, Nothing, Nothing, Nothing)
        ' 110 pixels a tile with its spacing: seven to a row at 800, three at 400.
        Assert.Equal(New Point(3, 58), Tile("8").Location)
        ' Only the width changes here, with no new refresh, so the resize alone must move the
        ' tiles.
        View.Width = 400
        Assert.Equal(New Point(3, 58), Tile("4").Location)
        ' The third row starts at 113 = 58 + 50 + 5.
        Assert.Equal(New Point(3, 113), Tile("7").Location)
    End Sub

End Class
