''' <summary>
''' Tests what clicking and other input on a room tile does, using a shared map of four rooms. In
''' that map 101 and 102 are in house on order A1, 102 is secret, 103 is vacant and 104 is booked on
''' A1. A mouse-down raises the view's MyMouseDown and opens the info panel. The panel's texts must
''' be captured with PanelTexts before the click, because the labels are blanked once drawn. Once
''' the panel is open, a later click only registers if the test hides the panel first.
''' </summary>
Public Class ClickTests
    Inherits ViewTest

    ''' <summary>
    ''' 101 and 102 are in house on order A1 (102 with secrecy), 103 is vacant and 104 is booked on
    ''' the same order.
    ''' </summary>
    Private Sub Fill(Optional ByVal other As String = "00000000", Optional ByVal together As Boolean = False)
        ' The option string and the together flag pass straight to Configure, so each test can
        ' turn the info option or order marking on while keeping the same rooms.
        Configure(4, other, together:=together)
        View.RefreshRoomView(Table(RoomColumns, "Room_No=101;Room_State=2", "Room_No=102;Room_State=2", "Room_No=103;Room_Name=标准间", "Room_No=104;Room_State=1"),
                             Table(StayColumns, "Room_No=101;Room_BillState=2;Man_Name=张三;Order_No=A1;ListNo=1", "Room_No=102;Room_BillState=2;Man_Name=李四;Order_No=A1;ListNo=2;SecrecyFlag=1",
                                   "Room_No=104;Room_BillState=1;Order_No=A1;ListNo=4"),
                             Table(PayColumns, "Order_No=A1;BListNo=1;SumPayFor=500;SumValue=650;SumCreditVal=300"), Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub ClickRaisesMyMouseDownAndOpensTheInfoPanelWithCompanions()
        Fill()
        Dim texts = PanelTexts()
        Dim clicked As RoomSuit = Nothing, at As Point
        ' Click sends a left mouse-down at (5, 6) inside the tile, so the handler should see the
        ' tile itself and that point.
        AddHandler View.MyMouseDown, Sub(s, x, y)
                                         clicked = s
                                         at = New Point(x, y)
                                     End Sub
        Click("101")
        Assert.Same(Tile("101"), clicked)
        Assert.Equal(New Point(5, 6), at)
        Assert.True(ToolPanel.Visible)
        ' 234 is the panel height for an occupied room; the vacant-room case below expects 90.
        Assert.Equal(234, ToolPanel.Height)
        ' The companions line lists only 101 and 102, the in-house rooms of order A1; 104 is on
        ' the same order but only booked and is left out.
        Assert.Equal({"101", "姓名：张三", "同行：101/102"}, {texts("LabelS1"), texts("LabelS4"), texts("LabelS15")})
    End Sub

    <Fact>
    Public Sub VacantRoomsOpenThePanelOnlyWithTheInfoOption()
        Fill()
        ' With the default options a vacant room opens nothing; the fourth option character set to
        ' 1 is what lets it open.
        Click("103")
        Assert.False(ToolPanel.Visible)
        Fill("00010000")
        Dim texts = PanelTexts()
        Click("103")
        Assert.True(ToolPanel.Visible)
        Assert.Equal(90, ToolPanel.Height)
        Assert.Equal("名称：标准间", texts("LabelS4"))
    End Sub

    <Fact>
    Public Sub SecrecyMasksTheGuestName()
        Fill()
        Dim texts = PanelTexts()
        Click("102")
        Assert.Equal("姓名：**保密**", texts("LabelS4"))
    End Sub

    <Fact>
    Public Sub BalanceCountsTheCreditOnlyWithTheCreditOption()
        Fill()
        Dim texts = PanelTexts()
        ' The pay row for ListNo 1 has SumPayFor 500, SumValue 650 and SumCreditVal 300. The
        ' expectations fit 500 − 650 = −150 without credit, and −150 + 300 = 150 with it.
        For Each credit In {True, False}
            Configure(4, credit:=credit)
            ' The panel is hidden before each click because a click on the tile whose panel is
            ' already open does nothing, as the next test shows.
            ToolPanel.Visible = False
            Click("101")
            Assert.Equal(If(credit, "余额：150", "余额：-150"), texts("LabelS14"))
        Next
    End Sub

    <Fact>
    Public Sub ASecondClickOnTheOpenTileDoesNothing()
        Fill()
        Dim count = 0
        AddHandler View.MyMouseDown, Sub(s, x, y) count += 1
        Click("101")
        Click("101")
        Assert.Equal(1, count)
    End Sub

    <Fact>
    Public Sub ShowTogetherMarksTheRoomsOfTheClickedOrderUntilAnotherRoomIsClicked()
        Fill(together:=True)
        Click("101")
        ' Rooms 101, 102 and 104 share order A1 and are marked; vacant 103 is not. Clicking 103
        ' then clears every mark.
        Assert.Equal({True, True, False, True}, ViewPanel.Controls.Cast(Of RoomSuit).Take(4).Select(Function(s) s.m_blnIsOrderSelFlag))
        Click("103")
        Assert.DoesNotContain(ViewPanel.Controls.Cast(Of RoomSuit), Function(s) s.m_blnIsOrderSelFlag)
    End Sub

    <Fact>
    Public Sub MouseUpDoubleClickAndKeyAreRaisedWithTheTileAndTheFirstTwoSelectIt()
        Fill()
        Dim seen As New List(Of String)
        AddHandler View.MyMouseUp, Sub(s, x, y) seen.Add("up " & s.m_strRoomNo)
        AddHandler View.MyDoubleClick, Sub(s, e) seen.Add("double " & s.m_strRoomNo)
        AddHandler View.MyKeyDown, Sub(s, k) seen.Add("key " & s.m_strRoomNo & " " & CInt(k))
        ' Mouse-up and double-click change the selection; key-down only raises its event, so the
        ' selection stays on 103.
        Act(Tile("102"), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.Equal("102", View.GetSelectRoomNo())
        Act(Tile("103"), "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("103", View.GetSelectRoomNo())
        Act(Tile("101"), "OnKeyDown", New KeyEventArgs(Keys.Enter Or Keys.Shift))
        Assert.Equal("103", View.GetSelectRoomNo())
        ' The key handler gets 13, the Enter key code, without the Shift modifier that was held
        ' with it.
        Assert.Equal({"up 102", "double 103", "key 101 13"}, seen)
    End Sub

End Class
