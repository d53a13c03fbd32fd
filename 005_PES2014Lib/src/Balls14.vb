''' <summary>
''' Reads and edits one ball record held as raw bytes in BallsData, with each property decoding or
''' encoding one fixed-offset field in place. The caller must first assign BallsData an array that
''' covers the fields, at least 104 bytes for the name at 4 to 103. Every getter and setter indexes
''' that array directly, so changes land in the assigned array. ID and Order fill the first three
''' bytes. Name is null-padded UTF-8. Brand and ID1 to ID4 each read or write one byte at their own
''' offset.
''' </summary>
Public Class Balls14

    Dim Ball_ID_Offset As Integer = 0
    Dim Ball_Order_Offset As Integer = 2
    Dim Ball_Name_Offset As Integer = 4
    Dim Ball_Name_Lenght As Integer = 100

    Dim Ball_ID1_Offset As Integer = 0
    Dim Ball_Brand_Offset As Integer = 0
    Dim Ball_ID2_Offset As Integer = 0
    Dim Ball_ID3_Offset As Integer = 0
    Dim Ball_ID4_Offset As Integer = 0
   


    ''' <summary>
    ''' Starts empty, so any property used before a record array is assigned throws an index or
    ''' argument exception.
    ''' </summary>
    Public BallsData() As Byte = {}


    Public Property Name As String
        Get

            ' Decodes the whole 100-byte field and keeps the text before the first zero byte; a
            ' field with no zero byte yields all 100 bytes.
            Return New System.Text.UTF8Encoding().GetString(BallsData, Ball_Name_Offset, Ball_Name_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)

            ' The field is cleared first so that a shorter new name leaves no tail of the old one
            ' for the getter to pick up.
            For i = Ball_Name_Offset To Ball_Name_Offset + Ball_Name_Lenght - 1
                BallsData(i) = 0
            Next

            ' A name whose UTF-8 form is longer than 100 bytes runs on into the bytes after the
            ' field; GetBytes throws only past the end of BallsData. A Nothing value fails on
            ' value.Length.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, BallsData, Ball_Name_Offset)
        End Set
    End Property

    Public Property ID As Integer
        Get

            ' Two bytes read as unsigned, so the result is 0 to 65535.
            Return BitConverter.ToUInt16((BallsData), Ball_ID_Offset)


        End Get
        Set(value As Integer)


            ' BitConverter gives four bytes for an Integer and only the first two are kept, the
            ' low 16 bits on a little-endian machine: 70000 is stored and read back as 4464.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, BallsData, Ball_ID_Offset, 2)


        End Set
    End Property

    Public Property Order As Integer
        Get
            ' Order is a single byte, unlike the two-byte ID before it.
            Return (BallsData)(Ball_Order_Offset)
        End Get
        Set(value As Integer)
            ' Assigning an Integer to a Byte element fails for values outside 0 to 255.
            BallsData(Ball_Order_Offset) = value
        End Set
    End Property


    Public Property Brand As String

        Get
            ' Maps the stored code to a brand name; any code not listed, such as 6, gives an empty
            ' string.
            Select Case BallsData(Ball_Brand_Offset)
                Case 1
                    Return "Adidas"
                Case 2
                    Return "Nike"
                Case 3
                    Return "Puma"
                Case 4
                    Return "Umbro"
                Case 5
                    Return "Konami"
                Case 38
                    Return "Mizuno"

            End Select
            Return ""
        End Get
        Set(value As String)

            ' Exact, case-sensitive match on the same six names; any other text, such as "adidas",
            ' leaves the stored byte unchanged.
            Select Case value
                Case "Adidas"
                    BallsData(Ball_Brand_Offset) = 1
                Case "Nike"
                    BallsData(Ball_Brand_Offset) = 2
                Case "Puma"
                    BallsData(Ball_Brand_Offset) = 3
                Case "Umbro"
                    BallsData(Ball_Brand_Offset) = 4
                Case "Konami"
                    BallsData(Ball_Brand_Offset) = 5
                Case "Mizuno"
                    BallsData(Ball_Brand_Offset) = 38

            End Select

        End Set
    End Property




    Public Property ID1 As Integer
        Get
            ' ID1 to ID4 each return the single byte at their own offset, so 0 to 255.
            Return BallsData(Ball_ID1_Offset)
        End Get
        Set(value As Integer)
            BallsData(Ball_ID1_Offset) = value
        End Set
    End Property

    Public Property ID2 As Integer
        Get
            Return BallsData(Ball_ID2_Offset)
        End Get
        Set(value As Integer)
            BallsData(Ball_ID2_Offset) = value
        End Set
    End Property
    Public Property ID3 As Integer
        Get
            Return BallsData(Ball_ID3_Offset)
        End Get
        Set(value As Integer)
            BallsData(Ball_ID3_Offset) = value
        End Set
    End Property
    Public Property ID4 As Integer
        Get
            Return BallsData(Ball_ID4_Offset)
        End Get
        Set(value As Integer)
            BallsData(Ball_ID4_Offset) = value
        End Set
    End Property


    
End Class
