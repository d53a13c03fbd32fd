Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 kit record (Data_Kits_Lenght_2013 = 316 bytes, the size of the 2014 database kit):
    ''' the fields sit where Kits14 puts them.
    ''' </summary>
    Public Class Kits13
        Inherits PES2014Lib.Kits14
    End Class

End Namespace
