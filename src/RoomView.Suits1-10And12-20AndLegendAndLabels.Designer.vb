Partial Class RoomView
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents RoomSuit12 As RoomSuit
    Friend WithEvents RoomSuit13 As RoomSuit
    Friend WithEvents RoomSuit14 As RoomSuit
    Friend WithEvents RoomSuit15 As RoomSuit
    Friend WithEvents RoomSuit16 As RoomSuit
    Friend WithEvents RoomSuit17 As RoomSuit
    Friend WithEvents RoomSuit18 As RoomSuit
    Friend WithEvents RoomSuit19 As RoomSuit
    Friend WithEvents RoomSuit20 As RoomSuit
    Friend WithEvents RoomSuit10 As RoomSuit
    Friend WithEvents RoomSuit9 As RoomSuit
    Friend WithEvents RoomSuit8 As RoomSuit
    Friend WithEvents RoomSuit7 As RoomSuit
    Friend WithEvents RoomSuit6 As RoomSuit
    Friend WithEvents RoomSuit5 As RoomSuit
    Friend WithEvents RoomSuit4 As RoomSuit
    Friend WithEvents RoomSuit3 As RoomSuit
    Friend WithEvents RoomSuit2 As RoomSuit
    Friend WithEvents RoomSuit1 As RoomSuit

    Friend WithEvents RoomStateTemp As System.Windows.Forms.Panel
    Friend WithEvents LabelS11 As System.Windows.Forms.Label
    Friend WithEvents LabelS2 As System.Windows.Forms.Label
    Friend WithEvents LabelS3 As System.Windows.Forms.Label
    Friend WithEvents LabelS5 As System.Windows.Forms.Label
    Friend WithEvents LabelS12 As System.Windows.Forms.Label
    Friend WithEvents LabelS9 As System.Windows.Forms.Label
    Friend WithEvents LabelS7 As System.Windows.Forms.Label
    Friend WithEvents LabelS6 As System.Windows.Forms.Label
    Friend WithEvents LabelS10 As System.Windows.Forms.Label
    Friend WithEvents LabelS8 As System.Windows.Forms.Label
    Friend WithEvents LabelS4 As System.Windows.Forms.Label
    Friend WithEvents LabelS13 As System.Windows.Forms.Label
End Class
