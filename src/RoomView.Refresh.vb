' Rebuilds the room-status grid. RefreshRoomView copies each row of the first table of p_mds onto
' the RoomSuit tile at the same index in ViewPanel. It then adds detail to that tile from four
' optional datasets: account rows from p_rds, payment totals from p_pds, lock, checkout and repair
' remarks from p_ods, and day counts from p_bds. Rows matched in p_rds, p_ods and p_bds are
' removed from the caller's tables as they are used, so each later tile scans fewer rows. Display
' settings shared through main_ObjPart control the dunning check, the day-count lookup and tile
' size. The refresh ends by calling RefreshRoomLocalAuto or RefreshRoomLocal to lay the tiles out.
Imports VB = Microsoft.VisualBasic

Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns True once every tile is filled and the layout call has run. It returns False when
    ''' p_mds is Nothing or has no tables, or when any step raises an error. Only Tables(0) of each
    ''' dataset is read. p_rds, p_ods and p_bds lose their matched rows during the call, so a caller
    ''' that needs those tables afterwards must pass copies. p_pds is only read.
    ''' </summary>
    Public Function RefreshRoomView(ByVal p_mds As DataSet, ByVal p_rds As DataSet, ByVal p_pds As DataSet, ByVal p_ods As DataSet, ByVal p_bds As DataSet) As Boolean      '更新房态

        On Error GoTo errH '使用错误处理
        Dim strRoomNo As String
        Dim intRow As Integer
        Dim intSumRows As Integer
        Dim intRows As Integer
        Dim intRowCount As Integer
        Dim strSearchRoom As String
        Dim blnDoSubAdd As Boolean '是否有帐目数据
        Dim intRoomState As Integer
        Dim strRoomState As String
        Dim oRoomSuit As RoomSuit
        Dim intCount As Integer
        Dim strOrderNo As String = ""        '定单号
        Dim lngListNo As Long = 0                '单号(订房帐/结帐单)
        Dim datSysServerTime As DateTime        '服务器时间

        Dim blnIsHaveRoomList As Boolean       '是否有房间帐数据
        Dim blnIsHaveChild As Boolean       '是否拥有子房间
        Dim blnIsHaveChildAll As Boolean       '是否拥有子房间
        Dim blnIsSearched As Boolean         '是否搜索到同组或者子房间

        Dim blnCheckOut As Boolean       '是否当前房间退房

        ' The result is set to False first, so the early Exit Function lines and the error handler
        ' all return False without setting it again.
        RefreshRoomView = False
        ' Each flag starts True and is lowered below. A lowered flag means that dataset is skipped
        ' entirely.
        blnIsHaveRoomList = True       '是否赋予为false,决定是否检查
        blnDoSubAdd = True
        blnIsHaveChild = True
        blnIsHaveChildAll = True

        If p_mds Is Nothing Then
            Exit Function
        Else
            If p_mds.Tables.Count = 0 Then Exit Function
        End If

        ' A flag is lowered when its dataset is Nothing or has no tables. The lookups test these
        ' flags before touching Tables(0), so a missing dataset never raises an error there.
        If p_rds Is Nothing Then blnIsHaveRoomList = False
        If p_pds Is Nothing Then blnDoSubAdd = False
        If p_ods Is Nothing Then blnIsHaveChild = False
        If p_bds Is Nothing Then
            blnIsHaveChildAll = False
        End If

        If p_rds Is Nothing Then
            blnIsHaveRoomList = False
        Else
            If p_rds.Tables.Count < 1 Then blnIsHaveRoomList = False
        End If

        If p_pds Is Nothing Then
            blnDoSubAdd = False
        Else
            If p_pds.Tables.Count < 1 Then blnDoSubAdd = False
        End If

        If p_ods Is Nothing Then
            blnIsHaveChild = False
        Else
            If p_ods.Tables.Count < 1 Then blnIsHaveChild = False
        End If

        If p_bds Is Nothing Then
            blnIsHaveChildAll = False
        Else
            If p_bds.Tables.Count < 1 Then blnIsHaveChildAll = False
        End If

        ' Reset before counting, so a p_mds table with no rows leaves the count at zero and the
        ' loop does not run.
        m_intNowRoomCount = 0

        If p_mds.Tables.Count > 0 Then
            intSumRows = p_mds.Tables(0).Rows.Count
            If intSumRows > 0 Then
                ' Called before the loop, so it receives p_rds before any of its rows are removed
                ' below.
                RefreshGroupRoomList(p_rds)
                ' The tile count is capped at the number of tiles available. For example, 120 room
                ' rows with m_intSumRoomCount of 100 give 100 tiles, filled from rows 0 to 99, and
                ' the last 20 rows are ignored.
                If intSumRows > m_intSumRoomCount Then
                    m_intNowRoomCount = m_intSumRoomCount
                Else
                    m_intNowRoomCount = intSumRows
                End If
                ' The variable now holds the last index. If m_intSumRoomCount is 0, this is -1 and
                ' the loop body never runs.
                intSumRows = m_intNowRoomCount - 1

                For intRow = 0 To intSumRows Step 1
                    '计算是否到数据表尾(房号表)
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_No")) = False Then
                        strRoomNo = p_mds.Tables(0).Rows(intRow).Item("Room_No")
                    Else
                        strRoomNo = ""
                    End If
                    ' The search key is the room number as stored in p_mds, without trimming.
                    ' Every other table's Room_No is trimmed before it is compared with this key.
                    ' A null room number gives an empty key, which matches only non-null rows that
                    ' trim to empty.
                    strSearchRoom = strRoomNo
                    ' Tile i shows row i. ViewPanel must hold at least m_intNowRoomCount controls
                    ' and each must be a RoomSuit; otherwise this line throws and control jumps to
                    ' errH.
                    oRoomSuit = CType(ViewPanel.Controls.Item(intRow), RoomSuit)
                    ' ClearAll(True) runs before any field is written, so every assignment below
                    ' overrides whatever it leaves on the tile.
                    oRoomSuit.ClearAll(True)
                    oRoomSuit.m_strRoomNo = strRoomNo
                    ' Records the tile's position, which matches its index in ViewPanel.Controls.
                    oRoomSuit.m_intSuitID = intRow
                    oRoomSuit.m_blnIsOrderSelFlag = False
                    '对基本的数据转换
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_Name")) = False Then
                        ' Text columns are trimmed, and a null becomes an empty string. The same
                        ' pattern is used for each text field below.
                        oRoomSuit.m_strRoomName = VB.Trim(p_mds.Tables(0).Rows(intRow).Item("Room_Name"))
                    Else
                        oRoomSuit.m_strRoomName = ""
                    End If

                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_Type")) = False Then
                        oRoomSuit.m_strRoomType = VB.Trim(p_mds.Tables(0).Rows(intRow).Item("Room_Type"))
                    Else
                        oRoomSuit.m_strRoomType = ""
                    End If
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_Code")) = False Then
                        oRoomSuit.m_strRoomCode = VB.Trim(p_mds.Tables(0).Rows(intRow).Item("Room_Code"))
                    Else
                        oRoomSuit.m_strRoomCode = ""
                    End If
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("RoomText")) = False Then
                        oRoomSuit.m_strRoomText = VB.Trim(p_mds.Tables(0).Rows(intRow).Item("RoomText"))
                    Else
                        oRoomSuit.m_strRoomText = ""
                    End If
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Remarks")) = False Then
                        oRoomSuit.m_strRemarksRoom = VB.Trim(p_mds.Tables(0).Rows(intRow).Item("Remarks"))
                    Else
                        oRoomSuit.m_strRemarksRoom = ""
                    End If
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_State")) = False Then
                        ' Room_State is converted with CInt. A null becomes 0, which the Select
                        ' below shows as vacant.
                        intRoomState = CInt(p_mds.Tables(0).Rows(intRow).Item("Room_State"))
                    Else
                        intRoomState = 0
                    End If
                    ' Codes 1 to 7 map to reserved, in-house, hourly, self-use, checked-out,
                    ' under-repair and locked labels. Code 0 and any other unlisted value show as
                    ' vacant.
                    Select Case intRoomState                '转化为汉字从数据库中获取
                        Case 1
                            strRoomState = "预订房"
                        Case 2
                            strRoomState = "在住房"
                        Case 3
                            strRoomState = "钟点房"
                        Case 4
                            strRoomState = "自用房"
                        Case 5
                            strRoomState = "退客房"
                        Case 6
                            strRoomState = "维修房"
                        Case 7
                            strRoomState = "锁房"
                        Case Else
                            strRoomState = "空房"
                    End Select
                    oRoomSuit.m_strRoomState = strRoomState
                    '对基本的数据转换结束

                    '看是否锁房
                    If intRoomState = 7 Then
                        ' For a locked room, Keep_Mark is shown in the customer-name slot. A
                        ' Remarks value from p_ods can replace it later when no account row
                        ' matches.
                        If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Keep_Mark")) = False Then
                            oRoomSuit.m_strCustomName = VB.Trim(p_mds.Tables(0).Rows(intRow).Item("Keep_Mark"))
                        End If
                    End If

                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_Floor")) = False Then
                        oRoomSuit.m_intFloor = CInt(p_mds.Tables(0).Rows(intRow).Item("Room_Floor"))
                    Else
                        oRoomSuit.m_intFloor = 0
                    End If

                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("RowIndex")) = False Then
                        oRoomSuit.m_intRowIndex = CInt(p_mds.Tables(0).Rows(intRow).Item("RowIndex"))
                    Else
                        oRoomSuit.m_intRowIndex = 0
                    End If

                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Room_PriceS")) = False Then
                        ' This is the list price from p_mds. It is replaced by RoomPrice from
                        ' p_rds, or by 0 if that column is null, whenever an account row is found
                        ' for the room.
                        oRoomSuit.m_fltRoomPrice = CDbl(p_mds.Tables(0).Rows(intRow).Item("Room_PriceS"))
                    Else
                        oRoomSuit.m_fltRoomPrice = 0
                    End If

                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Msg_ListNo")) = False Then
                        oRoomSuit.m_lngMsgListNo = CLng(p_mds.Tables(0).Rows(intRow).Item("Msg_ListNo"))
                    Else
                        oRoomSuit.m_lngMsgListNo = 0
                    End If

                    ' Each flag is cleared before its test, so only a non-null value greater than
                    ' 0 turns it on. The maintenance flag below follows the same pattern.
                    oRoomSuit.m_blnIsDirtyFlag = False
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Dirty_Flag")) = False Then
                        If p_mds.Tables(0).Rows(intRow).Item("Dirty_Flag") > 0 Then
                            oRoomSuit.m_blnIsDirtyFlag = True
                        End If
                    End If

                    oRoomSuit.m_blnIsWeiXiuFlag = False
                    If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("Fault_Flag")) = False Then
                        If p_mds.Tables(0).Rows(intRow).Item("Fault_Flag") > 0 Then
                            oRoomSuit.m_blnIsWeiXiuFlag = True
                        End If
                    End If

                    ' A dirty room or a state-5 room keeps its SetDirtyTime. Every other room, and
                    ' a null time, gets the fixed 1900 constant instead.
                    If oRoomSuit.m_blnIsDirtyFlag = True Or intRoomState = 5 Then   '空脏房设置时间
                        '空脏房可能已被设置时间
                        If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("SetDirtyTime")) = False Then
                            oRoomSuit.m_datSetDirtyTime = CDate(p_mds.Tables(0).Rows(intRow).Item("SetDirtyTime"))
                        Else
                            oRoomSuit.m_datSetDirtyTime = #1/1/1900#
                        End If

                        ' m_blnIsNoCheckOk is assigned only here and only to True. In every other
                        ' case it keeps whatever ClearAll left.
                        If IsDBNull(p_mds.Tables(0).Rows(intRow).Item("CheckOk")) = False Then
                            If p_mds.Tables(0).Rows(intRow).Item("CheckOk") > 0 Then
                                oRoomSuit.m_blnIsNoCheckOk = True
                            End If
                        End If
                    Else
                        oRoomSuit.m_datSetDirtyTime = #1/1/1900#
                    End If


                    '设置代码
                    '在房表中搜索直到第一个有效记录
                    blnIsSearched = False '核查前初始为false

                    ' Only reserved, in-house and hourly rooms look for account rows. Every other
                    ' state goes straight to the no-account reset below.
                    If (intRoomState = 1 Or intRoomState = 2 Or intRoomState = 3) Then
                        If blnIsHaveRoomList = True Then
                            ' The row count is read again for each tile because earlier tiles have
                            ' already removed their own rows.
                            intRowCount = p_rds.Tables(0).Rows.Count
                            If intRowCount > 0 Then
                                intCount = 0
                                ' The scan runs from the last row backwards, so removing the
                                ' current row never shifts a row not yet visited. The first match
                                ' found, which is the highest-index row, fills the tile. Earlier
                                ' matching rows can only set the reservation flag. For example,
                                ' matches at rows 9 and 4 mean row 9 supplies the data, row 4 may
                                ' set m_blnIsBookFlag, and both are removed.
                                For intRows = intRowCount - 1 To 0 Step -1
                                    '计算是否到数据表尾(房号表)
                                    If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Room_No")) = False Then
                                        If VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Room_No")) = strSearchRoom Then       '数据进行匹配检查是否存在
                                            If intCount = 0 Then
                                                '设置各个基本信息
                                                '设置各个资料
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Room_BillState")) = False Then         '是否为预订房
                                                    ' Bill state 1 marks a reservation and state 2 marks
                                                    ' a guest in residence. Other values set neither the
                                                    ' reservation flag nor the state change.
                                                    If p_rds.Tables(0).Rows(intRows).Item("Room_BillState") = 1 Then
                                                        oRoomSuit.m_blnIsBookFlag = True
                                                    ElseIf p_rds.Tables(0).Rows(intRows).Item("Room_BillState") = 2 Then     '是否为在住房
                                                        ' The hourly label set earlier is kept. Any other
                                                        ' label becomes in-house.
                                                        If oRoomSuit.m_strRoomState <> "钟点房" And oRoomSuit.m_strRoomState <> "免费房" Then
                                                            oRoomSuit.m_strRoomState = "在住房"
                                                        End If
                                                        ' Every branch ends with state 2, so the payment
                                                        ' lookup below runs for this tile. A reserved room
                                                        ' whose account shows a guest in residence also
                                                        ' keeps its reservation flag.
                                                        Select Case intRoomState
                                                            Case 1
                                                                intRoomState = 2
                                                                oRoomSuit.m_blnIsBookFlag = True
                                                            Case 5
                                                                intRoomState = 2  '脏房判断
                                                                oRoomSuit.m_blnIsDirtyFlag = True
                                                            Case 6
                                                                intRoomState = 2  '维修房判断
                                                                oRoomSuit.m_blnIsWeiXiuFlag = True
                                                            Case 7
                                                                intRoomState = 2  '锁房判断
                                                                oRoomSuit.m_blnIsLockRoom = True
                                                            Case Else
                                                                '防止自用房
                                                                intRoomState = 2
                                                        End Select
                                                        '看看是否早加房
                                                        If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("MorningIn")) = False Then
                                                            ' MorningIn values above 0 set the morning-arrival
                                                            ' flag. Null or 0 leaves it as ClearAll set it.
                                                            If p_rds.Tables(0).Rows(intRows).Item("MorningIn") > 0 Then
                                                                oRoomSuit.m_blnIsMorningIn = True
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Custom_Type")) = False Then
                                                    oRoomSuit.m_strCustomType = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Custom_Type")) '客人类型
                                                Else
                                                    oRoomSuit.m_strCustomType = ""
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Man_Name")) = False Then  '客人姓名
                                                    oRoomSuit.m_strCustomName = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Man_Name"))
                                                Else
                                                    oRoomSuit.m_strCustomName = ""
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Man_Sex")) = False Then
                                                    oRoomSuit.m_strCustomSex = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Man_Sex")) '客人性别
                                                Else
                                                    oRoomSuit.m_strCustomSex = ""
                                                End If
                                                oRoomSuit.m_blnManCounts = False
                                                ' m_intManCount is set only when the column is
                                                ' non-null. The multi-guest flag turns on for counts
                                                ' of 2 or more.
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Man_Count")) = False Then    '人数
                                                    oRoomSuit.m_intManCount = CInt(p_rds.Tables(0).Rows(intRows).Item("Man_Count"))
                                                    If p_rds.Tables(0).Rows(intRows).Item("Man_Count") > 1 Then
                                                        oRoomSuit.m_blnManCounts = True
                                                    End If
                                                End If


                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Order_No")) = False Then '定单号
                                                    oRoomSuit.m_strOrderNo = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Order_No"))
                                                Else
                                                    oRoomSuit.m_strOrderNo = ""
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("RoomPrice")) = False Then '房价
                                                    oRoomSuit.m_fltRoomPrice = CDbl(p_rds.Tables(0).Rows(intRows).Item("RoomPrice"))
                                                Else
                                                    oRoomSuit.m_fltRoomPrice = 0
                                                End If

                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("SelectRoomTime")) = False Then
                                                    ' Null dates fall back to a fixed date string, which
                                                    ' the comparisons below treat like any other date.
                                                    oRoomSuit.m_datCheckInTime = CDate(p_rds.Tables(0).Rows(intRows).Item("SelectRoomTime"))
                                                Else
                                                    oRoomSuit.m_datCheckInTime = "2001-01-01"
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Cancel_Date")) = False Then       '离店时间
                                                    oRoomSuit.m_datCheckOutTime = CDate(p_rds.Tables(0).Rows(intRows).Item("Cancel_Date"))
                                                Else
                                                    oRoomSuit.m_datCheckOutTime = "2001-01-01"
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("ServerTime")) = False Then       '服务器时间
                                                    datSysServerTime = CDate(p_rds.Tables(0).Rows(intRows).Item("ServerTime"))
                                                Else
                                                    datSysServerTime = "2001-01-01"
                                                End If
                                                ' Only the date parts are compared. If
                                                ' SelectRoomTime and ServerTime are both null, both
                                                ' fall back to the same date, so the tile shows as
                                                ' checked in today.
                                                If DateTime.Compare(oRoomSuit.m_datCheckInTime.Date, datSysServerTime.Date) = 0 Then
                                                    oRoomSuit.m_blnIsDayCheckIn = True
                                                Else
                                                    oRoomSuit.m_blnIsDayCheckIn = False
                                                End If
                                                ' A checkout date on or before the server's date
                                                ' counts as due today, so a stay past its checkout
                                                ' date still shows as due out.
                                                If DateTime.Compare(oRoomSuit.m_datCheckOutTime.Date, datSysServerTime.Date) <= 0 Then
                                                    oRoomSuit.m_blnIsDayCheckOut = True
                                                Else
                                                    oRoomSuit.m_blnIsDayCheckOut = False
                                                End If

                                                oRoomSuit.m_blnIsAddBedFlag = False
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Sited_AddBedFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("Sited_AddBedFlag") > 0 Then
                                                        oRoomSuit.m_blnIsAddBedFlag = True
                                                    End If
                                                End If

                                                oRoomSuit.m_blnIsLongSited = False
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Sited_LongFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("Sited_LongFlag") > 0 Then
                                                        oRoomSuit.m_blnIsLongSited = True
                                                    End If
                                                End If

                                                oRoomSuit.m_blnIsFreeRoom = False
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Sited_FreeFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("Sited_FreeFlag") > 0 Then
                                                        oRoomSuit.m_blnIsFreeRoom = True
                                                    End If
                                                End If

                                                oRoomSuit.m_blnAddNextFlag = False
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("AddNextFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("AddNextFlag") > 0 Then
                                                        oRoomSuit.m_blnAddNextFlag = True
                                                    End If
                                                End If

                                                oRoomSuit.m_blnIsMianDaRao = False
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Sited_FazeFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("Sited_FazeFlag") > 0 Then
                                                        oRoomSuit.m_blnIsMianDaRao = True
                                                    End If
                                                End If
                                                oRoomSuit.m_blnSecrecyFlag = False
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("SecrecyFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("SecrecyFlag") > 0 Then
                                                        oRoomSuit.m_blnSecrecyFlag = True
                                                    End If
                                                End If

                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("RoomBorrowTemp")) = False Then     '提醒信息
                                                    oRoomSuit.m_strTiXingText = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("RoomBorrowTemp"))
                                                Else
                                                    oRoomSuit.m_strTiXingText = ""
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Remarks")) = False Then     '房间摘要
                                                    oRoomSuit.m_strRemarks = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Remarks"))
                                                Else
                                                    oRoomSuit.m_strRemarks = ""
                                                End If
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("ListNo")) = False Then       '单号
                                                    oRoomSuit.m_lngBListNo = CLng(p_rds.Tables(0).Rows(intRows).Item("ListNo"))
                                                Else
                                                    oRoomSuit.m_lngBListNo = 0
                                                End If

                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Custom_Name")) = False Then       '客户名称
                                                    oRoomSuit.m_strOrderCustomName = VB.Trim(p_rds.Tables(0).Rows(intRows).Item("Custom_Name"))
                                                Else
                                                    oRoomSuit.m_strOrderCustomName = ""
                                                End If


                                                ' RoomViewFlag and IsMainRoom are set on every path:
                                                ' True above 0, False for 0, negatives or null.
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("RoomViewFlag")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("RoomViewFlag") > 0 Then
                                                        oRoomSuit.m_blnRoomViewFlag = True
                                                    Else
                                                        oRoomSuit.m_blnRoomViewFlag = False
                                                    End If
                                                Else
                                                    oRoomSuit.m_blnRoomViewFlag = False
                                                End If

                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("IsMainRoom")) = False Then
                                                    If p_rds.Tables(0).Rows(intRows).Item("IsMainRoom") > 0 Then
                                                        oRoomSuit.m_blnIsMainRoom = True
                                                    Else
                                                        oRoomSuit.m_blnIsMainRoom = False
                                                    End If
                                                Else
                                                    oRoomSuit.m_blnIsMainRoom = False
                                                End If

                                                oRoomSuit.m_blnIsVIPTouch = False
                                                ' Raising intCount makes every later match for this
                                                ' room take the else branch below. blnIsSearched
                                                ' records that an account row was found.
                                                intCount = intCount + 1
                                                blnIsSearched = True  '赋予第一次的搜索值
                                            Else
                                                ' For the earlier-index duplicate rows, only a
                                                ' reservation state is read. All their other columns
                                                ' are ignored.
                                                If IsDBNull(p_rds.Tables(0).Rows(intRows).Item("Room_BillState")) = False Then         '是否为预订房
                                                    If p_rds.Tables(0).Rows(intRows).Item("Room_BillState") = 1 Then
                                                        oRoomSuit.m_blnIsBookFlag = True
                                                    End If
                                                End If
                                            End If
                                            ' Every row matching the room is removed, including
                                            ' the duplicates. If a room number appears twice in
                                            ' p_mds, the second tile finds no account rows.
                                            p_rds.Tables(0).Rows.RemoveAt(intRows) '删除记录
                                        End If
                                    End If
                                Next
                            End If

                            ' The group id is looked up whenever p_rds is present and the room is
                            ' in state 1 to 3, even if no account row matched.
                            oRoomSuit.m_intGroupID = GroupRoomGetID(strSearchRoom) '获取组别

                            '设置各个资料完毕
                        End If
                    End If
                    '与帐搜索匹配
                    blnCheckOut = True
                    If blnIsSearched = False Then '没有发现数据
                        ' Account fields are reset when no row matched. The room price, customer
                        ' name and customer type from earlier steps are left as they are, so the
                        ' p_mds price and a locked room's Keep_Mark stay visible.
                        blnCheckOut = False
                        oRoomSuit.m_strOrderNo = ""  '定单号
                        oRoomSuit.m_strCustomType = ""
                        oRoomSuit.m_datCheckInTime = "2001-01-01" '入住日期
                        oRoomSuit.m_datCheckOutTime = "2001-01-01" '离住日期
                        oRoomSuit.m_lngBListNo = 0
                        oRoomSuit.m_blnManCounts = False   '是否多人
                        oRoomSuit.m_strRemarks = ""  '摘录
                        oRoomSuit.m_blnIsBookFlag = False     '是否订房
                        oRoomSuit.m_blnIsDayCheckIn = False       '是否当日入住
                        oRoomSuit.m_blnIsDayCheckOut = False      '是否当日退房
                        oRoomSuit.m_blnIsAddBedFlag = False   '是否加床
                        oRoomSuit.m_blnIsLongSited = False    '是否长住
                        oRoomSuit.m_blnIsVIPTouch = False
                        oRoomSuit.m_blnIsFreeRoom = False
                        oRoomSuit.m_blnIsMianDaRao = False
                        oRoomSuit.m_blnIsMainRoom = False
                        oRoomSuit.m_blnSecrecyFlag = False


                    End If

                    ' Only these three totals are zeroed for each tile. The offline totals used in
                    ' the dunning check below are not reset by this method.
                    oRoomSuit.m_fltPayForSum = 0 '累计已结帐目标
                    oRoomSuit.m_fltScoreSum = 0               '累计已摊押金
                    oRoomSuit.m_fltCreditSum = 0 '累计已结信用卡


                    ' This test uses the state after any change made in the account scan, so a
                    ' reserved room found to be in residence also gets payment totals.
                    If intRoomState = 2 Or intRoomState = 3 Then
                        lngListNo = oRoomSuit.m_lngBListNo
                        strOrderNo = oRoomSuit.m_strOrderNo
                        If blnDoSubAdd = True Then
                            intRowCount = p_pds.Tables(0).Rows.Count

                            If intRowCount > 0 Then
                                For intRows = intRowCount - 1 To 0 Step -1
                                    ' A row matching the order number sets the offline totals but
                                    ' does not end the scan. Later matches, at lower indexes,
                                    ' overwrite earlier ones.
                                    If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("Order_No")) = False AndAlso p_pds.Tables(0).Rows(intRows).Item("Order_No") = strOrderNo Then
                                        If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("PayForValB")) = False Then
                                            oRoomSuit.m_fltPayForSumB = p_pds.Tables(0).Rows(intRows).Item("PayForValB") '线下已结帐目标
                                        End If
                                        If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("ScoreValB")) = False Then
                                            oRoomSuit.m_fltScoreSumB = p_pds.Tables(0).Rows(intRows).Item("ScoreValB") '线下已摊押金
                                        End If
                                        If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("CreditValB")) = False Then
                                            oRoomSuit.m_fltCreditSumB = p_pds.Tables(0).Rows(intRows).Item("CreditValB") '线下已结信用卡
                                        End If
                                    End If
                                    ' The first row, scanning backwards, whose BListNo equals the
                                    ' account number sets the settled totals and ends the scan.
                                    ' Rows below it are then never checked for an order-number
                                    ' match. For the room's first lookup with no account row
                                    ' matched, the order number is empty and the list number is 0.
                                    If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("BListNo")) = False AndAlso p_pds.Tables(0).Rows(intRows).Item("BListNo") = lngListNo Then
                                        If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("SumPayFor")) = False Then
                                            oRoomSuit.m_fltPayForSum = p_pds.Tables(0).Rows(intRows).Item("SumPayFor") '已结帐目标
                                        End If
                                        If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("SumValue")) = False Then
                                            oRoomSuit.m_fltScoreSum = p_pds.Tables(0).Rows(intRows).Item("SumValue") '已摊押金
                                        End If
                                        If IsDBNull(p_pds.Tables(0).Rows(intRows).Item("SumCreditVal")) = False Then
                                            oRoomSuit.m_fltCreditSum = p_pds.Tables(0).Rows(intRows).Item("SumCreditVal") '已结信用卡
                                        End If
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If
                    '计算催款 2013 04 21
                    If main_ObjPart.m_blnPayForHaveCredit = True Then
                        If main_ObjPart.m_fltOrderLowPayForLine > oRoomSuit.m_fltPayForSumB + oRoomSuit.m_fltCreditSumB - oRoomSuit.m_fltScoreSumB Then
                            oRoomSuit.m_blnIsShowCuiKuan = True
                        Else
                            oRoomSuit.m_blnIsShowCuiKuan = False
                        End If
                    Else
                        If main_ObjPart.m_fltOrderLowPayForLine > oRoomSuit.m_fltPayForSumB - oRoomSuit.m_fltScoreSumB Then
                            oRoomSuit.m_blnIsShowCuiKuan = True
                        Else
                            oRoomSuit.m_blnIsShowCuiKuan = False
                        End If
                    End If
                    '锁房看是否有关联记录
                    blnIsSearched = False
                    ' This lookup runs only for locked rooms without an account row.
                    If (intRoomState = 7 And blnCheckOut = False) Then
                        If blnIsHaveChild = True Then
                            intRowCount = p_ods.Tables(0).Rows.Count

                            If intRowCount > 0 Then
                                intCount = 0
                                For intRows = intRowCount - 1 To 0 Step -1
                                    If IsDBNull(p_ods.Tables(0).Rows(intRows).Item("Room_No")) = False Then
                                        If VB.Trim(p_ods.Tables(0).Rows(intRows).Item("Room_No")) = strSearchRoom Then       '数据进行匹配检查是否存在
                                            If intCount = 0 Then
                                                '设置各个基本信息

                                                '设置各个资料
                                                If IsDBNull(p_ods.Tables(0).Rows(intRows).Item("Remarks")) = False Then     '锁房
                                                    ' The p_ods remark replaces the Keep_Mark name set
                                                    ' earlier. Only the first matching row (the highest
                                                    ' index) is used, and all matches are removed.
                                                    oRoomSuit.m_strCustomName = p_ods.Tables(0).Rows(intRows).Item("Remarks")
                                                End If
                                                intCount = intCount + 1
                                                blnIsSearched = True
                                            End If
                                            p_ods.Tables(0).Rows.RemoveAt(intRows) '删除记录
                                        End If
                                    End If
                                Next
                            End If


                        End If
                    End If

                    blnIsSearched = False

                    ' A room with an account row takes its p_ods remark as its message.
                    ' blnCheckOut is True only for states 1 to 3, so this block never competes
                    ' with the locked-room or repair lookups for the same rows.
                    If blnCheckOut = True Then  '关联房退房
                        If blnIsHaveChild = True Then
                            intRowCount = p_ods.Tables(0).Rows.Count

                            If intRowCount > 0 Then
                                intCount = 0
                                For intRows = intRowCount - 1 To 0 Step -1
                                    If IsDBNull(p_ods.Tables(0).Rows(intRows).Item("Room_No")) = False Then
                                        If VB.Trim(p_ods.Tables(0).Rows(intRows).Item("Room_No")) = strSearchRoom Then       '数据进行匹配检查是否存在
                                            If intCount = 0 Then
                                                '设置各个基本信息

                                                '设置各个资料
                                                If IsDBNull(p_ods.Tables(0).Rows(intRows).Item("Remarks")) = False Then     '脏房
                                                    oRoomSuit.m_strCustomMsg = p_ods.Tables(0).Rows(intRows).Item("Remarks")
                                                End If
                                                intCount = intCount + 1
                                                blnIsSearched = True
                                            End If
                                            p_ods.Tables(0).Rows.RemoveAt(intRows) '删除记录
                                        End If
                                    End If
                                Next
                            End If


                        End If
                    End If
                    ' The message is cleared when nothing matched, so a stale message does not
                    ' stay on the tile.
                    If blnIsSearched = False Then
                        oRoomSuit.m_strCustomMsg = ""
                    End If


                    blnIsSearched = False
                    ' Repair rooms take the first matching p_ods remark as the repair note and
                    ' remove every matching row.
                    If intRoomState = 6 Then  '维修房
                        If blnIsHaveChild = True Then
                            intRowCount = p_ods.Tables(0).Rows.Count
                            If intRowCount > 0 Then
                                intCount = 0
                                For intRows = intRowCount - 1 To 0 Step -1
                                    If IsDBNull(p_ods.Tables(0).Rows(intRows).Item("Room_No")) = False Then
                                        If VB.Trim(p_ods.Tables(0).Rows(intRows).Item("Room_No")) = strSearchRoom Then       '数据进行匹配检查是否存在
                                            If intCount = 0 Then
                                                '设置各个基本信息

                                                '设置各个资料
                                                If IsDBNull(p_ods.Tables(0).Rows(intRows).Item("Remarks")) = False Then     '维修
                                                    oRoomSuit.m_strWeiXiuRemarks = p_ods.Tables(0).Rows(intRows).Item("Remarks")
                                                End If
                                                intCount = intCount + 1
                                                blnIsSearched = True
                                            End If
                                            p_ods.Tables(0).Rows.RemoveAt(intRows) '删除记录
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If
                    '未搜索到时将子表内容清空
                    If blnIsSearched = False Then
                        oRoomSuit.m_strWeiXiuRemarks = ""
                    End If
                    ' The value 50 marks that no day count is known. Only values from 0 to 49 in
                    ' p_bds replace it.
                    oRoomSuit.m_intBooLeaveDays = 50
                    ' The p_bds lookup runs only when main_ObjPart has m_blnShowBookLeaveDays set
                    ' and p_bds has a table.
                    If main_ObjPart.m_blnShowBookLeaveDays = True Then
                        If blnIsHaveChildAll = True Then
                            intRowCount = p_bds.Tables(0).Rows.Count
                            If intRowCount > 0 Then
                                intCount = 0
                                For intRows = intRowCount - 1 To 0 Step -1
                                    If IsDBNull(p_bds.Tables(0).Rows(intRows).Item("Room_No")) = False Then
                                        If VB.Trim(p_bds.Tables(0).Rows(intRows).Item("Room_No")) = strSearchRoom Then       '数据进行匹配检查是否存在
                                            If IsDBNull(p_bds.Tables(0).Rows(intRows).Item("BLDays")) = False Then
                                                ' Each accepted match overwrites the last, so the
                                                ' lowest-index row wins. For example, BLDays 3 at
                                                ' row 5 and 10 at row 2 leave 10. A value of 50 or
                                                ' more, or below 0, is skipped.
                                                If p_bds.Tables(0).Rows(intRows).Item("BLDays") < 50 And p_bds.Tables(0).Rows(intRows).Item("BLDays") >= 0 Then
                                                    oRoomSuit.m_intBooLeaveDays = p_bds.Tables(0).Rows(intRows).Item("BLDays")
                                                End If
                                            End If
                                            ' Matching rows are removed even when their BLDays
                                            ' value was null or out of range.
                                            p_bds.Tables(0).Rows.RemoveAt(intRows) '删除记录
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If
                    ' Each tile is resized from the shared settings on every refresh.
                    oRoomSuit.Width = main_ObjPart.m_intRoomSuitWidth
                    oRoomSuit.Height = main_ObjPart.m_intRoomSuitHeight


                Next
            End If
        End If
        '设置时间控制
        If main_ObjPart.m_blnRoomViewAutoSited = True Then
            RefreshRoomLocalAuto()
        Else
            RefreshRoomLocal() '更新受控制数据
        End If
        ' True is returned only after the loop and the layout call both finish without an error.
        RefreshRoomView = True
        Exit Function

' Any error lands here and is cleared, so the caller gets False rather than an exception. The
' layout call is skipped, and tiles after the failing row keep what the previous refresh left on
' them.
errH:
        VB.Err.Clear()
    End Function

End Class
