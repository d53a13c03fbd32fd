''' <summary>
''' Reads and edits one boot record held in BootsData, with each property mapped onto a fixed byte
''' range. ID sits at 0 and Order at 2, two bytes each, followed by Color text at 4 to 75, Material
''' at 76 to 147 and the name at 148 to 247. BootsData must hold at least 248 bytes before any
''' property is used. The text fields are null-padded UTF-8: setters clear their range and write the
''' new text, and getters return what comes before the first zero byte.
''' </summary>
Public Class Boots14

    Dim Boot_ID_Offset As Integer = 0

    Dim Boot_Order_Offset As Integer = 2

    Dim Boot_Color_Offset As Integer = 4
    Dim Boot_Color_Lenght As Integer = 72

    Dim Boot_Material_Offset As Integer = 76
    Dim Boot_Material_Lenght As Integer = 72

    Dim Boot_Name_Offset As Integer = 148
    Dim Boot_Name_Lenght As Integer = 100


    ''' <summary>
    ''' Properties read and write this array in place, so whatever array is assigned here is the one
    ''' that changes.
    ''' </summary>
    Public BootsData() As Byte = {}


    Public Property BootsName As String
        Get

            ' With no zero byte in the 100-byte field, the whole range is decoded.
            Return New System.Text.UTF8Encoding().GetString(BootsData, Boot_Name_Offset, Boot_Name_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)

            For i = Boot_Name_Offset To Boot_Name_Offset + Boot_Name_Lenght - 1
                BootsData(i) = 0
            Next

            ' A name longer than 100 UTF-8 bytes runs past byte 247, and GetBytes throws if the
            ' array ends there.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, BootsData, Boot_Name_Offset)
        End Set
    End Property

    Public Property ID As Integer
        Get

            Return BitConverter.ToUInt16((BootsData), Boot_ID_Offset)


        End Get
        Set(value As Integer)


            ' Only the first two of the four Integer bytes are copied, so values above 65535 wrap:
            ' 65536 is stored as 0.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, BootsData, Boot_ID_Offset, 2)


        End Set
    End Property

    Public Property Material As String
        Get

            Return New System.Text.UTF8Encoding().GetString(BootsData, Boot_Material_Offset, Boot_Material_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)

            ' Zeroed first so that the getter stops at the end of the new text. Text longer than
            ' 72 UTF-8 bytes runs on into the name at 148.
            For i = Boot_Material_Offset To Boot_Material_Offset + Boot_Material_Lenght - 1
                BootsData(i) = 0
            Next

            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, BootsData, Boot_Material_Offset)
        End Set
    End Property

    Public Property Color As String
        Get

            Return New System.Text.UTF8Encoding().GetString(BootsData, Boot_Color_Offset, Boot_Color_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)

            For i = Boot_Color_Offset To Boot_Color_Offset + Boot_Color_Lenght - 1
                BootsData(i) = 0
            Next

            ' A color longer than 72 UTF-8 bytes runs on into Material at 76.
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, BootsData, Boot_Color_Offset)
        End Set
    End Property

    Public Property Order As Integer
        Get
            ' Unlike the one-byte ball Order, this Order takes two bytes, giving 0 to 65535.
            Return BitConverter.ToUInt16(BootsData, Boot_Order_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, BootsData, Boot_Order_Offset, 2)
        End Set
    End Property

   


End Class
