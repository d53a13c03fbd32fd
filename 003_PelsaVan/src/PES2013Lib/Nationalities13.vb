Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 nationality record (Data_Nationalities_Lenght_2013 = &amp;H5A6 bytes). Up to Dutch
    ''' it is Nationalities14's layout. The 1284-byte 2014 record has room for one more name at
    ''' &amp;H4BC, where Nationalities14 reads all four last languages; the longer 2013 record keeps
    ''' the &amp;H46 stride for them: Brasilian &amp;H4BC, Turkish &amp;H502, Unk &amp;H548, and Arabic
    ''' in the &amp;H18 bytes left from &amp;H58E.
    ''' </summary>
    Public Class Nationalities13
        Inherits PES2014Lib.Nationalities14

        Private Name_Brasilian_Offset As Integer = &H4BC
        Private Name_Turkish_Offset As Integer = &H502
        Private Name_Unk_Offset As Integer = &H548
        Private Name_Arabic_Offset As Integer = &H58E
        Private Nationalities_Name_Lenght As Integer = &H46
        Private Name_Arabic_Lenght As Integer = &H18

        ''' <summary>
        ''' A UTF-8 name of Lenght bytes ended by the first NUL. Writing clears the field and cuts the
        ''' encoded name to it, so a long name never runs into the next field.
        ''' </summary>
        Private Property Name_Field(Offset As Integer, Lenght As Integer) As String
            Get
                Return New System.Text.UTF8Encoding().GetString(NationalitiesData, Offset, Lenght).Split(vbNullChar)(0)
            End Get
            Set(value As String)
                Dim Text() As Byte = System.Text.Encoding.UTF8.GetBytes(value)
                Array.Clear(NationalitiesData, Offset, Lenght)
                Buffer.BlockCopy(Text, 0, NationalitiesData, Offset, Math.Min(Text.Length, Lenght))
            End Set
        End Property

        Public Shadows Property Name_Brasilian As String
            Get
                Return Name_Field(Name_Brasilian_Offset, Nationalities_Name_Lenght)
            End Get
            Set(value As String)
                Name_Field(Name_Brasilian_Offset, Nationalities_Name_Lenght) = value
            End Set
        End Property

        Public Shadows Property Name_Turkish As String
            Get
                Return Name_Field(Name_Turkish_Offset, Nationalities_Name_Lenght)
            End Get
            Set(value As String)
                Name_Field(Name_Turkish_Offset, Nationalities_Name_Lenght) = value
            End Set
        End Property

        Public Shadows Property Name_Unk As String
            Get
                Return Name_Field(Name_Unk_Offset, Nationalities_Name_Lenght)
            End Get
            Set(value As String)
                Name_Field(Name_Unk_Offset, Nationalities_Name_Lenght) = value
            End Set
        End Property

        Public Shadows Property Name_Arabic As String
            Get
                Return Name_Field(Name_Arabic_Offset, Name_Arabic_Lenght)
            End Get
            Set(value As String)
                Name_Field(Name_Arabic_Offset, Name_Arabic_Lenght) = value
            End Set
        End Property

    End Class

End Namespace
