''' <summary>
''' What every test of the program shares: the main window, created once as the program creates it
''' (Main_Form), and the data files beside the tests, where the program finds them beside itself.
''' </summary>
Public Class MainWindowFixture
    Implements IDisposable

    Public Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Public Sub New()
        Parametres_Generaux.Main_Form = New Main_2014_Form()
        Parametres_Generaux.MyLog = New cLog(False, "TESTS", cLog.LEVEL._DEBUG)
    End Sub

    Public Shared Function InFolder(ParamArray Parts() As String) As String
        Return Path.Combine(Folder, Path.Combine(Parts))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Parametres_Generaux.Main_Form.Dispose()
    End Sub

End Class

<CollectionDefinition("Main window")>
Public Class MainWindowCollection
    Implements ICollectionFixture(Of MainWindowFixture)
End Class
