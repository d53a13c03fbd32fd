Namespace Global.PES2011Lib

    ''' <summary>
    ''' A 2011 stadium: a stadium record of the option file in StadiumData (PES2014Lib.Stadium14,
    ''' name of 60 bytes at 4), and an edited-stadium record in Edited_StadiumData, whose name is read
    ''' at the same place.
    ''' </summary>
    Public Class Stadium11
        Inherits PES2014Lib.Stadium14

        Dim Edited_Stadium_Name_Offset As Integer = 4
        Dim Edited_Stadium_Name_Lenght As Integer = 60

        Public Edited_StadiumData() As Byte = {}

        Public Property Edited_Stadium_Name As String
            Get
                Return New System.Text.UTF8Encoding().GetString(Edited_StadiumData, Edited_Stadium_Name_Offset, Edited_Stadium_Name_Lenght).Split(Chr(0))(0)
            End Get
            Set(value As String)
                ' Zeroed first; a name longer than the field makes GetBytes throw.
                Array.Clear(Edited_StadiumData, Edited_Stadium_Name_Offset, Edited_Stadium_Name_Lenght)
                System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, Edited_StadiumData, Edited_Stadium_Name_Offset)
            End Set
        End Property

    End Class

End Namespace
