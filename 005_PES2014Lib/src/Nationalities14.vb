' Reads and writes the fields of one nationality record, held in a byte buffer the caller assigns
' to NationalitiesData, at fixed offsets. A 16-bit ID sits at bytes 0 and 1 and five single-byte
' values at bytes 4 to 8. From byte 82 come back-to-back 70-byte UTF-8 name fields, with a 3-byte
' abbreviation among them. Each name getter decodes its field and cuts it at the first zero byte.
' Each setter zeroes the whole field before writing, so a shorter name never keeps tail bytes of
' the old one.
Imports System.Text

Public Class Nationalities14

    ''' <summary>
    ''' Starts empty, so every property fails with an exception until a record is assigned.
    ''' Name_Brasilian ends at byte 1281, so a full record needs at least 1282 bytes. Setters change
    ''' the assigned array in place, so the caller's array sees each edit.
    ''' </summary>
    Public NationalitiesData() As Byte = New Byte() {}
    ''' <summary>
    ''' The ID takes two bytes here (0 and 1); bytes 2 and 3 are not exposed by any property.
    ''' </summary>
    Private Nationalities_ID_Offset As Integer = &H0
    ''' <summary>
    ''' Byte_4 to Byte_8 map one-to-one to bytes 4 to 8; bytes 9 to 81, between them and the first
    ''' name field, are not exposed.
    ''' </summary>
    Private Byte_4_Offset As Integer = &H4
    Private Byte_5_Offset As Integer = &H5
    Private Byte_6_Offset As Integer = &H6
    Private Byte_7_Offset As Integer = &H7
    Private Byte_8_Offset As Integer = &H8
    Private Name_English_Offset As Integer = &H52
    ''' <summary>
    ''' 70 bytes per name, which is also the gap between consecutive name offsets (0x98 - 0x52 =
    ''' 0x46), so each name field ends just before the next begins.
    ''' </summary>
    Private Nationalities_Name_Lenght As Integer = &H46
    Private Name_French_Offset As Integer = &H98
    Private Name_German_Offset As Integer = &HDE
    Private Name_Italian_Offset As Integer = &H124
    Private Name_Spanish_Offset As Integer = &H16A
    Private Name_Japanese_Offset As Integer = &H1B0
    Private Name_Korean_Offset As Integer = &H1F6
    Private Name_Chinese_Offset As Integer = &H23C
    Private Name_USA_Offset As Integer = &H282
    ''' <summary>
    ''' Byte 712 follows right after the USA field, which ends at 711. Only 3 bytes are read and
    ''' written here, and bytes 715 to 721 before Polish are left alone.
    ''' </summary>
    Private Nationalities_Abrev_Offset As Integer = &H2C8
    ''' <summary>
    ''' The name fields resume at 722, and each later name is again 70 bytes past the one before.
    ''' </summary>
    Private Name_Polish_Offset As Integer = &H2D2
    Private Name_Portugues_Offset As Integer = &H318
    Private Name_Mexican_Offset As Integer = &H35E
    Private Name_Russian_Offset As Integer = &H3A4
    Private Name_Greek_Offset As Integer = &H3EA
    Private Name_Swedish_Offset As Integer = &H430
    Private Name_Dutch_Offset As Integer = &H476
    Private Name_Brasilian_Offset As Integer = &H4BC
    Private Name_Turkish_Offset As Integer = &H4BC
    Private Name_Unk_Offset As Integer = &H4BC
    Private Name_Arabic_Offset As Integer = &H4BC

    Property ID() As Integer
        Get
            ' Combines bytes 0 and 1 in machine byte order, giving 0 to 65535. On a little-endian
            ' machine, bytes 0x34 0x12 give 0x1234 = 4660.
            Return BitConverter.ToUInt16(NationalitiesData, Nationalities_ID_Offset)
        End Get
        Set(ByVal value As Integer)
            ' GetBytes gives the four bytes of the Integer, and only the first two are copied. On
            ' a little-endian machine those are the low 16 bits, so 70000 (0x11170) is stored as
            ' 0x1170 and reads back as 4464, and -1 reads back as 65535.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, NationalitiesData, Nationalities_ID_Offset, 2)
        End Set
    End Property

    Property Byte_4() As Integer
        Get
            ' The getter widens the stored byte, so it always returns 0 to 255.
            Return NationalitiesData(Byte_4_Offset)
        End Get
        Set(ByVal value As Integer)
            ' CByte raises an overflow error for values below 0 or above 255 rather than wrapping
            ' them, and the byte is then left unchanged.
            NationalitiesData(Byte_4_Offset) = CByte(value)
        End Set
    End Property

    Property Byte_5() As Integer
        Get
            Return NationalitiesData(Byte_5_Offset)
        End Get
        Set(ByVal value As Integer)
            NationalitiesData(Byte_5_Offset) = CByte(value)
        End Set
    End Property

    Property Byte_6() As Integer
        Get
            Return NationalitiesData(Byte_6_Offset)
        End Get
        Set(ByVal value As Integer)
            NationalitiesData(Byte_6_Offset) = CByte(value)
        End Set
    End Property

    Property Byte_7() As Integer
        Get
            Return NationalitiesData(Byte_7_Offset)
        End Get
        Set(ByVal value As Integer)
            NationalitiesData(Byte_7_Offset) = CByte(value)
        End Set
    End Property

    Property Byte_8() As Integer
        Get
            Return NationalitiesData(Byte_8_Offset)
        End Get
        Set(ByVal value As Integer)
            NationalitiesData(Byte_8_Offset) = CByte(value)
        End Set
    End Property

    Property Name_English() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            ' Decodes all 70 bytes whatever they hold; this UTF8Encoding turns invalid byte
            ' sequences into U+FFFD instead of throwing.
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_English_Offset, Nationalities_Name_Lenght)
            ' Keeping the piece before the first null returns the text up to the first zero byte.
            ' Bytes 'I','t','a','l','y',0,0,... give "Italy", an all-zero field gives an empty
            ' string, and a field with no zero returns the text of all 70 bytes.
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            ' Last byte of the field: 82 + 70 - 1 = 151, so the loop clears bytes 82 to 151
            ' inclusive.
            Dim Name_End As Integer = Name_English_Offset + Nationalities_Name_Lenght - 1
            ' Clearing first is what makes shorter names work. Without it, writing "Xy" over
            ' "Abcdef" would leave "Xycdef" for the getter to read back.
            For i As Integer = Name_English_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            ' Writes the UTF-8 bytes of value from the start of the field, with no limit of 70, so
            ' callers must keep the encoded length within the field; an accented letter such as é
            ' takes two bytes. Exactly 70 bytes leaves no terminator, and the getter then returns
            ' the whole field. A Nothing value fails on value.Length after the field has already
            ' been cleared.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_English_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same decode-and-cut and clear-then-write steps as Name_English, on bytes 152 to 221.
    ''' </summary>
    Property Name_French() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_French_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_French_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_French_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_French_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 222 to 291.
    ''' </summary>
    Property Name_German() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_German_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_German_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_German_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_German_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 292 to 361.
    ''' </summary>
    Property Name_Italian() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Italian_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            ' 0x124 + 0x46 - 1 = 0x169 (361), the byte just before Name_Spanish begins at 0x16A,
            ' so clearing this field never reaches the next one.
            Dim Name_End As Integer = Name_Italian_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Italian_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Italian_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 362 to 431.
    ''' </summary>
    Property Name_Spanish() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Spanish_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Spanish_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Spanish_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Spanish_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 432 to 501.
    ''' </summary>
    Property Name_Japanese() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Japanese_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Japanese_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Japanese_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Japanese_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 502 to 571.
    ''' </summary>
    Property Name_Korean() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Korean_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Korean_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Korean_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Korean_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 572 to 641.
    ''' </summary>
    Property Name_Chinese() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Chinese_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Chinese_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Chinese_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Chinese_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 642 to 711; the abbreviation field begins at the very
    ''' next byte.
    ''' </summary>
    Property Name_USA() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_USA_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_USA_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_USA_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            ' Encoded text longer than 70 bytes would run on into the abbreviation at 712, so keep
            ' USA names within the field.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_USA_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 722 to 791.
    ''' </summary>
    Property Name_Polish() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Polish_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Polish_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Polish_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Polish_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 792 to 861.
    ''' </summary>
    Property Name_Portugues() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Portugues_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Portugues_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Portugues_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Portugues_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 862 to 931.
    ''' </summary>
    Property Name_Mexican() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Mexican_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Mexican_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Mexican_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Mexican_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 932 to 1001. Cyrillic letters take two UTF-8 bytes
    ''' each, so at most 35 of them fit.
    ''' </summary>
    Property Name_Russian() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Russian_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Russian_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Russian_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Russian_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 1002 to 1071. Greek letters also take two bytes each in
    ''' UTF-8.
    ''' </summary>
    Property Name_Greek() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Greek_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Greek_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Greek_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Greek_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 1072 to 1141.
    ''' </summary>
    Property Name_Swedish() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Swedish_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Swedish_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Swedish_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Swedish_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 1142 to 1211.
    ''' </summary>
    Property Name_Dutch() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Dutch_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Dutch_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Dutch_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Dutch_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as Name_English, on bytes 1212 to 1281, the highest bytes any property here
    ''' reaches.
    ''' </summary>
    Property Name_Brasilian() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Brasilian_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Brasilian_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Brasilian_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            ' Encoding.GetBytes raises an ArgumentException when the buffer has no room for the
            ' encoded text after the offset. The field has already been zeroed by then, so a
            ' failed write leaves an empty name behind.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Brasilian_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same decode-and-cut and clear-then-write steps as the other name properties, at
    ''' Name_Turkish_Offset.
    ''' </summary>
    Property Name_Turkish() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Turkish_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Turkish_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Turkish_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Turkish_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same decode-and-cut and clear-then-write steps as the other name properties, at
    ''' Name_Unk_Offset.
    ''' </summary>
    Property Name_Unk() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Unk_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Unk_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Unk_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Unk_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same decode-and-cut and clear-then-write steps as the other name properties, at
    ''' Name_Arabic_Offset.
    ''' </summary>
    Property Name_Arabic() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Name_Arabic_Offset, Nationalities_Name_Lenght)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            Dim Name_End As Integer = Name_Arabic_Offset + Nationalities_Name_Lenght - 1
            For i As Integer = Name_Arabic_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            ' The same preconditions as Name_English apply: the UTF-8 text must fit in 70 bytes,
            ' and value must not be Nothing.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Name_Arabic_Offset)
        End Set
    End Property

    ''' <summary>
    ''' Same steps as the names, but on a 3-byte field at 712 to 714. "ENG" fills it fully and reads
    ''' back with no terminator, while "US" is stored as 'U','S',0 and reads back as "US".
    ''' </summary>
    Property Abreviation() As String
        Get
            Dim converter As UTF8Encoding = New UTF8Encoding()
            Dim fieldText As String = converter.GetString(NationalitiesData, Nationalities_Abrev_Offset, 3)
            Dim name() As String = fieldText.Split(vbNullChar)
            Return name(0)
        End Get
        Set(ByVal value As String)
            ' 712 + 3 - 1 = 714, so the clear loop covers exactly the three abbreviation bytes.
            Dim Name_End As Integer = Nationalities_Abrev_Offset + 3 - 1
            For i As Integer = Nationalities_Abrev_Offset To Name_End
                NationalitiesData(i) = 0
            Next
            ' Nothing trims value to 3 bytes, so the caller must keep the abbreviation to 3 UTF-8
            ' bytes; a fourth byte would land at 715, outside the field.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, NationalitiesData, Nationalities_Abrev_Offset)
        End Set
    End Property
End Class
