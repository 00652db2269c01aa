''' <summary>
''' Holds one room's display data in public fields and paints it as a tile by rendering everything
''' into an off-screen bitmap that becomes the control's BackgroundImage. The render methods read
''' the public fields directly, so the fields must be set (ClearAll restores defaults) before
''' RefreshSuit is called for the tile to match them. RefreshSuit picks one of two layouts from
''' main_ObjPart.m_intFontSizeID. The two layouts make the same decisions with different fonts,
''' offsets and spacing, so a change to one usually has to be mirrored in the other. Focus events
''' flip the private focus flag and re-render, while mouse enter and leave only draw a transient
''' outline straight onto the screen.
''' </summary>
Public Class RoomSuit

    Public m_intSuitID As Integer
    ''' <summary>
    ''' Set by the load and focus handlers and by ClearAll. When True, the render methods draw the
    ''' red focus frame and RefreshBorder does nothing, so the hover outline never overwrites that
    ''' frame.
    ''' </summary>
    Private m_blnIsFocused As Boolean
    ''' <summary>
    ''' Together with main_ObjPart.m_blnRoomVieShowTogether, turns on the diagonal hatch below the
    ''' header and replaces the dashed separator with a dotted one.
    ''' </summary>
    Public m_blnIsOrderSelFlag As Boolean
    Public m_strOrderNo As String
    Public m_strRoomNo As String
    Public m_strRoomName As String
    Public m_strRoomType As String
    Public m_strRoomCode As String
    ''' <summary>
    ''' Compared as an exact string in every render branch. A value matching none of the listed
    ''' states still gets colours from GetStateColor but draws no icon or text block, only the
    ''' separator, border, room number and any leave bar, hatch or group badge.
    ''' </summary>
    Public m_strRoomState As String
    Public m_intFloor As Integer
    Public m_intRowIndex As Integer
    ''' <summary>
    ''' A year of 1900 means no time is printed under a 退客房 or dirty 空房 tile. ClearAll leaves this
    ''' field unchanged.
    ''' </summary>
    Public m_datSetDirtyTime As Date
    Public m_strRoomText As String
    Public m_strRemarksRoom As String
    Public m_strCustomType As String
    Public m_strCustomName As String
    Public m_strCustomSex As String
    ''' <summary>
    ''' For 在住房 tiles, chooses the I在住房B icon instead of I在住房.
    ''' </summary>
    Public m_blnManCounts As Boolean

    Public m_datCheckInTime As Date
    Public m_datCheckOutTime As Date
    Public m_fltPayForSum As Double
    Public m_fltScoreSum As Double
    Public m_fltCreditSum As Double
    ''' <summary>
    ''' These three feed the balance shown on 在住房 and 钟点房 tiles: PayForSumB plus CreditSumB minus
    ''' ScoreSumB.
    ''' </summary>
    Public m_fltPayForSumB As Double
    Public m_fltScoreSumB As Double
    Public m_fltCreditSumB As Double
    Public m_lngBListNo As Long

    Public m_fltRoomPrice As Double
    Public m_strRemarks As String
    Public m_strTiXingText As String
    ''' <summary>
    ''' Any value above 0 puts the I留言 icon on 预订房, 在住房 and 钟点房 tiles.
    ''' </summary>
    Public m_lngMsgListNo As Long
    Public m_strCustomMsg As String

    Public m_blnIsBookFlag As Boolean
    Public m_blnIsDirtyFlag As Boolean
    Public m_blnIsWeiXiuFlag As Boolean
    Public m_blnIsDayCheckIn As Boolean
    Public m_blnIsDayCheckOut As Boolean
    Public m_blnIsAddBedFlag As Boolean
    Public m_blnIsShowCuiKuan As Boolean
    Public m_blnIsLongSited As Boolean
    Public m_blnIsVIPTouch As Boolean
    Public m_blnIsFreeRoom As Boolean
    Public m_blnIsMianDaRao As Boolean
    Public m_blnIsLockRoom As Boolean
    Public m_blnAddNextFlag As Boolean

    ''' <summary>
    ''' Above 0, draws the numbered badge at the top right, which is wider for values above 9.
    ''' Together with m_blnIsMainRoom, it also draws the double underline under the room number.
    ''' </summary>
    Public m_intGroupID As Integer
    Public m_blnIsMorningIn As Boolean

    Public m_blnIsNoCheckOk As Boolean
    Public m_blnIsMainRoom As Boolean

    ''' <summary>
    ''' Printed as text when main_ObjPart.m_blnShowRoomManCount is set.
    ''' </summary>
    Public m_intManCount As Integer
    ''' <summary>
    ''' When True, the customer name row shows a masked placeholder instead of m_strCustomName.
    ''' </summary>
    Public m_blnSecrecyFlag As Boolean
    Public m_strWeiXiuRemarks As String
    ''' <summary>
    ''' Values below 50 draw the green bar along the top edge. Values of 50 and above draw nothing.
    ''' </summary>
    Public m_intBooLeaveDays As Integer
    Public m_strOrderCustomName As String
    ''' <summary>
    ''' Makes the type row show m_strOrderCustomName instead of m_strCustomType.
    ''' </summary>
    Public m_blnRoomViewFlag As Boolean

    ''' <summary>
    ''' Returns the display fields to their empty defaults and does not redraw, so call RefreshSuit
    ''' afterwards. Passing True keeps the current focus state. m_intSuitID, m_blnIsOrderSelFlag,
    ''' m_datSetDirtyTime, the check-in and check-out times and m_strWeiXiuRemarks are left
    ''' unchanged.
    ''' </summary>
    Public Sub ClearAll(Optional ByVal p_blnIsClear As Boolean = False)

        If p_blnIsClear = False Then
            m_blnIsFocused = False
        End If
        m_strOrderNo = ""
        m_strRoomNo = ""
        m_strRoomName = ""
        m_strRoomType = ""
        m_strRoomCode = ""

        m_strRoomState = ""
        m_intFloor = 0
        m_intRowIndex = 0
        m_strRoomText = ""
        m_strRemarksRoom = ""
        m_strCustomType = ""
        m_strCustomName = ""

        m_strCustomSex = ""
        m_strCustomMsg = ""
        m_lngMsgListNo = 0
        m_blnManCounts = False
        m_fltPayForSum = 0
        m_fltScoreSum = 0
        m_fltCreditSum = 0
        m_fltPayForSumB = 0
        m_fltScoreSumB = 0
        m_fltCreditSumB = 0
        m_lngBListNo = 0

        m_fltRoomPrice = 0
        m_strRemarks = ""
        m_strTiXingText = ""
        m_blnIsBookFlag = False
        m_blnIsDirtyFlag = False
        m_blnIsWeiXiuFlag = False
        m_blnIsDayCheckIn = False
        m_blnIsDayCheckOut = False
        m_blnIsAddBedFlag = False
        m_blnIsShowCuiKuan = False
        m_blnIsLongSited = False
        m_blnIsVIPTouch = False
        m_blnIsFreeRoom = False
        m_blnIsMianDaRao = False
        m_blnIsLockRoom = False
        m_blnAddNextFlag = False

        m_blnIsMorningIn = False
        m_blnIsNoCheckOk = False
        m_blnIsMainRoom = False

        ' Defaults to one person rather than zero.
        m_intManCount = 1
        m_blnSecrecyFlag = False

        m_intGroupID = 0
        ' 50 is exactly the value the render code treats as "no leave-day bar".
        m_intBooLeaveDays = 50
        m_blnRoomViewFlag = False
        m_strOrderCustomName = ""
    End Sub

    ''' <summary>
    ''' Starts unfocused, so a render before any focus event draws the bevelled border rather than
    ''' the red frame.
    ''' </summary>
    Private Sub RoomSuit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_blnIsFocused = False

    End Sub

    ''' <summary>
    ''' The flag must change before re-rendering because the frame is baked into the background
    ''' bitmap; without the refresh the old frame would stay visible.
    ''' </summary>
    Private Sub RoomSuit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        m_blnIsFocused = True
        RefreshSuit()
    End Sub

    Private Sub RoomSuit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        m_blnIsFocused = False
        RefreshSuit()

    End Sub

    ''' <summary>
    ''' The mouse entering or leaving the tile shows or hides the hover outline.
    ''' </summary>
    Private Sub RoomSuit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        RefreshBorder(True)
    End Sub

    Private Sub RoomSuit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        RefreshBorder(False)
    End Sub

    Private Sub RoomSuit_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    End Sub

    ''' <summary>
    ''' An m_intFontSizeID of 1 selects the larger-font layout; any other value, including 0, uses
    ''' the standard one. Errors raised while choosing are cleared without redrawing, so the tile
    ''' keeps its current image.
    ''' </summary>
    Public Sub RefreshSuit()
        On Error GoTo L0
        If main_ObjPart.m_intFontSizeID = 1 Then
            RefreshSuit1()
        Else
            RefreshSuit0()
        End If
        Exit Sub
L0:
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Builds the whole tile in a new bitmap, assigns it as BackgroundImage and disposes the
    ''' previous one. The Paint handler draws nothing, so apart from the hover outline this is how
    ''' the tile's content reaches the screen. Drawing order matters: background and header overlays
    ''' come first, then the state-specific block, then the separator and border, and the room
    ''' number and group badge last so they stay on top.
    ''' </summary>
    Public Sub RefreshSuit0()
        On Error GoTo L0


        ' Records that the hatch already drew its dotted separator, so the dashed one near the end
        ' is skipped.
        Dim blnIsShowRoomView As Boolean = False

        Dim iWidth As Integer, fltY As Single
        Dim fltTagY As Single
        Dim strText As String
        Dim txColor As Color = Color.Black
        ' The bitmap has the control's size at this moment, so after a resize the tile needs
        ' another refresh to fit.
        Dim MyBitmap As New Bitmap(Me.Width, Me.Height)

        Dim MyGraphics As Graphics = Graphics.FromImage(MyBitmap)
        Dim MyPen As New Pen(Color.DarkSlateGray)
        Dim MyBrush As New SolidBrush(Color.Black)

        ' Fonts are created on each call and disposed at the end. RefreshSuit1 uses the same face
        ' two points larger.
        Dim FntNo As New Font("宋体", 11)
        Dim FntOtherRoomInfo As New Font("宋体", 9)
        Dim FntRoomInfo As New Font("宋体", 13, FontStyle.Bold)
        Dim FntOrderInfo As New Font("宋体", 13, FontStyle.Bold Or FontStyle.Italic)

        ' Overrides pick the colour pair. A dirty 空房 borrows the 退客房 colours, and a 在住房 with the
        ' free flag uses 免费房, which wins over 长包房 when both flags are set. Me.BackColor is also
        ' what RefreshBorder uses to erase the hover outline.
        If m_strRoomState = "空房" And m_blnIsDirtyFlag = True Then
            Me.BackColor = main_ObjPart.GetStateColor("退客房")
            txColor = main_ObjPart.GetStateTextColor("退客房")
        ElseIf m_strRoomState = "在住房" And m_blnIsFreeRoom = True Then
            Me.BackColor = main_ObjPart.GetStateColor("免费房")
            txColor = main_ObjPart.GetStateTextColor("免费房")
        ElseIf m_strRoomState = "在住房" And m_blnIsLongSited = True Then
            Me.BackColor = main_ObjPart.GetStateColor("长包房")
            txColor = main_ObjPart.GetStateTextColor("长包房")
        Else
            Me.BackColor = main_ObjPart.GetStateColor(m_strRoomState)
            txColor = main_ObjPart.GetStateTextColor(m_strRoomState)
        End If
        ' Clearing the whole bitmap to BackColor makes every undrawn area match the control
        ' colour.
        MyGraphics.Clear(Me.BackColor)

        MyBrush.Color = Color.Gray
        ' The header strip is overlaid with a secondary state. Precedence is dirty first, then
        ' 维修 flag, then 锁 flag, then booked, and a flag is ignored when it matches the room's own
        ' state. When the room is also booked, the strip is split and the right half takes the 预订房
        ' colour.
        If m_strRoomState = "预订房" Or m_strRoomState = "在住房" _
            Or m_strRoomState = "钟点房" _
            Or m_strRoomState = "维修房" Or m_strRoomState = "锁房" Then

            ' Each overlay fills the 22-pixel strip starting at y = 1. When the room is also
            ' booked and not already 预订房, the left part keeps the overlay colour and the part from
            ' iWidth takes 预订房. Me.Width / 2 is converted to Integer with banker's rounding, so a
            ' 75-wide tile splits at 38. The right fill is given Me.Width - 2 as its width and is
            ' clipped at the bitmap edge.
            If m_blnIsDirtyFlag = True Then
                If m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                    MyBrush.Color = main_ObjPart.GetStateColor("退客房")
                    iWidth = Me.Width / 2
                    MyGraphics.FillRectangle(MyBrush, 1, 1, iWidth, 22)
                    MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                    MyGraphics.FillRectangle(MyBrush, iWidth, 1, Me.Width - 2, 22)
                Else
                    MyBrush.Color = main_ObjPart.GetStateColor("退客房")
                    MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, 22)
                End If

            ElseIf m_blnIsWeiXiuFlag = True And m_strRoomState <> "维修房" Then
                If m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                    MyBrush.Color = main_ObjPart.GetStateColor("维修房")
                    iWidth = Me.Width / 2
                    MyGraphics.FillRectangle(MyBrush, 1, 1, iWidth, 22)
                    MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                    MyGraphics.FillRectangle(MyBrush, iWidth, 1, Me.Width - 2, 22)
                Else
                    MyBrush.Color = main_ObjPart.GetStateColor("维修房")
                    MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, 22)
                End If
            ElseIf m_blnIsLockRoom = True And m_strRoomState <> "锁房" Then
                If m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                    MyBrush.Color = main_ObjPart.GetStateColor("锁房")
                    iWidth = Me.Width / 2
                    MyGraphics.FillRectangle(MyBrush, 1, 1, iWidth, 22)
                    MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                    MyGraphics.FillRectangle(MyBrush, iWidth, 1, Me.Width - 2, 22)
                Else
                    MyBrush.Color = main_ObjPart.GetStateColor("锁房")
                    MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, 22)
                End If
            ElseIf m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, 22)
            End If
        End If

        ' The bar grows leftward from the right edge as the day count falls. 31-49 days give 5
        ' pixels, 21-30 give 10, 11-20 give 20 and 6-10 give 30. For 5, 4, 3 and 2 days the bar is
        ' the tile width minus 40, 30, 20 and 10 pixels, and 0 or 1 nearly fills the width. For an
        ' 80-wide tile with 3 days, iWidth is 60 and the bar starts at x = 80 - 60 - 2 = 18. A
        ' negative count matches no branch, so iWidth keeps what the header split left in it, or
        ' 0.
        If m_intBooLeaveDays < 50 Then
            MyBrush.Color = Color.Green
            If m_intBooLeaveDays > 30 Then
                iWidth = 5
            ElseIf m_intBooLeaveDays > 20 Then
                iWidth = 10
            ElseIf m_intBooLeaveDays > 10 Then
                iWidth = 20
            ElseIf m_intBooLeaveDays > 5 Then
                iWidth = 30
            ElseIf m_intBooLeaveDays > 4 Then
                iWidth = Me.Width - 40
            ElseIf m_intBooLeaveDays > 3 Then
                iWidth = Me.Width - 30
            ElseIf m_intBooLeaveDays > 2 Then
                iWidth = Me.Width - 20
            ElseIf m_intBooLeaveDays > 1 Then
                iWidth = Me.Width - 10
            ElseIf m_intBooLeaveDays >= 0 Then
                iWidth = Me.Width - 3
            End If

            MyGraphics.FillRectangle(MyBrush, Me.Width - iWidth - 2, 1, iWidth, 3)
            MyBrush.Color = Color.Gray
        End If

        ' intHei is twice the larger of the body height and the width, so lines stepping 20 pixels
        ' from the left edge up to the header line reach across the whole body; anything outside
        ' the bitmap is clipped. For an 80 by 70 tile, intHei = max(48, 80) * 2 = 160, and lines
        ' are drawn for i = 20 through 140.
        If main_ObjPart.m_blnRoomVieShowTogether = True AndAlso m_blnIsOrderSelFlag = True Then

            Dim intHei, i As Integer
            intHei = Me.Height - 22
            If Me.Width > intHei Then
                intHei = Me.Width
            End If
            intHei = intHei * 2
            MyPen.Color = Color.DimGray
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            i = 20
            While i < intHei
                MyGraphics.DrawLine(MyPen, 3, 22 + i, i + 3, 22)
                i = i + 20
            End While
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            MyGraphics.DrawLine(MyPen, 3, 22, Me.Width - 3, 22)
            blnIsShowRoomView = True

        End If

        ' Rows stack from fltTagY = 12, and each drawn row adds 15, so the first text row sits at
        ' y = 27 and the next at 42. A row whose text is empty neither draws nor advances.
        If m_strRoomState = "空房" Or m_strRoomState = "退客房" Then
            If main_ObjPart.m_blnFreeRoomTextColor Then
                MyBrush.Color = txColor
            End If
            MyBrush.Color = txColor
            fltTagY = 12
            If main_ObjPart.m_blnShowRoomType Then
                strText = Trim(m_strRoomCode)
            Else
                strText = ""
            End If
            If main_ObjPart.m_blnShowRoomName Then
                If strText.Length > 0 Then
                    strText = strText & " " & Trim(m_strRoomName)
                Else
                    strText = Trim(m_strRoomName)
                End If
            End If
            If strText.Length > 0 Then
                fltTagY = fltTagY + 15
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
            End If

            If main_ObjPart.m_blnShowRoomState Then
                strText = Trim(m_strRoomState)
                If main_ObjPart.m_blnShowRoomPrice Then
                    strText = strText & " " & Trim(m_fltRoomPrice.ToString) & "/晚"
                End If

                If strText.Length > 0 Then
                    fltTagY = fltTagY + 15
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
                End If
            ElseIf main_ObjPart.m_blnShowRoomPrice Then
                strText = Trim(m_fltRoomPrice.ToString) & "/晚"
                fltTagY = fltTagY + 15
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
            End If

            ' VB's And binds tighter than Or, so this reads as 退客房, or 空房 with the dirty flag. A
            ' clean 空房 shows neither the dot nor the time.
            If m_strRoomState = "退客房" Or m_strRoomState = "空房" And m_blnIsDirtyFlag = True Then
                Dim intRadius As Integer
                ' The filled dot has radius 4 and is centred at (7, Height - 9), near the
                ' bottom-left corner.
                If m_blnIsNoCheckOk = True Then
                    intRadius = 4
                    Dim MyRectangle As New Rectangle(7 - intRadius, Me.Height - 9 - intRadius, intRadius * 2, intRadius * 2)
                    Dim mypencol As New Pen(MyBrush.Color)
                    MyGraphics.DrawEllipse(mypencol, MyRectangle)
                    MyGraphics.FillEllipse(MyBrush, MyRectangle)
                    mypencol.Dispose()
                    mypencol = Nothing
                End If

                ' The time is formatted with '-' and then converted to '/', for example 03/15
                ' 14:30. A '/' in a .NET custom format would be replaced by the culture's date
                ' separator. When the dot is drawn, the time moves right to x = 14.
                If m_datSetDirtyTime.Year <> 1900 Then
                    strText = m_datSetDirtyTime.ToString("MM-dd HH:mm")
                    strText = Replace(strText, "-", "/")
                    If strText.Length > 0 Then
                        fltTagY = fltTagY + 13
                        If m_blnIsNoCheckOk = True Then
                            MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 14, fltTagY)
                        Else
                            MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
                        End If
                    End If
                End If
            End If
        ElseIf m_strRoomState = "预订房" Or m_strRoomState = "在住房" _
            Or m_strRoomState = "钟点房" Then

            MyBrush.Color = txColor

            Select Case m_strRoomState
                Case "预订房"
                    MyGraphics.DrawImage(My.Resources.Resource1.I预订房, 4, 25, 20, 24)
                Case "在住房"
                    If m_blnManCounts = True Then
                        MyGraphics.DrawImage(My.Resources.Resource1.I在住房B, 4, 25, 24, 24)
                    Else
                        MyGraphics.DrawImage(My.Resources.Resource1.I在住房, 4, 25, 24, 24)
                    End If

                Case "钟点房"
                    MyGraphics.DrawImage(My.Resources.Resource1.I钟点房, 4, 25, 22, 22)
            End Select

            ' Shown only for 在住房 and 钟点房, and only when pay plus credit, or score, is non-zero.
            ' The value is pay plus credit minus score rounded to 2 places. For example, 500 + 0 -
            ' 320.5 prints ￥179.5, because ToString drops trailing zeros.
            If main_ObjPart.m_blnShowOrderLeaveVal = True AndAlso (m_strRoomState = "在住房" Or m_strRoomState = "钟点房") _
                AndAlso ((m_fltPayForSumB + m_fltCreditSumB) <> 0 Or m_fltScoreSumB <> 0) Then
                Dim fltLeaveVal As Double
                fltLeaveVal = Math.Round(m_fltPayForSumB + m_fltCreditSumB - m_fltScoreSumB, 2)

                strText = Trim(fltLeaveVal.ToString)
                MyGraphics.DrawString("￥" & strText, FntOtherRoomInfo, MyBrush, 4, 70)
            End If

            ' The head count goes beside the state icon at (10, 50), independent of the text rows.
            If main_ObjPart.m_blnShowRoomManCount Then
                strText = Trim(m_intManCount.ToString)
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 10, 50)
            End If

            ' Text rows here restart at 12, use 13 or 14 pixel steps and start at x = 30 to stay
            ' right of the icon.
            fltTagY = 12

            ' The name step advances fltTagY even when the name is empty, so the type and price
            ' rows keep fixed positions. The secrecy flag replaces any name with the masked text.
            If main_ObjPart.m_blnShowCustomName Then
                If m_blnSecrecyFlag = True Then
                    strText = "**保密**"
                Else
                    strText = Trim(m_strCustomName)
                End If
                fltTagY = fltTagY + 13
                If strText.Length > 0 Then
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If
            If main_ObjPart.m_blnShowCustomType Then
                If m_blnRoomViewFlag = True Then
                    strText = Trim(m_strOrderCustomName)
                Else
                    strText = Trim(m_strCustomType)
                End If
                If strText.Length > 0 Then
                    fltTagY = fltTagY + 14
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If
            ' fltY is how far the 免 mark pushes the add-bed and 勿扰 icons left. With the mark and
            ' both icons, the 勿扰 icon lands at Me.Width - 50.
            If m_blnIsFreeRoom Then
                MyGraphics.DrawString("免", FntOtherRoomInfo, MyBrush, Me.Width - 18, 5)
                fltY = 14
            Else
                fltY = 0
            End If

            If m_blnIsAddBedFlag = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I加床, Me.Width - 18 - fltY, 4, 13, 13)
                If m_blnIsMianDaRao Then
                    MyGraphics.DrawImage(My.Resources.Resource1.I勿扰, Me.Width - 36 - fltY, 4, 13, 13)
                End If
            ElseIf m_blnIsMianDaRao = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I勿扰, Me.Width - 20 - fltY, 4, 13, 13)
            End If

            ' The message, arrival, departure and 长包房 icons share a row near y = 52 to 54, placed
            ' left to right at x = 5, 22, 32 and 44.
            If m_lngMsgListNo > 0 Then
                MyGraphics.DrawImage(My.Resources.Resource1.I留言, 5, 52, 13, 10)
            End If
            If m_blnIsDayCheckIn Then
                MyGraphics.DrawImage(My.Resources.Resource1.I当日预到, 22, 54, 8, 8)
            End If
            If m_blnIsDayCheckOut Then
                MyGraphics.DrawImage(My.Resources.Resource1.I当日预离, 32, 54, 8, 8)
            End If
            If m_blnIsLongSited Then
                MyGraphics.DrawImage(My.Resources.Resource1.I长包房, 44, 54, 12, 9)
            End If

            ' Price is hidden on free rooms. 钟点房 uses the /钟 unit and every other state /晚. It
            ' takes the row after the name and type rows, at x = 56.
            If main_ObjPart.m_blnShowRoomPrice AndAlso m_blnIsFreeRoom = False Then
                If m_strRoomState = "钟点房" Then
                    strText = Trim(m_fltRoomPrice.ToString) & "/钟"
                Else
                    strText = Trim(m_fltRoomPrice.ToString) & "/晚"
                End If
                fltTagY = fltTagY + 13
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 56, fltTagY)
            End If
            ' The bottom corners hold the I催款标识 and I续住房 icons. The top-left corner holds I凌晨房,
            ' which the room number drawn later paints over.
            If m_blnIsShowCuiKuan AndAlso m_strRoomState <> "预订房" Then
                MyGraphics.DrawImage(My.Resources.Resource1.I催款标识, Me.Width - 13, Me.Height - 13, 13, 13)
            End If
            If m_blnAddNextFlag Then
                MyGraphics.DrawImage(My.Resources.Resource1.I续住房, 1, Me.Height - 13, 13, 13)
            End If
            If m_blnIsMorningIn Then
                MyGraphics.DrawImage(My.Resources.Resource1.I凌晨房, 1, 1, 13, 13)
            End If
        ElseIf m_strRoomState = "维修房" Then

            MyBrush.Color = txColor
            MyGraphics.DrawImage(My.Resources.Resource1.I维修房, 4, 26, 24, 24)
        ElseIf m_strRoomState = "自用房" Then

            MyBrush.Color = txColor
            MyGraphics.DrawImage(My.Resources.Resource1.I自用房, 4, 25, 22, 28)

            fltTagY = 12
            If main_ObjPart.m_blnShowCustomName Then
                strText = Trim(m_strCustomName)
                If strText.Length > 0 Then

                    fltTagY = fltTagY + 15 + 3
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If

        ElseIf m_strRoomState = "锁房" Then

            MyBrush.Color = txColor
            MyGraphics.DrawImage(My.Resources.Resource1.I锁房, 4, 26, 24, 24)

            fltTagY = 12
            If main_ObjPart.m_blnShowCustomName Then
                strText = Trim(m_strCustomName)
                If strText.Length > 0 Then
                    fltTagY = fltTagY + 15
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If
        End If

        ' The dashed silver line at y = 22 separates the header from the body, unless the hatch
        ' already drew its dotted one.
        MyPen.Color = Color.Silver
        If blnIsShowRoomView = False Then
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
            MyGraphics.DrawLine(MyPen, 3, 22, Me.Width - 3, 22)
        End If
        MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        ' A focused tile gets a 2-pixel red frame. Otherwise, white top and left edges with dim
        ' gray bottom and right edges give a raised look. RefreshBorder skips focused tiles so
        ' this frame is not overdrawn.
        If m_blnIsFocused = True Then
            MyPen.Color = Color.Red
            MyPen.Width = 2.0F
            MyGraphics.DrawRectangle(MyPen, 1, 1, Me.Width - 2, Me.Height - 2)
        Else
            MyPen.Width = 1.0F
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            MyPen.Color = Color.White
            MyGraphics.DrawLine(MyPen, 0, 0, Me.Width, 0)
            MyGraphics.DrawLine(MyPen, 0, Me.Height, 0, 0)
            MyPen.Color = Color.DimGray
            MyGraphics.DrawLine(MyPen, Me.Width - 1, Me.Height - 1, 1, Me.Height - 1)
            MyGraphics.DrawLine(MyPen, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
        End If

        ' Drawn after the overlays and border so it stays on top. Booked, occupied and hourly
        ' tiles with no customer name use the bold italic font; every other case uses plain bold.
        MyBrush.Color = txColor
        If Trim(m_strCustomName).Length = 0 Then
            If m_strRoomState = "预订房" Or m_strRoomState = "在住房" _
                Or m_strRoomState = "钟点房" Then
                MyGraphics.DrawString(m_strRoomNo, FntOrderInfo, MyBrush, 3, 2)
            Else
                MyGraphics.DrawString(m_strRoomNo, FntRoomInfo, MyBrush, 3, 2)
            End If
        Else
            MyGraphics.DrawString(m_strRoomNo, FntRoomInfo, MyBrush, 3, 2)
        End If

        ' The main room of a group gets a double underline at y = 21 and 22 under the room number.
        If m_blnIsMainRoom AndAlso m_intGroupID > 0 Then
            MyPen.Color = txColor
            MyPen.Width = 1.0F

            MyGraphics.DrawLine(MyPen, 6, 21, 34, 21)
            MyGraphics.DrawLine(MyPen, 6, 22, 34, 22)
        End If

        ' The badge is a box filled by a 7-pixel Linen pen, with dim gray top and left edges and
        ' white bottom and right edges for a sunken look. IDs above 9 get a box starting 5 pixels
        ' further left so two digits fit.
        If m_intGroupID > 0 Then
            If m_intGroupID > 9 Then
                MyPen.Color = Color.Linen
                MyPen.Width = 7.0F
                MyGraphics.DrawRectangle(MyPen, Me.Width - 17, 7, 10, 7)
                MyPen.Width = 1.0F
                MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                MyPen.Color = Color.DimGray
                MyGraphics.DrawLine(MyPen, Me.Width - 21, 3, Me.Width - 4, 3)
                MyGraphics.DrawLine(MyPen, Me.Width - 21, 3, Me.Width - 21, 18)

                MyPen.Color = Color.White
                MyGraphics.DrawLine(MyPen, Me.Width - 21, 18, Me.Width - 4, 18)
                MyGraphics.DrawLine(MyPen, Me.Width - 4, 4, Me.Width - 4, 18)

                MyBrush.Color = Color.Black
                MyGraphics.DrawString(Trim(m_intGroupID.ToString), FntNo, MyBrush, Me.Width - 21, 3)
            Else
                MyPen.Color = Color.Linen
                MyPen.Width = 7.0F
                MyGraphics.DrawRectangle(MyPen, Me.Width - 13, 7, 6, 7)
                MyPen.Width = 1.0F
                MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                MyPen.Color = Color.DimGray
                MyGraphics.DrawLine(MyPen, Me.Width - 16, 3, Me.Width - 4, 3)
                MyGraphics.DrawLine(MyPen, Me.Width - 16, 3, Me.Width - 16, 18)

                MyPen.Color = Color.White
                MyGraphics.DrawLine(MyPen, Me.Width - 16, 18, Me.Width - 4, 18)
                MyGraphics.DrawLine(MyPen, Me.Width - 4, 4, Me.Width - 4, 18)

                MyBrush.Color = Color.Black
                MyGraphics.DrawString(Trim(m_intGroupID.ToString), FntNo, MyBrush, Me.Width - 15, 3)

            End If

        End If
        ' The old bitmap is disposed before the new one is assigned, so each refresh releases the
        ' previous image. From here on the control holds the new bitmap, and this method does not
        ' dispose it.
        If BackgroundImage IsNot Nothing Then
            BackgroundImage.Dispose()
        End If
        Me.BackgroundImage = MyBitmap

        MyGraphics.Dispose()
        MyPen.Dispose()
        MyBrush.Dispose()
        FntNo.Dispose()
        FntOtherRoomInfo.Dispose()
        FntRoomInfo.Dispose()
        FntOrderInfo.Dispose()
        MyPen = Nothing
        MyBrush = Nothing
        FntNo = Nothing
        FntOtherRoomInfo = Nothing
        FntRoomInfo = Nothing
        FntOrderInfo = Nothing

        Exit Sub
' A failure here, for example the Bitmap constructor throwing for a zero-size control, leaves the
' tile with no background image, showing only BackColor.
L0:
        Me.BackgroundImage = Nothing
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Follows the same decision sequence as RefreshSuit0 for the larger-font setting. Fonts are
    ''' two points larger, the header height is iTagY = 24, text steps are 17 or 18 instead of 13 to
    ''' 15, and icon rows and offsets move down to match. A change to what a state shows has to be
    ''' made in both methods.
    ''' </summary>
    Public Sub RefreshSuit1()
        On Error GoTo L0


        Dim blnIsShowRoomView As Boolean = False

        Dim iWidth As Integer, fltY As Single
        Dim iTagY As Integer
        Dim fltTagY As Single
        Dim strText As String
        Dim txColor As Color = Color.Black
        Dim MyBitmap As New Bitmap(Me.Width, Me.Height)

        Dim MyGraphics As Graphics = Graphics.FromImage(MyBitmap)
        Dim MyPen As New Pen(Color.DarkSlateGray)
        Dim MyBrush As New SolidBrush(Color.Black)

        Dim FntNo As New Font("宋体", 13)
        Dim FntOtherRoomInfo As New Font("宋体", 11)
        Dim FntRoomInfo As New Font("宋体", 15, FontStyle.Bold)
        Dim FntOrderInfo As New Font("宋体", 15, FontStyle.Bold Or FontStyle.Italic)

        If m_strRoomState = "空房" And m_blnIsDirtyFlag = True Then
            Me.BackColor = main_ObjPart.GetStateColor("退客房")
            txColor = main_ObjPart.GetStateTextColor("退客房")
        ElseIf m_strRoomState = "在住房" And m_blnIsFreeRoom = True Then
            Me.BackColor = main_ObjPart.GetStateColor("免费房")
            txColor = main_ObjPart.GetStateTextColor("免费房")
        ElseIf m_strRoomState = "在住房" And m_blnIsLongSited = True Then
            Me.BackColor = main_ObjPart.GetStateColor("长包房")
            txColor = main_ObjPart.GetStateTextColor("长包房")
        Else
            Me.BackColor = main_ObjPart.GetStateColor(m_strRoomState)
            txColor = main_ObjPart.GetStateTextColor(m_strRoomState)
        End If
        MyGraphics.Clear(Me.BackColor)

        MyBrush.Color = Color.Gray
        ' iTagY is the header height in this layout. It is also the y of the separator line and
        ' the origin of the hatch.
        iTagY = 24
        If m_strRoomState = "预订房" Or m_strRoomState = "在住房" _
            Or m_strRoomState = "钟点房" _
            Or m_strRoomState = "维修房" Or m_strRoomState = "锁房" Then

            If m_blnIsDirtyFlag = True Then
                If m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                    MyBrush.Color = main_ObjPart.GetStateColor("退客房")
                    iWidth = Me.Width / 2
                    MyGraphics.FillRectangle(MyBrush, 1, 1, iWidth, iTagY)
                    MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                    MyGraphics.FillRectangle(MyBrush, iWidth, 1, Me.Width - 2, iTagY)
                Else
                    MyBrush.Color = main_ObjPart.GetStateColor("退客房")
                    MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, iTagY)
                End If

            ElseIf m_blnIsWeiXiuFlag = True And m_strRoomState <> "维修房" Then
                If m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                    MyBrush.Color = main_ObjPart.GetStateColor("维修房")
                    iWidth = Me.Width / 2
                    MyGraphics.FillRectangle(MyBrush, 1, 1, iWidth, iTagY)
                    MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                    MyGraphics.FillRectangle(MyBrush, iWidth, 1, Me.Width - 2, iTagY)
                Else
                    MyBrush.Color = main_ObjPart.GetStateColor("维修房")
                    MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, iTagY)
                End If
            ElseIf m_blnIsLockRoom = True And m_strRoomState <> "锁房" Then
                If m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                    MyBrush.Color = main_ObjPart.GetStateColor("锁房")
                    iWidth = Me.Width / 2
                    MyGraphics.FillRectangle(MyBrush, 1, 1, iWidth, iTagY)
                    MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                    MyGraphics.FillRectangle(MyBrush, iWidth, 1, Me.Width - 2, iTagY)
                Else
                    MyBrush.Color = main_ObjPart.GetStateColor("锁房")
                    MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, iTagY)
                End If
            ElseIf m_blnIsBookFlag = True And m_strRoomState <> "预订房" Then
                MyBrush.Color = main_ObjPart.GetStateColor("预订房")
                MyGraphics.FillRectangle(MyBrush, 1, 1, Me.Width - 2, iTagY)
            End If
        End If

        ' Uses the same thresholds as RefreshSuit0, but the bar is 4 pixels tall here.
        If m_intBooLeaveDays < 50 Then
            MyBrush.Color = Color.Green
            If m_intBooLeaveDays > 30 Then
                iWidth = 5
            ElseIf m_intBooLeaveDays > 20 Then
                iWidth = 10
            ElseIf m_intBooLeaveDays > 10 Then
                iWidth = 20
            ElseIf m_intBooLeaveDays > 5 Then
                iWidth = 30
            ElseIf m_intBooLeaveDays > 4 Then
                iWidth = Me.Width - 40
            ElseIf m_intBooLeaveDays > 3 Then
                iWidth = Me.Width - 30
            ElseIf m_intBooLeaveDays > 2 Then
                iWidth = Me.Width - 20
            ElseIf m_intBooLeaveDays > 1 Then
                iWidth = Me.Width - 10
            ElseIf m_intBooLeaveDays >= 0 Then
                iWidth = Me.Width - 3
            End If

            MyGraphics.FillRectangle(MyBrush, Me.Width - iWidth - 2, 1, iWidth, 4)
            MyBrush.Color = Color.Gray
        End If

        ' Hatch spacing here is iTagY - 2 = 22, and intHei = max(Height - 24, Width) * 2.
        If main_ObjPart.m_blnRoomVieShowTogether = True AndAlso m_blnIsOrderSelFlag = True Then

            Dim intHei, i As Integer
            intHei = Me.Height - iTagY
            If Me.Width > intHei Then
                intHei = Me.Width
            End If
            intHei = intHei * 2
            MyPen.Color = Color.DimGray
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            i = iTagY - 2
            While i < intHei
                MyGraphics.DrawLine(MyPen, 3, iTagY + i, i + 3, iTagY)
                i = i + iTagY - 2
            End While

            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            MyGraphics.DrawLine(MyPen, 3, iTagY, Me.Width - 3, iTagY)
            blnIsShowRoomView = True

        End If

        ' Rows start at 14 and advance by 18, so the first text row sits at y = 32.
        If m_strRoomState = "空房" Or m_strRoomState = "退客房" Then
            If main_ObjPart.m_blnFreeRoomTextColor Then
                MyBrush.Color = txColor
            End If
            MyBrush.Color = txColor
            fltTagY = 14
            If main_ObjPart.m_blnShowRoomType Then
                strText = Trim(m_strRoomCode)
            Else
                strText = ""
            End If
            If main_ObjPart.m_blnShowRoomName Then
                If strText.Length > 0 Then
                    strText = strText & " " & Trim(m_strRoomName)
                Else
                    strText = Trim(m_strRoomName)
                End If
            End If
            If strText.Length > 0 Then
                fltTagY = fltTagY + 18
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
            End If

            If main_ObjPart.m_blnShowRoomState Then
                strText = Trim(m_strRoomState)
                If main_ObjPart.m_blnShowRoomPrice Then
                    strText = strText & " " & Trim(m_fltRoomPrice.ToString) & "/晚"
                End If

                If strText.Length > 0 Then
                    fltTagY = fltTagY + 18
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
                End If
            ElseIf main_ObjPart.m_blnShowRoomPrice Then
                strText = Trim(m_fltRoomPrice.ToString) & "/晚"
                fltTagY = fltTagY + 18
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
            End If

            ' Reads the same way as in RefreshSuit0, with And binding before Or. In this layout
            ' the time advances by 17 and stays at x = 4 whether or not the dot is drawn.
            If m_strRoomState = "退客房" Or m_strRoomState = "空房" And m_blnIsDirtyFlag = True Then
                Dim intRadius As Integer
                If m_blnIsNoCheckOk = True Then
                    intRadius = 4
                    Dim MyRectangle As New Rectangle(7 - intRadius, Me.Height - 9 - intRadius, intRadius * 2, intRadius * 2)
                    Dim mypencol As New Pen(MyBrush.Color)
                    MyGraphics.DrawEllipse(mypencol, MyRectangle)
                    MyGraphics.FillEllipse(MyBrush, MyRectangle)
                    mypencol.Dispose()
                    mypencol = Nothing
                End If

                If m_datSetDirtyTime.Year <> 1900 Then
                    strText = m_datSetDirtyTime.ToString("MM-dd HH:mm")
                    strText = Replace(strText, "-", "/")
                    If strText.Length > 0 Then
                        fltTagY = fltTagY + 17
                        If m_blnIsNoCheckOk = True Then
                            MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
                        Else
                            MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 4, fltTagY)
                        End If
                    End If
                End If
            End If
        ElseIf m_strRoomState = "预订房" Or m_strRoomState = "在住房" _
            Or m_strRoomState = "钟点房" Then

            MyBrush.Color = txColor

            Select Case m_strRoomState
                Case "预订房"
                    ' Icons sit at iTagY + 4 = 28 so they clear the taller header.
                    MyGraphics.DrawImage(My.Resources.Resource1.I预订房, 4, iTagY + 4, 20, 24)
                Case "在住房"
                    If m_blnManCounts = True Then
                        MyGraphics.DrawImage(My.Resources.Resource1.I在住房B, 4, iTagY + 4, 24, 24)
                    Else
                        MyGraphics.DrawImage(My.Resources.Resource1.I在住房, 4, iTagY + 4, 24, 24)
                    End If

                Case "钟点房"
                    MyGraphics.DrawImage(My.Resources.Resource1.I钟点房, 4, iTagY + 4, 22, 22)
            End Select

            ' Same balance rule as RefreshSuit0, drawn lower at y = 80.
            If main_ObjPart.m_blnShowOrderLeaveVal = True AndAlso (m_strRoomState = "在住房" Or m_strRoomState = "钟点房") _
                AndAlso ((m_fltPayForSumB + m_fltCreditSumB) <> 0 Or m_fltScoreSumB <> 0) Then
                Dim fltLeaveVal As Double
                fltLeaveVal = Math.Round(m_fltPayForSumB + m_fltCreditSumB - m_fltScoreSumB, 2)

                strText = Trim(fltLeaveVal.ToString)
                MyGraphics.DrawString("￥" & strText, FntOtherRoomInfo, MyBrush, 4, 80)
            End If


            If main_ObjPart.m_blnShowRoomManCount Then
                strText = Trim(m_intManCount.ToString)
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 8, 52)
            End If

            fltTagY = 14


            If main_ObjPart.m_blnShowCustomName Then
                If m_blnSecrecyFlag = True Then
                    strText = "**保密**"
                Else
                    strText = Trim(m_strCustomName)
                End If
                fltTagY = fltTagY + 17
                If strText.Length > 0 Then
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If

            If main_ObjPart.m_blnShowCustomType Then
                If m_blnRoomViewFlag = True Then
                    strText = Trim(m_strOrderCustomName)
                Else
                    strText = Trim(m_strCustomType)
                End If
                If strText.Length > 0 Then
                    fltTagY = fltTagY + 18
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If
            ' The 免 mark shifts the icons left by 18 here instead of 14.
            If m_blnIsFreeRoom Then
                MyGraphics.DrawString("免", FntOtherRoomInfo, MyBrush, Me.Width - 22, 5)
                fltY = 18
            Else
                fltY = 0
            End If

            If m_blnIsAddBedFlag = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I加床, Me.Width - 18 - fltY, 6, 13, 13)
                If m_blnIsMianDaRao Then
                    MyGraphics.DrawImage(My.Resources.Resource1.I勿扰, Me.Width - 36 - fltY, 6, 13, 13)
                End If
            ElseIf m_blnIsMianDaRao = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I勿扰, Me.Width - 20 - fltY, 6, 13, 13)
            End If

            If m_lngMsgListNo > 0 Then
                ' The message and flag icon row moves to y = 68 to 69 in this layout.
                MyGraphics.DrawImage(My.Resources.Resource1.I留言, 5, 68, 13, 10)
            End If
            If m_blnIsDayCheckIn = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I当日预到, 22, 69, 8, 8)
            End If
            If m_blnIsDayCheckOut = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I当日预离, 32, 69, 8, 8)
            End If
            If m_blnIsLongSited = True Then
                MyGraphics.DrawImage(My.Resources.Resource1.I长包房, 44, 69, 12, 9)
            End If

            If main_ObjPart.m_blnShowRoomPrice AndAlso m_blnIsFreeRoom = False Then
                If m_strRoomState = "钟点房" Then
                    strText = Trim(m_fltRoomPrice.ToString) & "/钟"
                Else
                    strText = Trim(m_fltRoomPrice.ToString) & "/晚"
                End If
                fltTagY = fltTagY + 17
                MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 56, fltTagY)
            End If
            If m_blnIsShowCuiKuan AndAlso m_strRoomState <> "预订房" Then
                MyGraphics.DrawImage(My.Resources.Resource1.I催款标识, Me.Width - 13, Me.Height - 13, 13, 13)
            End If
            If m_blnAddNextFlag Then
                MyGraphics.DrawImage(My.Resources.Resource1.I续住房, 1, Me.Height - 13, 13, 13)
            End If
            If m_blnIsMorningIn Then
                MyGraphics.DrawImage(My.Resources.Resource1.I凌晨房, 1, 1, 13, 13)
            End If
        ElseIf m_strRoomState = "维修房" Then

            MyBrush.Color = txColor
            MyGraphics.DrawImage(My.Resources.Resource1.I维修房, 4, 30, 24, 24)
        ElseIf m_strRoomState = "自用房" Then

            MyBrush.Color = txColor
            ' The name row lands at 14 + 18 + 2 = 34.
            MyGraphics.DrawImage(My.Resources.Resource1.I自用房, 4, 30, 22, 28)

            fltTagY = 14
            If main_ObjPart.m_blnShowCustomName Then
                strText = Trim(m_strCustomName)
                If strText.Length > 0 Then

                    fltTagY = fltTagY + 18 + 2
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If

        ElseIf m_strRoomState = "锁房" Then

            MyBrush.Color = txColor
            MyGraphics.DrawImage(My.Resources.Resource1.I锁房, 4, 30, 24, 24)

            fltTagY = 14
            If main_ObjPart.m_blnShowCustomName Then
                strText = Trim(m_strCustomName)
                If strText.Length > 0 Then
                    fltTagY = fltTagY + 18
                    MyGraphics.DrawString(strText, FntOtherRoomInfo, MyBrush, 30, fltTagY)
                End If
            End If
        End If

        MyPen.Color = Color.Silver
        If blnIsShowRoomView = False Then
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
            MyGraphics.DrawLine(MyPen, 3, iTagY, Me.Width - 3, iTagY)
        End If
        MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        If m_blnIsFocused = True Then
            MyPen.Color = Color.Red
            MyPen.Width = 2.0F
            MyGraphics.DrawRectangle(MyPen, 1, 1, Me.Width - 2, Me.Height - 2)
        Else
            MyPen.Width = 1.0F
            MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            MyPen.Color = Color.White
            MyGraphics.DrawLine(MyPen, 0, 0, Me.Width, 0)
            MyGraphics.DrawLine(MyPen, 0, Me.Height, 0, 0)
            MyPen.Color = Color.DimGray
            MyGraphics.DrawLine(MyPen, Me.Width - 1, Me.Height - 1, 1, Me.Height - 1)
            MyGraphics.DrawLine(MyPen, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
        End If

        MyBrush.Color = txColor
        If Trim(m_strCustomName).Length = 0 Then
            If m_strRoomState = "预订房" Or m_strRoomState = "在住房" _
                Or m_strRoomState = "钟点房" Then
                MyGraphics.DrawString(m_strRoomNo, FntOrderInfo, MyBrush, 3, 2)
            Else
                MyGraphics.DrawString(m_strRoomNo, FntRoomInfo, MyBrush, 3, 2)
            End If
        Else
            MyGraphics.DrawString(m_strRoomNo, FntRoomInfo, MyBrush, 3, 2)
        End If
        ' The underline sits on y = 23 and 24 and spans x = 6 to 38, matching the taller header
        ' and larger number font.
        If m_blnIsMainRoom AndAlso m_intGroupID > 0 Then
            MyPen.Color = txColor
            MyPen.Width = 1.0F

            MyGraphics.DrawLine(MyPen, 6, iTagY - 1, 38, iTagY - 1)
            MyGraphics.DrawLine(MyPen, 6, iTagY, 38, iTagY)
        End If

        If m_intGroupID > 0 Then
            If m_intGroupID > 9 Then
                MyPen.Color = Color.Linen
                MyPen.Width = 7.0F
                MyGraphics.DrawRectangle(MyPen, Me.Width - 17, 7, 10, 7)
                MyPen.Width = 1.0F
                MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                MyPen.Color = Color.DimGray
                MyGraphics.DrawLine(MyPen, Me.Width - 21, 3, Me.Width - 4, 3)
                MyGraphics.DrawLine(MyPen, Me.Width - 21, 3, Me.Width - 21, 18)

                MyPen.Color = Color.White
                MyGraphics.DrawLine(MyPen, Me.Width - 21, 18, Me.Width - 4, 18)
                MyGraphics.DrawLine(MyPen, Me.Width - 4, 4, Me.Width - 4, 18)

                MyBrush.Color = Color.Black
                MyGraphics.DrawString(Trim(m_intGroupID.ToString), FntNo, MyBrush, Me.Width - 21, 3)
            Else
                MyPen.Color = Color.Linen
                MyPen.Width = 7.0F
                MyGraphics.DrawRectangle(MyPen, Me.Width - 13, 7, 6, 7)
                MyPen.Width = 1.0F
                MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                MyPen.Color = Color.DimGray
                MyGraphics.DrawLine(MyPen, Me.Width - 16, 3, Me.Width - 4, 3)
                MyGraphics.DrawLine(MyPen, Me.Width - 16, 3, Me.Width - 16, 18)

                MyPen.Color = Color.White
                MyGraphics.DrawLine(MyPen, Me.Width - 16, 18, Me.Width - 4, 18)
                MyGraphics.DrawLine(MyPen, Me.Width - 4, 4, Me.Width - 4, 18)

                MyBrush.Color = Color.Black
                MyGraphics.DrawString(Trim(m_intGroupID.ToString), FntNo, MyBrush, Me.Width - 15, 3)

            End If

        End If
        ' The bitmap is handed to the control the same way as in RefreshSuit0.
        If BackgroundImage IsNot Nothing Then
            BackgroundImage.Dispose()
        End If
        Me.BackgroundImage = MyBitmap

        MyGraphics.Dispose()
        MyPen.Dispose()
        MyBrush.Dispose()
        FntNo.Dispose()
        FntOtherRoomInfo.Dispose()
        FntRoomInfo.Dispose()
        FntOrderInfo.Dispose()
        MyPen = Nothing
        MyBrush = Nothing
        FntNo = Nothing
        FntOtherRoomInfo = Nothing
        FntRoomInfo = Nothing
        FntOrderInfo = Nothing

        Exit Sub
L0:
        Me.BackgroundImage = Nothing
        Err.Clear()

    End Sub
    ''' <summary>
    ''' Draws or erases a 1-pixel hover outline straight onto the screen through CreateGraphics
    ''' rather than into the background bitmap, so the next repaint of the control removes it.
    ''' Focused tiles are skipped to keep the red frame intact. Erasing draws the same rectangle in
    ''' BackColor rather than restoring the bitmap pixels beneath it.
    ''' </summary>
    Private Sub RefreshBorder(ByVal p_blnMouseIn As Boolean)
        If m_blnIsFocused = True Then Exit Sub
        Dim MyGraphics As Graphics = Me.CreateGraphics
        Dim MyPen As New Pen(Color.DarkSlateGray)

        MyPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        MyPen.Width = 1.0F

        If p_blnMouseIn Then

            MyPen.Color = Color.DarkOrange
            ' The rectangle spans x and y from 1 to size - 3, inside the 1-pixel bevel edges drawn
            ' by the render methods.
            MyGraphics.DrawRectangle(MyPen, 1, 1, Me.Width - 4, Me.Height - 4)
        Else

            MyPen.Color = Me.BackColor
            MyGraphics.DrawRectangle(MyPen, 1, 1, Me.Width - 4, Me.Height - 4)
        End If
        MyGraphics.Dispose()
        MyPen.Dispose()
        MyPen = Nothing
    End Sub

End Class
