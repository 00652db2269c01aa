' Holds the room-status view's display settings: visibility flags, suite sizes and spacing, and a
' background/text color pair for each of nine room states. SetRoomViewStateColor must run first.
' It resets every pair to Linen on Black, then overwrites pairs from the rows of the first table
' of a DataSet, matching rows by State_Name. GetStateColor and GetStateTextColor then look up a
' pair by the trimmed state text. Every routine traps its own errors with On Error and returns a
' fallback value instead of throwing.
Option Explicit On 

Public Class SysConfigPart

#Region "UserConfig部分"
    ''' <summary>
    ''' These flags and sizes are plain public fields with no validation; until a caller assigns
    ''' them, Booleans are False and Integers are 0.
    ''' </summary>
    Public m_blnShowRoomType As Boolean
    Public m_blnShowRoomName As Boolean
    Public m_blnShowRoomState As Boolean
    Public m_blnShowCustomName As Boolean
    Public m_blnShowCustomType As Boolean
    Public m_intRoomSuitWidth As Integer
    Public m_intRoomSuitHeight As Integer
    Public m_intRoomSuitColSpace As Integer
    Public m_intRoomSuitRowSpace As Integer
    Public m_blnRoomVieShowTogether As Boolean

    ' 計算結帳預付金
    Public m_blnPayForHaveCredit As Boolean
    Public m_blnShowTogetherFlag As Boolean
    Public m_fltOrderLowPayForLine As Double

    Public m_blnShowRoomStateTemp As Boolean

    ' 房態圖自動開房配置
    Public m_blnRoomViewAutoSited As Boolean

    Public m_blnShowRoomPrice As Boolean
    Public m_blnShowBookLeaveDays As Boolean
    Public m_blnShowRoomInform As Boolean
    Public m_blnShowOrderLeaveVal As Boolean
    Public m_blnFreeRoomTextColor As Boolean

    Public m_blnShowRoomManCount As Boolean

    ''' <summary>
    ''' Each array has two elements (0 and 1). SetRoomViewStateColor fills index 0 from State_Color
    ''' and index 1 from TextColor; GetStateColor reads index 0 and GetStateTextColor reads index 1.
    ''' Before SetRoomViewStateColor runs, both elements hold Color.Empty.
    ''' </summary>
    Public m_colorRoomFree(1) As System.Drawing.Color
    Public m_colorRoomBook(1) As System.Drawing.Color
    Public m_colorRoomSited(1) As System.Drawing.Color
    Public m_colorRoomDirty(1) As System.Drawing.Color
    Public m_colorRoomRepare(1) As System.Drawing.Color
    Public m_colorRoomSelf(1) As System.Drawing.Color
    Public m_colorRoomTime(1) As System.Drawing.Color
    Public m_colorRoomLock(1) As System.Drawing.Color
    Public m_colorRoomLong(1) As System.Drawing.Color

    Public m_intFontSizeID As Integer = 0

    Public Function GetStateColor(ByVal p_strState As String) As System.Drawing.Color
        On Error GoTo errProc

        ' Assigning the fallback before the Select means a state name that matches no case,
        ' including an empty one, returns Linen, and so does the error path.
        Dim colorClr As System.Drawing.Color = System.Drawing.Color.Linen
        GetStateColor = colorClr

        ' Surrounding spaces are removed, so "  空房 " selects the same entry as "空房"; any other
        ' text keeps the Linen fallback.
        Select Case Trim(p_strState)
            Case "空房"
                colorClr = Me.m_colorRoomFree(0)
            Case "预订房"
                colorClr = Me.m_colorRoomBook(0)
            Case "在住房"
                colorClr = Me.m_colorRoomSited(0)
            Case "退客房"
                colorClr = Me.m_colorRoomDirty(0)
            Case "维修房"
                colorClr = Me.m_colorRoomRepare(0)
            Case "免费房"
                colorClr = Me.m_colorRoomSelf(0)
            Case "钟点房"
                colorClr = Me.m_colorRoomTime(0)
            Case "锁房"
                colorClr = Me.m_colorRoomLock(0)
            Case "长包房"
                colorClr = Me.m_colorRoomLong(0)
        End Select
        GetStateColor = colorClr
        Exit Function
errProc:
        Err.Clear()
    End Function


    Public Function GetStateTextColor(ByVal p_strState As String) As System.Drawing.Color
        On Error GoTo errProc

        ' This mirrors GetStateColor but reads index 1 of each pair, and its fallback for
        ' unmatched text or an error is Black instead of Linen.
        Dim colorClr As System.Drawing.Color = System.Drawing.Color.Black
        GetStateTextColor = colorClr

        Select Case Trim(p_strState)
            Case "空房"
                colorClr = Me.m_colorRoomFree(1)
            Case "预订房"
                colorClr = Me.m_colorRoomBook(1)
            Case "在住房"
                colorClr = Me.m_colorRoomSited(1)
            Case "退客房"
                colorClr = Me.m_colorRoomDirty(1)
            Case "维修房"
                colorClr = Me.m_colorRoomRepare(1)
            Case "免费房"
                colorClr = Me.m_colorRoomSelf(1)
            Case "钟点房"
                colorClr = Me.m_colorRoomTime(1)
            Case "锁房"
                colorClr = Me.m_colorRoomLock(1)
            Case "长包房"
                colorClr = Me.m_colorRoomLong(1)
        End Select
        GetStateTextColor = colorClr
        Exit Function
errProc:
        Err.Clear()
    End Function

    ''' <summary>
    ''' Returns True once every row has been applied. It returns False for a Nothing DataSet and
    ''' when an error is trapped; in both cases the colors already assigned stay in place.
    ''' </summary>
    Public Function SetRoomViewStateColor(ByVal p_mds As DataSet) As Boolean
        On Error GoTo errProc
        Dim colorA, colorB As System.Drawing.Color
        Dim intRowCount, intRowIndex As Integer

        Dim strStateName As String
        Dim strColor As String
        Dim strColor2 As String

        SetRoomViewStateColor = False

        ' The reset comes before the Nothing check. Because of that, states absent from the data,
        ' and every state when no DataSet is given, get Linen on Black rather than colors left
        ' over from an earlier call.
        Me.m_colorRoomFree(0) = System.Drawing.Color.Linen
        Me.m_colorRoomBook(0) = System.Drawing.Color.Linen
        Me.m_colorRoomSited(0) = System.Drawing.Color.Linen
        Me.m_colorRoomDirty(0) = System.Drawing.Color.Linen
        Me.m_colorRoomRepare(0) = System.Drawing.Color.Linen
        Me.m_colorRoomSelf(0) = System.Drawing.Color.Linen
        Me.m_colorRoomTime(0) = System.Drawing.Color.Linen
        Me.m_colorRoomLock(0) = System.Drawing.Color.Linen
        Me.m_colorRoomLong(0) = System.Drawing.Color.Linen

        Me.m_colorRoomFree(1) = System.Drawing.Color.Black
        Me.m_colorRoomBook(1) = System.Drawing.Color.Black
        Me.m_colorRoomSited(1) = System.Drawing.Color.Black
        Me.m_colorRoomDirty(1) = System.Drawing.Color.Black
        Me.m_colorRoomRepare(1) = System.Drawing.Color.Black
        Me.m_colorRoomSelf(1) = System.Drawing.Color.Black
        Me.m_colorRoomTime(1) = System.Drawing.Color.Black
        Me.m_colorRoomLock(1) = System.Drawing.Color.Black
        Me.m_colorRoomLong(1) = System.Drawing.Color.Black

        If p_mds Is Nothing Then
            Exit Function
        End If

        ' Only Tables(0) is read. A DataSet with no tables, or a first table with no rows, returns
        ' True and leaves the defaults.
        If p_mds.Tables.Count > 0 Then
            intRowCount = p_mds.Tables(0).Rows.Count

            If intRowCount > 0 Then
                For intRowIndex = 0 To intRowCount - 1
                    ' DBNull becomes an empty string, so the length test below skips such rows
                    ' instead of failing on the conversion.
                    If Not IsDBNull(p_mds.Tables(0).Rows(intRowIndex).Item("State_Name")) Then
                        strStateName = Trim(p_mds.Tables(0).Rows(intRowIndex).Item("State_Name"))
                    Else
                        strStateName = ""
                    End If
                    If Not IsDBNull(p_mds.Tables(0).Rows(intRowIndex).Item("State_Color")) Then
                        strColor = p_mds.Tables(0).Rows(intRowIndex).Item("State_Color")
                    Else
                        strColor = ""
                    End If
                    ' A missing TextColor column or a DBNull value gives an empty string here
                    ' rather than an error, which lets the row still set its background color.
                    strColor2 = Me.GetTextColor(p_mds, intRowIndex)

                    ' A row needs both a state name and a background color to be applied; when
                    ' only the text color is absent, Black is used.
                    If strStateName.Length > 0 And strColor.Length > 0 Then
                        colorA = StringToColor(strColor)
                        If strColor2 = "" Then
                            colorB = System.Drawing.Color.Black
                        Else
                            colorB = StringToColor(strColor2)
                        End If

                        ' Rows are applied in order, so when two rows name the same state, the
                        ' later row wins. Names outside the nine states are ignored.
                        Select Case strStateName
                            Case "空房"
                                Me.m_colorRoomFree(0) = colorA
                                Me.m_colorRoomFree(1) = colorB
                            Case "预订房"
                                Me.m_colorRoomBook(0) = colorA
                                Me.m_colorRoomBook(1) = colorB
                            Case "在住房"
                                Me.m_colorRoomSited(0) = colorA
                                Me.m_colorRoomSited(1) = colorB
                            Case "退客房"
                                Me.m_colorRoomDirty(0) = colorA
                                Me.m_colorRoomDirty(1) = colorB
                            Case "维修房"
                                Me.m_colorRoomRepare(0) = colorA
                                Me.m_colorRoomRepare(1) = colorB
                            Case "免费房"
                                Me.m_colorRoomSelf(0) = colorA
                                Me.m_colorRoomSelf(1) = colorB
                            Case "钟点房"
                                Me.m_colorRoomTime(0) = colorA
                                Me.m_colorRoomTime(1) = colorB
                            Case "锁房"
                                Me.m_colorRoomLock(0) = colorA
                                Me.m_colorRoomLock(1) = colorB
                            Case "长包房"
                                Me.m_colorRoomLong(0) = colorA
                                Me.m_colorRoomLong(1) = colorB
                        End Select
                    End If
                Next
            End If
        End If
        SetRoomViewStateColor = True
        Exit Function
errProc:
        ' This path is reached, for example, when the first table lacks a State_Name or
        ' State_Color column, because DataRow.Item throws for an unknown column name.
        Err.Clear()
        SetRoomViewStateColor = False

    End Function

    ''' <summary>
    ''' Returns the row's TextColor value, converted implicitly from Object to String, or an empty
    ''' string when the value is DBNull or the lookup throws.
    ''' </summary>
    Private Function GetTextColor(ByVal p_mds As DataSet, ByVal p_intIndex As Integer) As String
        On Error GoTo errProc
        GetTextColor = ""
        If Not IsDBNull(p_mds.Tables(0).Rows(p_intIndex).Item("TextColor")) Then
            Return p_mds.Tables(0).Rows(p_intIndex).Item("TextColor")
        End If

        Exit Function
errProc:
        Err.Clear()
        GetTextColor = ""
    End Function

    ''' <summary>
    ''' Parses the text as a packed 32-bit ARGB integer. For example, "-16777216" is &amp;HFF000000,
    ''' which gives opaque black (alpha 255, red, green and blue 0).
    ''' </summary>
    Private Function StringToColor(ByVal p_strColor As String) As System.Drawing.Color
        On Error GoTo errProc

        Dim colorClr As System.Drawing.Color = System.Drawing.Color.Linen
        StringToColor = colorClr
        ' CInt rounds a decimal string. Text that is not numeric or lies outside the Integer range
        ' jumps to errProc and returns Linen.
        Return System.Drawing.Color.FromArgb(CInt(p_strColor))
        Exit Function
errProc:
        Err.Clear()
        StringToColor = colorClr
    End Function

    ''' <summary>
    ''' Convert.ToInt32 returns 0 for a Nothing string. Non-numeric text or a value that overflows
    ''' Int32 raises an error, which is trapped here, so the result is also 0.
    ''' </summary>
    Public Function StringToInt(ByVal p_strTemp As String) As Integer
        On Error GoTo errProc
        StringToInt = 0
        Return Convert.ToInt32(p_strTemp)
        Exit Function
errProc:
        Err.Clear()
        StringToInt = 0
    End Function

#End Region

End Class

''' <summary>
''' The explicit values 0 and 1 keep each member's number fixed even if the members are reordered.
''' </summary>
Public Enum ConfigFileType
    WebConfig = 0
    AppConfig = 1
End Enum
