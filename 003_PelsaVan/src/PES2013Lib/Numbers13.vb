Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 shirt-number block (Data_Numbers_Lenght_2013 = 32 bytes): the layout of Numbers14.
    ''' </summary>
    Public Class Numbers13
        Inherits PES2014Lib.Numbers14
    End Class

End Namespace
