Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 chant record of the database (Data_Chants_DB_Lenght_2013 = 80 bytes): the layout of
    ''' Chants14_DB.
    ''' </summary>
    Public Class Chants13_DB
        Inherits PES2014Lib.Chants14_DB
    End Class

End Namespace
