''' <summary>
''' Declares an empty class with no members, fields or behaviour.
''' </summary>
Public Class Teams_Location14

End Class
