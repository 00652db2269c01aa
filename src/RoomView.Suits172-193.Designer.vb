Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit172 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit173 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit174 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit175 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit176 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit177 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit178 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit179 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit180 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit181 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit182 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit183 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit184 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit185 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit186 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit187 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit188 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit189 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit190 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit191 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit192 As TRoomView.RoomSuit
    Friend WithEvents RoomSuit193 As TRoomView.RoomSuit
End Class
