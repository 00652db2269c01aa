''' <summary>
''' Tests how state colours from a table reach the tiles and the legend. SetRoomStateColor takes
''' rows of state name, back colour and an optional text colour. Later calls replace earlier ones,
''' and rows it cannot use leave the Linen default. ShowRoomStateViewTemp draws the legend into the
''' "RoomStateTemp" control and shows or hides it.
''' </summary>
Public Class ColourTests
    Inherits ViewTest

    <Fact>
    Public Sub StateColoursPaintTheTilesAndTheLegend()
        ' The back colour value is checked against Color.Green and the text colour against
        ' Color.Red, so both must reach the vacant tile.
        Assert.True(View.SetRoomStateColor(Table("State_Name State_Color TextColor", "State_Name=空房;State_Color=-16744448;TextColor=-65536")))
        Configure(1)
        View.RefreshRoomView(RoomTable("101"), Nothing, Nothing, Nothing, Nothing)
        View.ShowRoomStateViewTemp(True)
        Assert.Equal(Color.Green.ToArgb(), Tile("101").BackColor.ToArgb())
        Assert.True(HasColour(Tile("101").BackgroundImage, Color.Red))
        ' The legend's first swatch is sampled at (15, 10) and must carry the vacant colour.
        Assert.Equal(Color.Green.ToArgb(), CType(View.Controls("RoomStateTemp").BackgroundImage, Bitmap).GetPixel(15, 10).ToArgb())
    End Sub

    <Fact>
    Public Sub RowsWithoutAColourAreSkippedAndAnUnreadableColourGivesLinen()
        View.SetRoomStateColor(Table("State_Name State_Color", "State_Name=空房;State_Color=-16744448"))
        ' This call replaces the earlier green. The blank colour and the unreadable "blue" both
        ' leave the two tiles at the Linen default.
        View.SetRoomStateColor(Table("State_Name State_Color TextColor", "State_Name=空房;State_Color=", "State_Name=预订房;State_Color=blue"))
        Configure(2)
        View.RefreshRoomView(RoomTable("101", "102:1"), Nothing, Nothing, Nothing, Nothing)
        Assert.Equal({Color.Linen.ToArgb(), Color.Linen.ToArgb()}, {Tile("101").BackColor.ToArgb(), Tile("102").BackColor.ToArgb()})
    End Sub

    <Fact>
    Public Sub WithoutATextColourTheTextIsBlack()
        View.SetRoomStateColor(Table("State_Name State_Color", "State_Name=空房;State_Color=-16744448"))
        Configure(1)
        View.RefreshRoomView(RoomTable("101"), Nothing, Nothing, Nothing, Nothing)
        ' With no TextColor column in the table, the tile's text is drawn in black.
        Assert.True(HasColour(Tile("101").BackgroundImage, Color.Black))
    End Sub

    <Fact>
    Public Sub LegendIsDrawnAndShownOrHidden()
        Dim legend = View.Controls("RoomStateTemp")
        ' A new view already has a placeholder legend image; showing the legend must draw a new
        ' one in its place.
        Dim placeholder = legend.BackgroundImage
        View.ShowRoomStateViewTemp(True)
        Assert.True(legend.Visible)
        Assert.NotSame(placeholder, legend.BackgroundImage)
        View.ShowRoomStateViewTemp(False)
        Assert.False(legend.Visible)
    End Sub

End Class
