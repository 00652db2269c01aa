Imports System.Reflection

''' <summary>
''' Each test gets a RoomView on a form that is shown, as a host program has it, and the means to
''' feed it tables, act as the user on a tile and read what the map shows.
''' </summary>
Public MustInherit Class ViewTest
    Implements IDisposable

    Public Const RoomColumns As String = "Room_No Room_Name Room_Type Room_Code RoomText Remarks Room_State Keep_Mark Room_Floor RowIndex Room_PriceS Msg_ListNo Dirty_Flag Fault_Flag SetDirtyTime CheckOk"
    Public Const StayColumns As String = "Room_No Room_BillState MorningIn Custom_Type Man_Name Man_Sex Man_Count Order_No RoomPrice SelectRoomTime Cancel_Date ServerTime Sited_AddBedFlag Sited_LongFlag Sited_FreeFlag AddNextFlag Sited_FazeFlag SecrecyFlag RoomBorrowTemp Remarks ListNo Custom_Name RoomViewFlag IsMainRoom"
    Public Const PayColumns As String = "Order_No BListNo SumPayFor SumValue SumCreditVal PayForValB ScoreValB CreditValB"
    Public Const NoteColumns As String = "Room_No Remarks"
    Public Const BookingColumns As String = "Room_No BLDays"

    Protected ReadOnly Form As New Form With {.Width = 900, .Height = 700}
    Protected ReadOnly View As New RoomView With {.Dock = DockStyle.Fill}

    Public Sub New()
        Form.Controls.Add(View)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' A one-table DataSet with the given columns; each row is "Column=value;Column=value", and a
    ''' column that a row does not name is null.
    ''' </summary>
    Public Shared Function Table(ByVal columns As String, ParamArray rows As String()) As DataSet
        Dim ds As New DataSet
        Dim t = ds.Tables.Add()
        For Each c In columns.Split(" "c)
            t.Columns.Add(c)
        Next
        For Each r In rows
            Dim row = t.NewRow()
            For Each pair In r.Split(";"c)
                Dim kv = pair.Split("="c)
                row(kv(0)) = kv(1)
            Next
            t.Rows.Add(row)
        Next
        Return ds
    End Function

    ''' <summary>Room rows "101", "102:2" (room and state), ...</summary>
    Public Shared Function RoomTable(ParamArray rooms As String()) As DataSet
        Return Table(RoomColumns, rooms.Select(Function(r) "Room_No=" & r.Split(":"c)(0) & ";Room_State=" & If(r.Contains(":"), r.Split(":"c)(1), "0")).ToArray())
    End Function

    Protected Sub Configure(ByVal count As Integer, Optional ByVal other As String = "00000000", Optional ByVal line As Double = 0,
                            Optional ByVal together As Boolean = False, Optional ByVal credit As Boolean = False, Optional ByVal auto As Boolean = False,
                            Optional ByVal width As Integer = 100, Optional ByVal height As Integer = 50)
        View.SetRoomViewConfig(count, True, True, True, True, True, width, height, 10, 5, line, together, credit, auto, other)
    End Sub

    Protected ReadOnly Property ViewPanel As Control
        Get
            Return View.Controls("ViewPanel")
        End Get
    End Property

    Protected ReadOnly Property ToolPanel As Control
        Get
            Return View.Controls("ToolPanel")
        End Get
    End Property

    Protected Function Tile(ByVal roomNo As String) As RoomSuit
        Return ViewPanel.Controls.Cast(Of RoomSuit).First(Function(s) s.Visible AndAlso s.m_strRoomNo = roomNo)
    End Function

    ''' <summary>Calls a tile's protected handler as the user's mouse or keyboard would.</summary>
    Public Shared Sub Act(ByVal target As Control, ByVal handler As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Protected Sub Click(ByVal roomNo As String)
        Act(Tile(roomNo), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 6, 0))
    End Sub

    ''' <summary>
    ''' The info panel draws its labels into a bitmap and then blanks them, so the texts it is
    ''' given are caught as they are set.
    ''' </summary>
    Protected Function PanelTexts() As Dictionary(Of String, String)
        Dim seen As New Dictionary(Of String, String)
        For Each label As Control In ToolPanel.Controls
            Dim l = label
            AddHandler l.TextChanged, Sub() If l.Text <> "" Then seen(l.Name) = l.Text
        Next
        Return seen
    End Function

    Public Shared Function HasColour(ByVal image As Image, ByVal colour As Color) As Boolean
        Dim bmp = CType(image, Bitmap)
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If bmp.GetPixel(x, y).ToArgb() = colour.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

End Class
