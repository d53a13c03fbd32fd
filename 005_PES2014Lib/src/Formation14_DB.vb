''' <summary>
''' The formation record as the database screens edit it: the same layout and members as
''' Formation14_OF.
''' </summary>
Public Class Formation14_DB
    Inherits Formation14_OF
End Class
