' Drives the room-tile grid of the RoomView control: the MouseUp and DoubleClick handlers of the
' 200 RoomSuit tiles record the chosen tile in m_intSelectIndex before re-raising the input as the
' control's own events, and the public lookups read that tile back from ViewPanel.Controls. Every
' scan of ViewPanel walks only its first m_intNowRoomCount children, cast to RoomSuit.
' RefreshGroupRoomList fills m_lvwRoomList with room-to-group pairs that GroupRoomGetID reads, so
' it must run first. Toolbar and legend are painted into fresh bitmaps, and each procedure traps
' its own errors and clears them, leaving a function with its initial value.
Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl


    ''⑶建立一般工具条 RefreshDisplayItem==================  ====================
    ''在画面中添加一般按钮图标
    ''=======================================================
    Private Sub RefreshDisplayItem()

        ' Any failure below, such as a ToolPanel child that is not a Label, jumps to err_ and the
        ' refresh is abandoned.
        On Error GoTo err_

        ' The bitmap matches the panel's client area, so a label's Left and Top can be used
        ' directly as drawing coordinates on it.
        Dim lg_bmp As Bitmap = New Bitmap(ToolPanel.ClientSize.Width, ToolPanel.ClientSize.Height)
        Dim g As Graphics = Graphics.FromImage(lg_bmp)

        ' Blue is used for the ten labels named below and black for every other qualifying label;
        ' on the normal path both brushes are disposed once the bitmap has been assigned.
        Dim lg_br_Black As SolidBrush = New SolidBrush(Color.Black)
        Dim lg_br_Blue As SolidBrush = New SolidBrush(Color.Blue)

        Dim intCount As Integer
        Dim intRow As Integer

        Dim l_Label As Label
        Dim l_strText As String

        ' Children are visited by index and each is assigned to a Label variable, so the panel is
        ' expected to hold only labels.
        intCount = ToolPanel.Controls.Count
        If intCount > 0 Then

            For intRow = 0 To intCount - 1
                l_Label = ToolPanel.Controls(intRow)

                ' Only labels tagged "1" take part; Tag is compared as a string, so a label with
                ' no tag is skipped.
                If l_Label.Tag = "1" Then
                    l_strText = l_Label.Text
                    If l_strText.Length > 0 Then

                        ' The text is cleared on the label and lives on only in the painted
                        ' background; because Text is now empty, a later call paints this label
                        ' again only if new Text has been set on it.
                        l_Label.Text = ""

                        ' Or evaluates every comparison; any label whose name appears in this list
                        ' is painted blue.
                        If l_Label.Name = "LabelS9" Or _
                            l_Label.Name = "LabelS7" Or _
                            l_Label.Name = "LabelS13" Or _
                            l_Label.Name = "LabelS12" Or _
                            l_Label.Name = "LabelS14" Or _
                            l_Label.Name = "LabelX0" Or _
                            l_Label.Name = "LabelX1" Or _
                            l_Label.Name = "LabelX2" Or _
                            l_Label.Name = "LabelX3" Or _
                            l_Label.Name = "LabelX4" Then
                            ' Painted at the label's own position and with its own font, so the
                            ' text appears where the label showed it.
                            g.DrawString(l_strText, l_Label.Font, lg_br_Blue, l_Label.Left, l_Label.Top)

                        Else
                            g.DrawString(l_strText, l_Label.Font, lg_br_Black, l_Label.Left, l_Label.Top)
                        End If

                    End If
                End If
            Next
        End If

        ' The previous background bitmap is released before it is replaced; the panel may have
        ' none on the first call, hence the check.
        If Not ToolPanel.BackgroundImage Is Nothing Then ToolPanel.BackgroundImage.Dispose()

        ' The panel now holds lg_bmp, which the next call disposes through the check above.
        ToolPanel.BackgroundImage = lg_bmp

        ' Only the Graphics and brushes are released; the bitmap must stay alive as the background
        ' image.
        g.Dispose()
        lg_br_Black.Dispose()
        lg_br_Blue.Dispose()

        lg_br_Black = Nothing
        lg_br_Blue = Nothing

        Exit Sub
' On failure the control's own BackgroundImage is set to Nothing and the error is discarded.
err_:
        Me.BackgroundImage = Nothing
        Err.Clear()
    End Sub


    ''' <summary>
    ''' Shared MouseUp handler for all 200 tiles: the tile's m_intSuitID becomes the selection
    ''' before MyMouseUp is raised, so listeners can call GetSelectRoomNo or GetRoomIsDirty inside
    ''' their handler and see this tile. Those functions index ViewPanel.Controls with the value, so
    ''' a tile's m_intSuitID has to equal its position there.
    ''' </summary>
    Private Sub RoomSuit1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RoomSuit1.MouseUp, RoomSuit2.MouseUp, RoomSuit3.MouseUp, RoomSuit4.MouseUp, RoomSuit5.MouseUp, RoomSuit6.MouseUp, RoomSuit7.MouseUp, RoomSuit8.MouseUp, RoomSuit9.MouseUp, RoomSuit10.MouseUp, RoomSuit11.MouseUp, RoomSuit12.MouseUp, RoomSuit13.MouseUp, RoomSuit14.MouseUp, RoomSuit15.MouseUp, RoomSuit16.MouseUp, RoomSuit17.MouseUp, RoomSuit18.MouseUp, RoomSuit19.MouseUp, RoomSuit20.MouseUp, RoomSuit21.MouseUp, RoomSuit22.MouseUp, RoomSuit23.MouseUp, RoomSuit24.MouseUp, RoomSuit25.MouseUp, RoomSuit26.MouseUp, RoomSuit27.MouseUp, RoomSuit28.MouseUp, RoomSuit29.MouseUp, RoomSuit30.MouseUp, RoomSuit31.MouseUp, RoomSuit32.MouseUp, RoomSuit33.MouseUp, RoomSuit34.MouseUp, RoomSuit35.MouseUp, RoomSuit36.MouseUp, RoomSuit37.MouseUp, RoomSuit38.MouseUp, RoomSuit39.MouseUp, RoomSuit40.MouseUp, RoomSuit41.MouseUp, RoomSuit42.MouseUp, RoomSuit43.MouseUp, RoomSuit44.MouseUp, RoomSuit45.MouseUp, RoomSuit46.MouseUp, RoomSuit47.MouseUp, RoomSuit48.MouseUp, RoomSuit49.MouseUp, RoomSuit50.MouseUp, RoomSuit51.MouseUp, RoomSuit52.MouseUp, RoomSuit53.MouseUp, RoomSuit54.MouseUp, RoomSuit55.MouseUp, RoomSuit56.MouseUp, RoomSuit57.MouseUp, RoomSuit58.MouseUp, RoomSuit59.MouseUp, RoomSuit60.MouseUp, RoomSuit61.MouseUp, RoomSuit62.MouseUp, RoomSuit63.MouseUp, RoomSuit64.MouseUp, RoomSuit65.MouseUp, RoomSuit66.MouseUp, RoomSuit67.MouseUp, RoomSuit68.MouseUp, RoomSuit69.MouseUp, RoomSuit70.MouseUp, RoomSuit71.MouseUp, RoomSuit72.MouseUp, RoomSuit73.MouseUp, RoomSuit74.MouseUp, RoomSuit75.MouseUp, RoomSuit76.MouseUp, RoomSuit77.MouseUp, RoomSuit78.MouseUp, RoomSuit79.MouseUp, RoomSuit80.MouseUp, RoomSuit81.MouseUp, RoomSuit82.MouseUp, RoomSuit83.MouseUp, RoomSuit84.MouseUp, RoomSuit85.MouseUp, RoomSuit86.MouseUp, RoomSuit87.MouseUp, RoomSuit88.MouseUp, RoomSuit89.MouseUp, RoomSuit90.MouseUp, RoomSuit91.MouseUp, RoomSuit92.MouseUp, RoomSuit93.MouseUp, RoomSuit94.MouseUp, RoomSuit95.MouseUp, RoomSuit96.MouseUp, RoomSuit97.MouseUp, RoomSuit98.MouseUp, RoomSuit99.MouseUp, RoomSuit100.MouseUp, RoomSuit101.MouseUp, RoomSuit102.MouseUp, RoomSuit103.MouseUp, RoomSuit104.MouseUp, RoomSuit105.MouseUp, RoomSuit106.MouseUp, RoomSuit107.MouseUp, RoomSuit108.MouseUp, RoomSuit109.MouseUp, RoomSuit110.MouseUp, RoomSuit111.MouseUp, RoomSuit112.MouseUp, RoomSuit113.MouseUp, RoomSuit114.MouseUp, RoomSuit115.MouseUp, RoomSuit116.MouseUp, RoomSuit117.MouseUp, RoomSuit118.MouseUp, RoomSuit119.MouseUp, RoomSuit120.MouseUp, RoomSuit121.MouseUp, RoomSuit122.MouseUp, RoomSuit123.MouseUp, RoomSuit124.MouseUp, RoomSuit125.MouseUp, RoomSuit126.MouseUp, RoomSuit127.MouseUp, RoomSuit128.MouseUp, RoomSuit129.MouseUp, RoomSuit130.MouseUp, RoomSuit131.MouseUp, RoomSuit132.MouseUp, RoomSuit133.MouseUp, RoomSuit134.MouseUp, RoomSuit135.MouseUp, RoomSuit136.MouseUp, RoomSuit137.MouseUp, RoomSuit138.MouseUp, RoomSuit139.MouseUp, RoomSuit140.MouseUp, RoomSuit141.MouseUp, RoomSuit142.MouseUp, RoomSuit143.MouseUp, RoomSuit144.MouseUp, RoomSuit145.MouseUp, RoomSuit146.MouseUp, RoomSuit147.MouseUp, RoomSuit148.MouseUp, RoomSuit149.MouseUp, RoomSuit150.MouseUp, RoomSuit151.MouseUp, RoomSuit152.MouseUp, RoomSuit153.MouseUp, RoomSuit154.MouseUp, RoomSuit155.MouseUp, RoomSuit156.MouseUp, RoomSuit157.MouseUp, RoomSuit158.MouseUp, RoomSuit159.MouseUp, RoomSuit160.MouseUp, RoomSuit161.MouseUp, RoomSuit162.MouseUp, RoomSuit163.MouseUp, RoomSuit164.MouseUp, RoomSuit165.MouseUp, RoomSuit166.MouseUp, RoomSuit167.MouseUp, RoomSuit168.MouseUp, RoomSuit169.MouseUp, RoomSuit170.MouseUp, RoomSuit171.MouseUp, RoomSuit172.MouseUp, RoomSuit173.MouseUp, RoomSuit174.MouseUp, RoomSuit175.MouseUp, RoomSuit176.MouseUp, RoomSuit177.MouseUp, RoomSuit178.MouseUp, RoomSuit179.MouseUp, RoomSuit180.MouseUp, RoomSuit181.MouseUp, RoomSuit182.MouseUp, RoomSuit183.MouseUp, RoomSuit184.MouseUp, RoomSuit185.MouseUp, RoomSuit186.MouseUp, RoomSuit187.MouseUp, RoomSuit188.MouseUp, RoomSuit189.MouseUp, RoomSuit190.MouseUp, RoomSuit191.MouseUp, RoomSuit192.MouseUp, RoomSuit193.MouseUp, RoomSuit194.MouseUp, RoomSuit195.MouseUp, RoomSuit196.MouseUp, RoomSuit197.MouseUp, RoomSuit198.MouseUp, RoomSuit199.MouseUp, RoomSuit200.MouseUp
        On Error GoTo err_

        ' Late-bound read through the Object sender; if the member cannot be read, err_ swallows
        ' the failure and no event is raised.
        m_intSelectIndex = sender.m_intSuitID
        ' e.X and e.Y are relative to the clicked tile, not to this control.
        RaiseEvent MyMouseUp(sender, e.X, e.Y)
        Exit Sub

err_:
        ' The error is cleared and the handler returns without raising anything.
        Err.Clear()
    End Sub

    ''==================================== RoomSuit1_DoubleClick 按双击键==================  ====================
    ''当房间被按下时触发;
    ''DateTime:2000-6-16 17:31
    Private Sub RoomSuit1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoomSuit1.DoubleClick, RoomSuit2.DoubleClick, RoomSuit3.DoubleClick, RoomSuit4.DoubleClick, RoomSuit5.DoubleClick, RoomSuit6.DoubleClick, RoomSuit7.DoubleClick, RoomSuit8.DoubleClick, RoomSuit9.DoubleClick, RoomSuit10.DoubleClick, RoomSuit11.DoubleClick, RoomSuit12.DoubleClick, RoomSuit13.DoubleClick, RoomSuit14.DoubleClick, RoomSuit15.DoubleClick, RoomSuit16.DoubleClick, RoomSuit17.DoubleClick, RoomSuit18.DoubleClick, RoomSuit19.DoubleClick, RoomSuit20.DoubleClick, RoomSuit21.DoubleClick, RoomSuit22.DoubleClick, RoomSuit23.DoubleClick, RoomSuit24.DoubleClick, RoomSuit25.DoubleClick, RoomSuit26.DoubleClick, RoomSuit27.DoubleClick, RoomSuit28.DoubleClick, RoomSuit29.DoubleClick, RoomSuit30.DoubleClick, RoomSuit31.DoubleClick, RoomSuit32.DoubleClick, RoomSuit33.DoubleClick, RoomSuit34.DoubleClick, RoomSuit35.DoubleClick, RoomSuit36.DoubleClick, RoomSuit37.DoubleClick, RoomSuit38.DoubleClick, RoomSuit39.DoubleClick, RoomSuit40.DoubleClick, RoomSuit41.DoubleClick, RoomSuit42.DoubleClick, RoomSuit43.DoubleClick, RoomSuit44.DoubleClick, RoomSuit45.DoubleClick, RoomSuit46.DoubleClick, RoomSuit47.DoubleClick, RoomSuit48.DoubleClick, RoomSuit49.DoubleClick, RoomSuit50.DoubleClick, RoomSuit51.DoubleClick, RoomSuit52.DoubleClick, RoomSuit53.DoubleClick, RoomSuit54.DoubleClick, RoomSuit55.DoubleClick, RoomSuit56.DoubleClick, RoomSuit57.DoubleClick, RoomSuit58.DoubleClick, RoomSuit59.DoubleClick, RoomSuit60.DoubleClick, RoomSuit61.DoubleClick, RoomSuit62.DoubleClick, RoomSuit63.DoubleClick, RoomSuit64.DoubleClick, RoomSuit65.DoubleClick, RoomSuit66.DoubleClick, RoomSuit67.DoubleClick, RoomSuit68.DoubleClick, RoomSuit69.DoubleClick, RoomSuit70.DoubleClick, RoomSuit71.DoubleClick, RoomSuit72.DoubleClick, RoomSuit73.DoubleClick, RoomSuit74.DoubleClick, RoomSuit75.DoubleClick, RoomSuit76.DoubleClick, RoomSuit77.DoubleClick, RoomSuit78.DoubleClick, RoomSuit79.DoubleClick, RoomSuit80.DoubleClick, RoomSuit81.DoubleClick, RoomSuit82.DoubleClick, RoomSuit83.DoubleClick, RoomSuit84.DoubleClick, RoomSuit85.DoubleClick, RoomSuit86.DoubleClick, RoomSuit87.DoubleClick, RoomSuit88.DoubleClick, RoomSuit89.DoubleClick, RoomSuit90.DoubleClick, RoomSuit91.DoubleClick, RoomSuit92.DoubleClick, RoomSuit93.DoubleClick, RoomSuit94.DoubleClick, RoomSuit95.DoubleClick, RoomSuit96.DoubleClick, RoomSuit97.DoubleClick, RoomSuit98.DoubleClick, RoomSuit99.DoubleClick, RoomSuit100.DoubleClick, RoomSuit101.DoubleClick, RoomSuit102.DoubleClick, RoomSuit103.DoubleClick, RoomSuit104.DoubleClick, RoomSuit105.DoubleClick, RoomSuit106.DoubleClick, RoomSuit107.DoubleClick, RoomSuit108.DoubleClick, RoomSuit109.DoubleClick, RoomSuit110.DoubleClick, RoomSuit111.DoubleClick, RoomSuit112.DoubleClick, RoomSuit113.DoubleClick, RoomSuit114.DoubleClick, RoomSuit115.DoubleClick, RoomSuit116.DoubleClick, RoomSuit117.DoubleClick, RoomSuit118.DoubleClick, RoomSuit119.DoubleClick, RoomSuit120.DoubleClick, RoomSuit121.DoubleClick, RoomSuit122.DoubleClick, RoomSuit123.DoubleClick, RoomSuit124.DoubleClick, RoomSuit125.DoubleClick, RoomSuit126.DoubleClick, RoomSuit127.DoubleClick, RoomSuit128.DoubleClick, RoomSuit129.DoubleClick, RoomSuit130.DoubleClick, RoomSuit131.DoubleClick, RoomSuit132.DoubleClick, RoomSuit133.DoubleClick, RoomSuit134.DoubleClick, RoomSuit135.DoubleClick, RoomSuit136.DoubleClick, RoomSuit137.DoubleClick, RoomSuit138.DoubleClick, RoomSuit139.DoubleClick, RoomSuit140.DoubleClick, RoomSuit141.DoubleClick, RoomSuit142.DoubleClick, RoomSuit143.DoubleClick, RoomSuit144.DoubleClick, RoomSuit145.DoubleClick, RoomSuit146.DoubleClick, RoomSuit147.DoubleClick, RoomSuit148.DoubleClick, RoomSuit149.DoubleClick, RoomSuit150.DoubleClick, RoomSuit151.DoubleClick, RoomSuit152.DoubleClick, RoomSuit153.DoubleClick, RoomSuit154.DoubleClick, RoomSuit155.DoubleClick, RoomSuit156.DoubleClick, RoomSuit157.DoubleClick, RoomSuit158.DoubleClick, RoomSuit159.DoubleClick, RoomSuit160.DoubleClick, RoomSuit161.DoubleClick, RoomSuit162.DoubleClick, RoomSuit163.DoubleClick, RoomSuit164.DoubleClick, RoomSuit165.DoubleClick, RoomSuit166.DoubleClick, RoomSuit167.DoubleClick, RoomSuit168.DoubleClick, RoomSuit169.DoubleClick, RoomSuit170.DoubleClick, RoomSuit171.DoubleClick, RoomSuit172.DoubleClick, RoomSuit173.DoubleClick, RoomSuit174.DoubleClick, RoomSuit175.DoubleClick, RoomSuit176.DoubleClick, RoomSuit177.DoubleClick, RoomSuit178.DoubleClick, RoomSuit179.DoubleClick, RoomSuit180.DoubleClick, RoomSuit181.DoubleClick, RoomSuit182.DoubleClick, RoomSuit183.DoubleClick, RoomSuit184.DoubleClick, RoomSuit185.DoubleClick, RoomSuit186.DoubleClick, RoomSuit187.DoubleClick, RoomSuit188.DoubleClick, RoomSuit189.DoubleClick, RoomSuit190.DoubleClick, RoomSuit191.DoubleClick, RoomSuit192.DoubleClick, RoomSuit193.DoubleClick, RoomSuit194.DoubleClick, RoomSuit195.DoubleClick, RoomSuit196.DoubleClick, RoomSuit197.DoubleClick, RoomSuit198.DoubleClick, RoomSuit199.DoubleClick, RoomSuit200.DoubleClick
        On Error GoTo err_

        ' Same selection step as MouseUp, so a double-click also makes this tile the one
        ' GetSelectRoomNo reports.
        m_intSelectIndex = sender.m_intSuitID
        ' The EventArgs are passed through unchanged, and the tile itself is the sender, so a
        ' listener can read the tile's fields directly.
        RaiseEvent MyDoubleClick(sender, e)
        Exit Sub

err_:
        Err.Clear()
    End Sub

    '========================================== 防止快速检入 RoomSuit1_KeyDown() ==================  ====================
    'DateTime:2000-6-20 14:08
    '==============================================================================================================

    Private Sub RoomSuit1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RoomSuit1.KeyDown, RoomSuit2.KeyDown, RoomSuit3.KeyDown, RoomSuit4.KeyDown, RoomSuit5.KeyDown, RoomSuit6.KeyDown, RoomSuit7.KeyDown, RoomSuit8.KeyDown, RoomSuit9.KeyDown, RoomSuit10.KeyDown, RoomSuit11.KeyDown, RoomSuit12.KeyDown, RoomSuit13.KeyDown, RoomSuit14.KeyDown, RoomSuit15.KeyDown, RoomSuit16.KeyDown, RoomSuit17.KeyDown, RoomSuit18.KeyDown, RoomSuit19.KeyDown, RoomSuit20.KeyDown, RoomSuit21.KeyDown, RoomSuit22.KeyDown, RoomSuit23.KeyDown, RoomSuit24.KeyDown, RoomSuit25.KeyDown, RoomSuit26.KeyDown, RoomSuit27.KeyDown, RoomSuit28.KeyDown, RoomSuit29.KeyDown, RoomSuit30.KeyDown, RoomSuit31.KeyDown, RoomSuit32.KeyDown, RoomSuit33.KeyDown, RoomSuit34.KeyDown, RoomSuit35.KeyDown, RoomSuit36.KeyDown, RoomSuit37.KeyDown, RoomSuit38.KeyDown, RoomSuit39.KeyDown, RoomSuit40.KeyDown, RoomSuit41.KeyDown, RoomSuit42.KeyDown, RoomSuit43.KeyDown, RoomSuit44.KeyDown, RoomSuit45.KeyDown, RoomSuit46.KeyDown, RoomSuit47.KeyDown, RoomSuit48.KeyDown, RoomSuit49.KeyDown, RoomSuit50.KeyDown, RoomSuit51.KeyDown, RoomSuit52.KeyDown, RoomSuit53.KeyDown, RoomSuit54.KeyDown, RoomSuit55.KeyDown, RoomSuit56.KeyDown, RoomSuit57.KeyDown, RoomSuit58.KeyDown, RoomSuit59.KeyDown, RoomSuit60.KeyDown, RoomSuit61.KeyDown, RoomSuit62.KeyDown, RoomSuit63.KeyDown, RoomSuit64.KeyDown, RoomSuit65.KeyDown, RoomSuit66.KeyDown, RoomSuit67.KeyDown, RoomSuit68.KeyDown, RoomSuit69.KeyDown, RoomSuit70.KeyDown, RoomSuit71.KeyDown, RoomSuit72.KeyDown, RoomSuit73.KeyDown, RoomSuit74.KeyDown, RoomSuit75.KeyDown, RoomSuit76.KeyDown, RoomSuit77.KeyDown, RoomSuit78.KeyDown, RoomSuit79.KeyDown, RoomSuit80.KeyDown, RoomSuit81.KeyDown, RoomSuit82.KeyDown, RoomSuit83.KeyDown, RoomSuit84.KeyDown, RoomSuit85.KeyDown, RoomSuit86.KeyDown, RoomSuit87.KeyDown, RoomSuit88.KeyDown, RoomSuit89.KeyDown, RoomSuit90.KeyDown, RoomSuit91.KeyDown, RoomSuit92.KeyDown, RoomSuit93.KeyDown, RoomSuit94.KeyDown, RoomSuit95.KeyDown, RoomSuit96.KeyDown, RoomSuit97.KeyDown, RoomSuit98.KeyDown, RoomSuit99.KeyDown, RoomSuit100.KeyDown, RoomSuit101.KeyDown, RoomSuit102.KeyDown, RoomSuit103.KeyDown, RoomSuit104.KeyDown, RoomSuit105.KeyDown, RoomSuit106.KeyDown, RoomSuit107.KeyDown, RoomSuit108.KeyDown, RoomSuit109.KeyDown, RoomSuit110.KeyDown, RoomSuit111.KeyDown, RoomSuit112.KeyDown, RoomSuit113.KeyDown, RoomSuit114.KeyDown, RoomSuit115.KeyDown, RoomSuit116.KeyDown, RoomSuit117.KeyDown, RoomSuit118.KeyDown, RoomSuit119.KeyDown, RoomSuit120.KeyDown, RoomSuit121.KeyDown, RoomSuit122.KeyDown, RoomSuit123.KeyDown, RoomSuit124.KeyDown, RoomSuit125.KeyDown, RoomSuit126.KeyDown, RoomSuit127.KeyDown, RoomSuit128.KeyDown, RoomSuit129.KeyDown, RoomSuit130.KeyDown, RoomSuit131.KeyDown, RoomSuit132.KeyDown, RoomSuit133.KeyDown, RoomSuit134.KeyDown, RoomSuit135.KeyDown, RoomSuit136.KeyDown, RoomSuit137.KeyDown, RoomSuit138.KeyDown, RoomSuit139.KeyDown, RoomSuit140.KeyDown, RoomSuit141.KeyDown, RoomSuit142.KeyDown, RoomSuit143.KeyDown, RoomSuit144.KeyDown, RoomSuit145.KeyDown, RoomSuit146.KeyDown, RoomSuit147.KeyDown, RoomSuit148.KeyDown, RoomSuit149.KeyDown, RoomSuit150.KeyDown, RoomSuit151.KeyDown, RoomSuit152.KeyDown, RoomSuit153.KeyDown, RoomSuit154.KeyDown, RoomSuit155.KeyDown, RoomSuit156.KeyDown, RoomSuit157.KeyDown, RoomSuit158.KeyDown, RoomSuit159.KeyDown, RoomSuit160.KeyDown, RoomSuit161.KeyDown, RoomSuit162.KeyDown, RoomSuit163.KeyDown, RoomSuit164.KeyDown, RoomSuit165.KeyDown, RoomSuit166.KeyDown, RoomSuit167.KeyDown, RoomSuit168.KeyDown, RoomSuit169.KeyDown, RoomSuit170.KeyDown, RoomSuit171.KeyDown, RoomSuit172.KeyDown, RoomSuit173.KeyDown, RoomSuit174.KeyDown, RoomSuit175.KeyDown, RoomSuit176.KeyDown, RoomSuit177.KeyDown, RoomSuit178.KeyDown, RoomSuit179.KeyDown, RoomSuit180.KeyDown, RoomSuit181.KeyDown, RoomSuit182.KeyDown, RoomSuit183.KeyDown, RoomSuit184.KeyDown, RoomSuit185.KeyDown, RoomSuit186.KeyDown, RoomSuit187.KeyDown, RoomSuit188.KeyDown, RoomSuit189.KeyDown, RoomSuit190.KeyDown, RoomSuit191.KeyDown, RoomSuit192.KeyDown, RoomSuit193.KeyDown, RoomSuit194.KeyDown, RoomSuit195.KeyDown, RoomSuit196.KeyDown, RoomSuit197.KeyDown, RoomSuit198.KeyDown, RoomSuit199.KeyDown, RoomSuit200.KeyDown
        On Error GoTo err_
        ' KeyDown leaves m_intSelectIndex alone, so listeners that read the selection see the tile
        ' last clicked or found, not necessarily the one that has keyboard focus.
        RaiseEvent MyKeyDown(sender, e.KeyCode)
        Exit Sub

err_:
        Err.Clear()
    End Sub

    ''工具按钮移动 2000-6-15 19:43========================  ====================
    ''用于暂停自动移动
    ''=========================================================
    Private Sub DisplaySuitTool(ByVal p_blnShow As Boolean)
        ' Shows or hides ToolPanel together with Timer1, whose tick hides it again.
        On Error GoTo err_
        ' Switching the timer off before it is turned on again restarts its interval, so each show
        ' gives the toolbar a full period before Timer1_Tick hides it.
        If p_blnShow = True Then
            Timer1.Enabled = False
        End If

        Timer1.Enabled = p_blnShow
        ToolPanel.Visible = p_blnShow

        Exit Sub
err_:
        Err.Clear()

    End Sub

    ''工具按钮移动 2000-6-15 19:43========================  ====================
    'DateTime:2000-6-19 18:44
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo err_

        ' Each tick hides the panel and, through DisplaySuitTool(False), disables Timer1, so the
        ' timer fires only once per show.
        DisplaySuitTool(False)

        Exit Sub
err_:
        Err.Clear()
    End Sub

    '======================================================================================================
    '
    'Function              : FindRoomNo()       查找房号
    'Purpose               :          用于预订房号时，在界面查找到该房间所在区域，并用蓝线圈住
    '                         如果已有定位显示不出空房
    'input                 :               p_strRoomNo
    'output                :              
    'Returns               :              
    '
    'Operation             :             
    '记录当前操作的信息；
    '
    'Others                :               
    'DateTime              : 2000-7-28 10:33
    '======================================================================================================
    Public Function FindRoomNo(ByVal p_strRoomNo As String) As Boolean
        ' Searches the drawn tiles for a room number and makes that tile the selection; returns
        ' True on a match, and False when nothing matches or an error occurs.
        On Error GoTo err_

        Dim intRoomCount As Integer
        Dim intIndex As Integer
        Dim l_suit As RoomSuit

        Dim lg_intTempIndex As Integer

        FindRoomNo = False

        ' Both sides are trimmed before comparing, so " 301" and "301 " both match a tile whose
        ' room number is "301".
        p_strRoomNo = Trim(p_strRoomNo)

        lg_intTempIndex = -1

        ' Only the first m_intNowRoomCount children are searched; with a count of zero the loop is
        ' skipped and the result is False.
        intRoomCount = m_intNowRoomCount
        If intRoomCount > 0 Then

            For intIndex = 0 To intRoomCount - 1
                l_suit = ViewPanel.Controls(intIndex)
                ' The first matching tile ends the search whichever branch runs, so a duplicate
                ' room number later in the panel is never reached.
                If Trim(l_suit.m_strRoomNo) = p_strRoomNo Then
                    lg_intTempIndex = intIndex
                    ' Focus goes only to a tile that can take it; a hidden or disabled tile still
                    ' becomes the selection below, so FindRoomNo returns True for it without
                    ' moving focus.
                    If l_suit.Visible = True And l_suit.Enabled = True Then
                        l_suit.Focus()
                        Exit For
                    Else
                        Exit For
                    End If
                End If
            Next
        End If

        ' No match leaves m_intSelectIndex as it was, so the previously selected tile stays
        ' selected.
        If lg_intTempIndex = -1 Then Exit Function

        ' The tile's position in ViewPanel.Controls is stored, the same kind of index the mouse
        ' handlers store from m_intSuitID.
        m_intSelectIndex = lg_intTempIndex
        FindRoomNo = True

        ''-----------------------------------------
Exit_:
        Exit Function

err_:
        Err.Clear()
    End Function

    ''======================================================================================================
    ''
    ''Function              : GetCurrentRoomCount()
    ''Purpose               :               用于获取当前界面在画出多少房间；
    ''Operation             : 
    ''
    ''Returns               : 返回
    ''DateTime              :2000-7-28 10:33
    ''=======================================================================================================
    Public Function GetCurrentRoomCount() As Integer
        On Error GoTo err_

        ' This count bounds every tile scan in this class, and GetSelectRoomNo and GetRoomIsDirty
        ' treat m_intSelectIndex as valid only below it.
        GetCurrentRoomCount = m_intNowRoomCount

        Exit Function
err_:
        Err.Clear()
    End Function

    ''======================================================================================================
    ''
    ''Function              : GetSelectRoomNo()
    ''Purpose               :            用于获取当前选中的房号
    ''Operation             : 
    ''
    ''Returns               : 返回
    ''DateTime              :2000-7-28 10:33
    ''=======================================================================================================
    Public Function GetSelectRoomNo(Optional ByRef p_strStateName As String = "", _
    Optional ByRef p_strBListNo As String = "", _
    Optional ByRef p_strOrderNo As String = "") As String
        On Error GoTo err_

        GetSelectRoomNo = ""
        ' The ByRef outputs are written only when the selection points at a drawn tile; with
        ' m_intSelectIndex at -1, for example, the caller's variables keep whatever they held and
        ' the result is the empty string set above.
        If m_intSelectIndex > -1 And m_intSelectIndex < m_intNowRoomCount Then

            With CType(ViewPanel.Controls(m_intSelectIndex), RoomSuit)
                GetSelectRoomNo = .m_strRoomNo
                p_strStateName = .m_strRoomState
                ' The numeric m_lngBListNo is handed back to the caller as text.
                p_strBListNo = CType(.m_lngBListNo, String)
                p_strOrderNo = .m_strOrderNo
            End With
        End If

        Exit Function
err_:
        Err.Clear()
    End Function

    ''' <summary>
    ''' Returns True for the selected tile when its m_blnIsDirtyFlag is set or its m_strRoomState is
    ''' "退客房"; returns False when nothing valid is selected, when neither holds, or on an error.
    ''' </summary>
    Public Function GetRoomIsDirty() As Boolean
        On Error GoTo err_

        GetRoomIsDirty = False
        ' Same bounds check as GetSelectRoomNo; an out-of-range selection yields False.
        If m_intSelectIndex > -1 And m_intSelectIndex < m_intNowRoomCount Then

            With CType(ViewPanel.Controls(m_intSelectIndex), RoomSuit)
                If .m_blnIsDirtyFlag = True Then
                    GetRoomIsDirty = True
                    Exit Function
                End If

                ' Exact comparison: the state must equal "退客房" with no surrounding spaces.
                If .m_strRoomState = "退客房" Then
                    GetRoomIsDirty = True
                    Exit Function
                End If

            End With
        End If

        Exit Function
err_:
        Err.Clear()
    End Function

    '======================================================================================================
    '
    'Function              : DisplayAllRoomFlag()
    'Purpose               :        用于显示客房当前订单号的删除标志；
    '
    'input                 :               p_strOrderNo
    '
    'Returns               :              
    '
    'Operation             :              
    '当前选中列为空时，所有房间取消显示；
    '
    'Others                :               
    'DateTime              : 2000-9-18 11:19
    '======================================================================================================
    Private Sub DisplayAllRoomFlag(ByVal p_strOrderNo As String)
        ' Sets m_blnIsOrderSelFlag on the drawn tiles of the given order whose state is one of
        ' three listed values and clears it elsewhere, redrawing each tile of that order and any
        ' other tile that still carried the flag.
        On Error GoTo err_

        Dim intRow As Integer
        Dim l_suit As RoomSuit

        ' With no drawn tiles nothing changes, so flags set by an earlier call stay as they were.
        If m_intNowRoomCount > 0 Then

            p_strOrderNo = Trim(p_strOrderNo)
            For intRow = 0 To m_intNowRoomCount - 1
                l_suit = ViewPanel.Controls(intRow)

                ' Order numbers are compared after trimming both sides.
                If Trim(l_suit.m_strOrderNo) = p_strOrderNo Then

                    ' Only "在住房", "钟点房" and "预订房" tiles of the order are flagged; a tile of the
                    ' same order in any other state is forced to False and redrawn.
                    If l_suit.m_strRoomState = "在住房" Or l_suit.m_strRoomState = "钟点房" Or l_suit.m_strRoomState = "预订房" Then
                        l_suit.m_blnIsOrderSelFlag = True

                        l_suit.RefreshSuit()
                    Else

                        l_suit.m_blnIsOrderSelFlag = False
                        l_suit.RefreshSuit()
                    End If


                ElseIf l_suit.m_blnIsOrderSelFlag = True Then
                    ' A tile of another order is touched only if it is still flagged from a
                    ' previous order, so unaffected tiles are not redrawn on each call.
                    l_suit.m_blnIsOrderSelFlag = False
                    l_suit.RefreshSuit()

                End If

            Next

        End If

        Exit Sub
err_:
        Err.Clear()

    End Sub

    '======================================================================================================
    '
    'Function              : GetAllLinkRoomNos()        获取同一订单号下所有状态是在住房和钟点房的房号
    'Purpose               :        用于显示在区域客房当前订单号的相关房号；
    '                               如/301/03/04/ 前面用/相连（相同订单号）
    'input                 :               p_strOrderNo
    '
    'Returns               :             返回一合成的房号
    '
    'Operation             :               用于返回同一个订单下的房号
    '
    '
    'Others                :               
    'DateTime              : 2000-9-18 11:20
    '======================================================================================================
    Private Function GetAllLinkRoomNos(ByVal p_strOrderNo As String) As String
        ' Joins with "/" the room numbers of drawn tiles on the given order whose state is "在住房"
        ' or "钟点房", in ViewPanel order; with fewer than two such rooms, no drawn tiles or an
        ' error, the result is the empty string.
        On Error GoTo err_

        Dim intRow As Integer
        Dim l_suit As RoomSuit
        Dim lg_strRoomNos As String
        Dim lg_intCount As Integer

        lg_strRoomNos = ""

        lg_intCount = 0
        GetAllLinkRoomNos = ""

        If m_intNowRoomCount > 0 Then

            p_strOrderNo = Trim(p_strOrderNo)
            For intRow = 0 To m_intNowRoomCount - 1
                l_suit = ViewPanel.Controls(intRow)
                If Trim(l_suit.m_strOrderNo) = p_strOrderNo Then

                    ' "预订房" tiles are not counted here, unlike in DisplayAllRoomFlag.
                    If l_suit.m_strRoomState = "在住房" Or l_suit.m_strRoomState = "钟点房" Then

                        ' Each room is prefixed with "/", building for example "/301/302" from two
                        ' rooms.
                        lg_strRoomNos = lg_strRoomNos & "/" & l_suit.m_strRoomNo
                        lg_intCount = lg_intCount + 1
                    End If

                End If

            Next
        End If

        ' A single room yields the empty string; with two rooms Mid(..., 2) drops the leading
        ' slash, turning "/301/302" into "301/302".
        If lg_intCount > 1 Then
            If lg_strRoomNos.Length > 0 Then lg_strRoomNos = Mid(lg_strRoomNos, 2)
            GetAllLinkRoomNos = lg_strRoomNos
            Exit Function
        End If

        Exit Function
err_:
        Err.Clear()

    End Function

    '======================================================================================================
    '
    'Function              : RefreshRoomTempPic()
    'Purpose               :          用于画出界面的说明
    '
    'Returns               :              
    '
    'Operation             :
    '
    'Others                :               
    'DateTime              : 2000-7-23 20:33
    '======================================================================================================
    Private Sub RefreshRoomTempPic()
        ' Paints the legend strip into a new bitmap the size of RoomStateTemp and swaps it in as
        ' the background: colour swatches on the first row, state icons on the second, marker
        ' icons right of the first divider and shortcut text right of the second.
        On Error GoTo err_

        Dim lg_bmpTemp As Bitmap

        Dim g As Graphics

        Dim l_Font As Font
        Dim lg_SolidBrush As SolidBrush
        Dim lg_Pen As Pen

        lg_SolidBrush = New SolidBrush(Color.Black)
        lg_Pen = New Pen(Color.DarkSlateGray)
        ' Font, brush and pen are created on every call and disposed at the end of the normal
        ' path.
        l_Font = New Font("宋体", 9)

        Dim X As Single
        Dim Y As Single

        ' The bitmap takes RoomStateTemp's size, but the dividers and shortcut text sit at fixed x
        ' positions reaching past 895, so a narrower control cuts off the right-hand part.
        lg_bmpTemp = New Bitmap(RoomStateTemp.Width, RoomStateTemp.Height)
        g = Graphics.FromImage(lg_bmpTemp)

        ' The background resource is scaled to the full bitmap, so it stretches with
        ' RoomStateTemp.
        g.DrawImage(My.Resources.Resource1.I背景图, 0, 0, RoomStateTemp.Width, RoomStateTemp.Height)

        lg_Pen.Width = 1

        lg_Pen.DashStyle = Drawing2D.DashStyle.Solid

        ' Light top and left edges with dark bottom and right edges give the strip a raised bevel.
        lg_Pen.Color = Color.LightGray
        g.DrawLine(lg_Pen, 1, 1, RoomStateTemp.Width - 2, 1)
        g.DrawLine(lg_Pen, 1, RoomStateTemp.Height - 2, 1, 1)

        lg_Pen.Color = Color.DarkGray
        g.DrawLine(lg_Pen, RoomStateTemp.Width - 1, RoomStateTemp.Height - 1, 0, RoomStateTemp.Height - 1)
        g.DrawLine(lg_Pen, RoomStateTemp.Width - 1, 0, RoomStateTemp.Width - 1, RoomStateTemp.Height - 1)

        ' First row: each swatch is 20 wide and Y + 10 = 15 high with its label 25 pixels to the
        ' right; X runs 10, 70, 140, 210, 280, 350, 420, 490 because only the first step is 60.
        X = 10
        Y = 5

        ' Swatch colours come from main_ObjPart.GetStateColor keyed by the same state strings the
        ' tiles hold, so the legend follows whatever colours it returns.
        lg_SolidBrush.Color = main_ObjPart.GetStateColor("空房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        ' The outline uses the pen, which is still DarkGray from the bevel above.
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)
        ' The brush is reused for text, so its colour switches to DimGray after every fill and
        ' back to a state colour before the next one.
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("空房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        X = X + 60

        lg_SolidBrush.Color = main_ObjPart.GetStateColor("预订房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("预订房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        X = X + 70

        lg_SolidBrush.Color = main_ObjPart.GetStateColor("在住房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("在住房", l_Font, lg_SolidBrush, X + 25, Y + 2)


        X = X + 70

        lg_SolidBrush.Color = main_ObjPart.GetStateColor("钟点房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("钟点房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        X = X + 70
        lg_SolidBrush.Color = main_ObjPart.GetStateColor("退客房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("退客房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        X = X + 70
        lg_SolidBrush.Color = main_ObjPart.GetStateColor("维修房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("维修房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        X = X + 70
        lg_SolidBrush.Color = main_ObjPart.GetStateColor("免费房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("免费房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        X = X + 70
        lg_SolidBrush.Color = main_ObjPart.GetStateColor("锁房")
        g.FillRectangle(lg_SolidBrush, X, Y, 20, Y + 10)
        g.DrawRectangle(lg_Pen, X, Y, 20, Y + 10)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("锁房", l_Font, lg_SolidBrush, X + 25, Y + 2)

        ' Second row at Y = 28 shows icons on the same X steps: 10, 70, 140, 210, 280, 350, then a
        ' swatch at 420 and an icon at 490.
        X = 10
        Y = 28

        g.DrawImage(My.Resources.Resource1.I预订房, X, Y, 20, 22)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("预订", l_Font, lg_SolidBrush, X + 25, Y + 6)

        X = X + 60

        g.DrawImage(My.Resources.Resource1.I在住房, X, Y, 22, 22)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("在住", l_Font, lg_SolidBrush, X + 25, Y + 6)

        X = X + 70

        g.DrawImage(My.Resources.Resource1.I在住房B, X, Y, 22, 22)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("同住", l_Font, lg_SolidBrush, X + 25, Y + 6)

        X = X + 70

        g.DrawImage(My.Resources.Resource1.I钟点房, X, Y, 22, 22)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("钟点房", l_Font, lg_SolidBrush, X + 25, Y + 6)

        X = X + 70
        g.DrawImage(My.Resources.Resource1.I维修房, X, Y, 21, 22)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("维修房", l_Font, lg_SolidBrush, X + 25, Y + 6)

        X = X + 70
        g.DrawImage(My.Resources.Resource1.I锁房, X, Y, 20, 22)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("锁房", l_Font, lg_SolidBrush, X + 25, Y + 6)

        '---------
        X = X + 70
        ' This swatch has a fixed size of 20 by 15 and sits 3 pixels lower to line up with the
        ' icons of this row.
        lg_SolidBrush.Color = main_ObjPart.GetStateColor("长包房")
        g.FillRectangle(lg_SolidBrush, X, Y + 3, 20, 15)
        g.DrawRectangle(lg_Pen, X, Y + 3, 20, 15)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("长包房", l_Font, lg_SolidBrush, X + 25, Y + 5)

        X = X + 70

        ' This icon is only 12 pixels wide, so its label starts 15 rather than 25 pixels to the
        ' right.
        g.DrawImage(My.Resources.Resource1.I凌晨房, X, Y + 5, 12, 12)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("凌晨房", l_Font, lg_SolidBrush, X + 15, Y + 5)

        ' Each divider is two lines, dark then light, at fixed pixel positions, so it does not
        ' move if the spacing of the entries changes.
        lg_Pen.Color = Color.DarkGray
        g.DrawLine(lg_Pen, 550, 4, 550, RoomStateTemp.Height - 6)
        lg_Pen.Color = Color.MistyRose
        g.DrawLine(lg_Pen, 551, 4, 551, RoomStateTemp.Height - 6)

        ' The marker section starts at X = 490 + 70 = 560 with Y reset to 5; each column stacks
        ' one marker near the top and one 26 pixels lower, and columns step 65: 560, 625, 690,
        ' 755.
        X = X + 70
        Y = 5
        ' These markers are drawn at their resource image size rather than at a fixed size.
        g.DrawImage(My.Resources.Resource1.I长包房, X, Y + 4, My.Resources.Resource1.I长包房.Width, My.Resources.Resource1.I长包房.Height)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("长包房", l_Font, lg_SolidBrush, X + 15, Y + 2)

        g.DrawImage(My.Resources.Resource1.I催款标识, X, Y + 26, 12, 12)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("催款符", l_Font, lg_SolidBrush, X + 15, Y + 26)


        X = X + 65

        g.DrawImage(My.Resources.Resource1.I当日预到, X, Y + 4, My.Resources.Resource1.I当日预到.Width, My.Resources.Resource1.I当日预到.Height)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("当日到", l_Font, lg_SolidBrush, X + 13, Y + 2)

        g.DrawImage(My.Resources.Resource1.I当日预离, X, Y + 26, My.Resources.Resource1.I当日预离.Width, My.Resources.Resource1.I当日预离.Height)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("当日离", l_Font, lg_SolidBrush, X + 13, Y + 26)

        X = X + 65
        g.DrawImage(My.Resources.Resource1.I留言, X, Y + 3, My.Resources.Resource1.I留言.Width, My.Resources.Resource1.I留言.Height)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("有留言", l_Font, lg_SolidBrush, X + 16, Y + 2)

        g.DrawImage(My.Resources.Resource1.I勿扰, X - 1, Y + 25, My.Resources.Resource1.I勿扰.Width, My.Resources.Resource1.I勿扰.Height)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("勿打扰", l_Font, lg_SolidBrush, X + 16, Y + 26)

        X = X + 65

        g.DrawImage(My.Resources.Resource1.I加床, X, Y + 2, 14, 14)
        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("已加床", l_Font, lg_SolidBrush, X + 16, Y + 2)

        g.DrawImage(My.Resources.Resource1.I续住房, X - 1, Y + 25, My.Resources.Resource1.I勿扰.Width, My.Resources.Resource1.I勿扰.Height)

        lg_SolidBrush.Color = Color.DimGray
        g.DrawString("续住房", l_Font, lg_SolidBrush, X + 16, Y + 26)


        lg_Pen.Color = Color.DarkGray
        ' The second divider at 815 and 816 separates the shortcut hints, which start at X = 820.
        g.DrawLine(lg_Pen, 815, 4, 815, RoomStateTemp.Height - 6)
        lg_Pen.Color = Color.MistyRose
        g.DrawLine(lg_Pen, 816, 4, 816, RoomStateTemp.Height - 6)

        ''---------------------------------------
        X = 820
        Y = 5
        ' The hints are drawn with the brush still DimGray from the last legend label.
        g.DrawString("+房号|开单", l_Font, lg_SolidBrush, X, Y + 6)

        g.DrawString("-房号|账务", l_Font, lg_SolidBrush, X, Y + 28)

        ' A second column of hints sits at a fixed X = 895.
        X = 895
        g.DrawString("+0 读房卡", l_Font, lg_SolidBrush, X, Y + 6)
        g.DrawString("+1 批量清扫", l_Font, lg_SolidBrush, X, Y + 28)

        ''========================================================

        RoomStateTemp.BackgroundImage.Dispose()
        ' The old background was disposed just before, which needs RoomStateTemp to already have
        ' one; with none that Dispose call fails, err_ takes over and this bitmap is never
        ' assigned.
        RoomStateTemp.BackgroundImage = lg_bmpTemp

        ' Only the bitmap outlives the call; the drawing objects are released here.
        g.Dispose()
        lg_SolidBrush.Dispose()
        lg_Pen.Dispose()
        l_Font.Dispose()

        lg_SolidBrush = Nothing
        lg_Pen = Nothing
        l_Font = Nothing

        Exit Sub
err_:
        Err.Clear()
    End Sub

    ''属于一个团队的房间；也是成同样一组显示在一起
    Private Function GroupRoomGetID(ByVal p_strRoomNo As String) As Integer
        ' Returns the group number that RefreshGroupRoomList recorded for a room; numbers there
        ' start at 1, so 0 means grouping display is off, the list is empty, the room is absent or
        ' an error occurred.
        On Error GoTo err_

        Dim intCount As Integer
        Dim intIndex As Integer

        GroupRoomGetID = 0
        ' The flag is checked at lookup time as well as when the list is built, so clearing it
        ' makes every lookup return 0 at once.
        If main_ObjPart.m_blnShowTogetherFlag = True Then
            If m_lvwRoomList.Items.Count > 0 Then

                intCount = m_lvwRoomList.Items.Count
                For intIndex = 0 To intCount - 1
                    ' Item text is trimmed but p_strRoomNo is not, so the caller must pass a
                    ' trimmed room number; the first matching item wins.
                    If Trim(m_lvwRoomList.Items.Item(intIndex).Text) = p_strRoomNo Then
                        ' The group number travels as the item's ImageKey string and is converted
                        ' back through main_ObjPart.StringToInt.
                        GroupRoomGetID = main_ObjPart.StringToInt(m_lvwRoomList.Items.Item(intIndex).ImageKey)
                        Exit For
                    End If
                Next
            End If
        End If

        Exit Function
err_:
        Err.Clear()
    End Function

    ''' <summary>
    ''' Rebuilds m_lvwRoomList from the first table of p_rds. Each item holds a room number as its
    ''' text and its group number as the ImageKey. A room whose booking has only one qualifying row
    ''' is never added.
    ''' </summary>
    Private Sub RefreshGroupRoomList(ByVal p_rds As DataSet)
        On Error GoTo err_

        Dim lg_strOrderNo As String
        Dim lg_strRoomNo As String
        Dim lg_ordertemp As String
        Dim lg_ordertempLast As String
        Dim lg_roomtemp As String
        Dim lg_strRoomNoLast As String

        Dim i As Integer
        Dim intGroupID As Integer
        Dim intCount As Integer

        ' The list is emptied on every call, so with grouping off or an empty dataset it stays
        ' empty and GroupRoomGetID returns 0 for every room.
        m_lvwRoomList.Clear()

        If main_ObjPart.m_blnShowTogetherFlag = True Then
            If Not p_rds Is Nothing Then
                If p_rds.Tables.Count > 0 Then
                    If p_rds.Tables(0).Rows.Count > 0 Then

                        lg_strRoomNoLast = ""
                        lg_strOrderNo = ""
                        lg_ordertemp = ""
                        lg_ordertempLast = ""
                        lg_roomtemp = ""
                        lg_strRoomNo = ""

                        intGroupID = 0
                        intCount = p_rds.Tables(0).Rows.Count
                        For i = 0 To intCount - 1

                            ' Only rows whose Room_BillState is 1 or 2 take part; other rows leave
                            ' the tracking variables untouched, so they do not break a run of rows
                            ' with the same order.
                            If p_rds.Tables(0).Rows(i).Item("Room_BillState") = 2 _
                            Or p_rds.Tables(0).Rows(i).Item("Room_BillState") = 1 Then

                                ' A DBNull in Room_No or Order_No makes Trim fail, err_ ends the
                                ' build, and the items added so far remain in the list.
                                lg_strRoomNo = Trim(p_rds.Tables(0).Rows(i).Item("Room_No"))
                                lg_strOrderNo = Trim(p_rds.Tables(0).Rows(i).Item("Order_No"))

                                ' Grouping relies on rows of one order being adjacent: a row
                                ' continues a group only when its order equals the previous
                                ' qualifying row's order, so an order that reappears later starts
                                ' a new group.
                                If lg_ordertemp = lg_strOrderNo Then

                                    ' A new group starts on the second row of a run, when the
                                    ' order before the previous row differs. Trace with (A,301),
                                    ' (A,302), (B,303), (C,304), (C,305): 301 and 302 get group 1,
                                    ' 303 gets none, 304 and 305 get group 2.
                                    If lg_ordertempLast <> lg_ordertemp Then intGroupID = intGroupID + 1
                                    ' The first room of a run is added late, when the run's second
                                    ' row arrives; lg_strRoomNoLast keeps it from being added
                                    ' again on the third and later rows.
                                    If lg_strRoomNoLast <> lg_roomtemp Then m_lvwRoomList.Items.Add(lg_roomtemp, Trim(intGroupID.ToString))

                                    m_lvwRoomList.Items.Add(lg_strRoomNo, Trim(intGroupID.ToString))
                                    lg_strRoomNoLast = lg_strRoomNo
                                Else
                                    ' Clearing lg_strRoomNoLast at a change of order lets the
                                    ' first room of the next run be added.
                                    lg_strRoomNoLast = ""
                                End If


                                ' Shifts the window: the previous order moves to lg_ordertempLast
                                ' and the current row becomes the previous one for the next pass.
                                lg_ordertempLast = lg_ordertemp
                                lg_roomtemp = lg_strRoomNo
                                lg_ordertemp = lg_strOrderNo

                            End If
                        Next


                    End If
                End If
            End If
        End If

        Exit Sub
err_:
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Each of these delegates takes the tile typed as RoomSuit rather than Object.
    ''' </summary>
    Public Delegate Sub MyDoubleClickEventHandler(ByVal sender As RoomSuit, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Only a key code is carried, and the handler above passes e.KeyCode, which holds no modifier
    ''' flags, so a listener cannot see whether Shift, Ctrl or Alt was held.
    ''' </summary>
    Public Delegate Sub MyKeyDownEventHandler(ByVal sender As RoomSuit, ByVal keyCode As Keys)
    ''' <summary>
    ''' The X and Y parameters carry mouse coordinates; the MouseUp handler above passes e.X and e.Y
    ''' from the tile's own event, which are relative to that tile.
    ''' </summary>
    Public Delegate Sub MyMouseDownEventHandler(ByVal sender As RoomSuit, ByVal p_X As Integer, ByVal p_Y As Integer)
    Public Delegate Sub MyMouseUpEventHandler(ByVal sender As RoomSuit, ByVal p_X As Integer, ByVal p_Y As Integer)

End Class
