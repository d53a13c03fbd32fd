' Exposes the identity, name and edit-flag fields of one player record held in a caller-supplied
' byte array. The editing mode given at construction decides the byte order of the four-byte
' player ID: native order for "PC" and reversed for "XBOX" and "PS3". PlayerID and PlayerType both
' follow that order. Text fields are UTF-8 and NUL-padded, and they are written through FitUtf8 so
' a cut never splits a character. Edited combines the byte at 0x29 with bit 2 of the byte at 0x28.
Imports System.Text
Namespace Player2014
Public NotInheritable Class PlayerNameClass
    Inherits Main
    Dim playerData() As Byte = New Byte() {}
    Dim _Mode As String
    Dim Player_ID_Offset As Integer = &H0
    Dim First_ID_Offset As Integer = &H0

    Dim Fake_ID_Offset As Integer = &H2
    Dim Commentary_Offset As Integer = &H4
    Dim Player_Name_Edited_Offset As Integer = &H28
    Dim Player_Name_Edited2_Offset As Integer = &H29
    Dim Player_Name_Offset As Integer = &H2E
    Dim Player_Name_Lenght As Integer = &H2E
    Dim Shirt_Name_Offset As Integer = &H5C
    Dim Shirt_Name_Lenght As Integer = &H10

    Public Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        playerData = p
        _Mode = EditingMode
    End Sub

    ''' <summary>
    ''' Encodes value and, if it is too long, steps back from maxBytes past UTF-8 continuation bytes
    ''' (10xxxxxx) so the cut lands on the start of a character. For example, "aé" (61 C3 A9) with
    ''' maxBytes 2 sees A9 at index 2, backs up to 1 and returns just "a".
    ''' </summary>
    Friend Shared Function FitUtf8(ByVal value As String, ByVal maxBytes As Integer) As Byte()
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(value)
        If bytes.Length <= maxBytes Then Return bytes
        Dim n As Integer = maxBytes
        While n > 0 AndAlso (bytes(n) And &HC0) = &H80
            n -= 1
        End While
        Array.Resize(bytes, n)
        Return bytes
    End Function

    Public Property PlayerID As UInt32
        Get
            Select Case _Mode
                Case "PC"
                    Return BitConverter.ToUInt32(playerData, Player_ID_Offset)
                Case "XBOX", "PS3"

                    Dim idBytes as Byte() = new Byte(3){}
                    Buffer.BlockCopy(playerData, Player_ID_Offset, idBytes, 0, 4)
                    Array.Reverse(idBytes)
                    Return BitConverter.ToUInt32(idBytes, 0)
                ' Any other mode falls through the Select and returns the default 0.
                Case Else

            End Select
        End Get
        Set(value As UInt32)
            Dim idBytes As Byte() = BitConverter.GetBytes(value)
            If _Mode = "XBOX" OrElse _Mode = "PS3" Then Array.Reverse(idBytes)
            Buffer.BlockCopy(idBytes, 0, playerData, Player_ID_Offset, 4)
        End Set
    End Property

    ''' <summary>
    ''' FirstID shares offset 0 with the player ID, and FakeID follows at offset 2, so in PC order
    ''' they are the low and high halves of PlayerID.
    ''' </summary>
    Public ReadOnly Property FirstID As Integer
        Get
            Return BitConverter.ToUInt16(playerData, First_ID_Offset)
        End Get
    End Property

    Public ReadOnly Property FakeID As Integer
        Get
            Return BitConverter.ToUInt16(playerData, Fake_ID_Offset)
        End Get
    End Property

    Public ReadOnly Property PlayerType As String
        Get
            Dim out As String = ""
            Dim pidBytes As Byte() = New Byte(3) {}
            Buffer.BlockCopy(playerData, Player_ID_Offset, pidBytes, 0, 4)
            If _Mode = "XBOX" OrElse _Mode = "PS3" Then Array.Reverse(pidBytes)
            ' This is a signed read, so IDs with the top bit set become negative and land in Case
            ' Else. For example, 1048600 falls in 1048576 to 1048735 and reads "Edited".
            Dim PID As Integer = BitConverter.ToInt32(pidBytes, 0)
            Select Case PID
                Case 0 : Return "Dummy"
                Case 1 To 49999 : Return "Default"
                Case 50000 To 51507 : Return "ML Young"
                Case 51508 To 54195 : Return "Pure Fake"
                Case 54196 To 54244 : Return "Staff"
                Case 54245 To 65587 : Return "Pure Fake"
                Case 65588 To 1048575 : Return "Fake"
                Case 1048576 To 1048735 : Return "Edited"
                Case 268435906 To 268483598 : Return "CLB"
                Case 1073741857 To 1073805413 : Return "AFC"
                Case Else : Return "Added"
            End Select
        End Get
    End Property

    Public Property Name As String
        Get
            ' Decodes the 46 bytes from 0x2E to 0x5B and keeps the text before the first NUL; a
            ' name that fills all 46 bytes has no NUL and is returned whole.
            Return New UTF8Encoding().GetString(playerData, Player_Name_Offset, Player_Name_Lenght).Split({Chr(&H0)})(0)
        End Get
        Set(value As String)
            ' Zeroing the whole field first means a shorter name leaves no tail of the old one and
            ' ends in NUL padding.
            For i = Player_Name_Offset To Player_Name_Offset + Player_Name_Lenght - 1
                playerData(i) = &H0
            Next
            Dim nameBytes As Byte() = FitUtf8(value, Player_Name_Lenght)
            Buffer.BlockCopy(nameBytes, 0, playerData, Player_Name_Offset, nameBytes.Length)

        End Set
    End Property
    Public Property ShirtName As String
        Get
            ' Also trims surrounding spaces, which the Name getter does not.
            Return New UTF8Encoding().GetString(playerData, Shirt_Name_Offset, Shirt_Name_Lenght).Split({Chr(&H0)})(0).Trim(" "c)
        End Get
        Set(value As String)
            ' Text is cut to 16 characters and its encoded bytes to the 16-byte field, from 0x5C to
            ' 0x6B.
            If (value.Length > Shirt_Name_Lenght) Then value = value.Substring(0, Shirt_Name_Lenght)
            For i = Shirt_Name_Offset To Shirt_Name_Offset + Shirt_Name_Lenght - 1
                playerData(i) = &H0
            Next
            ' Sixteen characters can encode to more than 16 bytes, so FitUtf8 trims further; for
            ' example, sixteen "é" (32 bytes) keep only eight.
            Dim shirtBytes As Byte() = FitUtf8(value, Shirt_Name_Lenght)
            Buffer.BlockCopy(shirtBytes, 0, playerData, Shirt_Name_Offset, shirtBytes.Length)

        End Set
    End Property
    Public Property Commentary As UInt32
        Get
            ' Read and written in machine order at 0x04, without the console reversal that
            ' PlayerID applies.
            Return BitConverter.ToUInt32(playerData, Commentary_Offset)
        End Get
        Set(value As UInt32)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, Commentary_Offset, 4)
        End Set
    End Property

    Public Property Edited As Boolean
        Get
            ' The Mod chain and the final \ 4 isolate bit 2 of the byte at 0x28; for example, 0x2C
            ' reduces to 4 after Mod 8 and then to 1. Edited is true only when that bit is set and
            ' the byte at 0x29 equals 2.
            Dim Player_Name_Edited2 As Integer = playerData(Player_Name_Edited2_Offset)
            Dim Player_Bests_Playstyle_Edited1 As Integer = playerData(Player_Name_Edited_Offset) Mod &H40
            Dim Player_Name_Edited1_And_Bests_splaystile_Edited0 As Integer = Player_Bests_Playstyle_Edited1 Mod &H20
            Dim Player_Bests_Playstyle_Edited As Integer = Player_Name_Edited1_And_Bests_splaystile_Edited0 Mod &H10
            Dim Player_Name_Edited1 As Integer = Player_Bests_Playstyle_Edited Mod &H8
            Dim Player_Name_Edited As Integer = Player_Name_Edited1 \ &H4

            If Player_Name_Edited2 = &H2 And Player_Name_Edited = &H1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim Player_Name_Edited2 As Integer = playerData(Player_Name_Edited2_Offset)
            Dim Player_Bests_Playstyle_Edited1 As Integer = playerData(Player_Name_Edited_Offset) Mod &H40
            Dim Player_Name_Edited1_And_Bests_splaystile_Edited0 As Integer = Player_Bests_Playstyle_Edited1 Mod &H20
            Dim Player_Bests_Playstyle_Edited As Integer = Player_Name_Edited1_And_Bests_splaystile_Edited0 Mod &H10
            Dim Player_Name_Edited1 As Integer = Player_Bests_Playstyle_Edited Mod &H8
            Dim Player_Name_Edited As Integer = Player_Name_Edited1 \ &H4

            ' True writes 2 to 0x29 and adds 4 only if bit 2 is clear; False writes 0 and
            ' subtracts 4 only if the bit is set, so the other bits of byte 0x28 stay unchanged.
            Select Case value
                Case True
                    playerData(Player_Name_Edited2_Offset) = 2
                    Select Case Player_Name_Edited
                        Case Is < 1
                            playerData(Player_Name_Edited_Offset) += 4
                        Case Is > 0

                    End Select
                Case False
                    playerData(Player_Name_Edited2_Offset) = 0
                    Select Case Player_Name_Edited
                        Case Is >= 1
                            playerData(Player_Name_Edited_Offset) -= 4
                        Case Is > 0

                    End Select
            End Select
        End Set
    End Property
End Class
End Namespace
