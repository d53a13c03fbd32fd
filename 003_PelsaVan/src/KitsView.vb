''' <summary>
''' Full-size preview of the kit shown on the Teams form. The Teams form (and Editeur) paint the kit
''' texture into Panel_Kit and place the back name (Panel9), shorts number (Panel10) and front number
''' (Panel11) panels at twice their own coordinates.
''' </summary>
Public Class KitsView

End Class
