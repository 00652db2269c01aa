Option Strict On

Partial Public Class RoomView
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"
#Region "Suit Controls"

    '__________________________________________________________________________
    '                            Rooms
    '__________________________________________________________________________
#End Region
#End Region

End Class
