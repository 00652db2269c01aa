Public Class RoomViewTests

    <Fact>
    Public Sub NewRoomViewHoldsTilesAndRefreshShowsRooms()
        Dim view As New RoomView
        Dim panel = view.Controls("ViewPanel")
        Assert.Equal(200, panel.Controls.Count)
        Dim rooms As New DataSet
        Dim t = rooms.Tables.Add()
        For Each c In "Room_No Room_Name Room_Type Room_Code RoomText Remarks Room_State Keep_Mark Room_Floor RowIndex Room_PriceS Msg_ListNo Dirty_Flag Fault_Flag SetDirtyTime CheckOk".Split(" "c)
            t.Columns.Add(c)
        Next
        t.Rows.Add("101", "A", "T", "C", "", "", "0", DBNull.Value, "1", "1", "100", "0", "0", "0", DBNull.Value, "0")
        t.Rows.Add("102", "B", "T", "C", "", "", "2", DBNull.Value, "1", "1", "100", "0", "0", "0", DBNull.Value, "0")
        Using f As New Form
            f.Controls.Add(view)
            f.Show()
            view.SetRoomViewConfig(2, True, True, True, True, True, 130, 65, 3, 3, 0, False, False, False, "")
            view.RefreshRoomView(rooms, Nothing, Nothing, Nothing, Nothing)
            Dim shown = panel.Controls.Cast(Of RoomSuit).Where(Function(s) s.Visible).Select(Function(s) s.m_strRoomNo).ToArray()
            Assert.Equal({"101", "102"}, shown)
        End Using
    End Sub

End Class
