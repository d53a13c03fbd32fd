''' <summary>
''' Reads and writes stadium records held as raw byte arrays, with each property decoding or
''' encoding one fixed offset in the array it wraps. Stadium14 works on StadiumData, which holds a
''' 16-bit ID, an edit flag byte and a 60-byte NUL-padded UTF-8 name. Stadium14DB works on
''' StadiumDataDB for a one-byte ID, an inverted flag byte, two 32-bit numbers and a 99-byte name.
''' It also works on a separate StadiumDataDB_Infos array for three place-name texts. The caller
''' must assign arrays long enough for every offset used before touching any property.
''' </summary>
Public Class Stadium14

    Private ID_Offset As Integer = 0
    Private Edited_Offset As Integer = 2
    Private Stadium_Name_Offset As Integer = 4
    Private Stadium_Name_Lenght As Integer = 60

    ''' <summary>
    ''' Empty at first, so every property fails until a record of at least 64 bytes is assigned,
    ''' since the name ends at byte 63.
    ''' </summary>
    Public StadiumData() As Byte = {}

    Public Property ID As Integer
        Get
            ' Reads two bytes in the machine's byte order, the same order BitConverter uses in the
            ' setter, giving 0 to 65535.
            Return BitConverter.ToUInt16(StadiumData, ID_Offset)
        End Get
        Set(value As Integer)
            ' GetBytes yields the four bytes of the Integer and only the first two are copied, so
            ' on a little-endian machine the ID keeps only its low 16 bits; for example 70000 is
            ' stored and read back as 4464.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, StadiumData, ID_Offset, 2)
        End Set
    End Property

    Public Property Stadium_Name As String
        Get
            ' Decodes all 60 bytes and keeps the text before the first NUL; a name that fills the
            ' whole field has no NUL and comes back whole.
            Return New System.Text.UTF8Encoding().GetString(StadiumData, Stadium_Name_Offset, Stadium_Name_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            ' Zeroes the field first, so a shorter new name leaves no bytes of the old one behind
            ' it.
            For lp As Integer = Stadium_Name_Offset To Stadium_Name_Offset + Stadium_Name_Lenght - 1
                StadiumData(lp) = 0
            Next lp
            ' Non-ASCII characters take 2 to 4 bytes each in UTF-8, so the text is cut to the 60
            ' bytes of the field, at a character boundary, as Team14 does.
            Dim NameBytes As Byte() = Player2014.PlayerNameClass.FitUtf8(value, Stadium_Name_Lenght)
            Buffer.BlockCopy(NameBytes, 0, StadiumData, Stadium_Name_Offset, NameBytes.Length)
        End Set
    End Property

    Public Property Edited As Boolean
        Get
            Dim Edited_tmp As Boolean
            Dim Edited_Value As Integer = StadiumData(Edited_Offset)

            ' Only the byte value 1 reads as True; 0 and every other value read as False.
            If Edited_Value = 1 Then Edited_tmp = True Else Edited_tmp = False

            Return Edited_tmp
        End Get
        Set(value As Boolean)
            If value = False Then StadiumData(Edited_Offset) = 0
            If value = True Then StadiumData(Edited_Offset) = 1
        End Set
    End Property

End Class


''' <summary>
''' Wraps two independent buffers: StadiumDataDB for the record and StadiumDataDB_Infos for the
''' place names; each property touches only one of them.
''' </summary>
Public Class Stadium14DB

    Public StadiumDataDB() As Byte = {}

    Private ID_Offset As Integer = 0
    Private Seats_Offset As Integer = 12
    Private Construction_Offset As Integer = 16
    ''' <summary>
    ''' The name spans bytes 117 to 215, so StadiumDataDB needs at least 216 bytes.
    ''' </summary>
    Private Stadium_Name_Offset As Integer = 117
    Private Stadium_Name_Lenght As Integer = 99


    Public Property ID As Integer
        Get
            ' A single byte; assigning a value outside 0 to 255 raises OverflowException in the
            ' Integer-to-Byte conversion.
            Return StadiumDataDB(ID_Offset)
        End Get
        Set(value As Integer)
            StadiumDataDB(ID_Offset) = value
        End Set
    End Property

    Public Property Stadium_Name As String
        Get
            Return New System.Text.UTF8Encoding().GetString(StadiumDataDB, Stadium_Name_Offset, Stadium_Name_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = Stadium_Name_Offset To Stadium_Name_Offset + Stadium_Name_Lenght - 1
                StadiumDataDB(lp) = 0
            Next lp
            Dim NameBytes As Byte() = Player2014.PlayerNameClass.FitUtf8(value, Stadium_Name_Lenght)
            Buffer.BlockCopy(NameBytes, 0, StadiumDataDB, Stadium_Name_Offset, NameBytes.Length)
        End Set
    End Property

    Public Property Construction As Integer
        Get
            ' The unsigned 32-bit read is converted to Integer, so a stored value above 2147483647
            ' raises OverflowException; Seats reads the same way.
            Return BitConverter.ToUInt32(StadiumDataDB, Construction_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, StadiumDataDB, Construction_Offset, 4)
        End Set
    End Property

    Public Property Seats As Integer
        Get
            Return BitConverter.ToUInt32(StadiumDataDB, Seats_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, StadiumDataDB, Seats_Offset, 4)
        End Set
    End Property

    Public Property Fake As Boolean
        Get
            Dim FLAG As Boolean
            ' Byte 1 holds the flag inverted: 0 means True and 1 means False, while any other
            ' value matches no Case and returns the default False.
            Dim Fake_Value As Integer = StadiumDataDB(1)

            Select Case Fake_Value
                Case 0
                    FLAG = True
                Case 1
                    FLAG = False
            End Select

            Return FLAG
        End Get
        Set(value As Boolean)
            If value = False Then StadiumDataDB(1) = 1
            If value = True Then StadiumDataDB(1) = 0
        End Set
    End Property

    Public Property Byte_01 As Integer
        Get
            ' Returns the same byte 1 that Fake decodes, as a raw number.
            Return StadiumDataDB(1)
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property Byte_02 As Integer
        Get
            Return StadiumDataDB(2)
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property Byte_03 As Integer
        Get
            Return StadiumDataDB(3)
        End Get
        Set(value As Integer)

        End Set
    End Property

    Public Property Byte_04 As Integer
        Get
            Return StadiumDataDB(4)
        End Get
        Set(value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' A separate buffer that must be assigned before Continent, Country or City is used.
    ''' </summary>
    Public StadiumDataDB_Infos() As Byte = {}
    Private Continent_Offset As Integer = 16
    Private Continent_Lenght As Integer = 16

    Private Country_Offset As Integer = 117
    Private Country_Lenght As Integer = 117

    Private City_Offset As Integer = 99
    Private City_Lenght As Integer = 99


    Public Property Continent As String
        Get
            Return New System.Text.UTF8Encoding().GetString(StadiumDataDB_Infos, Continent_Offset, Continent_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = Continent_Offset To Continent_Offset + Continent_Lenght
                StadiumDataDB_Infos(lp) = 0
            Next lp
            ' Unlike Stadium_Name, the text is not cut to the field; every UTF-8 byte of value is
            ' written from the offset onward.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, StadiumDataDB_Infos, Continent_Offset)
        End Set
    End Property
    Public Property Country As String
        Get
            Return New System.Text.UTF8Encoding().GetString(StadiumDataDB_Infos, Country_Offset, Country_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = Country_Offset To Country_Offset + Country_Lenght
                StadiumDataDB_Infos(lp) = 0
            Next lp
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, StadiumDataDB_Infos, Country_Offset)
        End Set
    End Property
    Public Property City As String
        Get
            Return New System.Text.UTF8Encoding().GetString(StadiumDataDB_Infos, City_Offset, City_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = City_Offset To City_Offset + City_Lenght
                StadiumDataDB_Infos(lp) = 0
            Next lp
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, StadiumDataDB_Infos, City_Offset)
        End Set
    End Property
End Class
