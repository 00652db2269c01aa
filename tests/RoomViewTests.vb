''' <summary>
''' Tests the view as a whole: the controls it starts with and how Configure grows or hides tiles.
''' It also covers how the booking flag decides whether bookings are used, and how FindRoomNo and
''' the GetSelect calls report on the selected tile. Tiles are reused across Configure and
''' RefreshRoomView, so surplus tiles are hidden rather than removed.
''' </summary>
Public Class RoomViewTests
    Inherits ViewTest

    <Fact>
    Public Sub NewRoomViewHoldsItsTilesInfoPanelAndLegend()
        ' A new view starts with 200 tiles, a hidden info panel of 21 labels and a placeholder
        ' legend image.
        Assert.Equal(200, ViewPanel.Controls.OfType(Of RoomSuit).Count())
        Assert.False(ToolPanel.Visible)
        Assert.Equal(21, ToolPanel.Controls.OfType(Of Label).Count())
        Assert.NotNull(View.Controls("RoomStateTemp").BackgroundImage)
    End Sub

    <Fact>
    Public Sub ConfigureAndRefreshShowExactlyTheListedRooms()
        Configure(2)
        View.RefreshRoomView(RoomTable("101", "102"), Nothing, Nothing, Nothing, Nothing)
        Assert.Equal({"101", "102"}, ViewPanel.Controls.Cast(Of RoomSuit).Where(Function(s) s.Visible).Select(Function(s) s.m_strRoomNo))
    End Sub

    <Fact>
    Public Sub MoreRoomsThanTilesAddTilesThatRaiseTheSameEventsAndGetTheMenu()
        Dim menu As New ContextMenuStrip
        View.MyPopupMenu = menu
        ' The menu is set before Configure grows the panel, and every tile added for the larger
        ' count must still get it.
        Configure(205)
        ' The panel then holds 206 controls. The first 205 carry the menu, and the control at
        ' index 205 stays hidden.
        Assert.Equal(206, ViewPanel.Controls.Count)
        Assert.All(ViewPanel.Controls.Cast(Of Control).Take(205), Sub(c) Assert.Same(menu, c.ContextMenuStrip))
        View.RefreshRoomView(RoomTable(Enumerable.Range(1, 205).Select(Function(i) i.ToString()).ToArray()), Nothing, Nothing, Nothing, Nothing)
        Dim upped As RoomSuit = Nothing
        AddHandler View.MyMouseUp, Sub(s, x, y) upped = s
        ' Room 205 lands on an added tile at index 204, and that tile raises the same MyMouseUp as
        ' the first 200.
        Act(Tile("205"), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.Same(ViewPanel.Controls(204), upped)
        Assert.False(ViewPanel.Controls(205).Visible)
    End Sub

    <Fact>
    Public Sub FewerRoomsHideTheSurplusTiles()
        Configure(3)
        View.RefreshRoomView(RoomTable("1", "2", "3"), Nothing, Nothing, Nothing, Nothing)
        ' Lowering the count hides the surplus tiles at once, with no new refresh.
        Configure(1)
        Assert.Equal({"1"}, ViewPanel.Controls.Cast(Of RoomSuit).Where(Function(s) s.Visible).Select(Function(s) s.m_strRoomNo))
    End Sub

    <Fact>
    Public Sub BookingCountdownFlagDecidesWhetherBookingsAreReadAndConsumed()
        Dim bookings = Table(BookingColumns, "Room_No=101;BLDays=3")
        Configure(1, "00000000")
        View.RefreshRoomView(RoomTable("101"), Nothing, Nothing, Nothing, bookings)
        ' With the countdown off, the booking row is neither read nor consumed. The tile keeps 50
        ' and the same DataSet can be passed again below.
        Assert.Equal(50, Tile("101").m_intBooLeaveDays)
        Assert.Equal(1, bookings.Tables(0).Rows.Count)
        Configure(1, "00100000")
        View.RefreshRoomView(RoomTable("101"), Nothing, Nothing, Nothing, bookings)
        Assert.Equal(3, Tile("101").m_intBooLeaveDays)
        Assert.Equal(0, bookings.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub FindRoomNoSelectsAndFocusesAListedRoomAndOtherwiseKeepsTheSelection()
        Configure(3)
        View.RefreshRoomView(RoomTable("101", "102", "103"), Nothing, Nothing, Nothing, Nothing)
        ' The room number is trimmed before lookup, and a match both selects and focuses the tile.
        Assert.True(View.FindRoomNo(" 103 "))
        Assert.Equal("103", View.GetSelectRoomNo())
        Assert.True(Tile("103").Focused)
        ' An unlisted room answers False and leaves the earlier selection in place.
        Assert.False(View.FindRoomNo("999"))
        Assert.Equal("103", View.GetSelectRoomNo())
    End Sub

    <Fact>
    Public Sub SelectionAnswersWithStateListOrderDirtinessAndRoomCount()
        Configure(3)
        View.RefreshRoomView(Table(RoomColumns, "Room_No=101;Room_State=2", "Room_No=102;Room_State=5", "Room_No=103;Dirty_Flag=1"),
                             Table(StayColumns, "Room_No=101;Room_BillState=2;Order_No=A1;ListNo=1001"), Nothing, Nothing, Nothing)
        Dim state = "", list = "", order = ""
        View.FindRoomNo("101")
        ' The ByRef arguments come back with the tile's state name, the stay's ListNo and its
        ' order number.
        Assert.Equal("101", View.GetSelectRoomNo(state, list, order))
        Assert.Equal({"在住房", "1001", "A1"}, {state, list, order})
        Assert.False(View.GetRoomIsDirty())
        View.FindRoomNo("102")
        ' Room 102 counts as dirty through its state 5, and room 103 through its Dirty_Flag.
        Assert.True(View.GetRoomIsDirty())
        View.FindRoomNo("103")
        Assert.True(View.GetRoomIsDirty())
        Assert.Equal(3, View.GetCurrentRoomCount())
    End Sub

End Class
