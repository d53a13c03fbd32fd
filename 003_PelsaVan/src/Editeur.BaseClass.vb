Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

End Class
