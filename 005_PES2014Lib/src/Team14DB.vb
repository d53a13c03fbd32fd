''' <summary>
''' Declares an empty class with no members, fields or behaviour.
''' </summary>
Public Class Team14DB

End Class
