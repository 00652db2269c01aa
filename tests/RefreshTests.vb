''' <summary>
''' Tests how RefreshRoomView builds each tile from its five inputs: rooms, stays, payments, notes
''' and booking countdowns. Stays, notes and bookings that match a room are removed from the
''' caller's tables, so only unmatched rows stay behind. Payments are matched by list number and,
''' for the B totals, by order. The option string and the credit flag from Configure change what is
''' read and how the dunning mark is set.
''' </summary>
Public Class RefreshTests
    Inherits ViewTest

    <Fact>
    Public Sub RefreshFillsEachTileFromTheFiveTables()
        ' The third option character set to 1 turns on the booking countdown, so BLDays is read.
        Configure(9, "00100000")
        View.RefreshRoomView(RoomTable("100:0", "101:1", "102:2", "103:3", "104:4", "105:5", "106:6", "107:7", "108:9"),
                             Table(StayColumns, "Room_No=102;Room_BillState=2;Man_Name=张三;Order_No=A1;ListNo=7"),
                             Table(PayColumns, "Order_No=A1;BListNo=7;SumPayFor=500"),
                             Table(NoteColumns, "Room_No=102;Remarks=请回电"),
                             Table(BookingColumns, "Room_No=100;BLDays=2"))
        ' Each state code from 0 to 7 gives its own state name; code 9 falls back to the same name
        ' as code 0.
        Assert.Equal({"空房", "预订房", "在住房", "钟点房", "自用房", "退客房", "维修房", "锁房", "空房"},
                     ViewPanel.Controls.Cast(Of RoomSuit).Take(9).Select(Function(s) s.m_strRoomState))
        Assert.Equal("张三", Tile("102").m_strCustomName)
        Assert.Equal(500, Tile("102").m_fltPayForSum)
        Assert.Equal("请回电", Tile("102").m_strCustomMsg)
        Assert.Equal(2, Tile("100").m_intBooLeaveDays)
    End Sub

    <Fact>
    Public Sub BookedRoomWithALiveStayIsInHouseKeepsItsBookingFlagAndGetsItsPayments()
        Configure(1)
        ' A booked room, state 1, with a stay in bill state 2 is shown as in house. It keeps its
        ' booking flag and gets the payment matched by ListNo 7.
        View.RefreshRoomView(RoomTable("101:1"), Table(StayColumns, "Room_No=101;Room_BillState=2;Order_No=A1;ListNo=7"),
                             Table(PayColumns, "Order_No=A1;BListNo=7;SumPayFor=500"), Nothing, Nothing)
        Assert.Equal("在住房", Tile("101").m_strRoomState)
        Assert.True(Tile("101").m_blnIsBookFlag)
        Assert.Equal(500, Tile("101").m_fltPayForSum)
    End Sub

    <Fact>
    Public Sub TheLastMatchingStayFillsTheTileEarlierOnesAddTheBookingFlagAndAllAreConsumed()
        Configure(1)
        ' Two stays match room 101, one of them with a padded room number that still matches. The
        ' last one fills the tile, and the earlier bill-state-1 row only sets the booking flag.
        Dim stays = Table(StayColumns, "Room_No=101;Room_BillState=1;Man_Name=Old;Order_No=B1", "Room_No=999;Room_BillState=2;Order_No=C1",
                          "Room_No= 101 ;Room_BillState=2;Man_Name=New;Order_No=A1")
        View.RefreshRoomView(RoomTable("101:2"), stays, Nothing, Nothing, Nothing)
        Assert.Equal("New", Tile("101").m_strCustomName)
        Assert.True(Tile("101").m_blnIsBookFlag)
        ' Both matched stay rows are taken out of the caller's table, leaving only the row for
        ' room 999.
        Assert.Equal("999", stays.Tables(0).Rows.Cast(Of DataRow).Single()("Room_No"))
    End Sub

    <Fact>
    Public Sub StayGivesGuestOrderPriceDatesAndTodaysArrivalAndDepartureByServerTime()
        Configure(2)
        ' The stay's RoomPrice of 268 wins over the room's Room_PriceS of 300. The padded guest
        ' name and order number are trimmed.
        View.RefreshRoomView(Table(RoomColumns, "Room_No=101;Room_State=2;Room_PriceS=300", "Room_No=102;Room_State=2"),
                             Table(StayColumns, "Room_No=101;Room_BillState=2;Man_Name= 张三 ;Order_No= A1 ;RoomPrice=268;SelectRoomTime=2026-12-15 09:00;Cancel_Date=2026-12-16 12:00;ServerTime=2026-12-15 23:00",
                                   "Room_No=102;Room_BillState=2;Order_No=A2;SelectRoomTime=2026-12-10 09:00;Cancel_Date=2026-12-14 12:00;ServerTime=2026-12-15 01:00"),
                             Nothing, Nothing, Nothing)
        Dim first = Tile("101"), second = Tile("102")
        Assert.Equal({"张三", "A1"}, {first.m_strCustomName, first.m_strOrderNo})
        Assert.Equal(268, first.m_fltRoomPrice)
        Assert.Equal(New Date(2026, 12, 16, 12, 0, 0), first.m_datCheckOutTime)
        Assert.Equal({True, False}, {first.m_blnIsDayCheckIn, first.m_blnIsDayCheckOut})
        ' Room 101 was selected on the server's own day, so it arrives today; it leaves the next
        ' day, so it does not leave today. Room 102's departure date is already before the
        ' server's day, and it still counts as leaving today.
        Assert.Equal({False, True}, {second.m_blnIsDayCheckIn, second.m_blnIsDayCheckOut})
    End Sub

    <Fact>
    Public Sub PaymentTotalsComeByListNumberAndTheBTotalsByOrder()
        Configure(1)
        ' The first pay row matches on BListNo 1001 although its order is B9. The second gives the
        ' B totals through order A1 although its BListNo is 7. The row with neither key is
        ' ignored.
        View.RefreshRoomView(RoomTable("101:2"), Table(StayColumns, "Room_No=101;Room_BillState=2;Order_No=A1;ListNo=1001"),
                             Table(PayColumns, "Order_No=B9;BListNo=1001;SumPayFor=500;SumValue=650;SumCreditVal=300",
                                   "Order_No=A1;BListNo=7;PayForValB=2000;ScoreValB=800;CreditValB=100", "SumPayFor=1"), Nothing, Nothing)
        Dim suit = Tile("101")
        Assert.Equal({500.0, 650, 300}, {suit.m_fltPayForSum, suit.m_fltScoreSum, suit.m_fltCreditSum})
        Assert.Equal({2000.0, 800, 100}, {suit.m_fltPayForSumB, suit.m_fltScoreSumB, suit.m_fltCreditSumB})
    End Sub

    <Fact>
    Public Sub DunningMarkComparesTheLineWithTheOpenBalanceWithAndWithoutCredit()
        For Each credit In {True, False}
            ' With a line of 100, the B values give 100 − 150 = −50 without credit, which is under
            ' the line, so the mark shows. With the 200 of credit the figure is 150, and no mark
            ' shows.
            Configure(1, line:=100, credit:=credit)
            View.RefreshRoomView(RoomTable("101:2"), Table(StayColumns, "Room_No=101;Room_BillState=2;Order_No=A1;ListNo=1"),
                                 Table(PayColumns, "Order_No=A1;BListNo=1;PayForValB=100;ScoreValB=150;CreditValB=200"), Nothing, Nothing)
            Assert.Equal(Not credit, Tile("101").m_blnIsShowCuiKuan)
        Next
    End Sub

    <Fact>
    Public Sub NotesGiveLockRepairAndGuestMessagesAndMatchedNotesAreConsumed()
        Configure(4)
        Dim notes = Table(NoteColumns, "Room_No=301;Remarks=修空调", "Room_No=302;Remarks=预留", "Room_No=101;Remarks=请回电", "Room_No=999;Remarks=x")
        ' Room 302's note wins over its Keep_Mark. Room 303 has no note and falls back to the
        ' Keep_Mark.
        View.RefreshRoomView(Table(RoomColumns, "Room_No=301;Room_State=6", "Room_No=302;Room_State=7;Keep_Mark=K",
                                   "Room_No=303;Room_State=7;Keep_Mark=K", "Room_No=101;Room_State=2"),
                             Table(StayColumns, "Room_No=101;Room_BillState=2;Order_No=A1"), Nothing, notes, Nothing)
        Assert.Equal("修空调", Tile("301").m_strWeiXiuRemarks)
        Assert.Equal({"预留", "K"}, {Tile("302").m_strCustomName, Tile("303").m_strCustomName})
        Assert.Equal("请回电", Tile("101").m_strCustomMsg)
        ' Matched notes are removed from the caller's table; the note for the unlisted room 999
        ' remains.
        Assert.Equal("999", notes.Tables(0).Rows.Cast(Of DataRow).Single()("Room_No"))
    End Sub

    <Fact>
    Public Sub BookingCountdownTakesOnlyZeroToFortyNine()
        Configure(3, "00100000")
        View.RefreshRoomView(RoomTable("101", "102", "103"), Nothing, Nothing, Nothing,
                             Table(BookingColumns, "Room_No=101;BLDays=0", "Room_No=102;BLDays=50", "Room_No=103;BLDays=-1"))
        ' Only 0 to 49 is taken. 50 and −1 both leave 50, the value a tile also has when there is
        ' no countdown.
        Assert.Equal({0, 50, 50}, {Tile("101").m_intBooLeaveDays, Tile("102").m_intBooLeaveDays, Tile("103").m_intBooLeaveDays})
    End Sub

    <Fact>
    Public Sub GroupNumbersGoToConsecutiveStayRowsOfOneOrder()
        ' The first option character set to 1 turns on group numbers.
        Configure(7, "10000000")
        View.RefreshRoomView(RoomTable("101:2", "102:2", "103:2", "104:2", "105:2", "106:2", "107:2"),
                             Table(StayColumns, "Room_No=101;Room_BillState=2;Order_No=A", "Room_No=102;Room_BillState=1;Order_No=A",
                                   "Room_No=103;Room_BillState=2;Order_No=A", "Room_No=104;Room_BillState=2;Order_No=B",
                                   "Room_No=105;Room_BillState=2;Order_No=A", "Room_No=106;Room_BillState=2;Order_No=C",
                                   "Room_No=107;Room_BillState=2;Order_No=C"), Nothing, Nothing, Nothing)
        ' Consecutive stays of one order share a number counted from 1, even when one of them is
        ' only booked. Order A's later, separate row and B's single row get 0, and the two C rows
        ' form group 2.
        Assert.Equal({1, 1, 1, 0, 0, 2, 2}, ViewPanel.Controls.Cast(Of RoomSuit).Take(7).Select(Function(s) s.m_intGroupID))
    End Sub

    <Fact>
    Public Sub RoomsPastTheConfiguredCountAreIgnoredAndNoRoomsHideEveryTile()
        Configure(2)
        ' Only the first two of the three rooms are shown, because the configured count is 2.
        View.RefreshRoomView(RoomTable("1", "2", "3"), Nothing, Nothing, Nothing, Nothing)
        Assert.Equal(2, View.GetCurrentRoomCount())
        Assert.Equal(2, ViewPanel.Controls.Cast(Of Control).Count(Function(c) c.Visible))
        ' An empty room table sets the count to 0 and hides every tile.
        View.RefreshRoomView(RoomTable(), Nothing, Nothing, Nothing, Nothing)
        Assert.Equal(0, View.GetCurrentRoomCount())
        Assert.DoesNotContain(ViewPanel.Controls.Cast(Of Control), Function(c) c.Visible)
    End Sub

End Class
