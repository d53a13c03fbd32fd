Partial Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

End Class
