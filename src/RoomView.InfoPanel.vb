' Responds to a mouse press on any of the 200 room tiles by raising MyMouseDown, then filling,
' sizing and placing the floating ToolPanel with details of the clicked room. The tile arrives as
' a late-bound sender, and its room-state text picks a layout. That layout sets each label's Tag,
' fills label text from the tile's fields, chooses the panel height, and positions the panel next
' to the tile inside the control. In-house and hourly rooms also get their linked rooms listed.
' When the together-display option is on, rooms that share the tile's order are flagged.
' RefreshDisplayItem runs last, once every tag, text and height is in place.
Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

    '私有事件，鼠标按下
    Private Sub RoomSuit1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        RoomSuit101.MouseDown, RoomSuit102.MouseDown, RoomSuit103.MouseDown, RoomSuit104.MouseDown, RoomSuit105.MouseDown, RoomSuit106.MouseDown, RoomSuit107.MouseDown, RoomSuit108.MouseDown, RoomSuit109.MouseDown, RoomSuit110.MouseDown, _
        RoomSuit111.MouseDown, RoomSuit112.MouseDown, RoomSuit113.MouseDown, RoomSuit114.MouseDown, RoomSuit115.MouseDown, RoomSuit116.MouseDown, RoomSuit117.MouseDown, RoomSuit118.MouseDown, RoomSuit119.MouseDown, RoomSuit120.MouseDown, _
        RoomSuit121.MouseDown, RoomSuit122.MouseDown, RoomSuit123.MouseDown, RoomSuit124.MouseDown, RoomSuit125.MouseDown, RoomSuit126.MouseDown, RoomSuit127.MouseDown, RoomSuit128.MouseDown, RoomSuit129.MouseDown, RoomSuit130.MouseDown, _
        RoomSuit131.MouseDown, RoomSuit132.MouseDown, RoomSuit133.MouseDown, RoomSuit134.MouseDown, RoomSuit135.MouseDown, RoomSuit136.MouseDown, RoomSuit137.MouseDown, RoomSuit138.MouseDown, RoomSuit139.MouseDown, RoomSuit140.MouseDown, _
        RoomSuit141.MouseDown, RoomSuit142.MouseDown, RoomSuit143.MouseDown, RoomSuit144.MouseDown, RoomSuit145.MouseDown, RoomSuit146.MouseDown, RoomSuit147.MouseDown, RoomSuit148.MouseDown, RoomSuit149.MouseDown, RoomSuit150.MouseDown, _
        RoomSuit51.MouseDown, RoomSuit52.MouseDown, RoomSuit53.MouseDown, RoomSuit54.MouseDown, RoomSuit55.MouseDown, RoomSuit56.MouseDown, RoomSuit57.MouseDown, RoomSuit58.MouseDown, RoomSuit59.MouseDown, RoomSuit60.MouseDown, _
        RoomSuit61.MouseDown, RoomSuit62.MouseDown, RoomSuit63.MouseDown, RoomSuit64.MouseDown, RoomSuit65.MouseDown, RoomSuit66.MouseDown, RoomSuit67.MouseDown, RoomSuit68.MouseDown, RoomSuit69.MouseDown, RoomSuit70.MouseDown, _
        RoomSuit71.MouseDown, RoomSuit72.MouseDown, RoomSuit73.MouseDown, RoomSuit74.MouseDown, RoomSuit75.MouseDown, RoomSuit76.MouseDown, RoomSuit77.MouseDown, RoomSuit78.MouseDown, RoomSuit79.MouseDown, RoomSuit80.MouseDown, _
        RoomSuit81.MouseDown, RoomSuit82.MouseDown, RoomSuit83.MouseDown, RoomSuit84.MouseDown, RoomSuit85.MouseDown, RoomSuit86.MouseDown, RoomSuit87.MouseDown, RoomSuit88.MouseDown, RoomSuit89.MouseDown, RoomSuit90.MouseDown, _
        RoomSuit91.MouseDown, RoomSuit92.MouseDown, RoomSuit93.MouseDown, RoomSuit94.MouseDown, RoomSuit95.MouseDown, RoomSuit96.MouseDown, RoomSuit97.MouseDown, RoomSuit98.MouseDown, RoomSuit99.MouseDown, RoomSuit100.MouseDown, _
        RoomSuit41.MouseDown, RoomSuit42.MouseDown, RoomSuit43.MouseDown, RoomSuit44.MouseDown, RoomSuit45.MouseDown, RoomSuit46.MouseDown, RoomSuit47.MouseDown, RoomSuit48.MouseDown, RoomSuit49.MouseDown, RoomSuit50.MouseDown, _
        RoomSuit31.MouseDown, RoomSuit32.MouseDown, RoomSuit33.MouseDown, RoomSuit34.MouseDown, RoomSuit35.MouseDown, RoomSuit36.MouseDown, RoomSuit37.MouseDown, RoomSuit38.MouseDown, RoomSuit39.MouseDown, RoomSuit40.MouseDown, _
        RoomSuit21.MouseDown, RoomSuit22.MouseDown, RoomSuit23.MouseDown, RoomSuit24.MouseDown, RoomSuit25.MouseDown, RoomSuit26.MouseDown, RoomSuit27.MouseDown, RoomSuit28.MouseDown, RoomSuit29.MouseDown, RoomSuit30.MouseDown, _
        RoomSuit11.MouseDown, RoomSuit12.MouseDown, RoomSuit13.MouseDown, RoomSuit14.MouseDown, RoomSuit15.MouseDown, RoomSuit16.MouseDown, RoomSuit17.MouseDown, RoomSuit18.MouseDown, RoomSuit19.MouseDown, RoomSuit20.MouseDown, _
        RoomSuit10.MouseDown, RoomSuit9.MouseDown, RoomSuit8.MouseDown, RoomSuit7.MouseDown, RoomSuit6.MouseDown, RoomSuit5.MouseDown, RoomSuit4.MouseDown, RoomSuit3.MouseDown, RoomSuit2.MouseDown, RoomSuit1.MouseDown, _
        RoomSuit151.MouseDown, RoomSuit152.MouseDown, RoomSuit153.MouseDown, RoomSuit154.MouseDown, RoomSuit155.MouseDown, RoomSuit156.MouseDown, RoomSuit157.MouseDown, RoomSuit158.MouseDown, RoomSuit159.MouseDown, RoomSuit160.MouseDown, _
        RoomSuit161.MouseDown, RoomSuit162.MouseDown, RoomSuit163.MouseDown, RoomSuit164.MouseDown, RoomSuit165.MouseDown, RoomSuit166.MouseDown, RoomSuit167.MouseDown, RoomSuit168.MouseDown, RoomSuit169.MouseDown, RoomSuit170.MouseDown, _
        RoomSuit171.MouseDown, RoomSuit172.MouseDown, RoomSuit173.MouseDown, RoomSuit174.MouseDown, RoomSuit175.MouseDown, RoomSuit176.MouseDown, RoomSuit177.MouseDown, RoomSuit178.MouseDown, RoomSuit179.MouseDown, RoomSuit180.MouseDown, _
        RoomSuit181.MouseDown, RoomSuit182.MouseDown, RoomSuit183.MouseDown, RoomSuit184.MouseDown, RoomSuit185.MouseDown, RoomSuit186.MouseDown, RoomSuit187.MouseDown, RoomSuit188.MouseDown, RoomSuit189.MouseDown, RoomSuit190.MouseDown, _
        RoomSuit191.MouseDown, RoomSuit192.MouseDown, RoomSuit193.MouseDown, RoomSuit194.MouseDown, RoomSuit195.MouseDown, RoomSuit196.MouseDown, RoomSuit197.MouseDown, RoomSuit198.MouseDown, RoomSuit199.MouseDown, RoomSuit200.MouseDown
        ' Any runtime error jumps to L0, including a member missing on the late-bound sender or a
        ' Nothing string whose Length is read. The handler then ends silently, leaving the panel
        ' as far as it got and skipping RefreshDisplayItem.
        On Error GoTo L0
        ' A second press on the tile already shown in a visible panel does nothing: no event is
        ' raised and the panel is not rebuilt.
        If ToolPanel.Visible = True And m_intSelectIndex = sender.m_intSuitID Then Exit Sub

        ' The selection index is stored before the event is raised, so handlers of MyMouseDown
        ' already see the new tile as selected.
        m_intSelectIndex = sender.m_intSuitID

        ' e.X and e.Y are relative to the pressed tile, not to this control.
        RaiseEvent MyMouseDown(sender, e.X, e.Y)


        '处理ToolPanel
        Dim v_strMsg As String
        Dim v_IsWork As Boolean
        Dim v_dateTime As Date
        Dim v_strLinkRooms As String

        ' An empty or blank state ends the handler here, after the event has fired, leaving the
        ' panel and all label tags from the previous click.
        v_strMsg = Trim(sender.m_strRoomState)
        If v_strMsg.Length < 1 Then Exit Sub

        ' v_IsWork becomes False only in the vacant and checked-out branches when the
        ' room-information option is off. A state matching no Case keeps it True, and also keeps
        ' the tags and height from the previous click.
        v_IsWork = True
        Select Case Trim(v_strMsg)
            Case "空房"
                ' Vacant rooms show price, name, floor, attributes and remark in the compact
                ' 90-high panel, and only when m_blnShowRoomInform is set.
                If main_ObjPart.m_blnShowRoomInform Then
                    LabelS3.Tag = "1"    '显示房价
                    LabelS4.Tag = "1"    '显示房名
                    LabelS5.Tag = "1"    '显示楼层
                    LabelS6.Tag = "1"    '显示属性
                    LabelS7.Tag = ""
                    LabelS8.Tag = "1"    '显示备注
                    LabelS9.Tag = ""
                    LabelS10.Tag = ""
                    LabelS11.Tag = ""
                    LabelS12.Tag = ""
                    LabelS13.Tag = ""
                    LabelS14.Tag = ""
                    LabelX0.Tag = ""
                    LabelX1.Tag = ""
                    LabelX2.Tag = ""
                    LabelX3.Tag = ""
                    LabelX4.Tag = ""

                    ' The widths apply to the compact layout. Heights are 90 for compact, 172 for
                    ' full guest details, and 234 for in-house and hourly rooms, which add the
                    ' companion line below.
                    LabelS4.Width = 300
                    LabelS6.Width = 300
                    LabelS8.Width = 300
                    LabelS10.Width = 300
                    ToolPanel.Height = 90
                Else
                    v_IsWork = False
                End If

            Case "退客房"
                ' Checked-out rooms follow exactly the vacant-room layout and the same option
                ' check.
                If main_ObjPart.m_blnShowRoomInform Then
                    LabelS3.Tag = "1"    '显示房价
                    LabelS4.Tag = "1"    '显示房名
                    LabelS5.Tag = "1"    '显示楼层
                    LabelS6.Tag = "1"    '显示属性
                    LabelS7.Tag = ""
                    LabelS8.Tag = "1"    '显示备注
                    LabelS9.Tag = ""
                    LabelS10.Tag = ""
                    LabelS11.Tag = ""
                    LabelS12.Tag = ""
                    LabelS13.Tag = ""
                    LabelS14.Tag = ""
                    LabelX0.Tag = ""
                    LabelX1.Tag = ""
                    LabelX2.Tag = ""
                    LabelX3.Tag = ""
                    LabelX4.Tag = ""

                    LabelS4.Width = 300
                    LabelS6.Width = 300
                    LabelS8.Width = 300
                    LabelS10.Width = 300
                    ToolPanel.Height = 90
                Else
                    v_IsWork = False
                End If

            Case "预订房"
                ' Reserved rooms mark every S and X label with "1" and use the 172 height. The
                ' widths set by the compact branches are not reset here, so they keep whatever an
                ' earlier click left.
                LabelS3.Tag = "1"    '显示房价
                LabelS4.Tag = "1"
                LabelS5.Tag = "1"
                LabelS6.Tag = "1"
                LabelS7.Tag = "1"    '显示押金
                LabelS8.Tag = "1"    '显示入住时间
                LabelS9.Tag = "1"    '显示消费总额
                LabelS10.Tag = "1"    '显示离店时间
                LabelS11.Tag = "1"   '显示房态
                LabelS12.Tag = "1"
                LabelS13.Tag = "1"   '显示预授
                LabelS14.Tag = "1"   '显示余额
                LabelX0.Tag = "1"
                LabelX1.Tag = "1"
                LabelX2.Tag = "1"
                LabelX3.Tag = "1"
                LabelX4.Tag = "1"
                ToolPanel.Height = 172

            Case "在住房"
                ' In-house rooms mark the same labels as reserved rooms but use the 234 height,
                ' which also leaves space for the companion line.
                LabelS3.Tag = "1"    '显示房价
                LabelS4.Tag = "1"
                LabelS5.Tag = "1"
                LabelS6.Tag = "1"
                LabelS7.Tag = "1"    '显示押金
                LabelS8.Tag = "1"    '显示入住时间
                LabelS9.Tag = "1"    '显示消费总额
                LabelS10.Tag = "1"   '显示离店时间
                LabelS11.Tag = "1"   '显示房态
                LabelS12.Tag = "1"
                LabelS13.Tag = "1"   '显示预授
                LabelS14.Tag = "1"   '显示余额
                LabelX0.Tag = "1"
                LabelX1.Tag = "1"
                LabelX2.Tag = "1"
                LabelX3.Tag = "1"
                LabelX4.Tag = "1"
                ToolPanel.Height = 234

            Case "维修房"
                ' Maintenance rooms mark only LabelS4, which is given a height of 116 so one block
                ' of remark text fills the compact panel.
                LabelS3.Tag = ""
                LabelS4.Tag = "1"
                LabelS5.Tag = ""
                LabelS6.Tag = ""
                LabelS7.Tag = ""
                LabelS8.Tag = ""
                LabelS9.Tag = ""
                LabelS10.Tag = ""
                LabelS11.Tag = ""
                LabelS12.Tag = ""
                LabelS13.Tag = ""
                LabelS14.Tag = ""
                LabelX0.Tag = ""
                LabelX1.Tag = ""
                LabelX2.Tag = ""
                LabelX3.Tag = ""
                LabelX4.Tag = ""

                LabelS4.Width = 300
                LabelS4.Height = 116
                ToolPanel.Height = 90

            Case "自用房"
                ' Self-use rooms mark only LabelS4, sized like the maintenance layout, to hold the
                ' customer name alone.
                LabelS3.Tag = ""
                LabelS4.Tag = "1"
                LabelS5.Tag = ""
                LabelS6.Tag = ""
                LabelS7.Tag = ""
                LabelS8.Tag = ""
                LabelS9.Tag = ""
                LabelS10.Tag = ""
                LabelS11.Tag = ""
                LabelS12.Tag = ""
                LabelS13.Tag = ""
                LabelS14.Tag = ""
                LabelX0.Tag = ""
                LabelX1.Tag = ""
                LabelX2.Tag = ""
                LabelX3.Tag = ""
                LabelX4.Tag = ""

                LabelS4.Width = 300
                LabelS4.Height = 116
                ToolPanel.Height = 90

            Case "钟点房"
                ' Hourly rooms use the same tags and 234 height as in-house rooms.
                LabelS3.Tag = "1"    '显示房价
                LabelS4.Tag = "1"
                LabelS5.Tag = "1"
                LabelS6.Tag = "1"
                LabelS7.Tag = "1"    '显示押金
                LabelS8.Tag = "1"    '显示入住时间
                LabelS9.Tag = "1"    '显示消费总额
                LabelS10.Tag = "1"   '显示离店时间
                LabelS11.Tag = "1"   '显示房态
                LabelS12.Tag = "1"
                LabelS13.Tag = "1"   '显示预授
                LabelS14.Tag = "1"   '显示余额
                LabelX0.Tag = "1"
                LabelX1.Tag = "1"
                LabelX2.Tag = "1"
                LabelX3.Tag = "1"
                LabelX4.Tag = "1"
                ToolPanel.Height = 234

            Case "锁房"
                ' Locked rooms mark the price and LabelS4. Unlike the maintenance and self-use
                ' layouts, the price label stays on.
                LabelS3.Tag = "1"    '显示房价
                LabelS4.Tag = "1"
                LabelS5.Tag = ""
                LabelS6.Tag = ""
                LabelS7.Tag = ""
                LabelS8.Tag = ""
                LabelS9.Tag = ""
                LabelS10.Tag = ""
                LabelS11.Tag = ""
                LabelS12.Tag = ""
                LabelS13.Tag = ""
                LabelS14.Tag = ""
                LabelX0.Tag = ""
                LabelX1.Tag = ""
                LabelX2.Tag = ""
                LabelX3.Tag = ""
                LabelX4.Tag = ""

                LabelS4.Width = 300
                LabelS4.Height = 116
                ToolPanel.Height = 90
        End Select

        If v_IsWork Then
            ' The Σ header and the room number, type and price are written for every state that
            ' reaches this point, including states matched by no Case above.
            LabelX0.Text = "----Σ----"
            LabelS1.Text = sender.m_strRoomNo
            LabelS2.Text = sender.m_strRoomType
            LabelS3.Text = "房价：" & sender.m_fltRoomPrice.ToString

            Select Case v_strMsg
                Case "空房", "退客房"
                    LabelS4.Text = "名称：" & sender.m_strRoomName
                    LabelS5.Text = "楼层：" & Trim(sender.m_intFloor.ToString) & " 层"
                    LabelS6.Text = "属性：" & sender.m_strRoomText
                    LabelS8.Text = "备注：" & sender.m_strRemarksRoom
                    ' The panel is shown here and shown again after positioning below, so this
                    ' vacant-room call only brings showing forward.
                    DisplaySuitTool(True)

                Case "预订房", "在住房", "钟点房"
                    ' With the secrecy flag set, the guest name is masked and the other guest
                    ' fields are still shown.
                    If sender.m_blnSecrecyFlag = True Then
                        LabelS4.Text = "姓名：**保密**"
                    Else
                        LabelS4.Text = "姓名：" & sender.m_strCustomName
                    End If
                    LabelS5.Text = "性别：" & sender.m_strCustomSex
                    LabelS6.Text = "客源：" & sender.m_strCustomType
                    LabelS7.Text = "付款：" & sender.m_fltPayForSum.ToString
                    v_dateTime = sender.m_datCheckInTime
                    ' Dates use the fixed pattern year-month-day hour:minute on a 24-hour clock,
                    ' whatever the culture setting.
                    LabelS8.Text = "到店：" & v_dateTime.ToString("yyyy-MM-dd HH:mm")
                    LabelS9.Text = "费用：" & sender.m_fltScoreSum.ToString
                    v_dateTime = sender.m_datCheckOutTime
                    LabelS10.Text = "预离：" & v_dateTime.ToString("yyyy-MM-dd HH:mm")
                    LabelS13.Text = "预授：" & Trim(sender.m_fltCreditSum.ToString)

                    ' When m_blnPayForHaveCredit is on, the balance is payment plus credit minus
                    ' charges; otherwise it is payment minus charges. For example, with payment
                    ' 500, credit 300 and charges 650, the balance is 150 with the option on and
                    ' -150 with it off. Math.Round keeps two decimals.
                    If main_ObjPart.m_blnPayForHaveCredit Then
                        LabelS14.Text = "余额：" & Trim(Math.Round(sender.m_fltPayForSum + sender.m_fltCreditSum - sender.m_fltScoreSum, 2).ToString)
                    Else
                        LabelS14.Text = "余额：" & Trim(Math.Round(sender.m_fltPayForSum - sender.m_fltScoreSum, 2).ToString)
                    End If

                    ' The X labels repeat the charge, payment, credit and balance figures under
                    ' the Σ header, using the tile's B-suffixed totals and the same two balance
                    ' formulas.
                    LabelX1.Text = "费用：" & sender.m_fltScoreSumB.ToString
                    LabelX2.Text = "付款：" & sender.m_fltPayForSumB.ToString
                    LabelX3.Text = "预授：" & Trim(sender.m_fltCreditSumB.ToString)
                    If main_ObjPart.m_blnPayForHaveCredit Then
                        LabelX4.Text = "余额：" & Trim(Math.Round(sender.m_fltPayForSumB + sender.m_fltCreditSumB - sender.m_fltScoreSumB, 2).ToString)
                    Else
                        LabelX4.Text = "余额：" & Trim(Math.Round(sender.m_fltPayForSumB - sender.m_fltScoreSumB, 2).ToString)
                    End If

                    ' For in-house rooms, the free-room flag is checked first. A room that is both
                    ' free and long-stay therefore shows 免费房.
                    If sender.m_strRoomState = "在住房" Then
                        If sender.m_blnIsFreeRoom = True Then
                            LabelS11.Text = "状态：免费房"
                        Else
                            If sender.m_blnIsLongSited = True Then
                                LabelS11.Text = "状态：长包房"
                            Else
                                LabelS11.Text = "状态：在住房"
                            End If
                        End If
                    ElseIf sender.m_strRoomState = "钟点房" Then
                        LabelS11.Text = "状态：钟点房"

                    ElseIf sender.m_strRoomState = "预订房" Then
                        LabelS11.Text = "状态：预订房"

                    ElseIf sender.m_strRoomState = "锁房" Then
                        LabelS11.Text = "状态：锁房"
                    Else
                        LabelS11.Text = ""
                    End If

                    ' A guest message takes priority. The reminder text is shown only when the
                    ' message is empty.
                    If sender.m_strCustomMsg.Length > 0 Then
                        LabelS12.Text = "留言：" & sender.m_strCustomMsg
                    Else
                        LabelS12.Text = "提醒：" & sender.m_strTiXingText
                    End If

                    ' LabelS16 receives the order remark only for the three guest states. Other
                    ' states leave its previous text.
                    LabelS16.Text = "备注：" & sender.m_strRemarks

                Case "维修房"
                    ' Maintenance rooms show only the maintenance remark, with no prefix, in the
                    ' tall LabelS4.
                    LabelS4.Text = sender.m_strWeiXiuRemarks

                Case "自用房"
                    LabelS4.Text = sender.m_strCustomName

                Case "锁房"
                    LabelS4.Text = sender.m_strCustomName
            End Select

            ' The panel aligns its left edge with the tile when it fits with a 20-pixel margin.
            ' Otherwise it aligns its right edge with the tile's right edge. For example, with
            ' ViewPanel.Left 0, tile Left 700, tile width 80, panel width 300 and control width
            ' 900, the sum 1020 is not below 900. The panel then goes to Left 480 and ends at 780,
            ' the tile's right edge.
            If ViewPanel.Left + sender.Left + ToolPanel.Width + 20 < Me.Width Then
                ToolPanel.Left = ViewPanel.Left + sender.Left
            Else
                ToolPanel.Left = ViewPanel.Left + sender.Left - ToolPanel.Width + sender.Width
            End If
            ' Place the panel below the tile, overlapping it by 1 pixel, when there is room;
            ' otherwise pin it 2 pixels above the control's bottom. The test uses the height from
            ' the state branch, which already holds the companion line's 234.
            If ViewPanel.Top + sender.Top + ToolPanel.Height + sender.Height < Me.Height Then
                ToolPanel.Top = ViewPanel.Top + sender.Top + sender.Height - 1
            Else
                ' For example, with ViewPanel.Top 10, tile Top 400, tile height 60, panel height
                ' 234 and control height 600, the sum 704 does not fit. The panel top then becomes
                ' 600 - 234 - 2 = 364.
                ToolPanel.Top = Me.Height - ToolPanel.Height - 2
            End If

            DisplaySuitTool(True)
        Else
            ' This is reached only for vacant or checked-out rooms when the room-information
            ' option is off.
            DisplaySuitTool(False)
        End If

        '处理ToolPanel同行信息
        If v_strMsg = "钟点房" Or v_strMsg = "在住房" Then
            ' Linked rooms are looked up by the tile's order number, only for in-house and hourly
            ' rooms. Reserved rooms never get the companion line.
            v_strLinkRooms = GetAllLinkRoomNos(sender.m_strOrderNo)

            ' With no linked rooms, LabelS15 keeps the blank text that RefreshDisplayItem left on
            ' it, so no companion line is drawn.
            If v_strLinkRooms.Length > 0 Then
                LabelS15.Text = "同行：" & v_strLinkRooms
            End If
            ' This height is set after positioning, so it must match the 234 the state branch
            ' used. Otherwise the vertical fit test above would have used a different height.
            ToolPanel.Height = 234
        End If

        '处理点击时，成员房免费标示
        If main_ObjPart.m_blnRoomVieShowTogether Then
            ' Guest states flag all rooms of the clicked order and record that a marking is in
            ' effect.
            If v_strMsg = "在住房" Or v_strMsg = "钟点房" Or v_strMsg = "预订房" Then
                m_blnLastClickIsRef = True

                DisplayAllRoomFlag(sender.m_strOrderNo)
            Else
                ' The call with an empty string runs only when the previous click marked rooms, so
                ' consecutive clicks on other states make it once, not on every click.
                If m_blnLastClickIsRef Then
                    DisplayAllRoomFlag("")
                End If
                m_blnLastClickIsRef = False
            End If

        End If
        ' RefreshDisplayItem runs after the tags, texts, heights and linked-room line are final,
        ' because the height can still change at the companion-line step.
        RefreshDisplayItem() '刷新
        ' This exit keeps the normal path from falling through into the error label.
        Exit Sub

L0:
        ' The error is cleared and the handler returns without reporting it to the caller.
        Err.Clear()
    End Sub

End Class
