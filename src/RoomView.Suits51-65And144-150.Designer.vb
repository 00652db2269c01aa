Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit144 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit145 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit146 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit147 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit148 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit149 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit150 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit51 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit52 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit53 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit54 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit55 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit56 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit57 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit58 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit59 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit60 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit61 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit62 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit63 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit64 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit65 As TRoomView.RoomSuit
End Class
