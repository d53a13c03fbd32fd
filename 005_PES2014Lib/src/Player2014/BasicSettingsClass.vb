' Gets and sets player attributes inside a shared player byte record: a 16-bit nationality at
' 0x0A, an age in the low six bits of byte 0x10, and a left-foot flag in bit 0 of byte 0x2A.
' Changes land in the caller's array.
Namespace Player2014
Public NotInheritable Class BasicSettingsClass
    Inherits Main

    Dim playerData() As Byte = New Byte() {}
    Dim Nationality_Offset As Integer = &HA
    Dim Age_Offset As Integer = &H10
    Dim Stronger_Foot_Offset As Integer = &H2A

    Public Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        ' Keeps a reference to the caller's array, not a copy, so the setters edit that record in
        ' place.
        playerData = p

    End Sub

    Public Property Nationality As Integer
        Get
            Return BitConverter.ToUInt16(playerData, Nationality_Offset)
        End Get
        Set(value As Integer)
            ' Writes the two low bytes of the Integer in machine order, so higher bits are
            ' dropped; for example, 65537 is stored as 1.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, Nationality_Offset, 2)
        End Set
    End Property

    Public Property Age As Integer
        Get
            ' Mod 0x80 and then Mod 0x40 keep only the low six bits, so the age is 0 to 63; for
            ' example, byte 0xC5 gives 0x45 and then 5.
            Dim result As Integer = playerData(Age_Offset) Mod &H80
            Dim age1 As Integer = result Mod &H40

            Return age1
        End Get
        Set(value As Integer)
            Dim result As Integer = playerData(Age_Offset) Mod &H80
            Dim age1 As Integer = result Mod &H40

            ' Replaces only the low six bits by subtracting the old age and adding the new one;
            ' value must stay within 0 to 63 or it carries into the upper bits.
            playerData(Age_Offset) = playerData(Age_Offset) - age1 + value
        End Set
    End Property

    Public Property StrongerFoot As String
        Get
            ' The Mod chain keeps only bit 0 of the byte: set means Left, clear means Right.
            Dim bits7 As Integer = playerData(Stronger_Foot_Offset) Mod &H80
            Dim bits6 As Integer = bits7 Mod &H40

            Dim bits5 As Integer = bits6 Mod &H20
            Dim bits4 As Integer = bits5 Mod &H10
            Dim bits3 As Integer = bits4 Mod &H8
            Dim bits2 As Integer = bits3 Mod &H4

            Dim result As Integer = bits2 Mod &H2
            If result > 0 Then
                Return "Left"
            Else
                Return "Right"
            End If
        End Get
        Set(value As String)
            Dim bits7 As Integer = playerData(Stronger_Foot_Offset) Mod &H80
            Dim bits6 As Integer = bits7 Mod &H40

            Dim bits5 As Integer = bits6 Mod &H20
            Dim bits4 As Integer = bits5 Mod &H10
            Dim bits3 As Integer = bits4 Mod &H8
            Dim bits2 As Integer = bits3 Mod &H4

            Dim result As Integer = bits2 Mod &H2

            ' Adds or subtracts 1 only when bit 0 differs from the request; any value other than
            ' "Right" selects Left.
            If value = "Right" Then
                If result > 0 Then playerData(Stronger_Foot_Offset) -= 1
            Else
                If result <= 0 Then playerData(Stronger_Foot_Offset) += 1
            End If
        End Set
    End Property
End Class
End Namespace
