Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit50 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit31 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit32 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit33 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit34 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit35 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit36 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit37 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit38 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit39 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit40 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit21 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit22 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit23 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit24 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit25 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit26 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit27 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit28 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit29 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit30 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit11 As TRoomView.RoomSuit
End Class
