Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 ball record (Data_Balls_Lenght_2013 = 72 bytes). ID and the start of the name are
    ''' where Balls14 has them; the 72-byte record holds a 64-byte name (4 to 67) and the brand
    ''' code after it, at 68, with Balls14's codes.
    ''' </summary>
    Public Class Balls13

        Dim Ball_ID_Offset As Integer = 0
        Dim Ball_Name_Offset As Integer = 4
        Dim Ball_Name_Lenght As Integer = 64
        Dim Ball_Brand_Offset As Integer = 68

        Public BallsData() As Byte = {}

        Public Property ID As Integer
            Get
                Return BitConverter.ToUInt16(BallsData, Ball_ID_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, BallsData, Ball_ID_Offset, 2)
            End Set
        End Property

        Public Property Name As String
            Get
                Return New System.Text.UTF8Encoding().GetString(BallsData, Ball_Name_Offset, Ball_Name_Lenght).Split(Chr(0))(0)
            End Get
            Set(value As String)
                ' Zeroed first, as GetBytes writes no terminator; a name longer than the field
                ' makes GetBytes throw.
                For i = Ball_Name_Offset To Ball_Name_Offset + Ball_Name_Lenght - 1
                    BallsData(i) = 0
                Next
                System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, BallsData, Ball_Name_Offset)
            End Set
        End Property

        Public Property Brand As String
            Get
                Return Brand_Name(BallsData(Ball_Brand_Offset))
            End Get
            Set(value As String)
                ' A name not in the list leaves the stored code as it is.
                If Brand_Code(value) >= 0 Then BallsData(Ball_Brand_Offset) = Brand_Code(value)
            End Set
        End Property

        ''' <summary>
        ''' The brand codes of Balls14 and the Boots form's list; shared with Boots13.
        ''' </summary>
        Friend Shared Function Brand_Name(Code As Integer) As String
            Select Case Code
                Case 1 : Return "Adidas"
                Case 2 : Return "Nike"
                Case 3 : Return "Puma"
                Case 4 : Return "Umbro"
                Case 5 : Return "Konami"
                Case 38 : Return "Mizuno"
            End Select
            Return ""
        End Function

        Friend Shared Function Brand_Code(Name As String) As Integer
            Select Case Name
                Case "Adidas" : Return 1
                Case "Nike" : Return 2
                Case "Puma" : Return 3
                Case "Umbro" : Return 4
                Case "Konami" : Return 5
                Case "Mizuno" : Return 38
            End Select
            Return -1
        End Function

    End Class

End Namespace
