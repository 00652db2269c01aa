Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoomView))
        Me.ViewPanel = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RoomStateTemp = New System.Windows.Forms.Panel
        Me.ToolPanel = New System.Windows.Forms.Panel
        Me.LabelS16 = New System.Windows.Forms.Label
        Me.LabelS15 = New System.Windows.Forms.Label
        Me.LabelX4 = New System.Windows.Forms.Label
        Me.LabelX3 = New System.Windows.Forms.Label
        Me.LabelX1 = New System.Windows.Forms.Label
        Me.LabelX2 = New System.Windows.Forms.Label
        Me.LabelS14 = New System.Windows.Forms.Label
        Me.LabelS13 = New System.Windows.Forms.Label
        Me.LabelS11 = New System.Windows.Forms.Label
        Me.LabelS2 = New System.Windows.Forms.Label
        Me.LabelS3 = New System.Windows.Forms.Label
        Me.LabelS5 = New System.Windows.Forms.Label
        Me.LabelS12 = New System.Windows.Forms.Label
        Me.LabelS9 = New System.Windows.Forms.Label
        Me.LabelS7 = New System.Windows.Forms.Label
        Me.LabelS6 = New System.Windows.Forms.Label
        Me.LabelS10 = New System.Windows.Forms.Label
        Me.LabelS8 = New System.Windows.Forms.Label
        Me.LabelS4 = New System.Windows.Forms.Label
        Me.LabelS1 = New System.Windows.Forms.Label
        Me.LabelX0 = New System.Windows.Forms.Label
        Me.RoomSuit151 = New TRoomView.RoomSuit
        Me.RoomSuit152 = New TRoomView.RoomSuit
        Me.RoomSuit153 = New TRoomView.RoomSuit
        Me.RoomSuit154 = New TRoomView.RoomSuit
        Me.RoomSuit155 = New TRoomView.RoomSuit
        Me.RoomSuit156 = New TRoomView.RoomSuit
        Me.RoomSuit157 = New TRoomView.RoomSuit
        Me.RoomSuit158 = New TRoomView.RoomSuit
        Me.RoomSuit159 = New TRoomView.RoomSuit
        Me.RoomSuit160 = New TRoomView.RoomSuit
        Me.RoomSuit161 = New TRoomView.RoomSuit
        Me.RoomSuit162 = New TRoomView.RoomSuit
        Me.RoomSuit163 = New TRoomView.RoomSuit
        Me.RoomSuit164 = New TRoomView.RoomSuit
        Me.RoomSuit165 = New TRoomView.RoomSuit
        Me.RoomSuit166 = New TRoomView.RoomSuit
        Me.RoomSuit167 = New TRoomView.RoomSuit
        Me.RoomSuit168 = New TRoomView.RoomSuit
        Me.RoomSuit169 = New TRoomView.RoomSuit
        Me.RoomSuit170 = New TRoomView.RoomSuit
        Me.RoomSuit171 = New TRoomView.RoomSuit
        Me.RoomSuit172 = New TRoomView.RoomSuit
        Me.RoomSuit173 = New TRoomView.RoomSuit
        Me.RoomSuit174 = New TRoomView.RoomSuit
        Me.RoomSuit175 = New TRoomView.RoomSuit
        Me.RoomSuit176 = New TRoomView.RoomSuit
        Me.RoomSuit177 = New TRoomView.RoomSuit
        Me.RoomSuit178 = New TRoomView.RoomSuit
        Me.RoomSuit179 = New TRoomView.RoomSuit
        Me.RoomSuit180 = New TRoomView.RoomSuit
        Me.RoomSuit181 = New TRoomView.RoomSuit
        Me.RoomSuit182 = New TRoomView.RoomSuit
        Me.RoomSuit183 = New TRoomView.RoomSuit
        Me.RoomSuit184 = New TRoomView.RoomSuit
        Me.RoomSuit185 = New TRoomView.RoomSuit
        Me.RoomSuit186 = New TRoomView.RoomSuit
        Me.RoomSuit187 = New TRoomView.RoomSuit
        Me.RoomSuit188 = New TRoomView.RoomSuit
        Me.RoomSuit189 = New TRoomView.RoomSuit
        Me.RoomSuit190 = New TRoomView.RoomSuit
        Me.RoomSuit191 = New TRoomView.RoomSuit
        Me.RoomSuit192 = New TRoomView.RoomSuit
        Me.RoomSuit193 = New TRoomView.RoomSuit
        Me.RoomSuit194 = New TRoomView.RoomSuit
        Me.RoomSuit195 = New TRoomView.RoomSuit
        Me.RoomSuit196 = New TRoomView.RoomSuit
        Me.RoomSuit197 = New TRoomView.RoomSuit
        Me.RoomSuit198 = New TRoomView.RoomSuit
        Me.RoomSuit199 = New TRoomView.RoomSuit
        Me.RoomSuit200 = New TRoomView.RoomSuit
        Me.RoomSuit1 = New TRoomView.RoomSuit
        Me.RoomSuit2 = New TRoomView.RoomSuit
        Me.RoomSuit3 = New TRoomView.RoomSuit
        Me.RoomSuit4 = New TRoomView.RoomSuit
        Me.RoomSuit5 = New TRoomView.RoomSuit
        Me.RoomSuit6 = New TRoomView.RoomSuit
        Me.RoomSuit7 = New TRoomView.RoomSuit
        Me.RoomSuit8 = New TRoomView.RoomSuit
        Me.RoomSuit9 = New TRoomView.RoomSuit
        Me.RoomSuit10 = New TRoomView.RoomSuit
        Me.RoomSuit11 = New TRoomView.RoomSuit
        Me.RoomSuit12 = New TRoomView.RoomSuit
        Me.RoomSuit13 = New TRoomView.RoomSuit
        Me.RoomSuit14 = New TRoomView.RoomSuit
        Me.RoomSuit15 = New TRoomView.RoomSuit
        Me.RoomSuit16 = New TRoomView.RoomSuit
        Me.RoomSuit17 = New TRoomView.RoomSuit
        Me.RoomSuit18 = New TRoomView.RoomSuit
        Me.RoomSuit19 = New TRoomView.RoomSuit
        Me.RoomSuit20 = New TRoomView.RoomSuit
        Me.RoomSuit21 = New TRoomView.RoomSuit
        Me.RoomSuit22 = New TRoomView.RoomSuit
        Me.RoomSuit23 = New TRoomView.RoomSuit
        Me.RoomSuit24 = New TRoomView.RoomSuit
        Me.RoomSuit25 = New TRoomView.RoomSuit
        Me.RoomSuit26 = New TRoomView.RoomSuit
        Me.RoomSuit27 = New TRoomView.RoomSuit
        Me.RoomSuit28 = New TRoomView.RoomSuit
        Me.RoomSuit29 = New TRoomView.RoomSuit
        Me.RoomSuit30 = New TRoomView.RoomSuit
        Me.RoomSuit31 = New TRoomView.RoomSuit
        Me.RoomSuit32 = New TRoomView.RoomSuit
        Me.RoomSuit33 = New TRoomView.RoomSuit
        Me.RoomSuit34 = New TRoomView.RoomSuit
        Me.RoomSuit35 = New TRoomView.RoomSuit
        Me.RoomSuit36 = New TRoomView.RoomSuit
        Me.RoomSuit37 = New TRoomView.RoomSuit
        Me.RoomSuit38 = New TRoomView.RoomSuit
        Me.RoomSuit39 = New TRoomView.RoomSuit
        Me.RoomSuit40 = New TRoomView.RoomSuit
        Me.RoomSuit41 = New TRoomView.RoomSuit
        Me.RoomSuit42 = New TRoomView.RoomSuit
        Me.RoomSuit43 = New TRoomView.RoomSuit
        Me.RoomSuit44 = New TRoomView.RoomSuit
        Me.RoomSuit45 = New TRoomView.RoomSuit
        Me.RoomSuit46 = New TRoomView.RoomSuit
        Me.RoomSuit47 = New TRoomView.RoomSuit
        Me.RoomSuit48 = New TRoomView.RoomSuit
        Me.RoomSuit49 = New TRoomView.RoomSuit
        Me.RoomSuit50 = New TRoomView.RoomSuit
        Me.RoomSuit51 = New TRoomView.RoomSuit
        Me.RoomSuit52 = New TRoomView.RoomSuit
        Me.RoomSuit53 = New TRoomView.RoomSuit
        Me.RoomSuit54 = New TRoomView.RoomSuit
        Me.RoomSuit55 = New TRoomView.RoomSuit
        Me.RoomSuit56 = New TRoomView.RoomSuit
        Me.RoomSuit57 = New TRoomView.RoomSuit
        Me.RoomSuit58 = New TRoomView.RoomSuit
        Me.RoomSuit59 = New TRoomView.RoomSuit
        Me.RoomSuit60 = New TRoomView.RoomSuit
        Me.RoomSuit61 = New TRoomView.RoomSuit
        Me.RoomSuit62 = New TRoomView.RoomSuit
        Me.RoomSuit63 = New TRoomView.RoomSuit
        Me.RoomSuit64 = New TRoomView.RoomSuit
        Me.RoomSuit65 = New TRoomView.RoomSuit
        Me.RoomSuit66 = New TRoomView.RoomSuit
        Me.RoomSuit67 = New TRoomView.RoomSuit
        Me.RoomSuit68 = New TRoomView.RoomSuit
        Me.RoomSuit69 = New TRoomView.RoomSuit
        Me.RoomSuit70 = New TRoomView.RoomSuit
        Me.RoomSuit71 = New TRoomView.RoomSuit
        Me.RoomSuit72 = New TRoomView.RoomSuit
        Me.RoomSuit73 = New TRoomView.RoomSuit
        Me.RoomSuit74 = New TRoomView.RoomSuit
        Me.RoomSuit75 = New TRoomView.RoomSuit
        Me.RoomSuit76 = New TRoomView.RoomSuit
        Me.RoomSuit77 = New TRoomView.RoomSuit
        Me.RoomSuit78 = New TRoomView.RoomSuit
        Me.RoomSuit79 = New TRoomView.RoomSuit
        Me.RoomSuit80 = New TRoomView.RoomSuit
        Me.RoomSuit81 = New TRoomView.RoomSuit
        Me.RoomSuit82 = New TRoomView.RoomSuit
        Me.RoomSuit83 = New TRoomView.RoomSuit
        Me.RoomSuit84 = New TRoomView.RoomSuit
        Me.RoomSuit85 = New TRoomView.RoomSuit
        Me.RoomSuit86 = New TRoomView.RoomSuit
        Me.RoomSuit87 = New TRoomView.RoomSuit
        Me.RoomSuit88 = New TRoomView.RoomSuit
        Me.RoomSuit89 = New TRoomView.RoomSuit
        Me.RoomSuit90 = New TRoomView.RoomSuit
        Me.RoomSuit91 = New TRoomView.RoomSuit
        Me.RoomSuit92 = New TRoomView.RoomSuit
        Me.RoomSuit93 = New TRoomView.RoomSuit
        Me.RoomSuit94 = New TRoomView.RoomSuit
        Me.RoomSuit95 = New TRoomView.RoomSuit
        Me.RoomSuit96 = New TRoomView.RoomSuit
        Me.RoomSuit97 = New TRoomView.RoomSuit
        Me.RoomSuit98 = New TRoomView.RoomSuit
        Me.RoomSuit99 = New TRoomView.RoomSuit
        Me.RoomSuit100 = New TRoomView.RoomSuit
        Me.RoomSuit101 = New TRoomView.RoomSuit
        Me.RoomSuit102 = New TRoomView.RoomSuit
        Me.RoomSuit103 = New TRoomView.RoomSuit
        Me.RoomSuit104 = New TRoomView.RoomSuit
        Me.RoomSuit105 = New TRoomView.RoomSuit
        Me.RoomSuit106 = New TRoomView.RoomSuit
        Me.RoomSuit107 = New TRoomView.RoomSuit
        Me.RoomSuit108 = New TRoomView.RoomSuit
        Me.RoomSuit109 = New TRoomView.RoomSuit
        Me.RoomSuit110 = New TRoomView.RoomSuit
        Me.RoomSuit111 = New TRoomView.RoomSuit
        Me.RoomSuit112 = New TRoomView.RoomSuit
        Me.RoomSuit113 = New TRoomView.RoomSuit
        Me.RoomSuit114 = New TRoomView.RoomSuit
        Me.RoomSuit115 = New TRoomView.RoomSuit
        Me.RoomSuit116 = New TRoomView.RoomSuit
        Me.RoomSuit117 = New TRoomView.RoomSuit
        Me.RoomSuit118 = New TRoomView.RoomSuit
        Me.RoomSuit119 = New TRoomView.RoomSuit
        Me.RoomSuit120 = New TRoomView.RoomSuit
        Me.RoomSuit121 = New TRoomView.RoomSuit
        Me.RoomSuit122 = New TRoomView.RoomSuit
        Me.RoomSuit123 = New TRoomView.RoomSuit
        Me.RoomSuit124 = New TRoomView.RoomSuit
        Me.RoomSuit125 = New TRoomView.RoomSuit
        Me.RoomSuit126 = New TRoomView.RoomSuit
        Me.RoomSuit127 = New TRoomView.RoomSuit
        Me.RoomSuit128 = New TRoomView.RoomSuit
        Me.RoomSuit129 = New TRoomView.RoomSuit
        Me.RoomSuit130 = New TRoomView.RoomSuit
        Me.RoomSuit131 = New TRoomView.RoomSuit
        Me.RoomSuit132 = New TRoomView.RoomSuit
        Me.RoomSuit133 = New TRoomView.RoomSuit
        Me.RoomSuit134 = New TRoomView.RoomSuit
        Me.RoomSuit135 = New TRoomView.RoomSuit
        Me.RoomSuit136 = New TRoomView.RoomSuit
        Me.RoomSuit137 = New TRoomView.RoomSuit
        Me.RoomSuit138 = New TRoomView.RoomSuit
        Me.RoomSuit139 = New TRoomView.RoomSuit
        Me.RoomSuit140 = New TRoomView.RoomSuit
        Me.RoomSuit141 = New TRoomView.RoomSuit
        Me.RoomSuit142 = New TRoomView.RoomSuit
        Me.RoomSuit143 = New TRoomView.RoomSuit
        Me.RoomSuit144 = New TRoomView.RoomSuit
        Me.RoomSuit145 = New TRoomView.RoomSuit
        Me.RoomSuit146 = New TRoomView.RoomSuit
        Me.RoomSuit147 = New TRoomView.RoomSuit
        Me.RoomSuit148 = New TRoomView.RoomSuit
        Me.RoomSuit149 = New TRoomView.RoomSuit
        Me.RoomSuit150 = New TRoomView.RoomSuit
        Me.ViewPanel.SuspendLayout()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        'ViewPanel
        Me.ViewPanel.BackColor = System.Drawing.Color.Transparent
        Me.ViewPanel.Controls.Add(Me.RoomSuit151)
        Me.ViewPanel.Controls.Add(Me.RoomSuit152)
        Me.ViewPanel.Controls.Add(Me.RoomSuit153)
        Me.ViewPanel.Controls.Add(Me.RoomSuit154)
        Me.ViewPanel.Controls.Add(Me.RoomSuit155)
        Me.ViewPanel.Controls.Add(Me.RoomSuit156)
        Me.ViewPanel.Controls.Add(Me.RoomSuit157)
        Me.ViewPanel.Controls.Add(Me.RoomSuit158)
        Me.ViewPanel.Controls.Add(Me.RoomSuit159)
        Me.ViewPanel.Controls.Add(Me.RoomSuit160)
        Me.ViewPanel.Controls.Add(Me.RoomSuit161)
        Me.ViewPanel.Controls.Add(Me.RoomSuit162)
        Me.ViewPanel.Controls.Add(Me.RoomSuit163)
        Me.ViewPanel.Controls.Add(Me.RoomSuit164)
        Me.ViewPanel.Controls.Add(Me.RoomSuit165)
        Me.ViewPanel.Controls.Add(Me.RoomSuit166)
        Me.ViewPanel.Controls.Add(Me.RoomSuit167)
        Me.ViewPanel.Controls.Add(Me.RoomSuit168)
        Me.ViewPanel.Controls.Add(Me.RoomSuit169)
        Me.ViewPanel.Controls.Add(Me.RoomSuit170)
        Me.ViewPanel.Controls.Add(Me.RoomSuit171)
        Me.ViewPanel.Controls.Add(Me.RoomSuit172)
        Me.ViewPanel.Controls.Add(Me.RoomSuit173)
        Me.ViewPanel.Controls.Add(Me.RoomSuit174)
        Me.ViewPanel.Controls.Add(Me.RoomSuit175)
        Me.ViewPanel.Controls.Add(Me.RoomSuit176)
        Me.ViewPanel.Controls.Add(Me.RoomSuit177)
        Me.ViewPanel.Controls.Add(Me.RoomSuit178)
        Me.ViewPanel.Controls.Add(Me.RoomSuit179)
        Me.ViewPanel.Controls.Add(Me.RoomSuit180)
        Me.ViewPanel.Controls.Add(Me.RoomSuit181)
        Me.ViewPanel.Controls.Add(Me.RoomSuit182)
        Me.ViewPanel.Controls.Add(Me.RoomSuit183)
        Me.ViewPanel.Controls.Add(Me.RoomSuit184)
        Me.ViewPanel.Controls.Add(Me.RoomSuit185)
        Me.ViewPanel.Controls.Add(Me.RoomSuit186)
        Me.ViewPanel.Controls.Add(Me.RoomSuit187)
        Me.ViewPanel.Controls.Add(Me.RoomSuit188)
        Me.ViewPanel.Controls.Add(Me.RoomSuit189)
        Me.ViewPanel.Controls.Add(Me.RoomSuit190)
        Me.ViewPanel.Controls.Add(Me.RoomSuit191)
        Me.ViewPanel.Controls.Add(Me.RoomSuit192)
        Me.ViewPanel.Controls.Add(Me.RoomSuit193)
        Me.ViewPanel.Controls.Add(Me.RoomSuit194)
        Me.ViewPanel.Controls.Add(Me.RoomSuit195)
        Me.ViewPanel.Controls.Add(Me.RoomSuit196)
        Me.ViewPanel.Controls.Add(Me.RoomSuit197)
        Me.ViewPanel.Controls.Add(Me.RoomSuit198)
        Me.ViewPanel.Controls.Add(Me.RoomSuit199)
        Me.ViewPanel.Controls.Add(Me.RoomSuit200)
        Me.ViewPanel.Controls.Add(Me.RoomSuit1)
        Me.ViewPanel.Controls.Add(Me.RoomSuit2)
        Me.ViewPanel.Controls.Add(Me.RoomSuit3)
        Me.ViewPanel.Controls.Add(Me.RoomSuit4)
        Me.ViewPanel.Controls.Add(Me.RoomSuit5)
        Me.ViewPanel.Controls.Add(Me.RoomSuit6)
        Me.ViewPanel.Controls.Add(Me.RoomSuit7)
        Me.ViewPanel.Controls.Add(Me.RoomSuit8)
        Me.ViewPanel.Controls.Add(Me.RoomSuit9)
        Me.ViewPanel.Controls.Add(Me.RoomSuit10)
        Me.ViewPanel.Controls.Add(Me.RoomSuit11)
        Me.ViewPanel.Controls.Add(Me.RoomSuit12)
        Me.ViewPanel.Controls.Add(Me.RoomSuit13)
        Me.ViewPanel.Controls.Add(Me.RoomSuit14)
        Me.ViewPanel.Controls.Add(Me.RoomSuit15)
        Me.ViewPanel.Controls.Add(Me.RoomSuit16)
        Me.ViewPanel.Controls.Add(Me.RoomSuit17)
        Me.ViewPanel.Controls.Add(Me.RoomSuit18)
        Me.ViewPanel.Controls.Add(Me.RoomSuit19)
        Me.ViewPanel.Controls.Add(Me.RoomSuit20)
        Me.ViewPanel.Controls.Add(Me.RoomSuit21)
        Me.ViewPanel.Controls.Add(Me.RoomSuit22)
        Me.ViewPanel.Controls.Add(Me.RoomSuit23)
        Me.ViewPanel.Controls.Add(Me.RoomSuit24)
        Me.ViewPanel.Controls.Add(Me.RoomSuit25)
        Me.ViewPanel.Controls.Add(Me.RoomSuit26)
        Me.ViewPanel.Controls.Add(Me.RoomSuit27)
        Me.ViewPanel.Controls.Add(Me.RoomSuit28)
        Me.ViewPanel.Controls.Add(Me.RoomSuit29)
        Me.ViewPanel.Controls.Add(Me.RoomSuit30)
        Me.ViewPanel.Controls.Add(Me.RoomSuit31)
        Me.ViewPanel.Controls.Add(Me.RoomSuit32)
        Me.ViewPanel.Controls.Add(Me.RoomSuit33)
        Me.ViewPanel.Controls.Add(Me.RoomSuit34)
        Me.ViewPanel.Controls.Add(Me.RoomSuit35)
        Me.ViewPanel.Controls.Add(Me.RoomSuit36)
        Me.ViewPanel.Controls.Add(Me.RoomSuit37)
        Me.ViewPanel.Controls.Add(Me.RoomSuit38)
        Me.ViewPanel.Controls.Add(Me.RoomSuit39)
        Me.ViewPanel.Controls.Add(Me.RoomSuit40)
        Me.ViewPanel.Controls.Add(Me.RoomSuit41)
        Me.ViewPanel.Controls.Add(Me.RoomSuit42)
        Me.ViewPanel.Controls.Add(Me.RoomSuit43)
        Me.ViewPanel.Controls.Add(Me.RoomSuit44)
        Me.ViewPanel.Controls.Add(Me.RoomSuit45)
        Me.ViewPanel.Controls.Add(Me.RoomSuit46)
        Me.ViewPanel.Controls.Add(Me.RoomSuit47)
        Me.ViewPanel.Controls.Add(Me.RoomSuit48)
        Me.ViewPanel.Controls.Add(Me.RoomSuit49)
        Me.ViewPanel.Controls.Add(Me.RoomSuit50)
        Me.ViewPanel.Controls.Add(Me.RoomSuit51)
        Me.ViewPanel.Controls.Add(Me.RoomSuit52)
        Me.ViewPanel.Controls.Add(Me.RoomSuit53)
        Me.ViewPanel.Controls.Add(Me.RoomSuit54)
        Me.ViewPanel.Controls.Add(Me.RoomSuit55)
        Me.ViewPanel.Controls.Add(Me.RoomSuit56)
        Me.ViewPanel.Controls.Add(Me.RoomSuit57)
        Me.ViewPanel.Controls.Add(Me.RoomSuit58)
        Me.ViewPanel.Controls.Add(Me.RoomSuit59)
        Me.ViewPanel.Controls.Add(Me.RoomSuit60)
        Me.ViewPanel.Controls.Add(Me.RoomSuit61)
        Me.ViewPanel.Controls.Add(Me.RoomSuit62)
        Me.ViewPanel.Controls.Add(Me.RoomSuit63)
        Me.ViewPanel.Controls.Add(Me.RoomSuit64)
        Me.ViewPanel.Controls.Add(Me.RoomSuit65)
        Me.ViewPanel.Controls.Add(Me.RoomSuit66)
        Me.ViewPanel.Controls.Add(Me.RoomSuit67)
        Me.ViewPanel.Controls.Add(Me.RoomSuit68)
        Me.ViewPanel.Controls.Add(Me.RoomSuit69)
        Me.ViewPanel.Controls.Add(Me.RoomSuit70)
        Me.ViewPanel.Controls.Add(Me.RoomSuit71)
        Me.ViewPanel.Controls.Add(Me.RoomSuit72)
        Me.ViewPanel.Controls.Add(Me.RoomSuit73)
        Me.ViewPanel.Controls.Add(Me.RoomSuit74)
        Me.ViewPanel.Controls.Add(Me.RoomSuit75)
        Me.ViewPanel.Controls.Add(Me.RoomSuit76)
        Me.ViewPanel.Controls.Add(Me.RoomSuit77)
        Me.ViewPanel.Controls.Add(Me.RoomSuit78)
        Me.ViewPanel.Controls.Add(Me.RoomSuit79)
        Me.ViewPanel.Controls.Add(Me.RoomSuit80)
        Me.ViewPanel.Controls.Add(Me.RoomSuit81)
        Me.ViewPanel.Controls.Add(Me.RoomSuit82)
        Me.ViewPanel.Controls.Add(Me.RoomSuit83)
        Me.ViewPanel.Controls.Add(Me.RoomSuit84)
        Me.ViewPanel.Controls.Add(Me.RoomSuit85)
        Me.ViewPanel.Controls.Add(Me.RoomSuit86)
        Me.ViewPanel.Controls.Add(Me.RoomSuit87)
        Me.ViewPanel.Controls.Add(Me.RoomSuit88)
        Me.ViewPanel.Controls.Add(Me.RoomSuit89)
        Me.ViewPanel.Controls.Add(Me.RoomSuit90)
        Me.ViewPanel.Controls.Add(Me.RoomSuit91)
        Me.ViewPanel.Controls.Add(Me.RoomSuit92)
        Me.ViewPanel.Controls.Add(Me.RoomSuit93)
        Me.ViewPanel.Controls.Add(Me.RoomSuit94)
        Me.ViewPanel.Controls.Add(Me.RoomSuit95)
        Me.ViewPanel.Controls.Add(Me.RoomSuit96)
        Me.ViewPanel.Controls.Add(Me.RoomSuit97)
        Me.ViewPanel.Controls.Add(Me.RoomSuit98)
        Me.ViewPanel.Controls.Add(Me.RoomSuit99)
        Me.ViewPanel.Controls.Add(Me.RoomSuit100)
        Me.ViewPanel.Controls.Add(Me.RoomSuit101)
        Me.ViewPanel.Controls.Add(Me.RoomSuit102)
        Me.ViewPanel.Controls.Add(Me.RoomSuit103)
        Me.ViewPanel.Controls.Add(Me.RoomSuit104)
        Me.ViewPanel.Controls.Add(Me.RoomSuit105)
        Me.ViewPanel.Controls.Add(Me.RoomSuit106)
        Me.ViewPanel.Controls.Add(Me.RoomSuit107)
        Me.ViewPanel.Controls.Add(Me.RoomSuit108)
        Me.ViewPanel.Controls.Add(Me.RoomSuit109)
        Me.ViewPanel.Controls.Add(Me.RoomSuit110)
        Me.ViewPanel.Controls.Add(Me.RoomSuit111)
        Me.ViewPanel.Controls.Add(Me.RoomSuit112)
        Me.ViewPanel.Controls.Add(Me.RoomSuit113)
        Me.ViewPanel.Controls.Add(Me.RoomSuit114)
        Me.ViewPanel.Controls.Add(Me.RoomSuit115)
        Me.ViewPanel.Controls.Add(Me.RoomSuit116)
        Me.ViewPanel.Controls.Add(Me.RoomSuit117)
        Me.ViewPanel.Controls.Add(Me.RoomSuit118)
        Me.ViewPanel.Controls.Add(Me.RoomSuit119)
        Me.ViewPanel.Controls.Add(Me.RoomSuit120)
        Me.ViewPanel.Controls.Add(Me.RoomSuit121)
        Me.ViewPanel.Controls.Add(Me.RoomSuit122)
        Me.ViewPanel.Controls.Add(Me.RoomSuit123)
        Me.ViewPanel.Controls.Add(Me.RoomSuit124)
        Me.ViewPanel.Controls.Add(Me.RoomSuit125)
        Me.ViewPanel.Controls.Add(Me.RoomSuit126)
        Me.ViewPanel.Controls.Add(Me.RoomSuit127)
        Me.ViewPanel.Controls.Add(Me.RoomSuit128)
        Me.ViewPanel.Controls.Add(Me.RoomSuit129)
        Me.ViewPanel.Controls.Add(Me.RoomSuit130)
        Me.ViewPanel.Controls.Add(Me.RoomSuit131)
        Me.ViewPanel.Controls.Add(Me.RoomSuit132)
        Me.ViewPanel.Controls.Add(Me.RoomSuit133)
        Me.ViewPanel.Controls.Add(Me.RoomSuit134)
        Me.ViewPanel.Controls.Add(Me.RoomSuit135)
        Me.ViewPanel.Controls.Add(Me.RoomSuit136)
        Me.ViewPanel.Controls.Add(Me.RoomSuit137)
        Me.ViewPanel.Controls.Add(Me.RoomSuit138)
        Me.ViewPanel.Controls.Add(Me.RoomSuit139)
        Me.ViewPanel.Controls.Add(Me.RoomSuit140)
        Me.ViewPanel.Controls.Add(Me.RoomSuit141)
        Me.ViewPanel.Controls.Add(Me.RoomSuit142)
        Me.ViewPanel.Controls.Add(Me.RoomSuit143)
        Me.ViewPanel.Controls.Add(Me.RoomSuit144)
        Me.ViewPanel.Controls.Add(Me.RoomSuit145)
        Me.ViewPanel.Controls.Add(Me.RoomSuit146)
        Me.ViewPanel.Controls.Add(Me.RoomSuit147)
        Me.ViewPanel.Controls.Add(Me.RoomSuit148)
        Me.ViewPanel.Controls.Add(Me.RoomSuit149)
        Me.ViewPanel.Controls.Add(Me.RoomSuit150)
        Me.ViewPanel.Location = New System.Drawing.Point(0, 0)
        Me.ViewPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.ViewPanel.Name = "ViewPanel"
        Me.ViewPanel.Size = New System.Drawing.Size(1007, 737)
        Me.ViewPanel.TabIndex = 8
        'Timer1
        Me.Timer1.Interval = 10000
        'RoomStateTemp
        Me.RoomStateTemp.BackColor = System.Drawing.Color.Transparent
        Me.RoomStateTemp.BackgroundImage = CType(resources.GetObject("RoomStateTemp.BackgroundImage"), System.Drawing.Image)
        Me.RoomStateTemp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomStateTemp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RoomStateTemp.Enabled = False
        Me.RoomStateTemp.Location = New System.Drawing.Point(0, 737)
        Me.RoomStateTemp.Name = "RoomStateTemp"
        Me.RoomStateTemp.Size = New System.Drawing.Size(1007, 56)
        Me.RoomStateTemp.TabIndex = 10
        Me.RoomStateTemp.Visible = False
        'ToolPanel
        Me.ToolPanel.BackColor = System.Drawing.SystemColors.Info
        Me.ToolPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolPanel.Controls.Add(Me.LabelS16)
        Me.ToolPanel.Controls.Add(Me.LabelS15)
        Me.ToolPanel.Controls.Add(Me.LabelX4)
        Me.ToolPanel.Controls.Add(Me.LabelX3)
        Me.ToolPanel.Controls.Add(Me.LabelX1)
        Me.ToolPanel.Controls.Add(Me.LabelX2)
        Me.ToolPanel.Controls.Add(Me.LabelS14)
        Me.ToolPanel.Controls.Add(Me.LabelS13)
        Me.ToolPanel.Controls.Add(Me.LabelS11)
        Me.ToolPanel.Controls.Add(Me.LabelS2)
        Me.ToolPanel.Controls.Add(Me.LabelS3)
        Me.ToolPanel.Controls.Add(Me.LabelS5)
        Me.ToolPanel.Controls.Add(Me.LabelS12)
        Me.ToolPanel.Controls.Add(Me.LabelS9)
        Me.ToolPanel.Controls.Add(Me.LabelS7)
        Me.ToolPanel.Controls.Add(Me.LabelS6)
        Me.ToolPanel.Controls.Add(Me.LabelS10)
        Me.ToolPanel.Controls.Add(Me.LabelS8)
        Me.ToolPanel.Controls.Add(Me.LabelS4)
        Me.ToolPanel.Controls.Add(Me.LabelS1)
        Me.ToolPanel.Controls.Add(Me.LabelX0)
        Me.ToolPanel.Enabled = False
        Me.ToolPanel.Location = New System.Drawing.Point(604, 410)
        Me.ToolPanel.Name = "ToolPanel"
        Me.ToolPanel.Size = New System.Drawing.Size(310, 221)
        Me.ToolPanel.TabIndex = 9
        Me.ToolPanel.Visible = False
        'LabelS16
        Me.LabelS16.AutoSize = True
        Me.LabelS16.BackColor = System.Drawing.Color.Transparent
        Me.LabelS16.Location = New System.Drawing.Point(4, 170)
        Me.LabelS16.Name = "LabelS16"
        Me.LabelS16.Size = New System.Drawing.Size(35, 12)
        Me.LabelS16.TabIndex = 21
        Me.LabelS16.Tag = "1"
        Me.LabelS16.Text = "备注:"
        Me.LabelS16.Visible = False
        'LabelS15
        Me.LabelS15.AutoSize = True
        Me.LabelS15.BackColor = System.Drawing.Color.Transparent
        Me.LabelS15.Location = New System.Drawing.Point(4, 151)
        Me.LabelS15.Name = "LabelS15"
        Me.LabelS15.Size = New System.Drawing.Size(35, 12)
        Me.LabelS15.TabIndex = 20
        Me.LabelS15.Tag = "1"
        Me.LabelS15.Text = "同行:"
        Me.LabelS15.Visible = False
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Blue
        Me.LabelX4.Location = New System.Drawing.Point(223, 110)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(35, 12)
        Me.LabelX4.TabIndex = 18
        Me.LabelX4.Tag = ""
        Me.LabelX4.Text = "余额:"
        Me.LabelX4.Visible = False
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Blue
        Me.LabelX3.Location = New System.Drawing.Point(223, 89)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(35, 12)
        Me.LabelX3.TabIndex = 17
        Me.LabelX3.Tag = ""
        Me.LabelX3.Text = "预授:"
        Me.LabelX3.Visible = False
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Blue
        Me.LabelX1.Location = New System.Drawing.Point(223, 47)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(35, 12)
        Me.LabelX1.TabIndex = 16
        Me.LabelX1.Tag = ""
        Me.LabelX1.Text = "消费:"
        Me.LabelX1.Visible = False
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Blue
        Me.LabelX2.Location = New System.Drawing.Point(223, 68)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(35, 12)
        Me.LabelX2.TabIndex = 15
        Me.LabelX2.Tag = ""
        Me.LabelX2.Text = "付款:"
        Me.LabelX2.Visible = False
        'LabelS14
        Me.LabelS14.AutoSize = True
        Me.LabelS14.BackColor = System.Drawing.Color.Transparent
        Me.LabelS14.ForeColor = System.Drawing.Color.Blue
        Me.LabelS14.Location = New System.Drawing.Point(153, 110)
        Me.LabelS14.Name = "LabelS14"
        Me.LabelS14.Size = New System.Drawing.Size(35, 12)
        Me.LabelS14.TabIndex = 14
        Me.LabelS14.Tag = ""
        Me.LabelS14.Text = "余额:"
        Me.LabelS14.Visible = False
        'LabelS13
        Me.LabelS13.AutoSize = True
        Me.LabelS13.BackColor = System.Drawing.Color.Transparent
        Me.LabelS13.ForeColor = System.Drawing.Color.Blue
        Me.LabelS13.Location = New System.Drawing.Point(153, 89)
        Me.LabelS13.Name = "LabelS13"
        Me.LabelS13.Size = New System.Drawing.Size(35, 12)
        Me.LabelS13.TabIndex = 13
        Me.LabelS13.Tag = ""
        Me.LabelS13.Text = "预授:"
        Me.LabelS13.Visible = False
        'LabelS11
        Me.LabelS11.AutoSize = True
        Me.LabelS11.BackColor = System.Drawing.Color.Transparent
        Me.LabelS11.Location = New System.Drawing.Point(5, 110)
        Me.LabelS11.Name = "LabelS11"
        Me.LabelS11.Size = New System.Drawing.Size(35, 12)
        Me.LabelS11.TabIndex = 12
        Me.LabelS11.Text = "状态:"
        Me.LabelS11.Visible = False
        'LabelS2
        Me.LabelS2.AutoSize = True
        Me.LabelS2.BackColor = System.Drawing.Color.Transparent
        Me.LabelS2.Location = New System.Drawing.Point(57, 6)
        Me.LabelS2.Name = "LabelS2"
        Me.LabelS2.Size = New System.Drawing.Size(35, 12)
        Me.LabelS2.TabIndex = 11
        Me.LabelS2.Tag = "1"
        Me.LabelS2.Text = "房型:"
        Me.LabelS2.Visible = False
        'LabelS3
        Me.LabelS3.AutoSize = True
        Me.LabelS3.BackColor = System.Drawing.Color.Transparent
        Me.LabelS3.Location = New System.Drawing.Point(153, 6)
        Me.LabelS3.Name = "LabelS3"
        Me.LabelS3.Size = New System.Drawing.Size(35, 12)
        Me.LabelS3.TabIndex = 10
        Me.LabelS3.Text = "房价:"
        Me.LabelS3.Visible = False
        'LabelS5
        Me.LabelS5.AutoSize = True
        Me.LabelS5.BackColor = System.Drawing.Color.Transparent
        Me.LabelS5.Location = New System.Drawing.Point(153, 26)
        Me.LabelS5.Name = "LabelS5"
        Me.LabelS5.Size = New System.Drawing.Size(35, 12)
        Me.LabelS5.TabIndex = 9
        Me.LabelS5.Text = "性别:"
        Me.LabelS5.Visible = False
        'LabelS12
        Me.LabelS12.AutoSize = True
        Me.LabelS12.BackColor = System.Drawing.Color.Transparent
        Me.LabelS12.Location = New System.Drawing.Point(5, 131)
        Me.LabelS12.Name = "LabelS12"
        Me.LabelS12.Size = New System.Drawing.Size(35, 12)
        Me.LabelS12.TabIndex = 7
        Me.LabelS12.Text = "留言:"
        Me.LabelS12.Visible = False
        'LabelS9
        Me.LabelS9.AutoSize = True
        Me.LabelS9.BackColor = System.Drawing.Color.Transparent
        Me.LabelS9.ForeColor = System.Drawing.Color.Blue
        Me.LabelS9.Location = New System.Drawing.Point(153, 47)
        Me.LabelS9.Name = "LabelS9"
        Me.LabelS9.Size = New System.Drawing.Size(35, 12)
        Me.LabelS9.TabIndex = 6
        Me.LabelS9.Tag = ""
        Me.LabelS9.Text = "消费:"
        Me.LabelS9.Visible = False
        'LabelS7
        Me.LabelS7.AutoSize = True
        Me.LabelS7.BackColor = System.Drawing.Color.Transparent
        Me.LabelS7.ForeColor = System.Drawing.Color.Blue
        Me.LabelS7.Location = New System.Drawing.Point(153, 68)
        Me.LabelS7.Name = "LabelS7"
        Me.LabelS7.Size = New System.Drawing.Size(35, 12)
        Me.LabelS7.TabIndex = 5
        Me.LabelS7.Tag = ""
        Me.LabelS7.Text = "付款:"
        Me.LabelS7.Visible = False
        'LabelS6
        Me.LabelS6.AutoSize = True
        Me.LabelS6.BackColor = System.Drawing.Color.Transparent
        Me.LabelS6.Location = New System.Drawing.Point(5, 47)
        Me.LabelS6.Name = "LabelS6"
        Me.LabelS6.Size = New System.Drawing.Size(35, 12)
        Me.LabelS6.TabIndex = 4
        Me.LabelS6.Text = "客源:"
        Me.LabelS6.Visible = False
        'LabelS10
        Me.LabelS10.AutoSize = True
        Me.LabelS10.BackColor = System.Drawing.Color.Transparent
        Me.LabelS10.Location = New System.Drawing.Point(5, 89)
        Me.LabelS10.Name = "LabelS10"
        Me.LabelS10.Size = New System.Drawing.Size(35, 12)
        Me.LabelS10.TabIndex = 3
        Me.LabelS10.Text = "预离:"
        Me.LabelS10.Visible = False
        'LabelS8
        Me.LabelS8.AutoSize = True
        Me.LabelS8.BackColor = System.Drawing.Color.Transparent
        Me.LabelS8.Location = New System.Drawing.Point(5, 68)
        Me.LabelS8.Name = "LabelS8"
        Me.LabelS8.Size = New System.Drawing.Size(35, 12)
        Me.LabelS8.TabIndex = 2
        Me.LabelS8.Text = "到店:"
        Me.LabelS8.Visible = False
        'LabelS4
        Me.LabelS4.AutoSize = True
        Me.LabelS4.BackColor = System.Drawing.Color.Transparent
        Me.LabelS4.Location = New System.Drawing.Point(5, 26)
        Me.LabelS4.Name = "LabelS4"
        Me.LabelS4.Size = New System.Drawing.Size(35, 12)
        Me.LabelS4.TabIndex = 1
        Me.LabelS4.Text = "姓名:"
        Me.LabelS4.Visible = False
        'LabelS1
        Me.LabelS1.AutoSize = True
        Me.LabelS1.BackColor = System.Drawing.Color.Transparent
        Me.LabelS1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelS1.Location = New System.Drawing.Point(5, 4)
        Me.LabelS1.Name = "LabelS1"
        Me.LabelS1.Size = New System.Drawing.Size(51, 16)
        Me.LabelS1.TabIndex = 0
        Me.LabelS1.Tag = "1"
        Me.LabelS1.Text = "房号:"
        Me.LabelS1.Visible = False
        'LabelX0
        Me.LabelX0.AutoSize = True
        Me.LabelX0.BackColor = System.Drawing.Color.Transparent
        Me.LabelX0.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX0.ForeColor = System.Drawing.Color.Blue
        Me.LabelX0.Location = New System.Drawing.Point(223, 27)
        Me.LabelX0.Name = "LabelX0"
        Me.LabelX0.Size = New System.Drawing.Size(77, 14)
        Me.LabelX0.TabIndex = 19
        Me.LabelX0.Tag = ""
        Me.LabelX0.Text = "----Σ----"
        Me.LabelX0.Visible = False
        'RoomSuit151
        Me.RoomSuit151.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit151.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit151.CausesValidation = False
        Me.RoomSuit151.Location = New System.Drawing.Point(597, 687)
        Me.RoomSuit151.Name = "RoomSuit151"
        Me.RoomSuit151.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit151.TabIndex = 201
        Me.RoomSuit151.Visible = False
        'RoomSuit152
        Me.RoomSuit152.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit152.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit152.CausesValidation = False
        Me.RoomSuit152.Location = New System.Drawing.Point(531, 687)
        Me.RoomSuit152.Name = "RoomSuit152"
        Me.RoomSuit152.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit152.TabIndex = 200
        Me.RoomSuit152.Visible = False
        'RoomSuit153
        Me.RoomSuit153.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit153.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit153.CausesValidation = False
        Me.RoomSuit153.Location = New System.Drawing.Point(465, 687)
        Me.RoomSuit153.Name = "RoomSuit153"
        Me.RoomSuit153.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit153.TabIndex = 199
        Me.RoomSuit153.Visible = False
        'RoomSuit154
        Me.RoomSuit154.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit154.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit154.CausesValidation = False
        Me.RoomSuit154.Location = New System.Drawing.Point(399, 687)
        Me.RoomSuit154.Name = "RoomSuit154"
        Me.RoomSuit154.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit154.TabIndex = 198
        Me.RoomSuit154.Visible = False
        'RoomSuit155
        Me.RoomSuit155.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit155.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit155.CausesValidation = False
        Me.RoomSuit155.Location = New System.Drawing.Point(333, 687)
        Me.RoomSuit155.Name = "RoomSuit155"
        Me.RoomSuit155.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit155.TabIndex = 197
        Me.RoomSuit155.Visible = False
        'RoomSuit156
        Me.RoomSuit156.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit156.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit156.CausesValidation = False
        Me.RoomSuit156.Location = New System.Drawing.Point(267, 687)
        Me.RoomSuit156.Name = "RoomSuit156"
        Me.RoomSuit156.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit156.TabIndex = 196
        Me.RoomSuit156.Visible = False
        'RoomSuit157
        Me.RoomSuit157.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit157.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit157.CausesValidation = False
        Me.RoomSuit157.Location = New System.Drawing.Point(201, 687)
        Me.RoomSuit157.Name = "RoomSuit157"
        Me.RoomSuit157.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit157.TabIndex = 195
        Me.RoomSuit157.Visible = False
        'RoomSuit158
        Me.RoomSuit158.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit158.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit158.CausesValidation = False
        Me.RoomSuit158.Location = New System.Drawing.Point(135, 687)
        Me.RoomSuit158.Name = "RoomSuit158"
        Me.RoomSuit158.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit158.TabIndex = 194
        Me.RoomSuit158.Visible = False
        'RoomSuit159
        Me.RoomSuit159.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit159.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit159.CausesValidation = False
        Me.RoomSuit159.Location = New System.Drawing.Point(69, 687)
        Me.RoomSuit159.Name = "RoomSuit159"
        Me.RoomSuit159.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit159.TabIndex = 193
        Me.RoomSuit159.Visible = False
        'RoomSuit160
        Me.RoomSuit160.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit160.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit160.CausesValidation = False
        Me.RoomSuit160.Location = New System.Drawing.Point(3, 687)
        Me.RoomSuit160.Name = "RoomSuit160"
        Me.RoomSuit160.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit160.TabIndex = 192
        Me.RoomSuit160.Visible = False
        'RoomSuit161
        Me.RoomSuit161.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit161.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit161.CausesValidation = False
        Me.RoomSuit161.Location = New System.Drawing.Point(597, 651)
        Me.RoomSuit161.Name = "RoomSuit161"
        Me.RoomSuit161.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit161.TabIndex = 191
        Me.RoomSuit161.Visible = False
        'RoomSuit162
        Me.RoomSuit162.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit162.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit162.CausesValidation = False
        Me.RoomSuit162.Location = New System.Drawing.Point(531, 651)
        Me.RoomSuit162.Name = "RoomSuit162"
        Me.RoomSuit162.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit162.TabIndex = 190
        Me.RoomSuit162.Visible = False
        'RoomSuit163
        Me.RoomSuit163.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit163.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit163.CausesValidation = False
        Me.RoomSuit163.Location = New System.Drawing.Point(465, 651)
        Me.RoomSuit163.Name = "RoomSuit163"
        Me.RoomSuit163.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit163.TabIndex = 189
        Me.RoomSuit163.Visible = False
        'RoomSuit164
        Me.RoomSuit164.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit164.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit164.CausesValidation = False
        Me.RoomSuit164.Location = New System.Drawing.Point(399, 651)
        Me.RoomSuit164.Name = "RoomSuit164"
        Me.RoomSuit164.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit164.TabIndex = 188
        Me.RoomSuit164.Visible = False
        'RoomSuit165
        Me.RoomSuit165.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit165.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit165.CausesValidation = False
        Me.RoomSuit165.Location = New System.Drawing.Point(333, 651)
        Me.RoomSuit165.Name = "RoomSuit165"
        Me.RoomSuit165.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit165.TabIndex = 187
        Me.RoomSuit165.Visible = False
        'RoomSuit166
        Me.RoomSuit166.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit166.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit166.CausesValidation = False
        Me.RoomSuit166.Location = New System.Drawing.Point(267, 651)
        Me.RoomSuit166.Name = "RoomSuit166"
        Me.RoomSuit166.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit166.TabIndex = 186
        Me.RoomSuit166.Visible = False
        'RoomSuit167
        Me.RoomSuit167.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit167.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit167.CausesValidation = False
        Me.RoomSuit167.Location = New System.Drawing.Point(201, 651)
        Me.RoomSuit167.Name = "RoomSuit167"
        Me.RoomSuit167.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit167.TabIndex = 185
        Me.RoomSuit167.Visible = False
        'RoomSuit168
        Me.RoomSuit168.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit168.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit168.CausesValidation = False
        Me.RoomSuit168.Location = New System.Drawing.Point(135, 651)
        Me.RoomSuit168.Name = "RoomSuit168"
        Me.RoomSuit168.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit168.TabIndex = 184
        Me.RoomSuit168.Visible = False
        'RoomSuit169
        Me.RoomSuit169.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit169.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit169.CausesValidation = False
        Me.RoomSuit169.Location = New System.Drawing.Point(69, 651)
        Me.RoomSuit169.Name = "RoomSuit169"
        Me.RoomSuit169.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit169.TabIndex = 183
        Me.RoomSuit169.Visible = False
        'RoomSuit170
        Me.RoomSuit170.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit170.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit170.CausesValidation = False
        Me.RoomSuit170.Location = New System.Drawing.Point(3, 651)
        Me.RoomSuit170.Name = "RoomSuit170"
        Me.RoomSuit170.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit170.TabIndex = 182
        Me.RoomSuit170.Visible = False
        'RoomSuit171
        Me.RoomSuit171.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit171.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit171.CausesValidation = False
        Me.RoomSuit171.Location = New System.Drawing.Point(597, 615)
        Me.RoomSuit171.Name = "RoomSuit171"
        Me.RoomSuit171.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit171.TabIndex = 181
        Me.RoomSuit171.Visible = False
        'RoomSuit172
        Me.RoomSuit172.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit172.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit172.CausesValidation = False
        Me.RoomSuit172.Location = New System.Drawing.Point(531, 615)
        Me.RoomSuit172.Name = "RoomSuit172"
        Me.RoomSuit172.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit172.TabIndex = 180
        Me.RoomSuit172.Visible = False
        'RoomSuit173
        Me.RoomSuit173.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit173.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit173.CausesValidation = False
        Me.RoomSuit173.Location = New System.Drawing.Point(465, 615)
        Me.RoomSuit173.Name = "RoomSuit173"
        Me.RoomSuit173.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit173.TabIndex = 179
        Me.RoomSuit173.Visible = False
        'RoomSuit174
        Me.RoomSuit174.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit174.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit174.CausesValidation = False
        Me.RoomSuit174.Location = New System.Drawing.Point(399, 615)
        Me.RoomSuit174.Name = "RoomSuit174"
        Me.RoomSuit174.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit174.TabIndex = 178
        Me.RoomSuit174.Visible = False
        'RoomSuit175
        Me.RoomSuit175.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit175.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit175.CausesValidation = False
        Me.RoomSuit175.Location = New System.Drawing.Point(333, 615)
        Me.RoomSuit175.Name = "RoomSuit175"
        Me.RoomSuit175.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit175.TabIndex = 177
        Me.RoomSuit175.Visible = False
        'RoomSuit176
        Me.RoomSuit176.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit176.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit176.CausesValidation = False
        Me.RoomSuit176.Location = New System.Drawing.Point(267, 615)
        Me.RoomSuit176.Name = "RoomSuit176"
        Me.RoomSuit176.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit176.TabIndex = 176
        Me.RoomSuit176.Visible = False
        'RoomSuit177
        Me.RoomSuit177.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit177.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit177.CausesValidation = False
        Me.RoomSuit177.Location = New System.Drawing.Point(201, 615)
        Me.RoomSuit177.Name = "RoomSuit177"
        Me.RoomSuit177.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit177.TabIndex = 175
        Me.RoomSuit177.Visible = False
        'RoomSuit178
        Me.RoomSuit178.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit178.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit178.CausesValidation = False
        Me.RoomSuit178.Location = New System.Drawing.Point(135, 615)
        Me.RoomSuit178.Name = "RoomSuit178"
        Me.RoomSuit178.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit178.TabIndex = 174
        Me.RoomSuit178.Visible = False
        'RoomSuit179
        Me.RoomSuit179.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit179.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit179.CausesValidation = False
        Me.RoomSuit179.Location = New System.Drawing.Point(69, 615)
        Me.RoomSuit179.Name = "RoomSuit179"
        Me.RoomSuit179.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit179.TabIndex = 173
        Me.RoomSuit179.Visible = False
        'RoomSuit180
        Me.RoomSuit180.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit180.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit180.CausesValidation = False
        Me.RoomSuit180.Location = New System.Drawing.Point(3, 615)
        Me.RoomSuit180.Name = "RoomSuit180"
        Me.RoomSuit180.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit180.TabIndex = 172
        Me.RoomSuit180.Visible = False
        'RoomSuit181
        Me.RoomSuit181.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit181.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit181.CausesValidation = False
        Me.RoomSuit181.Location = New System.Drawing.Point(597, 579)
        Me.RoomSuit181.Name = "RoomSuit181"
        Me.RoomSuit181.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit181.TabIndex = 171
        Me.RoomSuit181.Visible = False
        'RoomSuit182
        Me.RoomSuit182.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit182.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit182.CausesValidation = False
        Me.RoomSuit182.Location = New System.Drawing.Point(531, 579)
        Me.RoomSuit182.Name = "RoomSuit182"
        Me.RoomSuit182.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit182.TabIndex = 170
        Me.RoomSuit182.Visible = False
        'RoomSuit183
        Me.RoomSuit183.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit183.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit183.CausesValidation = False
        Me.RoomSuit183.Location = New System.Drawing.Point(465, 579)
        Me.RoomSuit183.Name = "RoomSuit183"
        Me.RoomSuit183.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit183.TabIndex = 169
        Me.RoomSuit183.Visible = False
        'RoomSuit184
        Me.RoomSuit184.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit184.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit184.CausesValidation = False
        Me.RoomSuit184.Location = New System.Drawing.Point(399, 579)
        Me.RoomSuit184.Name = "RoomSuit184"
        Me.RoomSuit184.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit184.TabIndex = 168
        Me.RoomSuit184.Visible = False
        'RoomSuit185
        Me.RoomSuit185.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit185.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit185.CausesValidation = False
        Me.RoomSuit185.Location = New System.Drawing.Point(333, 579)
        Me.RoomSuit185.Name = "RoomSuit185"
        Me.RoomSuit185.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit185.TabIndex = 167
        Me.RoomSuit185.Visible = False
        'RoomSuit186
        Me.RoomSuit186.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit186.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit186.CausesValidation = False
        Me.RoomSuit186.Location = New System.Drawing.Point(267, 579)
        Me.RoomSuit186.Name = "RoomSuit186"
        Me.RoomSuit186.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit186.TabIndex = 166
        Me.RoomSuit186.Visible = False
        'RoomSuit187
        Me.RoomSuit187.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit187.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit187.CausesValidation = False
        Me.RoomSuit187.Location = New System.Drawing.Point(201, 579)
        Me.RoomSuit187.Name = "RoomSuit187"
        Me.RoomSuit187.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit187.TabIndex = 165
        Me.RoomSuit187.Visible = False
        'RoomSuit188
        Me.RoomSuit188.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit188.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit188.CausesValidation = False
        Me.RoomSuit188.Location = New System.Drawing.Point(135, 579)
        Me.RoomSuit188.Name = "RoomSuit188"
        Me.RoomSuit188.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit188.TabIndex = 164
        Me.RoomSuit188.Visible = False
        'RoomSuit189
        Me.RoomSuit189.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit189.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit189.CausesValidation = False
        Me.RoomSuit189.Location = New System.Drawing.Point(69, 579)
        Me.RoomSuit189.Name = "RoomSuit189"
        Me.RoomSuit189.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit189.TabIndex = 163
        Me.RoomSuit189.Visible = False
        'RoomSuit190
        Me.RoomSuit190.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit190.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit190.CausesValidation = False
        Me.RoomSuit190.Location = New System.Drawing.Point(3, 579)
        Me.RoomSuit190.Name = "RoomSuit190"
        Me.RoomSuit190.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit190.TabIndex = 162
        Me.RoomSuit190.Visible = False
        'RoomSuit191
        Me.RoomSuit191.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit191.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit191.CausesValidation = False
        Me.RoomSuit191.Location = New System.Drawing.Point(597, 543)
        Me.RoomSuit191.Name = "RoomSuit191"
        Me.RoomSuit191.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit191.TabIndex = 161
        Me.RoomSuit191.Visible = False
        'RoomSuit192
        Me.RoomSuit192.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit192.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit192.CausesValidation = False
        Me.RoomSuit192.Location = New System.Drawing.Point(531, 543)
        Me.RoomSuit192.Name = "RoomSuit192"
        Me.RoomSuit192.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit192.TabIndex = 160
        Me.RoomSuit192.Visible = False
        'RoomSuit193
        Me.RoomSuit193.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit193.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit193.CausesValidation = False
        Me.RoomSuit193.Location = New System.Drawing.Point(465, 543)
        Me.RoomSuit193.Name = "RoomSuit193"
        Me.RoomSuit193.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit193.TabIndex = 159
        Me.RoomSuit193.Visible = False
        'RoomSuit194
        Me.RoomSuit194.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit194.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit194.CausesValidation = False
        Me.RoomSuit194.Location = New System.Drawing.Point(399, 543)
        Me.RoomSuit194.Name = "RoomSuit194"
        Me.RoomSuit194.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit194.TabIndex = 158
        Me.RoomSuit194.Visible = False
        'RoomSuit195
        Me.RoomSuit195.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit195.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit195.CausesValidation = False
        Me.RoomSuit195.Location = New System.Drawing.Point(333, 543)
        Me.RoomSuit195.Name = "RoomSuit195"
        Me.RoomSuit195.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit195.TabIndex = 157
        Me.RoomSuit195.Visible = False
        'RoomSuit196
        Me.RoomSuit196.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit196.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit196.CausesValidation = False
        Me.RoomSuit196.Location = New System.Drawing.Point(267, 543)
        Me.RoomSuit196.Name = "RoomSuit196"
        Me.RoomSuit196.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit196.TabIndex = 156
        Me.RoomSuit196.Visible = False
        'RoomSuit197
        Me.RoomSuit197.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit197.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit197.CausesValidation = False
        Me.RoomSuit197.Location = New System.Drawing.Point(201, 543)
        Me.RoomSuit197.Name = "RoomSuit197"
        Me.RoomSuit197.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit197.TabIndex = 155
        Me.RoomSuit197.Visible = False
        'RoomSuit198
        Me.RoomSuit198.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit198.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit198.CausesValidation = False
        Me.RoomSuit198.Location = New System.Drawing.Point(135, 543)
        Me.RoomSuit198.Name = "RoomSuit198"
        Me.RoomSuit198.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit198.TabIndex = 154
        Me.RoomSuit198.Visible = False
        'RoomSuit199
        Me.RoomSuit199.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit199.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit199.CausesValidation = False
        Me.RoomSuit199.Location = New System.Drawing.Point(69, 543)
        Me.RoomSuit199.Name = "RoomSuit199"
        Me.RoomSuit199.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit199.TabIndex = 153
        Me.RoomSuit199.Visible = False
        'RoomSuit200
        Me.RoomSuit200.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit200.CausesValidation = False
        Me.RoomSuit200.Location = New System.Drawing.Point(3, 543)
        Me.RoomSuit200.Name = "RoomSuit200"
        Me.RoomSuit200.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit200.TabIndex = 152
        Me.RoomSuit200.Visible = False
        'RoomSuit1
        Me.RoomSuit1.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit1.CausesValidation = False
        Me.RoomSuit1.Location = New System.Drawing.Point(3, 3)
        Me.RoomSuit1.Name = "RoomSuit1"
        Me.RoomSuit1.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit1.TabIndex = 2
        Me.RoomSuit1.Visible = False
        'RoomSuit2
        Me.RoomSuit2.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit2.CausesValidation = False
        Me.RoomSuit2.Location = New System.Drawing.Point(69, 3)
        Me.RoomSuit2.Name = "RoomSuit2"
        Me.RoomSuit2.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit2.TabIndex = 3
        Me.RoomSuit2.Visible = False
        'RoomSuit3
        Me.RoomSuit3.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit3.CausesValidation = False
        Me.RoomSuit3.Location = New System.Drawing.Point(135, 3)
        Me.RoomSuit3.Name = "RoomSuit3"
        Me.RoomSuit3.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit3.TabIndex = 4
        Me.RoomSuit3.Visible = False
        'RoomSuit4
        Me.RoomSuit4.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit4.CausesValidation = False
        Me.RoomSuit4.Location = New System.Drawing.Point(201, 3)
        Me.RoomSuit4.Name = "RoomSuit4"
        Me.RoomSuit4.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit4.TabIndex = 5
        Me.RoomSuit4.Visible = False
        'RoomSuit5
        Me.RoomSuit5.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit5.CausesValidation = False
        Me.RoomSuit5.Location = New System.Drawing.Point(267, 3)
        Me.RoomSuit5.Name = "RoomSuit5"
        Me.RoomSuit5.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit5.TabIndex = 6
        Me.RoomSuit5.Visible = False
        'RoomSuit6
        Me.RoomSuit6.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit6.CausesValidation = False
        Me.RoomSuit6.Location = New System.Drawing.Point(333, 3)
        Me.RoomSuit6.Name = "RoomSuit6"
        Me.RoomSuit6.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit6.TabIndex = 7
        Me.RoomSuit6.Visible = False
        'RoomSuit7
        Me.RoomSuit7.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit7.CausesValidation = False
        Me.RoomSuit7.Location = New System.Drawing.Point(399, 3)
        Me.RoomSuit7.Name = "RoomSuit7"
        Me.RoomSuit7.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit7.TabIndex = 8
        Me.RoomSuit7.Visible = False
        'RoomSuit8
        Me.RoomSuit8.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit8.CausesValidation = False
        Me.RoomSuit8.Location = New System.Drawing.Point(465, 3)
        Me.RoomSuit8.Name = "RoomSuit8"
        Me.RoomSuit8.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit8.TabIndex = 9
        Me.RoomSuit8.Visible = False
        'RoomSuit9
        Me.RoomSuit9.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit9.CausesValidation = False
        Me.RoomSuit9.Location = New System.Drawing.Point(531, 3)
        Me.RoomSuit9.Name = "RoomSuit9"
        Me.RoomSuit9.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit9.TabIndex = 10
        Me.RoomSuit9.Visible = False
        'RoomSuit10
        Me.RoomSuit10.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit10.CausesValidation = False
        Me.RoomSuit10.Location = New System.Drawing.Point(597, 3)
        Me.RoomSuit10.Name = "RoomSuit10"
        Me.RoomSuit10.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit10.TabIndex = 11
        Me.RoomSuit10.Visible = False
        'RoomSuit11
        Me.RoomSuit11.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit11.CausesValidation = False
        Me.RoomSuit11.Location = New System.Drawing.Point(597, 39)
        Me.RoomSuit11.Name = "RoomSuit11"
        Me.RoomSuit11.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit11.TabIndex = 21
        Me.RoomSuit11.Visible = False
        'RoomSuit12
        Me.RoomSuit12.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit12.CausesValidation = False
        Me.RoomSuit12.Location = New System.Drawing.Point(531, 39)
        Me.RoomSuit12.Name = "RoomSuit12"
        Me.RoomSuit12.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit12.TabIndex = 20
        Me.RoomSuit12.Visible = False
        'RoomSuit13
        Me.RoomSuit13.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit13.CausesValidation = False
        Me.RoomSuit13.Location = New System.Drawing.Point(465, 39)
        Me.RoomSuit13.Name = "RoomSuit13"
        Me.RoomSuit13.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit13.TabIndex = 19
        Me.RoomSuit13.Visible = False
        'RoomSuit14
        Me.RoomSuit14.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit14.CausesValidation = False
        Me.RoomSuit14.Location = New System.Drawing.Point(399, 39)
        Me.RoomSuit14.Name = "RoomSuit14"
        Me.RoomSuit14.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit14.TabIndex = 18
        Me.RoomSuit14.Visible = False
        'RoomSuit15
        Me.RoomSuit15.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit15.CausesValidation = False
        Me.RoomSuit15.Location = New System.Drawing.Point(333, 39)
        Me.RoomSuit15.Name = "RoomSuit15"
        Me.RoomSuit15.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit15.TabIndex = 17
        Me.RoomSuit15.Visible = False
        'RoomSuit16
        Me.RoomSuit16.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit16.CausesValidation = False
        Me.RoomSuit16.Location = New System.Drawing.Point(267, 39)
        Me.RoomSuit16.Name = "RoomSuit16"
        Me.RoomSuit16.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit16.TabIndex = 16
        Me.RoomSuit16.Visible = False
        'RoomSuit17
        Me.RoomSuit17.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit17.CausesValidation = False
        Me.RoomSuit17.Location = New System.Drawing.Point(201, 39)
        Me.RoomSuit17.Name = "RoomSuit17"
        Me.RoomSuit17.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit17.TabIndex = 15
        Me.RoomSuit17.Visible = False
        'RoomSuit18
        Me.RoomSuit18.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit18.CausesValidation = False
        Me.RoomSuit18.Location = New System.Drawing.Point(135, 39)
        Me.RoomSuit18.Name = "RoomSuit18"
        Me.RoomSuit18.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit18.TabIndex = 14
        Me.RoomSuit18.Visible = False
        'RoomSuit19
        Me.RoomSuit19.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit19.CausesValidation = False
        Me.RoomSuit19.Location = New System.Drawing.Point(69, 39)
        Me.RoomSuit19.Name = "RoomSuit19"
        Me.RoomSuit19.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit19.TabIndex = 13
        Me.RoomSuit19.Visible = False
        'RoomSuit20
        Me.RoomSuit20.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit20.CausesValidation = False
        Me.RoomSuit20.Location = New System.Drawing.Point(3, 39)
        Me.RoomSuit20.Name = "RoomSuit20"
        Me.RoomSuit20.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit20.TabIndex = 12
        Me.RoomSuit20.Visible = False
        'RoomSuit21
        Me.RoomSuit21.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit21.CausesValidation = False
        Me.RoomSuit21.Location = New System.Drawing.Point(597, 75)
        Me.RoomSuit21.Name = "RoomSuit21"
        Me.RoomSuit21.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit21.TabIndex = 31
        Me.RoomSuit21.Visible = False
        'RoomSuit22
        Me.RoomSuit22.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit22.CausesValidation = False
        Me.RoomSuit22.Location = New System.Drawing.Point(531, 75)
        Me.RoomSuit22.Name = "RoomSuit22"
        Me.RoomSuit22.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit22.TabIndex = 30
        Me.RoomSuit22.Visible = False
        'RoomSuit23
        Me.RoomSuit23.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit23.CausesValidation = False
        Me.RoomSuit23.Location = New System.Drawing.Point(465, 75)
        Me.RoomSuit23.Name = "RoomSuit23"
        Me.RoomSuit23.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit23.TabIndex = 29
        Me.RoomSuit23.Visible = False
        'RoomSuit24
        Me.RoomSuit24.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit24.CausesValidation = False
        Me.RoomSuit24.Location = New System.Drawing.Point(399, 75)
        Me.RoomSuit24.Name = "RoomSuit24"
        Me.RoomSuit24.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit24.TabIndex = 28
        Me.RoomSuit24.Visible = False
        'RoomSuit25
        Me.RoomSuit25.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit25.CausesValidation = False
        Me.RoomSuit25.Location = New System.Drawing.Point(333, 75)
        Me.RoomSuit25.Name = "RoomSuit25"
        Me.RoomSuit25.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit25.TabIndex = 27
        Me.RoomSuit25.Visible = False
        'RoomSuit26
        Me.RoomSuit26.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit26.CausesValidation = False
        Me.RoomSuit26.Location = New System.Drawing.Point(267, 75)
        Me.RoomSuit26.Name = "RoomSuit26"
        Me.RoomSuit26.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit26.TabIndex = 26
        Me.RoomSuit26.Visible = False
        'RoomSuit27
        Me.RoomSuit27.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit27.CausesValidation = False
        Me.RoomSuit27.Location = New System.Drawing.Point(201, 75)
        Me.RoomSuit27.Name = "RoomSuit27"
        Me.RoomSuit27.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit27.TabIndex = 25
        Me.RoomSuit27.Visible = False
        'RoomSuit28
        Me.RoomSuit28.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit28.CausesValidation = False
        Me.RoomSuit28.Location = New System.Drawing.Point(135, 75)
        Me.RoomSuit28.Name = "RoomSuit28"
        Me.RoomSuit28.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit28.TabIndex = 24
        Me.RoomSuit28.Visible = False
        'RoomSuit29
        Me.RoomSuit29.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit29.CausesValidation = False
        Me.RoomSuit29.Location = New System.Drawing.Point(69, 75)
        Me.RoomSuit29.Name = "RoomSuit29"
        Me.RoomSuit29.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit29.TabIndex = 23
        Me.RoomSuit29.Visible = False
        'RoomSuit30
        Me.RoomSuit30.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit30.CausesValidation = False
        Me.RoomSuit30.Location = New System.Drawing.Point(3, 75)
        Me.RoomSuit30.Name = "RoomSuit30"
        Me.RoomSuit30.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit30.TabIndex = 22
        Me.RoomSuit30.Visible = False
        'RoomSuit31
        Me.RoomSuit31.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit31.CausesValidation = False
        Me.RoomSuit31.Location = New System.Drawing.Point(597, 111)
        Me.RoomSuit31.Name = "RoomSuit31"
        Me.RoomSuit31.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit31.TabIndex = 41
        Me.RoomSuit31.Visible = False
        'RoomSuit32
        Me.RoomSuit32.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit32.CausesValidation = False
        Me.RoomSuit32.Location = New System.Drawing.Point(531, 111)
        Me.RoomSuit32.Name = "RoomSuit32"
        Me.RoomSuit32.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit32.TabIndex = 40
        Me.RoomSuit32.Visible = False
        'RoomSuit33
        Me.RoomSuit33.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit33.CausesValidation = False
        Me.RoomSuit33.Location = New System.Drawing.Point(465, 111)
        Me.RoomSuit33.Name = "RoomSuit33"
        Me.RoomSuit33.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit33.TabIndex = 39
        Me.RoomSuit33.Visible = False
        'RoomSuit34
        Me.RoomSuit34.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit34.CausesValidation = False
        Me.RoomSuit34.Location = New System.Drawing.Point(399, 111)
        Me.RoomSuit34.Name = "RoomSuit34"
        Me.RoomSuit34.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit34.TabIndex = 38
        Me.RoomSuit34.Visible = False
        'RoomSuit35
        Me.RoomSuit35.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit35.CausesValidation = False
        Me.RoomSuit35.Location = New System.Drawing.Point(333, 111)
        Me.RoomSuit35.Name = "RoomSuit35"
        Me.RoomSuit35.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit35.TabIndex = 37
        Me.RoomSuit35.Visible = False
        'RoomSuit36
        Me.RoomSuit36.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit36.CausesValidation = False
        Me.RoomSuit36.Location = New System.Drawing.Point(267, 111)
        Me.RoomSuit36.Name = "RoomSuit36"
        Me.RoomSuit36.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit36.TabIndex = 36
        Me.RoomSuit36.Visible = False
        'RoomSuit37
        Me.RoomSuit37.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit37.CausesValidation = False
        Me.RoomSuit37.Location = New System.Drawing.Point(201, 111)
        Me.RoomSuit37.Name = "RoomSuit37"
        Me.RoomSuit37.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit37.TabIndex = 35
        Me.RoomSuit37.Visible = False
        'RoomSuit38
        Me.RoomSuit38.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit38.CausesValidation = False
        Me.RoomSuit38.Location = New System.Drawing.Point(135, 111)
        Me.RoomSuit38.Name = "RoomSuit38"
        Me.RoomSuit38.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit38.TabIndex = 34
        Me.RoomSuit38.Visible = False
        'RoomSuit39
        Me.RoomSuit39.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit39.CausesValidation = False
        Me.RoomSuit39.Location = New System.Drawing.Point(69, 111)
        Me.RoomSuit39.Name = "RoomSuit39"
        Me.RoomSuit39.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit39.TabIndex = 33
        Me.RoomSuit39.Visible = False
        'RoomSuit40
        Me.RoomSuit40.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit40.CausesValidation = False
        Me.RoomSuit40.Location = New System.Drawing.Point(3, 111)
        Me.RoomSuit40.Name = "RoomSuit40"
        Me.RoomSuit40.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit40.TabIndex = 32
        Me.RoomSuit40.Visible = False
        'RoomSuit41
        Me.RoomSuit41.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit41.CausesValidation = False
        Me.RoomSuit41.Location = New System.Drawing.Point(597, 147)
        Me.RoomSuit41.Name = "RoomSuit41"
        Me.RoomSuit41.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit41.TabIndex = 51
        Me.RoomSuit41.Visible = False
        'RoomSuit42
        Me.RoomSuit42.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit42.CausesValidation = False
        Me.RoomSuit42.Location = New System.Drawing.Point(531, 147)
        Me.RoomSuit42.Name = "RoomSuit42"
        Me.RoomSuit42.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit42.TabIndex = 50
        Me.RoomSuit42.Visible = False
        'RoomSuit43
        Me.RoomSuit43.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit43.CausesValidation = False
        Me.RoomSuit43.Location = New System.Drawing.Point(465, 147)
        Me.RoomSuit43.Name = "RoomSuit43"
        Me.RoomSuit43.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit43.TabIndex = 49
        Me.RoomSuit43.Visible = False
        'RoomSuit44
        Me.RoomSuit44.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit44.CausesValidation = False
        Me.RoomSuit44.Location = New System.Drawing.Point(399, 147)
        Me.RoomSuit44.Name = "RoomSuit44"
        Me.RoomSuit44.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit44.TabIndex = 48
        Me.RoomSuit44.Visible = False
        'RoomSuit45
        Me.RoomSuit45.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit45.CausesValidation = False
        Me.RoomSuit45.Location = New System.Drawing.Point(333, 147)
        Me.RoomSuit45.Name = "RoomSuit45"
        Me.RoomSuit45.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit45.TabIndex = 47
        Me.RoomSuit45.Visible = False
        'RoomSuit46
        Me.RoomSuit46.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit46.CausesValidation = False
        Me.RoomSuit46.Location = New System.Drawing.Point(267, 147)
        Me.RoomSuit46.Name = "RoomSuit46"
        Me.RoomSuit46.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit46.TabIndex = 46
        Me.RoomSuit46.Visible = False
        'RoomSuit47
        Me.RoomSuit47.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit47.CausesValidation = False
        Me.RoomSuit47.Location = New System.Drawing.Point(201, 147)
        Me.RoomSuit47.Name = "RoomSuit47"
        Me.RoomSuit47.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit47.TabIndex = 45
        Me.RoomSuit47.Visible = False
        'RoomSuit48
        Me.RoomSuit48.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit48.CausesValidation = False
        Me.RoomSuit48.Location = New System.Drawing.Point(135, 147)
        Me.RoomSuit48.Name = "RoomSuit48"
        Me.RoomSuit48.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit48.TabIndex = 44
        Me.RoomSuit48.Visible = False
        'RoomSuit49
        Me.RoomSuit49.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit49.CausesValidation = False
        Me.RoomSuit49.Location = New System.Drawing.Point(69, 147)
        Me.RoomSuit49.Name = "RoomSuit49"
        Me.RoomSuit49.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit49.TabIndex = 43
        Me.RoomSuit49.Visible = False
        'RoomSuit50
        Me.RoomSuit50.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit50.CausesValidation = False
        Me.RoomSuit50.Location = New System.Drawing.Point(3, 147)
        Me.RoomSuit50.Name = "RoomSuit50"
        Me.RoomSuit50.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit50.TabIndex = 42
        Me.RoomSuit50.Visible = False
        'RoomSuit51
        Me.RoomSuit51.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit51.CausesValidation = False
        Me.RoomSuit51.Location = New System.Drawing.Point(597, 327)
        Me.RoomSuit51.Name = "RoomSuit51"
        Me.RoomSuit51.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit51.TabIndex = 101
        Me.RoomSuit51.Visible = False
        'RoomSuit52
        Me.RoomSuit52.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit52.CausesValidation = False
        Me.RoomSuit52.Location = New System.Drawing.Point(531, 327)
        Me.RoomSuit52.Name = "RoomSuit52"
        Me.RoomSuit52.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit52.TabIndex = 100
        Me.RoomSuit52.Visible = False
        'RoomSuit53
        Me.RoomSuit53.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit53.CausesValidation = False
        Me.RoomSuit53.Location = New System.Drawing.Point(465, 327)
        Me.RoomSuit53.Name = "RoomSuit53"
        Me.RoomSuit53.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit53.TabIndex = 99
        Me.RoomSuit53.Visible = False
        'RoomSuit54
        Me.RoomSuit54.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit54.CausesValidation = False
        Me.RoomSuit54.Location = New System.Drawing.Point(399, 327)
        Me.RoomSuit54.Name = "RoomSuit54"
        Me.RoomSuit54.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit54.TabIndex = 98
        Me.RoomSuit54.Visible = False
        'RoomSuit55
        Me.RoomSuit55.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit55.CausesValidation = False
        Me.RoomSuit55.Location = New System.Drawing.Point(333, 327)
        Me.RoomSuit55.Name = "RoomSuit55"
        Me.RoomSuit55.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit55.TabIndex = 97
        Me.RoomSuit55.Visible = False
        'RoomSuit56
        Me.RoomSuit56.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit56.CausesValidation = False
        Me.RoomSuit56.Location = New System.Drawing.Point(267, 327)
        Me.RoomSuit56.Name = "RoomSuit56"
        Me.RoomSuit56.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit56.TabIndex = 96
        Me.RoomSuit56.Visible = False
        'RoomSuit57
        Me.RoomSuit57.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit57.CausesValidation = False
        Me.RoomSuit57.Location = New System.Drawing.Point(201, 327)
        Me.RoomSuit57.Name = "RoomSuit57"
        Me.RoomSuit57.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit57.TabIndex = 95
        Me.RoomSuit57.Visible = False
        'RoomSuit58
        Me.RoomSuit58.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit58.CausesValidation = False
        Me.RoomSuit58.Location = New System.Drawing.Point(135, 327)
        Me.RoomSuit58.Name = "RoomSuit58"
        Me.RoomSuit58.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit58.TabIndex = 94
        Me.RoomSuit58.Visible = False
        'RoomSuit59
        Me.RoomSuit59.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit59.CausesValidation = False
        Me.RoomSuit59.Location = New System.Drawing.Point(69, 327)
        Me.RoomSuit59.Name = "RoomSuit59"
        Me.RoomSuit59.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit59.TabIndex = 93
        Me.RoomSuit59.Visible = False
        'RoomSuit60
        Me.RoomSuit60.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit60.CausesValidation = False
        Me.RoomSuit60.Location = New System.Drawing.Point(3, 327)
        Me.RoomSuit60.Name = "RoomSuit60"
        Me.RoomSuit60.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit60.TabIndex = 92
        Me.RoomSuit60.Visible = False
        'RoomSuit61
        Me.RoomSuit61.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit61.CausesValidation = False
        Me.RoomSuit61.Location = New System.Drawing.Point(597, 291)
        Me.RoomSuit61.Name = "RoomSuit61"
        Me.RoomSuit61.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit61.TabIndex = 91
        Me.RoomSuit61.Visible = False
        'RoomSuit62
        Me.RoomSuit62.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit62.CausesValidation = False
        Me.RoomSuit62.Location = New System.Drawing.Point(531, 291)
        Me.RoomSuit62.Name = "RoomSuit62"
        Me.RoomSuit62.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit62.TabIndex = 90
        Me.RoomSuit62.Visible = False
        'RoomSuit63
        Me.RoomSuit63.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit63.CausesValidation = False
        Me.RoomSuit63.Location = New System.Drawing.Point(465, 291)
        Me.RoomSuit63.Name = "RoomSuit63"
        Me.RoomSuit63.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit63.TabIndex = 89
        Me.RoomSuit63.Visible = False
        'RoomSuit64
        Me.RoomSuit64.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit64.CausesValidation = False
        Me.RoomSuit64.Location = New System.Drawing.Point(399, 291)
        Me.RoomSuit64.Name = "RoomSuit64"
        Me.RoomSuit64.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit64.TabIndex = 88
        Me.RoomSuit64.Visible = False
        'RoomSuit65
        Me.RoomSuit65.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit65.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit65.CausesValidation = False
        Me.RoomSuit65.Location = New System.Drawing.Point(333, 291)
        Me.RoomSuit65.Name = "RoomSuit65"
        Me.RoomSuit65.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit65.TabIndex = 87
        Me.RoomSuit65.Visible = False
        'RoomSuit66
        Me.RoomSuit66.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit66.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit66.CausesValidation = False
        Me.RoomSuit66.Location = New System.Drawing.Point(267, 291)
        Me.RoomSuit66.Name = "RoomSuit66"
        Me.RoomSuit66.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit66.TabIndex = 86
        Me.RoomSuit66.Visible = False
        'RoomSuit67
        Me.RoomSuit67.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit67.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit67.CausesValidation = False
        Me.RoomSuit67.Location = New System.Drawing.Point(201, 291)
        Me.RoomSuit67.Name = "RoomSuit67"
        Me.RoomSuit67.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit67.TabIndex = 85
        Me.RoomSuit67.Visible = False
        'RoomSuit68
        Me.RoomSuit68.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit68.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit68.CausesValidation = False
        Me.RoomSuit68.Location = New System.Drawing.Point(135, 291)
        Me.RoomSuit68.Name = "RoomSuit68"
        Me.RoomSuit68.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit68.TabIndex = 84
        Me.RoomSuit68.Visible = False
        'RoomSuit69
        Me.RoomSuit69.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit69.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit69.CausesValidation = False
        Me.RoomSuit69.Location = New System.Drawing.Point(69, 291)
        Me.RoomSuit69.Name = "RoomSuit69"
        Me.RoomSuit69.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit69.TabIndex = 83
        Me.RoomSuit69.Visible = False
        'RoomSuit70
        Me.RoomSuit70.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit70.CausesValidation = False
        Me.RoomSuit70.Location = New System.Drawing.Point(3, 291)
        Me.RoomSuit70.Name = "RoomSuit70"
        Me.RoomSuit70.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit70.TabIndex = 82
        Me.RoomSuit70.Visible = False
        'RoomSuit71
        Me.RoomSuit71.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit71.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit71.CausesValidation = False
        Me.RoomSuit71.Location = New System.Drawing.Point(597, 255)
        Me.RoomSuit71.Name = "RoomSuit71"
        Me.RoomSuit71.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit71.TabIndex = 81
        Me.RoomSuit71.Visible = False
        'RoomSuit72
        Me.RoomSuit72.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit72.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit72.CausesValidation = False
        Me.RoomSuit72.Location = New System.Drawing.Point(531, 255)
        Me.RoomSuit72.Name = "RoomSuit72"
        Me.RoomSuit72.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit72.TabIndex = 80
        Me.RoomSuit72.Visible = False
        'RoomSuit73
        Me.RoomSuit73.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit73.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit73.CausesValidation = False
        Me.RoomSuit73.Location = New System.Drawing.Point(465, 255)
        Me.RoomSuit73.Name = "RoomSuit73"
        Me.RoomSuit73.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit73.TabIndex = 79
        Me.RoomSuit73.Visible = False
        'RoomSuit74
        Me.RoomSuit74.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit74.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit74.CausesValidation = False
        Me.RoomSuit74.Location = New System.Drawing.Point(399, 255)
        Me.RoomSuit74.Name = "RoomSuit74"
        Me.RoomSuit74.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit74.TabIndex = 78
        Me.RoomSuit74.Visible = False
        'RoomSuit75
        Me.RoomSuit75.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit75.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit75.CausesValidation = False
        Me.RoomSuit75.Location = New System.Drawing.Point(333, 255)
        Me.RoomSuit75.Name = "RoomSuit75"
        Me.RoomSuit75.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit75.TabIndex = 77
        Me.RoomSuit75.Visible = False
        'RoomSuit76
        Me.RoomSuit76.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit76.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit76.CausesValidation = False
        Me.RoomSuit76.Location = New System.Drawing.Point(267, 255)
        Me.RoomSuit76.Name = "RoomSuit76"
        Me.RoomSuit76.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit76.TabIndex = 76
        Me.RoomSuit76.Visible = False
        'RoomSuit77
        Me.RoomSuit77.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit77.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit77.CausesValidation = False
        Me.RoomSuit77.Location = New System.Drawing.Point(201, 255)
        Me.RoomSuit77.Name = "RoomSuit77"
        Me.RoomSuit77.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit77.TabIndex = 75
        Me.RoomSuit77.Visible = False
        'RoomSuit78
        Me.RoomSuit78.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit78.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit78.CausesValidation = False
        Me.RoomSuit78.Location = New System.Drawing.Point(135, 255)
        Me.RoomSuit78.Name = "RoomSuit78"
        Me.RoomSuit78.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit78.TabIndex = 74
        Me.RoomSuit78.Visible = False
        'RoomSuit79
        Me.RoomSuit79.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit79.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit79.CausesValidation = False
        Me.RoomSuit79.Location = New System.Drawing.Point(69, 255)
        Me.RoomSuit79.Name = "RoomSuit79"
        Me.RoomSuit79.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit79.TabIndex = 73
        Me.RoomSuit79.Visible = False
        'RoomSuit80
        Me.RoomSuit80.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit80.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit80.CausesValidation = False
        Me.RoomSuit80.Location = New System.Drawing.Point(3, 255)
        Me.RoomSuit80.Name = "RoomSuit80"
        Me.RoomSuit80.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit80.TabIndex = 72
        Me.RoomSuit80.Visible = False
        'RoomSuit81
        Me.RoomSuit81.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit81.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit81.CausesValidation = False
        Me.RoomSuit81.Location = New System.Drawing.Point(597, 219)
        Me.RoomSuit81.Name = "RoomSuit81"
        Me.RoomSuit81.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit81.TabIndex = 71
        Me.RoomSuit81.Visible = False
        'RoomSuit82
        Me.RoomSuit82.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit82.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit82.CausesValidation = False
        Me.RoomSuit82.Location = New System.Drawing.Point(531, 219)
        Me.RoomSuit82.Name = "RoomSuit82"
        Me.RoomSuit82.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit82.TabIndex = 70
        Me.RoomSuit82.Visible = False
        'RoomSuit83
        Me.RoomSuit83.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit83.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit83.CausesValidation = False
        Me.RoomSuit83.Location = New System.Drawing.Point(465, 219)
        Me.RoomSuit83.Name = "RoomSuit83"
        Me.RoomSuit83.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit83.TabIndex = 69
        Me.RoomSuit83.Visible = False
        'RoomSuit84
        Me.RoomSuit84.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit84.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit84.CausesValidation = False
        Me.RoomSuit84.Location = New System.Drawing.Point(399, 219)
        Me.RoomSuit84.Name = "RoomSuit84"
        Me.RoomSuit84.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit84.TabIndex = 68
        Me.RoomSuit84.Visible = False
        'RoomSuit85
        Me.RoomSuit85.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit85.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit85.CausesValidation = False
        Me.RoomSuit85.Location = New System.Drawing.Point(333, 219)
        Me.RoomSuit85.Name = "RoomSuit85"
        Me.RoomSuit85.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit85.TabIndex = 67
        Me.RoomSuit85.Visible = False
        'RoomSuit86
        Me.RoomSuit86.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit86.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit86.CausesValidation = False
        Me.RoomSuit86.Location = New System.Drawing.Point(267, 219)
        Me.RoomSuit86.Name = "RoomSuit86"
        Me.RoomSuit86.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit86.TabIndex = 66
        Me.RoomSuit86.Visible = False
        'RoomSuit87
        Me.RoomSuit87.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit87.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit87.CausesValidation = False
        Me.RoomSuit87.Location = New System.Drawing.Point(201, 219)
        Me.RoomSuit87.Name = "RoomSuit87"
        Me.RoomSuit87.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit87.TabIndex = 65
        Me.RoomSuit87.Visible = False
        'RoomSuit88
        Me.RoomSuit88.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit88.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit88.CausesValidation = False
        Me.RoomSuit88.Location = New System.Drawing.Point(135, 219)
        Me.RoomSuit88.Name = "RoomSuit88"
        Me.RoomSuit88.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit88.TabIndex = 64
        Me.RoomSuit88.Visible = False
        'RoomSuit89
        Me.RoomSuit89.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit89.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit89.CausesValidation = False
        Me.RoomSuit89.Location = New System.Drawing.Point(69, 219)
        Me.RoomSuit89.Name = "RoomSuit89"
        Me.RoomSuit89.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit89.TabIndex = 63
        Me.RoomSuit89.Visible = False
        'RoomSuit90
        Me.RoomSuit90.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit90.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit90.CausesValidation = False
        Me.RoomSuit90.Location = New System.Drawing.Point(3, 219)
        Me.RoomSuit90.Name = "RoomSuit90"
        Me.RoomSuit90.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit90.TabIndex = 62
        Me.RoomSuit90.Visible = False
        'RoomSuit91
        Me.RoomSuit91.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit91.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit91.CausesValidation = False
        Me.RoomSuit91.Location = New System.Drawing.Point(597, 183)
        Me.RoomSuit91.Name = "RoomSuit91"
        Me.RoomSuit91.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit91.TabIndex = 61
        Me.RoomSuit91.Visible = False
        'RoomSuit92
        Me.RoomSuit92.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit92.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit92.CausesValidation = False
        Me.RoomSuit92.Location = New System.Drawing.Point(531, 183)
        Me.RoomSuit92.Name = "RoomSuit92"
        Me.RoomSuit92.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit92.TabIndex = 60
        Me.RoomSuit92.Visible = False
        'RoomSuit93
        Me.RoomSuit93.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit93.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit93.CausesValidation = False
        Me.RoomSuit93.Location = New System.Drawing.Point(465, 183)
        Me.RoomSuit93.Name = "RoomSuit93"
        Me.RoomSuit93.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit93.TabIndex = 59
        Me.RoomSuit93.Visible = False
        'RoomSuit94
        Me.RoomSuit94.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit94.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit94.CausesValidation = False
        Me.RoomSuit94.Location = New System.Drawing.Point(399, 183)
        Me.RoomSuit94.Name = "RoomSuit94"
        Me.RoomSuit94.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit94.TabIndex = 58
        Me.RoomSuit94.Visible = False
        'RoomSuit95
        Me.RoomSuit95.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit95.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit95.CausesValidation = False
        Me.RoomSuit95.Location = New System.Drawing.Point(333, 183)
        Me.RoomSuit95.Name = "RoomSuit95"
        Me.RoomSuit95.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit95.TabIndex = 57
        Me.RoomSuit95.Visible = False
        'RoomSuit96
        Me.RoomSuit96.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit96.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit96.CausesValidation = False
        Me.RoomSuit96.Location = New System.Drawing.Point(267, 183)
        Me.RoomSuit96.Name = "RoomSuit96"
        Me.RoomSuit96.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit96.TabIndex = 56
        Me.RoomSuit96.Visible = False
        'RoomSuit97
        Me.RoomSuit97.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit97.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit97.CausesValidation = False
        Me.RoomSuit97.Location = New System.Drawing.Point(201, 183)
        Me.RoomSuit97.Name = "RoomSuit97"
        Me.RoomSuit97.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit97.TabIndex = 55
        Me.RoomSuit97.Visible = False
        'RoomSuit98
        Me.RoomSuit98.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit98.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit98.CausesValidation = False
        Me.RoomSuit98.Location = New System.Drawing.Point(135, 183)
        Me.RoomSuit98.Name = "RoomSuit98"
        Me.RoomSuit98.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit98.TabIndex = 54
        Me.RoomSuit98.Visible = False
        'RoomSuit99
        Me.RoomSuit99.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit99.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit99.CausesValidation = False
        Me.RoomSuit99.Location = New System.Drawing.Point(69, 183)
        Me.RoomSuit99.Name = "RoomSuit99"
        Me.RoomSuit99.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit99.TabIndex = 53
        Me.RoomSuit99.Visible = False
        'RoomSuit100
        Me.RoomSuit100.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit100.CausesValidation = False
        Me.RoomSuit100.Location = New System.Drawing.Point(3, 183)
        Me.RoomSuit100.Name = "RoomSuit100"
        Me.RoomSuit100.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit100.TabIndex = 52
        Me.RoomSuit100.Visible = False
        'RoomSuit101
        Me.RoomSuit101.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit101.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit101.CausesValidation = False
        Me.RoomSuit101.Location = New System.Drawing.Point(597, 507)
        Me.RoomSuit101.Name = "RoomSuit101"
        Me.RoomSuit101.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit101.TabIndex = 151
        Me.RoomSuit101.Visible = False
        'RoomSuit102
        Me.RoomSuit102.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit102.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit102.CausesValidation = False
        Me.RoomSuit102.Location = New System.Drawing.Point(531, 507)
        Me.RoomSuit102.Name = "RoomSuit102"
        Me.RoomSuit102.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit102.TabIndex = 150
        Me.RoomSuit102.Visible = False
        'RoomSuit103
        Me.RoomSuit103.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit103.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit103.CausesValidation = False
        Me.RoomSuit103.Location = New System.Drawing.Point(465, 507)
        Me.RoomSuit103.Name = "RoomSuit103"
        Me.RoomSuit103.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit103.TabIndex = 149
        Me.RoomSuit103.Visible = False
        'RoomSuit104
        Me.RoomSuit104.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit104.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit104.CausesValidation = False
        Me.RoomSuit104.Location = New System.Drawing.Point(399, 507)
        Me.RoomSuit104.Name = "RoomSuit104"
        Me.RoomSuit104.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit104.TabIndex = 148
        Me.RoomSuit104.Visible = False
        'RoomSuit105
        Me.RoomSuit105.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit105.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit105.CausesValidation = False
        Me.RoomSuit105.Location = New System.Drawing.Point(333, 507)
        Me.RoomSuit105.Name = "RoomSuit105"
        Me.RoomSuit105.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit105.TabIndex = 147
        Me.RoomSuit105.Visible = False
        'RoomSuit106
        Me.RoomSuit106.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit106.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit106.CausesValidation = False
        Me.RoomSuit106.Location = New System.Drawing.Point(267, 507)
        Me.RoomSuit106.Name = "RoomSuit106"
        Me.RoomSuit106.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit106.TabIndex = 146
        Me.RoomSuit106.Visible = False
        'RoomSuit107
        Me.RoomSuit107.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit107.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit107.CausesValidation = False
        Me.RoomSuit107.Location = New System.Drawing.Point(201, 507)
        Me.RoomSuit107.Name = "RoomSuit107"
        Me.RoomSuit107.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit107.TabIndex = 145
        Me.RoomSuit107.Visible = False
        'RoomSuit108
        Me.RoomSuit108.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit108.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit108.CausesValidation = False
        Me.RoomSuit108.Location = New System.Drawing.Point(135, 507)
        Me.RoomSuit108.Name = "RoomSuit108"
        Me.RoomSuit108.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit108.TabIndex = 144
        Me.RoomSuit108.Visible = False
        'RoomSuit109
        Me.RoomSuit109.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit109.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit109.CausesValidation = False
        Me.RoomSuit109.Location = New System.Drawing.Point(69, 507)
        Me.RoomSuit109.Name = "RoomSuit109"
        Me.RoomSuit109.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit109.TabIndex = 143
        Me.RoomSuit109.Visible = False
        'RoomSuit110
        Me.RoomSuit110.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit110.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit110.CausesValidation = False
        Me.RoomSuit110.Location = New System.Drawing.Point(3, 507)
        Me.RoomSuit110.Name = "RoomSuit110"
        Me.RoomSuit110.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit110.TabIndex = 142
        Me.RoomSuit110.Visible = False
        'RoomSuit111
        Me.RoomSuit111.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit111.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit111.CausesValidation = False
        Me.RoomSuit111.Location = New System.Drawing.Point(597, 471)
        Me.RoomSuit111.Name = "RoomSuit111"
        Me.RoomSuit111.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit111.TabIndex = 141
        Me.RoomSuit111.Visible = False
        'RoomSuit112
        Me.RoomSuit112.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit112.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit112.CausesValidation = False
        Me.RoomSuit112.Location = New System.Drawing.Point(531, 471)
        Me.RoomSuit112.Name = "RoomSuit112"
        Me.RoomSuit112.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit112.TabIndex = 140
        Me.RoomSuit112.Visible = False
        'RoomSuit113
        Me.RoomSuit113.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit113.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit113.CausesValidation = False
        Me.RoomSuit113.Location = New System.Drawing.Point(465, 471)
        Me.RoomSuit113.Name = "RoomSuit113"
        Me.RoomSuit113.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit113.TabIndex = 139
        Me.RoomSuit113.Visible = False
        'RoomSuit114
        Me.RoomSuit114.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit114.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit114.CausesValidation = False
        Me.RoomSuit114.Location = New System.Drawing.Point(399, 471)
        Me.RoomSuit114.Name = "RoomSuit114"
        Me.RoomSuit114.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit114.TabIndex = 138
        Me.RoomSuit114.Visible = False
        'RoomSuit115
        Me.RoomSuit115.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit115.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit115.CausesValidation = False
        Me.RoomSuit115.Location = New System.Drawing.Point(333, 471)
        Me.RoomSuit115.Name = "RoomSuit115"
        Me.RoomSuit115.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit115.TabIndex = 137
        Me.RoomSuit115.Visible = False
        'RoomSuit116
        Me.RoomSuit116.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit116.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit116.CausesValidation = False
        Me.RoomSuit116.Location = New System.Drawing.Point(267, 471)
        Me.RoomSuit116.Name = "RoomSuit116"
        Me.RoomSuit116.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit116.TabIndex = 136
        Me.RoomSuit116.Visible = False
        'RoomSuit117
        Me.RoomSuit117.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit117.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit117.CausesValidation = False
        Me.RoomSuit117.Location = New System.Drawing.Point(201, 471)
        Me.RoomSuit117.Name = "RoomSuit117"
        Me.RoomSuit117.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit117.TabIndex = 135
        Me.RoomSuit117.Visible = False
        'RoomSuit118
        Me.RoomSuit118.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit118.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit118.CausesValidation = False
        Me.RoomSuit118.Location = New System.Drawing.Point(135, 471)
        Me.RoomSuit118.Name = "RoomSuit118"
        Me.RoomSuit118.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit118.TabIndex = 134
        Me.RoomSuit118.Visible = False
        'RoomSuit119
        Me.RoomSuit119.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit119.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit119.CausesValidation = False
        Me.RoomSuit119.Location = New System.Drawing.Point(69, 471)
        Me.RoomSuit119.Name = "RoomSuit119"
        Me.RoomSuit119.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit119.TabIndex = 133
        Me.RoomSuit119.Visible = False
        'RoomSuit120
        Me.RoomSuit120.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit120.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit120.CausesValidation = False
        Me.RoomSuit120.Location = New System.Drawing.Point(3, 471)
        Me.RoomSuit120.Name = "RoomSuit120"
        Me.RoomSuit120.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit120.TabIndex = 132
        Me.RoomSuit120.Visible = False
        'RoomSuit121
        Me.RoomSuit121.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit121.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit121.CausesValidation = False
        Me.RoomSuit121.Location = New System.Drawing.Point(597, 435)
        Me.RoomSuit121.Name = "RoomSuit121"
        Me.RoomSuit121.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit121.TabIndex = 131
        Me.RoomSuit121.Visible = False
        'RoomSuit122
        Me.RoomSuit122.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit122.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit122.CausesValidation = False
        Me.RoomSuit122.Location = New System.Drawing.Point(531, 435)
        Me.RoomSuit122.Name = "RoomSuit122"
        Me.RoomSuit122.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit122.TabIndex = 130
        Me.RoomSuit122.Visible = False
        'RoomSuit123
        Me.RoomSuit123.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit123.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit123.CausesValidation = False
        Me.RoomSuit123.Location = New System.Drawing.Point(465, 435)
        Me.RoomSuit123.Name = "RoomSuit123"
        Me.RoomSuit123.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit123.TabIndex = 129
        Me.RoomSuit123.Visible = False
        'RoomSuit124
        Me.RoomSuit124.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit124.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit124.CausesValidation = False
        Me.RoomSuit124.Location = New System.Drawing.Point(399, 435)
        Me.RoomSuit124.Name = "RoomSuit124"
        Me.RoomSuit124.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit124.TabIndex = 128
        Me.RoomSuit124.Visible = False
        'RoomSuit125
        Me.RoomSuit125.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit125.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit125.CausesValidation = False
        Me.RoomSuit125.Location = New System.Drawing.Point(333, 435)
        Me.RoomSuit125.Name = "RoomSuit125"
        Me.RoomSuit125.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit125.TabIndex = 127
        Me.RoomSuit125.Visible = False
        'RoomSuit126
        Me.RoomSuit126.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit126.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit126.CausesValidation = False
        Me.RoomSuit126.Location = New System.Drawing.Point(267, 435)
        Me.RoomSuit126.Name = "RoomSuit126"
        Me.RoomSuit126.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit126.TabIndex = 126
        Me.RoomSuit126.Visible = False
        'RoomSuit127
        Me.RoomSuit127.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit127.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit127.CausesValidation = False
        Me.RoomSuit127.Location = New System.Drawing.Point(201, 435)
        Me.RoomSuit127.Name = "RoomSuit127"
        Me.RoomSuit127.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit127.TabIndex = 125
        Me.RoomSuit127.Visible = False
        'RoomSuit128
        Me.RoomSuit128.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit128.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit128.CausesValidation = False
        Me.RoomSuit128.Location = New System.Drawing.Point(135, 435)
        Me.RoomSuit128.Name = "RoomSuit128"
        Me.RoomSuit128.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit128.TabIndex = 124
        Me.RoomSuit128.Visible = False
        'RoomSuit129
        Me.RoomSuit129.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit129.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit129.CausesValidation = False
        Me.RoomSuit129.Location = New System.Drawing.Point(69, 435)
        Me.RoomSuit129.Name = "RoomSuit129"
        Me.RoomSuit129.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit129.TabIndex = 123
        Me.RoomSuit129.Visible = False
        'RoomSuit130
        Me.RoomSuit130.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit130.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit130.CausesValidation = False
        Me.RoomSuit130.Location = New System.Drawing.Point(3, 435)
        Me.RoomSuit130.Name = "RoomSuit130"
        Me.RoomSuit130.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit130.TabIndex = 122
        Me.RoomSuit130.Visible = False
        'RoomSuit131
        Me.RoomSuit131.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit131.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit131.CausesValidation = False
        Me.RoomSuit131.Location = New System.Drawing.Point(597, 399)
        Me.RoomSuit131.Name = "RoomSuit131"
        Me.RoomSuit131.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit131.TabIndex = 121
        Me.RoomSuit131.Visible = False
        'RoomSuit132
        Me.RoomSuit132.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit132.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit132.CausesValidation = False
        Me.RoomSuit132.Location = New System.Drawing.Point(531, 399)
        Me.RoomSuit132.Name = "RoomSuit132"
        Me.RoomSuit132.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit132.TabIndex = 120
        Me.RoomSuit132.Visible = False
        'RoomSuit133
        Me.RoomSuit133.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit133.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit133.CausesValidation = False
        Me.RoomSuit133.Location = New System.Drawing.Point(465, 399)
        Me.RoomSuit133.Name = "RoomSuit133"
        Me.RoomSuit133.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit133.TabIndex = 119
        Me.RoomSuit133.Visible = False
        'RoomSuit134
        Me.RoomSuit134.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit134.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit134.CausesValidation = False
        Me.RoomSuit134.Location = New System.Drawing.Point(399, 399)
        Me.RoomSuit134.Name = "RoomSuit134"
        Me.RoomSuit134.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit134.TabIndex = 118
        Me.RoomSuit134.Visible = False
        'RoomSuit135
        Me.RoomSuit135.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit135.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit135.CausesValidation = False
        Me.RoomSuit135.Location = New System.Drawing.Point(333, 399)
        Me.RoomSuit135.Name = "RoomSuit135"
        Me.RoomSuit135.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit135.TabIndex = 117
        Me.RoomSuit135.Visible = False
        'RoomSuit136
        Me.RoomSuit136.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit136.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit136.CausesValidation = False
        Me.RoomSuit136.Location = New System.Drawing.Point(267, 399)
        Me.RoomSuit136.Name = "RoomSuit136"
        Me.RoomSuit136.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit136.TabIndex = 116
        Me.RoomSuit136.Visible = False
        'RoomSuit137
        Me.RoomSuit137.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit137.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit137.CausesValidation = False
        Me.RoomSuit137.Location = New System.Drawing.Point(201, 399)
        Me.RoomSuit137.Name = "RoomSuit137"
        Me.RoomSuit137.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit137.TabIndex = 115
        Me.RoomSuit137.Visible = False
        'RoomSuit138
        Me.RoomSuit138.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit138.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit138.CausesValidation = False
        Me.RoomSuit138.Location = New System.Drawing.Point(135, 399)
        Me.RoomSuit138.Name = "RoomSuit138"
        Me.RoomSuit138.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit138.TabIndex = 114
        Me.RoomSuit138.Visible = False
        'RoomSuit139
        Me.RoomSuit139.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit139.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit139.CausesValidation = False
        Me.RoomSuit139.Location = New System.Drawing.Point(69, 399)
        Me.RoomSuit139.Name = "RoomSuit139"
        Me.RoomSuit139.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit139.TabIndex = 113
        Me.RoomSuit139.Visible = False
        'RoomSuit140
        Me.RoomSuit140.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit140.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit140.CausesValidation = False
        Me.RoomSuit140.Location = New System.Drawing.Point(3, 399)
        Me.RoomSuit140.Name = "RoomSuit140"
        Me.RoomSuit140.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit140.TabIndex = 112
        Me.RoomSuit140.Visible = False
        'RoomSuit141
        Me.RoomSuit141.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit141.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit141.CausesValidation = False
        Me.RoomSuit141.Location = New System.Drawing.Point(597, 363)
        Me.RoomSuit141.Name = "RoomSuit141"
        Me.RoomSuit141.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit141.TabIndex = 111
        Me.RoomSuit141.Visible = False
        'RoomSuit142
        Me.RoomSuit142.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit142.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit142.CausesValidation = False
        Me.RoomSuit142.Location = New System.Drawing.Point(531, 363)
        Me.RoomSuit142.Name = "RoomSuit142"
        Me.RoomSuit142.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit142.TabIndex = 110
        Me.RoomSuit142.Visible = False
        'RoomSuit143
        Me.RoomSuit143.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit143.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit143.CausesValidation = False
        Me.RoomSuit143.Location = New System.Drawing.Point(465, 363)
        Me.RoomSuit143.Name = "RoomSuit143"
        Me.RoomSuit143.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit143.TabIndex = 109
        Me.RoomSuit143.Visible = False
        'RoomSuit144
        Me.RoomSuit144.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit144.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit144.CausesValidation = False
        Me.RoomSuit144.Location = New System.Drawing.Point(399, 363)
        Me.RoomSuit144.Name = "RoomSuit144"
        Me.RoomSuit144.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit144.TabIndex = 108
        Me.RoomSuit144.Visible = False
        'RoomSuit145
        Me.RoomSuit145.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit145.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit145.CausesValidation = False
        Me.RoomSuit145.Location = New System.Drawing.Point(333, 363)
        Me.RoomSuit145.Name = "RoomSuit145"
        Me.RoomSuit145.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit145.TabIndex = 107
        Me.RoomSuit145.Visible = False
        'RoomSuit146
        Me.RoomSuit146.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit146.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit146.CausesValidation = False
        Me.RoomSuit146.Location = New System.Drawing.Point(267, 363)
        Me.RoomSuit146.Name = "RoomSuit146"
        Me.RoomSuit146.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit146.TabIndex = 106
        Me.RoomSuit146.Visible = False
        'RoomSuit147
        Me.RoomSuit147.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit147.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit147.CausesValidation = False
        Me.RoomSuit147.Location = New System.Drawing.Point(201, 363)
        Me.RoomSuit147.Name = "RoomSuit147"
        Me.RoomSuit147.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit147.TabIndex = 105
        Me.RoomSuit147.Visible = False
        'RoomSuit148
        Me.RoomSuit148.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit148.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit148.CausesValidation = False
        Me.RoomSuit148.Location = New System.Drawing.Point(135, 363)
        Me.RoomSuit148.Name = "RoomSuit148"
        Me.RoomSuit148.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit148.TabIndex = 104
        Me.RoomSuit148.Visible = False
        'RoomSuit149
        Me.RoomSuit149.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit149.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit149.CausesValidation = False
        Me.RoomSuit149.Location = New System.Drawing.Point(69, 363)
        Me.RoomSuit149.Name = "RoomSuit149"
        Me.RoomSuit149.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit149.TabIndex = 103
        Me.RoomSuit149.Visible = False
        'RoomSuit150
        Me.RoomSuit150.BackColor = System.Drawing.Color.Linen
        Me.RoomSuit150.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RoomSuit150.CausesValidation = False
        Me.RoomSuit150.Location = New System.Drawing.Point(3, 363)
        Me.RoomSuit150.Name = "RoomSuit150"
        Me.RoomSuit150.Size = New System.Drawing.Size(60, 30)
        Me.RoomSuit150.TabIndex = 102
        Me.RoomSuit150.Visible = False
        'RoomView
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.ToolPanel)
        Me.Controls.Add(Me.RoomStateTemp)
        Me.Controls.Add(Me.ViewPanel)
        Me.Name = "RoomView"
        Me.Size = New System.Drawing.Size(861, 639)
        Me.ViewPanel.ResumeLayout(False)
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
