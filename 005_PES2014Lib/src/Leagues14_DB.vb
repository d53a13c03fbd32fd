''' <summary>
''' Reads and edits one league record held in the LeagueData byte array. Each packed field is
''' exposed as a property that decodes the bytes on Get and rewrites them in place on Set. Nothing
''' is parsed or copied up front, so the caller assigns LeagueData first, then reads or sets
''' properties in any order, and the same array afterwards holds every change. Several fields share
''' bytes: the low six bits of byte 0x0A hold either the ranking style or the cup format, and the
''' word at 0x0A also carries the cards setting in bits 6 to 11 and the badge in its top nibble. The
''' word at 0x0C carries the team count beside the activation bits of byte 0x0D. The packed setters
''' add or subtract a multiple of the field's unit instead of rebuilding the byte, which leaves the
''' neighbouring fields' bits as they were, and enumerated fields are exchanged as fixed strings
''' such as "Type 2".
''' </summary>
Public Class Leagues14_DB
    ''' <summary>
    ''' Start of the 16-bit record ID, which spans bytes 0x00 and 0x01.
    ''' </summary>
    Private ID_Offset As Integer = &H0
    ' 2 Byte
    Private League_ID_Logo_Offset As Integer = &H2
    ''' <summary>
    ''' Single byte used as a flag with only two meaningful values, 0 and 255.
    ''' </summary>
    Private League_Activ_Logo_Offset As Integer = &H3
    ''' <summary>
    ''' Start of a 16-bit ball type word spanning bytes 0x04 and 0x05.
    ''' </summary>
    Private League_Ball_Type_Offset As Integer = &H4
    ' 2 Byte
    Private League_Standing_Ranking_Offset As Integer = &HA ' byte 1
    Private League_Cup_Competion_Format_Offset As Integer = &HA ' byte 1
    ''' <summary>
    ''' The cards word covers 0x0A and 0x0B, so its high byte is the same byte that Badge uses.
    ''' </summary>
    Private League_Cards_Collected_Offset As Integer = &HA ' byte 1 + byte 2
    ''' <summary>
    ''' Badge uses only the high nibble of this byte; the low nibble is bits 8 to 11 of the
    ''' Cards_Collected word.
    ''' </summary>
    Private League_Badge_Offset As Integer = &HB
    ''' <summary>
    ''' The team count is read as a word from 0x0C and 0x0D, so its upper bits share byte 0x0D with
    ''' League_Activation_Offset.
    ''' </summary>
    Private League_Numbers_Teams_Offset As Integer = &HC
    ''' <summary>
    ''' Bits 3 and up of this byte form the activation field; bits 0 to 2 are the top of the team
    ''' count field.
    ''' </summary>
    Private League_Activation_Offset As Integer = &HD
    ''' <summary>
    ''' A whole byte holding 1, 2 or 3 for the group naming style.
    ''' </summary>
    Private League_Group_Name_Offset As Integer = &HE
    Private League_Name_Offset As Integer = &H10
    ''' <summary>
    ''' The name area is 30 bytes, 0x10 to 0x2D, so LeagueData must be at least 46 bytes long for
    ''' every property to work.
    ''' </summary>
    Private League_Name_Lenght As Integer = 30

    ''' <summary>
    ''' Starts empty, so every property fails until the caller assigns a record buffer; all setters
    ''' write into this same array.
    ''' </summary>
    Public LeagueData() As Byte = {}
    ''' <summary>
    ''' Record ID stored as an unsigned two-byte word at the very start of the record.
    ''' </summary>
    Public Property ID As Integer
        Get
            ' BitConverter reads in the platform's byte order, little-endian on common hardware,
            ' so bytes 0x34 0x12 give ID 0x1234; the unsigned read keeps the result between 0 and
            ' 65535.
            Return BitConverter.ToUInt16(LeagueData, ID_Offset)
        End Get
        Set(value As Integer)
            ' GetBytes yields four bytes and only the first two are copied, so on a little-endian
            ' platform only the low 16 bits are stored: 70000 is written as 4464, and -1 reads
            ' back as 65535.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, LeagueData, ID_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Name held as UTF-8 in a fixed, zero-padded 30-byte area; the limit counts bytes, not
    ''' characters.
    ''' </summary>
    Public Property League_Name As String
        Get
            ' Decodes all 30 bytes, including the padding after the name; bytes that are not valid
            ' UTF-8, such as a multi-byte character cut off at the area's end, decode as the
            ' replacement character.
            Dim longname As String = New System.Text.UTF8Encoding().GetString(LeagueData, League_Name_Offset, League_Name_Lenght)
            ' Padding bytes are zero and decode to null characters, so the text before the first
            ' null is the name; a name that fills all 30 bytes has no null and is returned whole.
            Return longname.Split(vbNullChar)(0)
        End Get
        Set(value As String)
            ' Clears the whole name area first, so no bytes of a longer previous name survive past
            ' the new one and the getter finds a null right after the new text.
            For i As Integer = League_Name_Offset To League_Name_Offset + League_Name_Lenght - 1
                LeagueData(i) = AscW(vbNullChar)
            Next
            ' Only the whole characters whose UTF-8 form fits in 30 bytes are written, and the rest
            ' is dropped. Characters outside ASCII take two to four bytes each. value must not be
            ' Nothing.
            Dim charsUsed, bytesUsed As Integer
            Dim completed As Boolean
            ' Encodes straight into LeagueData at the name offset, with 30 bytes as the output
            ' limit; flush is True so no pending character state is carried over. An empty value
            ' converts nothing and leaves the area zeroed, and the getter then returns an empty
            ' name.
            System.Text.Encoding.UTF8.GetEncoder().Convert(value.ToCharArray(), 0, value.Length, LeagueData, League_Name_Offset, League_Name_Lenght, True, charsUsed, bytesUsed, completed)
        End Set
    End Property
    ''' <summary>
    ''' Logo ID as one raw byte at 0x02, separate from the flag byte next to it.
    ''' </summary>
    Public Property ID_Logo As Integer
        Get
            ' Returns the raw byte, 0 to 255.
            Return LeagueData(League_ID_Logo_Offset)
        End Get
        Set(value As Integer)
            ' The value is narrowed to a byte, so it must lie between 0 and 255.
            LeagueData(League_ID_Logo_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Flag at 0x03 with an inverted encoding: True is stored as 0 and False as 255.
    ''' </summary>
    Public Property Activ_Edited_Logo As Boolean
        Get
            ' Any byte other than 0 or 255 matches no case, and the getter then returns the
            ' Boolean default, False.
            Select Case LeagueData(League_Activ_Logo_Offset)
                Case 255
                    Return False
                Case 0
                    Return True
            End Select
        End Get
        Set(value As Boolean)
            Dim Current_Value As Integer = LeagueData(League_Activ_Logo_Offset)
            ' Only 0 and 255 are ever written, so after any Set the getter's two cases cover the
            ' byte.
            If value = True Then
                LeagueData(League_Activ_Logo_Offset) = 0
            ElseIf value = False Then
                LeagueData(League_Activ_Logo_Offset) = 255
            End If
        End Set
    End Property
    ''' <summary>
    ''' Activation state held in bits 3 and up of byte 0x0D; the setter toggles bit 3.
    ''' </summary>
    Public Property Activ_Edited As Boolean
        Get
            ' Integer division by 8 drops bits 0 to 2, which belong to the team count, so any set
            ' bit from 3 upward counts as active: byte 0x05 gives 0 (inactive) and 0x0D gives 1
            ' (active).
            Dim Current_activation As Integer = LeagueData(League_Activation_Offset) \ 8
            If Current_activation > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim Current_activation As Integer = LeagueData(League_Activation_Offset) \ 8

            ' Adds or subtracts 8 only when the state actually changes, leaving bits 0 to 2 alone;
            ' for example, 0x05 set to True becomes 0x0D, and setting the current state again
            ' writes nothing.
            If value = True And Current_activation < 1 Then
                LeagueData(League_Activation_Offset) += 8 ' Activate edited caracter at Nr 0 in Back01 Menu
            ElseIf value = False And Current_activation > 0 Then
                LeagueData(League_Activation_Offset) -= 8 'Disdsable edited caracter at Nr 0 in Back01 Menu
            End If
        End Set
    End Property
    ''' <summary>
    ''' Badge style "OFF" or "Type 1" to "Type 3", stored as 0 to 3 in the high nibble of byte 0x0B.
    ''' </summary>
    Public Property Badge As String
        Get
            Dim text As String = ""
            ' Integer division by 16 keeps the high nibble; 0 to 3 map to names, and a nibble of 4
            ' or more falls through to an empty string.
            Select Case LeagueData(League_Badge_Offset) \ 16
                Case 0 ' OFF
                    Return "OFF"
                Case 1 ' Type 1
                    Return "Type 1"
                Case 2 ' Type 2
                    Return "Type 2"
                Case 3 ' Type 3
                    Return "Type 3"
            End Select
            Return text
        End Get
        Set(value As String)
            ' Each branch below moves the high nibble by the distance between the current and the
            ' requested type, in steps of 16, so the low nibble that Cards_Collected uses is kept:
            ' 0x25 (Type 2) set to "Type 1" subtracts 16 and becomes 0x15. A string other than the
            ' four the getter returns, or a current nibble above 3, matches no branch and leaves
            ' the byte as it is.
            Dim current_value As Integer = LeagueData(League_Badge_Offset) \ 16
            ' The same-type branches assign the byte to itself and so change nothing.
            If value = "OFF" And current_value = 0 Then ' OFF
                LeagueData(League_Badge_Offset) = LeagueData(League_Badge_Offset)
            ElseIf value = "OFF" And current_value = 1 Then ' type 1 to off
                LeagueData(League_Badge_Offset) -= 16
            ElseIf value = "OFF" And current_value = 2 Then '  type 2 to off
                LeagueData(League_Badge_Offset) -= 32
            ElseIf value = "OFF" And current_value = 3 Then '  type 3 to off
                LeagueData(League_Badge_Offset) -= 48

            ElseIf value = "Type 1" And current_value = 0 Then ' OFF to type 1
                LeagueData(League_Badge_Offset) += 16
            ElseIf value = "Type 1" And current_value = 1 Then ' Type 1
                LeagueData(League_Badge_Offset) = LeagueData(League_Badge_Offset)
            ElseIf value = "Type 1" And current_value = 2 Then '   type 2 to type 1
                LeagueData(League_Badge_Offset) -= 16
            ElseIf value = "Type 1" And current_value = 3 Then '  type 3 to type 1
                LeagueData(League_Badge_Offset) -= 32

            ElseIf value = "Type 2" And current_value = 0 Then ' OFF to type 2
                LeagueData(League_Badge_Offset) += 32
            ElseIf value = "Type 2" And current_value = 1 Then ' type 1 to type 2
                LeagueData(League_Badge_Offset) += 16
            ElseIf value = "Type 2" And current_value = 2 Then
                LeagueData(League_Badge_Offset) = LeagueData(League_Badge_Offset)
            ElseIf value = "Type 2" And current_value = 3 Then
                LeagueData(League_Badge_Offset) -= 16

            ElseIf value = "Type 3" And current_value = 0 Then ' OFF to type 3
                LeagueData(League_Badge_Offset) += 48
            ElseIf value = "Type 3" And current_value = 1 Then
                LeagueData(League_Badge_Offset) += 32
            ElseIf value = "Type 3" And current_value = 2 Then
                LeagueData(League_Badge_Offset) += 16
            ElseIf value = "Type 3" And current_value = 3 Then
                LeagueData(League_Badge_Offset) = LeagueData(League_Badge_Offset)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Ranking style "Type 1" to "Type 5", stored as 0 to 4 in the low six bits of byte 0x0A.
    ''' </summary>
    Public Property Standing_Ranking As String
        Get
            Dim text As String = ""
            ' Mod 64 keeps the low six bits and drops bits 6 and 7, which belong to
            ' Cards_Collected; 0 to 4 name a ranking type, and anything else, including the cup
            ' format values 5 to 7, returns "-1".
            Select Case LeagueData(League_Standing_Ranking_Offset) Mod 64
                Case 0 ' Type 1
                    Return "Type 1"
                Case 1 ' Type 2
                    Return "Type 2"
                Case 2 ' Type 3
                    Return "Type 3"
                Case 3 ' Type 4
                    Return "Type 4"
                Case 4 ' Type 5
                    Return "Type 5"
                Case Else
                    Return "-1"
            End Select
        End Get
        Set(value As String)
            ' Branches shift the low six bits by the difference between the two type numbers, one
            ' unit per step, so bits 6 and 7 stay put: 0x42 (Type 3) set to "Type 5" adds 2 and
            ' gives 0x44. When the low bits hold a cup format value of 5 to 7, no branch matches
            ' and the byte is kept, so this setter never switches a league from a cup format to a
            ' ranking style.
            Dim current_value As Integer = LeagueData(League_Standing_Ranking_Offset) Mod 64
            If value = "Type 1" And current_value = 0 Then ' Type 1
                LeagueData(League_Standing_Ranking_Offset) = LeagueData(League_Standing_Ranking_Offset)
            ElseIf value = "Type 1" And current_value = 1 Then ' type 2 to type 1
                LeagueData(League_Standing_Ranking_Offset) -= 1
            ElseIf value = "Type 1" And current_value = 2 Then '   type 3 to type 1
                LeagueData(League_Standing_Ranking_Offset) -= 2
            ElseIf value = "Type 1" And current_value = 3 Then '  type 4 to type 1
                LeagueData(League_Standing_Ranking_Offset) -= 3
            ElseIf value = "Type 1" And current_value = 4 Then '  type 5 to type 1
                LeagueData(League_Standing_Ranking_Offset) -= 4

            ElseIf value = "Type 2" And current_value = 0 Then ' type 1 to type 2
                LeagueData(League_Standing_Ranking_Offset) += 1
            ElseIf value = "Type 2" And current_value = 1 Then ' type 2
                LeagueData(League_Standing_Ranking_Offset) = LeagueData(League_Standing_Ranking_Offset)
            ElseIf value = "Type 2" And current_value = 2 Then '   type 3 to type 2
                LeagueData(League_Standing_Ranking_Offset) -= 1
            ElseIf value = "Type 2" And current_value = 3 Then '  type 4 to type 2
                LeagueData(League_Standing_Ranking_Offset) -= 2
            ElseIf value = "Type 2" And current_value = 4 Then '  type 5 to type 2
                LeagueData(League_Standing_Ranking_Offset) -= 3


            ElseIf value = "Type 3" And current_value = 0 Then ' type 1 to type 3
                LeagueData(League_Standing_Ranking_Offset) += 2
            ElseIf value = "Type 3" And current_value = 1 Then ' type 2 to type 3
                LeagueData(League_Standing_Ranking_Offset) += 1
            ElseIf value = "Type 3" And current_value = 2 Then '   type 3
                LeagueData(League_Standing_Ranking_Offset) = LeagueData(League_Standing_Ranking_Offset)
            ElseIf value = "Type 3" And current_value = 3 Then '  type 4 to type 3
                LeagueData(League_Standing_Ranking_Offset) -= 1
            ElseIf value = "Type 3" And current_value = 4 Then '  type 5 to type 3
                LeagueData(League_Standing_Ranking_Offset) -= 2

            ElseIf value = "Type 4" And current_value = 0 Then ' type 1 to type 4
                LeagueData(League_Standing_Ranking_Offset) += 3
            ElseIf value = "Type 4" And current_value = 1 Then ' type 2 to type 4
                LeagueData(League_Standing_Ranking_Offset) += 2
            ElseIf value = "Type 4" And current_value = 2 Then '   type 3 to Type 4
                LeagueData(League_Standing_Ranking_Offset) += 1
            ElseIf value = "Type 4" And current_value = 3 Then '  Type 4
                LeagueData(League_Standing_Ranking_Offset) = LeagueData(League_Standing_Ranking_Offset)
            ElseIf value = "Type 4" And current_value = 4 Then '  Type 5 to Type 4
                LeagueData(League_Standing_Ranking_Offset) -= 1


            ElseIf value = "Type 5" And current_value = 0 Then ' type 1 to type 5
                LeagueData(League_Standing_Ranking_Offset) += 4
            ElseIf value = "Type 5" And current_value = 1 Then ' type 2 to type 5
                LeagueData(League_Standing_Ranking_Offset) += 3
            ElseIf value = "Type 5" And current_value = 2 Then '   type 3 to Type 5
                LeagueData(League_Standing_Ranking_Offset) += 2
            ElseIf value = "Type 5" And current_value = 3 Then '  type 4 to Type 5
                LeagueData(League_Standing_Ranking_Offset) += 1
            ElseIf value = "Type 5" And current_value = 4 Then ' type 5
                LeagueData(League_Standing_Ranking_Offset) = LeagueData(League_Standing_Ranking_Offset)

            End If
        End Set
    End Property
    ''' <summary>
    ''' Cup format "Type 1" to "Type 3", stored as 5 to 7 in the same six bits as Standing_Ranking,
    ''' so the byte holds either a ranking style or a cup format at any one time.
    ''' </summary>
    Public Property Cup_Competition_Format As String
        Get
            Dim text As String = ""
            ' Reads the same six bits as Standing_Ranking, but only 5, 6 and 7 count here, as Type
            ' 1 to Type 3; ranking values 0 to 4 return "-1".
            Select Case LeagueData(League_Cup_Competion_Format_Offset) Mod 64
                Case 5 ' Type 1
                    Return "Type 1"
                Case 6 ' Type 2
                    Return "Type 2"
                Case 7 ' Type 3
                    Return "Type 3"
                Case Else
                    Return "-1"
            End Select
        End Get
        Set(value As String)
            ' Uses the same delta approach as Standing_Ranking: 0x87 (Type 3) set to "Type 1"
            ' subtracts 2 and gives 0x85. When the bits hold a ranking value of 0 to 4, nothing is
            ' written, so neither property can hand the byte over to the other.
            Dim current_value As Integer = LeagueData(League_Cup_Competion_Format_Offset) Mod 64
            If value = "Type 1" And current_value = 5 Then ' Type 1
                LeagueData(League_Cup_Competion_Format_Offset) = LeagueData(League_Cup_Competion_Format_Offset)
            ElseIf value = "Type 1" And current_value = 6 Then ' Type 2 to 1
                LeagueData(League_Cup_Competion_Format_Offset) -= 1
            ElseIf value = "Type 1" And current_value = 7 Then ' Type 3 to 1
                LeagueData(League_Cup_Competion_Format_Offset) -= 2
            ElseIf value = "Type 2" And current_value = 5 Then ' Type 1 to 2
                LeagueData(League_Cup_Competion_Format_Offset) += 1
            ElseIf value = "Type 2" And current_value = 6 Then ' Type 2
                LeagueData(League_Cup_Competion_Format_Offset) = LeagueData(League_Cup_Competion_Format_Offset)
            ElseIf value = "Type 2" And current_value = 7 Then ' Type 3 to 2
                LeagueData(League_Cup_Competion_Format_Offset) -= 1
            ElseIf value = "Type 3" And current_value = 5 Then ' Type 1 to 3
                LeagueData(League_Cup_Competion_Format_Offset) += 2
            ElseIf value = "Type 3" And current_value = 6 Then ' Type 2 to 3
                LeagueData(League_Cup_Competion_Format_Offset) += 1
            ElseIf value = "Type 3" And current_value = 7 Then ' Type 3
                LeagueData(League_Cup_Competion_Format_Offset) = LeagueData(League_Cup_Competion_Format_Offset)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Cards setting "Type 1" to "Type 7", stored as 1 to 7 in bits 6 to 11 of the word at 0x0A; a
    ''' stored 0 reads as "-1".
    ''' </summary>
    Public Property Cards_Collected As String
        Get
            Dim text As String = ""
            ' Reads the word over 0x0A and 0x0B in platform byte order. Mod 4096 drops the badge
            ' nibble in bits 12 to 15, and dividing by 64 drops bits 0 to 5, which hold the
            ' ranking or cup format, leaving bits 6 to 11 as a number from 0 to 63.
            Dim Current_Value As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset) Mod 4096
            Dim ID As Integer = (Current_Value \ 64)
            ' 0 returns "-1", 1 to 7 return type names, and 8 to 63 fall through to the empty
            ' string.
            Select Case ID
                Case 0 ' -1
                    Return "-1"
                Case 1 ' Type 1
                    Return "Type 1"
                Case 2 ' Type 2
                    Return "Type 2"
                Case 3 ' Type 3
                    Return "Type 3"
                Case 4 ' Type 4
                    Return "Type 4"
                Case 5 ' Type 5
                    Return "Type 5"
                Case 6 ' Type 6
                    Return "Type 6"
                Case 7 ' Type 7
                    Return "Type 7"
            End Select
            Return text
        End Get
        Set(value As String)
            ' Every branch adds (target minus current) times 0x40 to the whole word, which changes
            ' bits 6 to 11 only. Word 0x2085 has ID 2, and "Type 4" adds 0x80 to give 0x2105, so
            ' byte 0x0A becomes 0x05 (cup Type 1 kept) and byte 0x0B becomes 0x21 (badge Type 2
            ' kept).
            Dim Current_Value As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset) Mod 4096
            Dim ID As Integer = (Current_Value \ 64)
            ' No branch handles a current ID of 0 or above 7, and none accepts "-1", so those
            ' cases write nothing; this first same-type branch rewrites one byte with itself.
            If value = "Type 1" And ID = 1 Then ' Type 1
                LeagueData(League_Cards_Collected_Offset) = LeagueData(League_Cards_Collected_Offset)
            ElseIf value = "Type 1" And ID = 2 Then ' Type 2 to Type 1
                ' The word is read again as an unsigned 16-bit value so the arithmetic works on
                ' the full word, and only the low two bytes of the result are copied back.
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 1" And ID = 3 Then ' Type 3 to 1
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 1" And ID = 4 Then ' Type 4 to 1
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 1" And ID = 5 Then ' Type 5 to 1
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H100
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 1" And ID = 6 Then ' Type 6 to 1
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H140
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 1" And ID = 7 Then ' Type 7 to 1
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H180
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            ElseIf value = "Type 2" And ID = 1 Then ' Type 1 to Type 2
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                ' Targets go no higher than 7, so the field never exceeds 7 × 0x40 plus the lower
                ' six bits, and no carry reaches the badge nibble.
                Dim val As Integer = Current_Word + &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 2" And ID = 2 Then ' Type 2
                ' The same-type branches add zero and write the unchanged word back.
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 2" And ID = 3 Then ' Type 3 to 2
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 2" And ID = 4 Then ' Type 4 to 2
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 2" And ID = 5 Then ' Type 5 to 2
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 2" And ID = 6 Then ' Type 6 to 2
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H100
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 2" And ID = 7 Then '  Type 7 to 2
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H140
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            ElseIf value = "Type 3" And ID = 1 Then ' Type 1 to 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 3" And ID = 2 Then ' Type 2 to 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 3" And ID = 3 Then  ' Type 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 3" And ID = 4 Then  ' Type 4 to 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 3" And ID = 5 Then ' Type 5 to 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 3" And ID = 6 Then ' Type 6 to 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 3" And ID = 7 Then ' Type 7 to 3
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H100
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            ElseIf value = "Type 4" And ID = 1 Then ' Type 1 to 4
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 4" And ID = 2 Then ' Type 2 to 4
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 4" And ID = 3 Then ' Type 3 to 4
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 4" And ID = 4 Then ' Type 4 
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 4" And ID = 5 Then 'Type 5 to Type 4
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 4" And ID = 6 Then 'Type 6 to Type 4
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 4" And ID = 7 Then 'Type 7 to Type 4
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            ElseIf value = "Type 5" And ID = 1 Then 'Type 1 to  Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H100
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 5" And ID = 2 Then 'Type 2 to  Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 5" And ID = 3 Then 'Type 3 to  Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 5" And ID = 4 Then 'Type 4 to  Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 5" And ID = 5 Then 'Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 5" And ID = 6 Then 'Type 6 to  Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 5" And ID = 7 Then 'Type 7 to  Type 5
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            ElseIf value = "Type 6" And ID = 1 Then 'Type 1 to Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H140
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 6" And ID = 2 Then 'Type 2 to Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H100
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 6" And ID = 3 Then 'Type 3 to Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 6" And ID = 4 Then 'Type 4 to Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 6" And ID = 5 Then 'Type 5 to Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 6" And ID = 6 Then 'Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 6" And ID = 7 Then 'Type 7 to Type 6
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word - &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            ElseIf value = "Type 7" And ID = 1 Then 'Type 1 to Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                ' The largest step, six units of 0x40, takes ID 1 to ID 7.
                Dim val As Integer = Current_Word + &H180
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 7" And ID = 2 Then 'Type 2 to Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H140
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 7" And ID = 3 Then ' Type 3 to Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H100
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 7" And ID = 4 Then ' Type 4 to Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &HC0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 7" And ID = 5 Then ' Type 5 to Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H80
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 7" And ID = 6 Then ' Type 6 to Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H40
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)
            ElseIf value = "Type 7" And ID = 7 Then ' Type 7
                Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Cards_Collected_Offset)
                Dim val As Integer = Current_Word + &H0
                Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Cards_Collected_Offset, 2)

            End If
        End Set
    End Property
    ''' <summary>
    ''' Ball type as a plain two-byte word at 0x04, with no packing.
    ''' </summary>
    Public Property Ball_Type As Integer
        Get
            ' Uses the same unsigned two-byte read as ID, giving 0 to 65535.
            Return BitConverter.ToUInt16(LeagueData, League_Ball_Type_Offset)
        End Get
        Set(value As Integer)
            ' Only the low two bytes of value are stored, so values beyond 65535 wrap as they do
            ' for ID.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, LeagueData, League_Ball_Type_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Team count as a six-bit integer inside the word at 0x0C.
    ''' </summary>
    Public Property Numbers_Of_Teams As Integer
        Get
            ' Mod 2048 keeps bits 0 to 10 of the word over 0x0C and 0x0D, and dividing by 32 drops
            ' bits 0 to 4, so the count is bits 5 to 10, a number from 0 to 63. Bits 11 and up are
            ' the activation bits that Activ_Edited reads.
            Dim Current_Value As Integer = BitConverter.ToUInt16(LeagueData, League_Numbers_Teams_Offset) Mod 2048
            Dim ID As Integer = (Current_Value \ 32)
            Return ID
        End Get
        Set(value As Integer)
            Dim Current_Value As Integer = BitConverter.ToUInt16(LeagueData, League_Numbers_Teams_Offset) Mod 2048
            Dim ID As Integer = (Current_Value \ 32)
            Dim Current_Word As Integer = BitConverter.ToUInt16(LeagueData, League_Numbers_Teams_Offset)
            ' Removes the old count and adds the new one in units of 32, keeping bits 0 to 4 and
            ' 11 to 15. Bytes 0x10 0x09 form word 0x0910 with count 8; setting 16 gives 0x0910 −
            ' 0x100 + 0x200 = 0x0A10, so byte 0x0D becomes 0x0A and Activ_Edited still reads True.
            ' The field is six bits wide, so only 0 to 63 read back as written.
            Dim val As Integer = Current_Word - ID * &H20 + value * &H20

            ' Copies the low two bytes of val back over 0x0C and 0x0D.
            Buffer.BlockCopy(BitConverter.GetBytes(val), 0, LeagueData, League_Numbers_Teams_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Group naming style as one of three fixed strings, stored as 1 to 3 in byte 0x0E.
    ''' </summary>
    Public Property Group_Name As String
        Get
            Dim text As String = ""
            ' The whole byte is the style; values other than 1, 2 and 3 return "-1".
            Dim ID As Integer = LeagueData(League_Group_Name_Offset)
            Select Case ID
                Case 1
                    Return "Non Editable"
                Case 2
                    Return "1 ~ 4"
                Case 3
                    Return "A ~ D"
            End Select
            Return "-1"
        End Get
        Set(value As String)
            ' Shifts the byte by the difference between the style numbers, so a byte of 2 ("1 ~
            ' 4") set to "A ~ D" becomes 3. A current byte outside 1 to 3, or an unrecognised
            ' string, leaves it unchanged, and "-1" cannot be written.
            Dim ID As Integer = LeagueData(League_Group_Name_Offset)

            If value = "Non Editable" And ID = 1 Then ' not editable
                LeagueData(League_Group_Name_Offset) = LeagueData(League_Group_Name_Offset)
            ElseIf value = "Non Editable" And ID = 2 Then ' 1~4 to non editable
                LeagueData(League_Group_Name_Offset) -= 1
            ElseIf value = "Non Editable" And ID = 3 Then ' a~d to non editable
                LeagueData(League_Group_Name_Offset) -= 2
            ElseIf value = "1 ~ 4" And ID = 1 Then '  non editable to 1~4
                LeagueData(League_Group_Name_Offset) += 1
            ElseIf value = "1 ~ 4" And ID = 2 Then ' 1~4 
                LeagueData(League_Group_Name_Offset) = LeagueData(League_Group_Name_Offset)
            ElseIf value = "1 ~ 4" And ID = 3 Then ' a~d to 1~4
                LeagueData(League_Group_Name_Offset) -= 1

            ElseIf value = "A ~ D" And ID = 1 Then ' Non editable to A~D
                LeagueData(League_Group_Name_Offset) += 2
            ElseIf value = "A ~ D" And ID = 2 Then ' 1~4 to A~D
                LeagueData(League_Group_Name_Offset) += 1
            ElseIf value = "A ~ D" And ID = 3 Then
                LeagueData(League_Group_Name_Offset) = LeagueData(League_Group_Name_Offset)
            End If
        End Set
    End Property
End Class
