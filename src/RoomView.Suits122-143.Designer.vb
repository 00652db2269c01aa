Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit122 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit123 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit124 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit125 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit126 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit127 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit128 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit129 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit130 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit131 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit132 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit133 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit134 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit135 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit136 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit137 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit138 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit139 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit140 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit141 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit142 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit143 As TRoomView.RoomSuit
End Class
