''' <summary>
''' Declares an empty class with no members, fields or behaviour.
''' </summary>
Public Class Team_Stadium_Name14

End Class
