''' <summary>
''' Declares an empty class with no members, fields or behaviour.
''' </summary>
Public Class Teams_Manager14

End Class
