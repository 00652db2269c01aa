' Lays out the RoomSuit child controls of ViewPanel on a grid and then sizes ViewPanel to fit
' them. One layout starts a new row whenever a suit's row index changes. The other wraps to as
' many columns as the control's width holds. Both place the first m_intNowRoomCount controls, then
' clear and hide the rest up to m_intSumRoomCount. Both store the laid-out height in
' m_lngViewPanelHeight, make room for RoomStateTemp when main_ObjPart.m_blnShowRoomStateTemp is
' set, and turn any runtime error into a False result.
Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

    '记录总的房间套数

    '记录当前已显示的房间数量

    Private Function RefreshRoomLocal() As Boolean
        Dim intFirstRowIndex As Integer '记录第一层的层号
        Dim i As Integer
        Dim intWidth As Integer
        Dim intHeight As Integer
        Dim intRowIndex As Integer
        Dim intRowCount As Integer
        Dim lngLeft As Int64
        Dim lngTop As Int64
        Dim lngViewPanelWidth As Int64 '记录房间显示面板的实际宽度
        Dim lngViewPanelHeight As Int64 '记录房间显示面板的实际高度

        On Error GoTo ErrorHandler

        Dim objRoomSuit As RoomSuit

        ' intRowCount is the last control index to place, so zero shown rooms gives -1.
        intRowCount = m_intNowRoomCount - 1

        '判断房间数是否是0
        If intRowCount < 0 Then
            ' With nothing to show, every control up to the total count is cleared and hidden, the
            ' panel shrinks to 100 by 100, and False is returned.
            If m_intNowRoomCount < m_intSumRoomCount Then
                intRowCount = m_intSumRoomCount - 1
                For i = m_intNowRoomCount To intRowCount
                    objRoomSuit = Me.ViewPanel.Controls(i)
                    objRoomSuit.ClearAll(False)
                    objRoomSuit.Visible = False
                Next
            End If

            '绘制空白的房间
            Me.ViewPanel.Width = 100
            Me.ViewPanel.Height = 100

            Return False
        End If

        ' Seeding with the first control's row index keeps it on the first row. A new row starts
        ' only when a suit's row index differs from the one just before it, so suits sharing a row
        ' must sit next to each other in Controls.
        objRoomSuit = Me.ViewPanel.Controls(0)
        intFirstRowIndex = objRoomSuit.m_intRowIndex

        ' Grid step per cell is the suit size plus its spacing, e.g. 80 wide plus 10 gives 90.
        intWidth = main_ObjPart.m_intRoomSuitWidth + main_ObjPart.m_intRoomSuitColSpace
        intHeight = main_ObjPart.m_intRoomSuitHeight + main_ObjPart.m_intRoomSuitRowSpace

        lngViewPanelWidth = intWidth
        lngViewPanelHeight = intHeight
        ' Starting one step left of 3 makes the first increment land at x = 3. With a step of 90
        ' the suits sit at 3, 93, 183.
        lngLeft = 3 - intWidth
        lngTop = 3

        For i = 0 To intRowCount
            objRoomSuit = Me.ViewPanel.Controls(i)

            intRowIndex = objRoomSuit.m_intRowIndex
            '检测层号是否变更
            If intRowIndex = intFirstRowIndex Then
                lngLeft = lngLeft + intWidth
            Else
                lngLeft = 3
                lngTop = lngTop + intHeight
                ' Height grows only when a row is added, so a single row leaves it at one step.
                If lngViewPanelHeight < (lngTop + intHeight) Then
                    lngViewPanelHeight = lngTop + intHeight
                End If
            End If

            ' Width follows the right edge of the farthest suit including column spacing, e.g. a
            ' suit at 183 gives 273.
            If lngViewPanelWidth < (lngLeft + intWidth) Then
                lngViewPanelWidth = (lngLeft + intWidth)
            End If

            intFirstRowIndex = intRowIndex

            objRoomSuit.Left = lngLeft
            objRoomSuit.Top = lngTop

            '显示房间布局图
            objRoomSuit.Visible = True
            ' Visible was just set, so RefreshSuit runs for every placed suit.
            If objRoomSuit.Visible = True Then
                objRoomSuit.RefreshSuit()
            End If

        Next

        If m_intNowRoomCount < m_intSumRoomCount Then
            intRowCount = m_intSumRoomCount - 1
            For i = m_intNowRoomCount To intRowCount
                objRoomSuit = Me.ViewPanel.Controls(i)
                objRoomSuit.ClearAll(False)
                objRoomSuit.Visible = False
            Next
        End If

        ' Kept without the RoomStateTemp addition made below.
        m_lngViewPanelHeight = lngViewPanelHeight

        '是否显示房间状态
        If main_ObjPart.m_blnShowRoomStateTemp = True Then
            Me.ViewPanel.Width = lngViewPanelWidth
            Me.ViewPanel.Height = lngViewPanelHeight + Me.RoomStateTemp.Height
        Else
            Me.ViewPanel.Width = lngViewPanelWidth
            Me.ViewPanel.Height = lngViewPanelHeight
        End If

        Return True

ErrorHandler:
        ' Any error in the layout is cleared and reported as False, leaving controls partly
        ' placed.
        Err.Clear()
        Return False
    End Function

    Private Function RefreshRoomLocalAuto() As Boolean
        Dim i As Integer
        Dim intWidth As Integer
        Dim intHeight As Integer
        Dim intRowCount As Integer
        Dim intColCount As Integer
        Dim lngLeft As Int64
        Dim lngTop As Int64
        Dim lngViewPanelWidth As Int64 '记录房间显示面板的实际宽度
        Dim lngViewPanelHeight As Int64 '记录房间显示面板的实际高度

        On Error GoTo ErrorHandler

        Dim objRoomSuit As RoomSuit

        '检测当前自适应宽度是否低于最小自适应宽度
        If Me.Width < 200 Then
            Return False
        End If

        intRowCount = m_intNowRoomCount - 1

        '判断房间数是否是0
        If intRowCount < 0 Then
            If m_intNowRoomCount < m_intSumRoomCount Then
                intRowCount = m_intSumRoomCount - 1
                For i = m_intNowRoomCount To intRowCount
                    objRoomSuit = Me.ViewPanel.Controls(i)
                    objRoomSuit.ClearAll(False)
                    objRoomSuit.Visible = False
                Next
            End If

            '绘制空白的房间
            Me.ViewPanel.Width = 100
            Me.ViewPanel.Height = 100

            Return False
        End If

        '设置ViewPanel的宽度为User控件的宽度
        Me.ViewPanel.Width = Me.Width - Me.ViewPanel.Left

        ' ViewPanel has just been stretched to the control's width minus its left offset, and the
        ' column count below comes from that width.
        intWidth = main_ObjPart.m_intRoomSuitWidth + main_ObjPart.m_intRoomSuitColSpace
        intHeight = main_ObjPart.m_intRoomSuitHeight + main_ObjPart.m_intRoomSuitRowSpace

        lngViewPanelWidth = intWidth
        lngViewPanelHeight = intHeight
        ' The division yields a Double that is rounded, not truncated, into Integer. With a step
        ' of 90 and a panel of 350, 330/90 = 3.67 rounds to 4, and 4 × 90 > 350 drops it back to
        ' 3.
        intColCount = (Me.ViewPanel.Width - 20) / intWidth
        If intColCount > 0 AndAlso intColCount * intWidth > Me.ViewPanel.Width Then
            intColCount = intColCount - 1
        End If
        lngLeft = 3 - intWidth
        lngTop = 3

        Dim intColIndex As Integer = 0

        ' intColIndex counts suits in the current row. Once it reaches intColCount, the next suit
        ' starts a new row as column 1. If intColCount is 0, every suit, the first included,
        ' starts its own row.
        For i = 0 To intRowCount
            objRoomSuit = Me.ViewPanel.Controls(i)

            '检测列数
            If intColIndex < intColCount Then
                lngLeft = lngLeft + intWidth
                intColIndex = intColIndex + 1
            Else
                intColIndex = 1
                lngLeft = 3
                lngTop = lngTop + intHeight
                If lngViewPanelHeight < (lngTop + intHeight) Then
                    lngViewPanelHeight = lngTop + intHeight
                End If
            End If

            If lngViewPanelWidth < (lngLeft + intWidth) Then
                lngViewPanelWidth = (lngLeft + intWidth)
            End If

            objRoomSuit.Left = lngLeft
            objRoomSuit.Top = lngTop

            '显示房间布局图
            objRoomSuit.Visible = True
            If objRoomSuit.Visible = True Then
                objRoomSuit.RefreshSuit()
            End If

        Next

        If m_intNowRoomCount < m_intSumRoomCount Then
            intRowCount = m_intSumRoomCount - 1
            For i = m_intNowRoomCount To intRowCount
                objRoomSuit = Me.ViewPanel.Controls(i)
                objRoomSuit.ClearAll(False)
                objRoomSuit.Visible = False
            Next
        End If

        m_lngViewPanelHeight = lngViewPanelHeight

        '是否显示房间状态
        If main_ObjPart.m_blnShowRoomStateTemp = True Then
            Me.ViewPanel.Width = lngViewPanelWidth
            ' This layout leaves 3 extra pixels below RoomStateTemp, unlike RefreshRoomLocal.
            Me.ViewPanel.Height = lngViewPanelHeight + Me.RoomStateTemp.Height + 3
        Else
            Me.ViewPanel.Width = lngViewPanelWidth
            Me.ViewPanel.Height = lngViewPanelHeight
        End If

        Return True
ErrorHandler:
        ' Errors are cleared and reported as False.
        Err.Clear()
        Return False
    End Function

End Class
