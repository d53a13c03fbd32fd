''' <summary>
''' Reads and edits one callname record in CallnamesData: a 16-byte ID text at 0 to 15 and a 64-byte
''' UTF-8 name at 16 to 79, so the array needs at least 80 bytes. The numeric ID is kept as five
''' digit characters inside the ID text, at positions 9 to 13.
''' </summary>
Public Class Callnames14

    Dim Callnames_ID_Offset As Integer = 0
    Dim Callnames_ID_Lenght As Integer = 16
    Dim Callnames_Name_Offset As Integer = 16
    Dim Callnames_Name_Lenght As Integer = 64


    Public CallnamesData() As Byte = {}


    Public Property Name As String
        Get

            Return New System.Text.UTF8Encoding().GetString(CallnamesData, Callnames_Name_Offset, Callnames_Name_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)

            For i = Callnames_Name_Offset To Callnames_Name_Offset + Callnames_Name_Lenght - 1
                CallnamesData(i) = 0
            Next

            ' A name longer than 64 UTF-8 bytes runs past byte 79.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, (CallnamesData), Callnames_Name_Offset)
        End Set
    End Property

    Public Property ID As Integer
        Get
            ' Takes five characters from index 9 of the text before the first zero byte and relies
            ' on implicit conversion to Integer. If that text is shorter than 14 characters,
            ' Substring throws.
            Return New System.Text.UTF8Encoding().GetString(CallnamesData, Callnames_ID_Offset, Callnames_ID_Lenght).Split(Chr(0))(0).Substring(9, 5)

        End Get
        Set(value As Integer)

            ' The first nine characters of the ID text are kept; the five digits after them are
            ' what the getter reads.
            For i = Callnames_ID_Offset + 9 To Callnames_ID_Offset + Callnames_ID_Lenght - 1
                CallnamesData(i) = 0
            Next
            ' Zero-padded to five digits, so 42 is written as "00042". Only five characters are
            ' taken, so 123456 is stored as "12345". The zeroed bytes 14 and 15 end the text for
            ' the getter.
            System.Text.Encoding.UTF8.GetBytes(Format(value, "00000"), 0, 5, CallnamesData, Callnames_ID_Offset + 9)
        End Set
    End Property

    
End Class
