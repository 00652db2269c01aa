Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit66 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit67 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit68 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit69 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit70 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit71 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit72 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit73 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit74 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit75 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit76 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit77 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit78 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit79 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit80 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit81 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit82 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit83 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit84 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit85 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit86 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit87 As TRoomView.RoomSuit

End Class
