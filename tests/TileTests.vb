''' <summary>
''' Tests how a tile paints itself: which state colour its flags choose, the split header for a
''' booked dirty room, the larger layout chosen by an option, and the hover outline. Colours lets
''' the tests tell the states apart by their ARGB values. Hover is checked on the screen itself, so
''' the form must be painted before pixels are read.
''' </summary>
Public Class TileTests
    Inherits ViewTest

    ''' <summary>
    ''' The rows give a separate ARGB value for each state name; tests compare the painted tiles
    ''' against these values.
    ''' </summary>
    Private Shared ReadOnly Colours As DataSet = Table("State_Name State_Color",
        "State_Name=空房;State_Color=-2031648", "State_Name=预订房;State_Color=-103", "State_Name=在住房;State_Color=-26215",
        "State_Name=退客房;State_Color=-3618616", "State_Name=免费房;State_Color=-6684673", "State_Name=长包房;State_Color=-6710785")

    <Fact>
    Public Sub TileColourFollowsStateFlagsAndTheirPrecedence()
        View.SetRoomStateColor(Colours)
        Configure(5)
        View.RefreshRoomView(Table(RoomColumns, "Room_No=101;Dirty_Flag=1", "Room_No=102;Room_State=2", "Room_No=103;Room_State=2",
                                   "Room_No=104;Room_State=2", "Room_No=105;Room_State=1;Dirty_Flag=1"),
                             Table(StayColumns, "Room_No=102;Room_BillState=2;Order_No=A;Sited_FreeFlag=1;Sited_LongFlag=1",
                                   "Room_No=103;Room_BillState=2;Order_No=B;Sited_LongFlag=1", "Room_No=104;Room_BillState=2;Order_No=C",
                                   "Room_No=105;Room_BillState=2;Order_No=D"), Nothing, Nothing, Nothing)
        ' A dirty vacant room takes the 退客房 colour, and the free flag wins over the long-stay
        ' flag. A long stay alone gives its own colour, and in-house rooms without flags,
        ' including the booked dirty 105, take the 在住房 colour.
        Assert.Equal({-3618616, -6684673, -6710785, -26215, -26215}, ViewPanel.Controls.Cast(Of RoomSuit).Take(5).Select(Function(s) s.BackColor.ToArgb()))
        ' A dirty room that is also booked splits its header: dirty on the left, booked on the right.
        Dim header = CType(Tile("105").BackgroundImage, Bitmap)
        ' x = 45 is sampled for the left half and x = 90 for the right half of the header row at y
        ' = 12.
        Assert.Equal({-3618616, -103}, {header.GetPixel(45, 12).ToArgb(), header.GetPixel(90, 12).ToArgb()})
    End Sub

    <Fact>
    Public Sub FontFlagOneDrawsTheLargeLayout()
        ' The booking countdown bar is 3 pixels high in the normal layout and 4 in the large one.
        For Each large In {False, True}
            ' The sixth option character set to 1 selects the large layout; the third keeps the
            ' countdown bar drawn.
            Configure(1, If(large, "00100100", "00100000"))
            View.RefreshRoomView(RoomTable("101"), Nothing, Nothing, Nothing, Table(BookingColumns, "Room_No=101;BLDays=0"))
            Assert.Equal(large, CType(Tile("101").BackgroundImage, Bitmap).GetPixel(90, 4).ToArgb() = Color.Green.ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub HoverOutlineIsDrawnOnTheScreenAndHiddenOnLeave()
        Configure(2)
        View.SetRoomStateColor(Table("State_Name State_Color", "State_Name=空房;State_Color=-16744448"))
        View.RefreshRoomView(RoomTable("101", "102"), Nothing, Nothing, Nothing, Nothing)
        ' Painting must finish before the screen is read, or the first pixel could still be blank.
        Application.DoEvents()
        Dim suit = Tile("102")
        Act(suit, "OnMouseEnter", EventArgs.Empty)
        ' Entering draws a DarkOrange outline at the tile's left edge; leaving lets the green back
        ' colour show again.
        Assert.Equal(Color.DarkOrange.ToArgb(), ScreenPixel(suit, 1, 20).ToArgb())
        Act(suit, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(Color.Green.ToArgb(), ScreenPixel(suit, 1, 20).ToArgb())
    End Sub

    ''' <summary>
    ''' Pumps pending paint messages, then copies one pixel of the screen at the control's point
    ''' into a 1×1 bitmap. The result is only right while the form is shown and not covered by
    ''' another window.
    ''' </summary>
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
