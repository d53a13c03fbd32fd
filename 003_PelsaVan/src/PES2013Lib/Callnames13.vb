Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 call name record (Data_Callnames_Lenght_2013 = 88 bytes): a 32-bit ID at 0, six
    ''' 16-bit sound slots from 4, and the name where Callnames14 has it, 64 bytes from 16.
    ''' </summary>
    Public Class Callnames13

        ''' <summary>
        ''' Read as all four bytes, 0 to 3, so the ID covers the full unsigned 32-bit range in the
        ''' byte order BitConverter uses on the running machine.
        ''' </summary>
        Dim Callnames_ID_Offset As Integer = 0
        ''' <summary>
        ''' Slot adds 2 bytes per slot to this. Slot 3 reads bytes 8 and 9, and slot 6 ends at byte
        ''' 15, just before the name.
        ''' </summary>
        Dim Callnames_Slot1_Offset As Integer = 4
        Dim Callnames_Name_Offset As Integer = 16
        ''' <summary>
        ''' The name runs to byte 79, so no member here reads bytes 80 to 87 of the record.
        ''' </summary>
        Dim Callnames_Name_Lenght As Integer = 64

        ''' <summary>
        ''' Empty until a caller assigns a record's bytes, so every getter throws on a new instance;
        ''' no member writes to it.
        ''' </summary>
        Public CallnamesData() As Byte = {}

        Public ReadOnly Property ID As UInteger
            Get
                Return BitConverter.ToUInt32(CallnamesData, Callnames_ID_Offset)
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                ' All 64 bytes are decoded and only the text before the first NUL is kept; a name
                ' that fills the field with no NUL comes back whole.
                Return New System.Text.UTF8Encoding().GetString(CallnamesData, Callnames_Name_Offset, Callnames_Name_Lenght).Split(Chr(0))(0)
            End Get
        End Property

        ''' <summary>
        ''' Slot n (1 to 6) is the 16-bit word at 4 + 2 × (n - 1).
        ''' </summary>
        Private ReadOnly Property Slot(n As Integer) As UInteger
            Get
                ' Widened from a 16-bit read, so the value stays within 0 to 65535.
                Return BitConverter.ToUInt16(CallnamesData, Callnames_Slot1_Offset + 2 * (n - 1))
            End Get
        End Property

        Public ReadOnly Property Slot1 As UInteger
            Get
                Return Slot(1)
            End Get
        End Property
        Public ReadOnly Property Slot2 As UInteger
            Get
                Return Slot(2)
            End Get
        End Property
        Public ReadOnly Property Slot3 As UInteger
            Get
                Return Slot(3)
            End Get
        End Property
        Public ReadOnly Property Slot4 As UInteger
            Get
                Return Slot(4)
            End Get
        End Property
        Public ReadOnly Property Slot5 As UInteger
            Get
                Return Slot(5)
            End Get
        End Property
        Public ReadOnly Property Slot6 As UInteger
            Get
                Return Slot(6)
            End Get
        End Property

    End Class

End Namespace
