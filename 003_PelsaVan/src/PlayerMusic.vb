''' <summary>
''' A Windows Forms window whose body adds nothing to the inherited Form class.
''' </summary>
Public Class PlayerMusic
    Inherits System.Windows.Forms.Form

End Class
