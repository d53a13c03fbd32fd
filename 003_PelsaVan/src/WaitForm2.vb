''' <summary>
''' The wait window that SplashScreenManager2 shows: the same as WaitForm1.
''' </summary>
Public Class WaitForm2
    Inherits WaitForm1

End Class
