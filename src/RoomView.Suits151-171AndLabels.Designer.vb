Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelS14 As System.Windows.Forms.Label
    Friend WithEvents LabelX4 As System.Windows.Forms.Label
    Friend WithEvents LabelX3 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As System.Windows.Forms.Label
    Friend WithEvents LabelX2 As System.Windows.Forms.Label
    Friend WithEvents LabelX0 As System.Windows.Forms.Label
    Friend WithEvents RoomSuit151 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit152 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit153 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit154 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit155 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit156 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit157 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit158 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit159 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit160 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit161 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit162 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit163 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit164 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit165 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit166 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit167 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit168 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit169 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit170 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit171 As TRoomView.RoomSuit

End Class
