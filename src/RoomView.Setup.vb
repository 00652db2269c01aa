' Configures and runs the room tile grid. SetRoomViewConfig resets the shared display options on
' main_ObjPart, applies the caller's values, and grows or hides RoomSuit tiles in ViewPanel to
' match the requested room count. Focus and click handlers pass focus to the tile at
' m_intSelectIndex, so that index must follow ViewPanel.Controls order. Resize and the temperature
' toggle call the refresh routines, which read the flags stored on main_ObjPart. Handlers that use
' On Error clear any error and exit quietly, leaving whatever state was reached.
Imports System.Data

Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Menu that SetRoomViewConfig attaches to each visible tile. Setting it afterwards does not
    ''' update tiles that are already configured.
    ''' </summary>
    Public Property MyPopupMenu() As ContextMenuStrip
        Get
            MyPopupMenu = m_mnuPopupMenu
        End Get
        Set(ByVal value As ContextMenuStrip)
            m_mnuPopupMenu = value
        End Set
    End Property

    ''' <summary>
    ''' Stops the timer first so a tick cannot run against the list while it is cleared and
    ''' released.
    ''' </summary>
    Private Sub RoomView_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        On Error GoTo ErrDispose

        Timer1.Enabled = False
        m_lvwRoomList.Items.Clear()
        m_lvwRoomList.Dispose()
        m_lvwRoomList = Nothing
        Exit Sub

ErrDispose:
        Err.Clear()

    End Sub

    Private Sub RoomView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' m_intSelectIndex is a position in ViewPanel.Controls, so focus lands on a tile only
        ' while that order matches tile order.
        If m_intSelectIndex >= 0 And m_intSelectIndex < m_intNowRoomCount Then
            ViewPanel.Controls(m_intSelectIndex).Focus()
        End If
    End Sub




    Private Sub ViewPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewPanel.Click

        If m_intSelectIndex >= 0 And m_intSelectIndex < m_intNowRoomCount Then
            ViewPanel.Controls(m_intSelectIndex).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only auto placement recomputes positions from the width.
    ''' </summary>
    Private Sub RoomView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrResize
        ' With auto placement the tiles wrap to the new width; the floor layout stays as it is.
        If main_ObjPart.m_blnRoomViewAutoSited = True Then RefreshRoomLocalAuto()
        Exit Sub
ErrResize:
        Err.Clear()
    End Sub

    Public Sub ShowRoomStateViewTemp(ByVal p_blnShowStateTemp As Boolean)
        On Error GoTo ErrRoomStateView
        ' The flag is stored before RefreshRoomTempPic runs, so the refresh already sees the new
        ' setting.
        main_ObjPart.m_blnShowRoomStateTemp = p_blnShowStateTemp
        Call RefreshRoomTempPic()
        RoomStateTemp.Visible = p_blnShowStateTemp
        Exit Sub
ErrRoomStateView:
        Err.Clear()
    End Sub


    Public Function SetRoomViewConfig(ByVal p_FixRoomCount As Integer, ByVal p_blnShowRoomType As Boolean, ByVal p_blnShowRoomName As Boolean, ByVal p_blnShowRoomState As Boolean, _
ByVal p_blnShowCustomName As Boolean, ByVal p_blnShowCustomType As Boolean, ByVal p_intRoomSuitWidth As Integer, ByVal p_intRoomSuitHeight As Integer, ByVal p_intRoomSuitColSpace As Integer, _
                ByVal p_intRoomSuitRowSpace As Integer, ByVal p_fltOrderLowPayForLine As Double, ByVal p_blnRoomVieShowTogether As Boolean, ByVal p_blnPayForHaveCredit As Boolean, ByVal p_blnRoomViewAutoLocal As Boolean, Optional ByVal p_strOther As String = "") As Boolean
        On Error GoTo ErrSetRoomView
        Dim i As Integer
        Dim l_blnErrFlag As Boolean = False
        '初始化room view的一些参数
        m_intFixRoomCount = ViewPanel.Controls.Count
        m_intSumRoomCount = 0
        ' All shared options are reset first, so any option the caller does not set falls back to
        ' off or the default size.
        main_ObjPart.m_blnShowRoomType = False
        main_ObjPart.m_blnShowRoomName = False
        main_ObjPart.m_blnShowRoomState = False
        main_ObjPart.m_blnShowCustomName = False
        main_ObjPart.m_blnShowCustomType = False
        main_ObjPart.m_intRoomSuitWidth = 130
        main_ObjPart.m_intRoomSuitHeight = 65
        main_ObjPart.m_intRoomSuitColSpace = 3
        main_ObjPart.m_intRoomSuitColSpace = 3
        main_ObjPart.m_blnRoomVieShowTogether = False
        main_ObjPart.m_blnRoomViewAutoSited = False
        main_ObjPart.m_blnShowTogetherFlag = False
        main_ObjPart.m_blnShowRoomPrice = False
        main_ObjPart.m_blnShowBookLeaveDays = False
        main_ObjPart.m_blnShowRoomInform = False
        main_ObjPart.m_blnShowOrderLeaveVal = False
        main_ObjPart.m_blnFreeRoomTextColor = False
        main_ObjPart.m_blnShowRoomManCount = False

        m_intSumRoomCount = p_FixRoomCount
        main_ObjPart.m_blnShowRoomType = p_blnShowRoomType
        main_ObjPart.m_blnShowRoomName = p_blnShowRoomName
        main_ObjPart.m_blnShowRoomState = p_blnShowRoomState
        main_ObjPart.m_blnShowCustomName = p_blnShowCustomName
        main_ObjPart.m_blnShowCustomType = p_blnShowCustomType
        main_ObjPart.m_intRoomSuitWidth = p_intRoomSuitWidth
        main_ObjPart.m_intRoomSuitHeight = p_intRoomSuitHeight
        main_ObjPart.m_intRoomSuitColSpace = p_intRoomSuitColSpace
        main_ObjPart.m_intRoomSuitRowSpace = p_intRoomSuitRowSpace
        main_ObjPart.m_fltOrderLowPayForLine = p_fltOrderLowPayForLine
        main_ObjPart.m_blnRoomVieShowTogether = p_blnRoomVieShowTogether
        main_ObjPart.m_blnPayForHaveCredit = p_blnPayForHaveCredit
        main_ObjPart.m_blnRoomViewAutoSited = p_blnRoomViewAutoLocal
        Dim strFlag As String
        ' p_strOther is a positional string of flags, one character per option. Mid$ returns an
        ' empty string past the end, so a short string such as "1" turns on only the first flag.
        ' An all-blank string skips this block, which leaves m_intFontSizeID unchanged.
        If Trim(p_strOther).Length > 0 Then
            If Mid$(p_strOther, 1, 1) = "1" Then
                main_ObjPart.m_blnShowTogetherFlag = True
            End If

            If Mid$(p_strOther, 2, 1) = "1" Then
                main_ObjPart.m_blnShowRoomPrice = True
            End If

            If Mid$(p_strOther, 3, 1) = "1" Then
                main_ObjPart.m_blnShowBookLeaveDays = True
            End If

            If Mid$(p_strOther, 4, 1) = "1" Then
                main_ObjPart.m_blnShowRoomInform = True
            End If

            If Mid$(p_strOther, 5, 1) = "1" Then
                main_ObjPart.m_blnShowOrderLeaveVal = True
            End If

            strFlag = Mid$(p_strOther, 6, 1)
            ' Character 6 chooses the font size: "1" or "2" keeps that ID, and anything else,
            ' including a missing character, gives 0.
            Select Case strFlag
                Case "1"
                    main_ObjPart.m_intFontSizeID = 1
                Case "2"
                    main_ObjPart.m_intFontSizeID = 2
                Case Else
                    main_ObjPart.m_intFontSizeID = 0
            End Select

            If Mid$(p_strOther, 7, 1) = "1" Then
                main_ObjPart.m_blnFreeRoomTextColor = True
            End If

            If Mid$(p_strOther, 8, 1) = "1" Then
                main_ObjPart.m_blnShowRoomManCount = True
            End If

        End If

        ''房间数，房间状态，房间大小，名称，类型的控制
        If m_intSumRoomCount > m_intFixRoomCount Then
            For i = m_intFixRoomCount To m_intSumRoomCount
                Dim MyNewRoomsuit As New RoomSuit
                Me.ViewPanel.Controls.Add(MyNewRoomsuit)
                ' New tiles share the handlers used by the designer tiles, so mouse and key
                ' behaviour is the same on every tile.
                AddHandler MyNewRoomsuit.MouseDown, AddressOf RoomSuit1_MouseDown
                AddHandler MyNewRoomsuit.MouseUp, AddressOf RoomSuit1_MouseUp
                AddHandler MyNewRoomsuit.DoubleClick, AddressOf RoomSuit1_DoubleClick
                AddHandler MyNewRoomsuit.KeyDown, AddressOf RoomSuit1_KeyDown
            Next
            m_intFixRoomCount = Me.ViewPanel.Controls.Count
        End If
        ' Surplus tiles are hidden rather than removed, so a later call can reuse them without
        ' adding new ones.
        If m_intSumRoomCount < m_intFixRoomCount Then
            For i = m_intSumRoomCount To m_intFixRoomCount - 1
                Me.ViewPanel.Controls(i).Visible = False
            Next
        Else
            ' When at least as many tiles exist as were requested, the count is set to the tile
            ' count.
            m_intSumRoomCount = m_intFixRoomCount
        End If

        ' Tab order follows control order, and only the first m_intSumRoomCount tiles get the
        ' popup menu.
        For i = 0 To m_intSumRoomCount - 1
            Me.ViewPanel.Controls(i).TabIndex = i
            Me.ViewPanel.Controls(i).ContextMenuStrip = MyPopupMenu
        Next

        ' l_blnErrFlag is never set to True, so both this path and the error path return False.
        Return l_blnErrFlag
ErrSetRoomView:
        Err.Clear()
        Return l_blnErrFlag

    End Function

    Public Function SetRoomStateColor(ByVal p_mds As DataSet) As Boolean
        ' Color handling is done entirely by main_ObjPart, and its result is passed back
        ' unchanged.
        Return main_ObjPart.SetRoomViewStateColor(p_mds)
    End Function

End Class
