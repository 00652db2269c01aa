''' <summary>
''' A host program for RoomView: one form with the map, fed from the XML tables in a data folder
''' (the first argument, else the sample folder copied beside the program).
''' </summary>
Module Program

    Private WithEvents View As RoomView
    Private Folder As String

    Sub Main(ByVal args As String())
        Folder = If(args.Length > 0, args(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))

        Dim form As New Form With {.Text = "TRoomView", .Width = 1100, .Height = 640}
        View = New RoomView With {.Dock = DockStyle.Fill}
        form.Controls.Add(View)

        Dim menu As New ContextMenuStrip
        menu.Items.Add("Selected room", Nothing, AddressOf ShowSelection)
        View.MyPopupMenu = menu

        ' Tiles are drawn only while they are on screen, so the map is filled once the form shows.
        AddHandler form.Shown, AddressOf FillMap
        Application.Run(form)
    End Sub

    Private Sub FillMap(ByVal sender As Object, ByVal e As EventArgs)
        Dim rooms = Table("rooms.xml")
        View.SetRoomViewConfig(rooms.Tables(0).Rows.Count, True, True, True, True, True, 130, 65, 3, 3, 300, True, False, False, "11111011")
        View.SetRoomStateColor(Table("colors.xml"))
        View.RefreshRoomView(rooms, Table("stays.xml"), Table("payments.xml"), Table("notes.xml"), Table("bookings.xml"))
        View.ShowRoomStateViewTemp(True)
    End Sub

    Private Function Table(ByVal name As String) As DataSet
        Dim ds As New DataSet
        ds.ReadXml(IO.Path.Combine(Folder, name))
        Return ds
    End Function

    Private Sub ShowSelection(ByVal sender As Object, ByVal e As EventArgs)
        Dim state As String = "", listNo As String = "", orderNo As String = ""
        Dim room = View.GetSelectRoomNo(state, listNo, orderNo)
        Console.WriteLine("Selected room {0}: {1}, list {2}, order {3}", room, state, listNo, orderNo)
    End Sub

    Private Sub View_MyMouseDown(ByVal sender As RoomSuit, ByVal x As Integer, ByVal y As Integer) Handles View.MyMouseDown
        Console.WriteLine("MyMouseDown {0} at {1},{2}", sender.m_strRoomNo, x, y)
    End Sub

    Private Sub View_MyMouseUp(ByVal sender As RoomSuit, ByVal x As Integer, ByVal y As Integer) Handles View.MyMouseUp
        Console.WriteLine("MyMouseUp {0} at {1},{2}", sender.m_strRoomNo, x, y)
    End Sub

    Private Sub View_MyDoubleClick(ByVal sender As RoomSuit, ByVal e As EventArgs) Handles View.MyDoubleClick
        Console.WriteLine("MyDoubleClick {0}", sender.m_strRoomNo)
    End Sub

    Private Sub View_MyKeyDown(ByVal sender As RoomSuit, ByVal keyCode As Keys) Handles View.MyKeyDown
        Console.WriteLine("MyKeyDown {0} key {1}", sender.m_strRoomNo, keyCode)
    End Sub

End Module
