Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit88 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit89 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit90 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit91 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit92 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit93 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit94 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit95 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit96 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit97 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit98 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit99 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit100 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit41 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit42 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit43 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit44 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit45 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit46 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit47 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit48 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit49 As TRoomView.RoomSuit

End Class
