''' <summary>
''' Reads and writes one team record stored in the byte array teamData, mapping each property to a
''' fixed offset. The fields are 16-bit IDs and colours, a one-byte stadium number, 29-byte
''' NUL-padded UTF-8 names for many languages, a 3-byte abbreviation and several flag bits. Text
''' setters clear their field and then call Write_Text, which fits the UTF-8 bytes to the field.
''' Flag properties test and flip single bits with integer division and Mod and leave the other bits
''' alone, except Licensed, which rewrites all of byte 11. Because Edited and Licensed share byte
''' 11, the order in which they are set changes what Edited reads.
''' </summary>
Public Class Team14

    ''' <summary>
    ''' The first bytes of the record hold the 16-bit team, logo and country numbers, the one-byte
    ''' stadium number and the edit flags.
    ''' </summary>
    Private TeamName_IDTeam_Offset As Integer = 0
    Private TeamName_IDLogo_Offset As Integer = 2
    Private TeamName_Stadium_Offset As Integer = 4
    Private TeamName_Country_Offset As Integer = 6
    Private Team_Edited_Offset As Integer = 10
    Private Team_Edited2_Offset As Integer = 11

    ''' <summary>
    ''' Byte 11 carries both the Edited check bit (value 32) and the Licensed bit (value 64), so
    ''' this offset and Team_Edited2_Offset point at the same byte.
    ''' </summary>
    Private Team_Licensed_Offset As Integer = 11


    Private TeamName_English_Offset As Integer = 120
    ''' <summary>
    ''' One length shared by every per-language name field and by the home stadium name.
    ''' </summary>
    Private TeamNames_Lenght As Integer = 29

    Private TeamName_Abrev_Offset As Integer = 190
    Private TeamName_Homeground_Stadium_Name_Offset As Integer = 194

    ''' <summary>
    ''' Language name fields start 72 bytes apart, from 72 up to 1368, and each uses the shared
    ''' 29-byte length.
    ''' </summary>
    Private TeamName_French_Offset As Integer = 72
    Private TeamName_German_Offset As Integer = 144
    Private TeamName_Italian_Offset As Integer = 216
    Private TeamName_Spanish_Offset As Integer = 288
    Private TeamName_Japanese_Offset As Integer = 360
    Private TeamName_Korean_Offset As Integer = 432
    Private TeamName_Chinese_Offset As Integer = 504
    Private TeamName_USA_Offset As Integer = 576
    Private TeamName_Polish_Offset As Integer = 648
    Private TeamName_Portugues_Offset As Integer = 720
    Private TeamName_Mexican_Offset As Integer = 792
    Private TeamName_Russian_Offset As Integer = 864
    Private TeamName_Greek_Offset As Integer = 936
    Private TeamName_Swedish_Offset As Integer = 1008
    Private TeamName_Dutch_Offset As Integer = 1080
    Private TeamName_Brasilian_Offset As Integer = 1152
    Private TeamName_Turkish_Offset As Integer = 1224
    Private TeamName_Unk_Offset As Integer = 1296
    Private TeamName_Arabic_Offset As Integer = 1368

    ''' <summary>
    ''' Flag bytes and colour slots near the end of the record; the highest offset used is 1459.
    ''' </summary>
    Private TeamName_Activ_Edited_Logo_Offset As Integer = 1447
    Private TeamName_Color1_Offset As Integer = 1448
    Private TeamName_Color2_Offset As Integer = 1450
    Private TeamName_Color3_Offset As Integer = 1452
    Private TeamName_ID3_Offset As Integer = 1444
    Private TeamName_Activ_Chants_Offset As Integer = 1459
    ''' <summary>
    ''' Empty until TeamByte or a direct assignment supplies a record, which must be at least 1460
    ''' bytes long to cover every offset.
    ''' </summary>
    Public teamData() As Byte = {}

    Public WriteOnly Property TeamByte As Byte()
        Set(value As Byte())
            ' Stores the array reference itself, so every setter below edits the caller's array in
            ' place.
            teamData = value
        End Set
    End Property

    ''' <summary>
    ''' Writes the UTF-8 form of value at Offset, cut to the whole characters that fit in Lenght
    ''' bytes.
    ''' </summary>
    Private Sub Write_Text(ByVal value As String, ByVal Offset As Integer, ByVal Lenght As Integer)
        Dim TextBytes As Byte() = Player2014.PlayerNameClass.FitUtf8(value, Lenght)
        ' Copies only the bytes FitUtf8 returns, so the rest of the field keeps whatever the
        ' caller cleared it to.
        Buffer.BlockCopy(TextBytes, 0, teamData, Offset, TextBytes.Length)
    End Sub

    Public Property TeamName As String
        Get
            ' Decodes all 29 bytes and keeps the text before the first NUL, and every name getter
            ' below does the same; a name that fills all 29 bytes has no NUL and is returned
            ' whole.
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_English_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            ' Clearing the field before Write_Text stops the tail of a longer old name from
            ' surviving after a shorter new one; each text setter in the class follows this order.
            For lp As Integer = TeamName_English_Offset To TeamName_English_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_English_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_French As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_French_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_French_Offset To TeamName_French_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_French_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_German As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_German_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_German_Offset To TeamName_German_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_German_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Italian As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Italian_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Italian_Offset To TeamName_Italian_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Italian_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Spanish As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Spanish_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Spanish_Offset To TeamName_Spanish_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Spanish_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Japanese As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Japanese_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Japanese_Offset To TeamName_Japanese_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Japanese_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Korean As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Korean_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Korean_Offset To TeamName_Korean_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Korean_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Chinese As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Chinese_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Chinese_Offset To TeamName_Chinese_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Chinese_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_USA As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_USA_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_USA_Offset To TeamName_USA_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_USA_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Polish As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Polish_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Polish_Offset To TeamName_Polish_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Polish_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Portugues As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Portugues_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Portugues_Offset To TeamName_Portugues_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Portugues_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Mexican As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Mexican_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Mexican_Offset To TeamName_Mexican_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Mexican_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Russian As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Russian_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Russian_Offset To TeamName_Russian_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Russian_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Greek As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Greek_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Greek_Offset To TeamName_Greek_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Greek_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Swedish As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Swedish_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Swedish_Offset To TeamName_Swedish_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Swedish_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Dutch As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Dutch_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Dutch_Offset To TeamName_Dutch_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Dutch_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Brasilian As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Brasilian_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Brasilian_Offset To TeamName_Brasilian_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Brasilian_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Turkish As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Turkish_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Turkish_Offset To TeamName_Turkish_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Turkish_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Unk As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Unk_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Unk_Offset To TeamName_Unk_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Unk_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamName_Arabic As String
        Get
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Arabic_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Arabic_Offset To TeamName_Arabic_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Arabic_Offset, TeamNames_Lenght)
        End Set
    End Property

    Public Property TeamAbrev As String
        Get
            ' The field is 3 bytes, so at most three one-byte characters are kept; for example
            ' "ABCD" reads back as "ABC".
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Abrev_Offset, 3).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Abrev_Offset To TeamName_Abrev_Offset + 3 - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Abrev_Offset, 3)
        End Set
    End Property
    Public Property IDTeam As Integer
        Get
            Return BitConverter.ToUInt16(teamData, TeamName_IDTeam_Offset)
        End Get
        Set(value As Integer)
            ' Only the first two of the four bytes from GetBytes are copied, so on a little-endian
            ' machine the value keeps its low 16 bits.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_IDTeam_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Subtracts 4096, 8192 or 16384 according to the range the raw 16-bit ID falls in, without
    ''' changing the stored ID; for example 4100 gives 4, 8200 gives 8 and 20480 gives 4096.
    ''' </summary>
    Public ReadOnly Property Real_ID As Integer
        Get
            Dim Original_ID As Integer = BitConverter.ToUInt16(teamData, TeamName_IDTeam_Offset)

            Select Case Original_ID
                Case 0 To 4095
                    Return Original_ID
                Case 4096 To 8191
                    Return Original_ID - 4096
                Case 8192 To 16383
                    Return Original_ID - 8192
                Case Else
                    Return Original_ID - 16384
            End Select
        End Get
    End Property

    Public Property IDLogo As Integer
        Get
            Return BitConverter.ToUInt16(teamData, TeamName_IDLogo_Offset)
        End Get
        Set(value As Integer)
            ' Stored as two bytes like IDTeam, so only the low 16 bits of value are kept.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_IDLogo_Offset, 2)
        End Set
    End Property
    Public Property Activ_Edited_Logo As Boolean
        Get
            ' Bit 7 (value 128) of byte 1447; dividing a byte by 128 gives only 0 or 1, so one of
            ' the two assignments to the property name always sets the result.
            Dim Value_Actived_Edited_Logo As Integer = teamData(TeamName_Activ_Edited_Logo_Offset) \ 128
            If Value_Actived_Edited_Logo = 0 Then Activ_Edited_Logo = False
            If Value_Actived_Edited_Logo = 1 Then Activ_Edited_Logo = True
        End Get
        Set(value As Boolean)
            Dim ReelValue = teamData(TeamName_Activ_Edited_Logo_Offset) \ 128
            ' Adds or removes 128 only when the bit differs from the request, keeping the low
            ' seven bits; for example 5 becomes 133 when set True and returns to 5 when set False.
            If value = True And ReelValue < 1 Then
                teamData(TeamName_Activ_Edited_Logo_Offset) += 128
            ElseIf value = False And ReelValue > 0 Then
                teamData(TeamName_Activ_Edited_Logo_Offset) -= 128
            End If
        End Set
    End Property

    Public Property Color1 As Integer
        Get
            ' The three colours sit in consecutive two-byte slots at 1448, 1450 and 1452, each
            ' read as an unsigned 16-bit value.
            Return BitConverter.ToUInt16(teamData, TeamName_Color1_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_Color1_Offset, 2)
        End Set
    End Property
    Public Property Color2 As Integer
        Get
            Return BitConverter.ToUInt16(teamData, TeamName_Color2_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_Color2_Offset, 2)
        End Set
    End Property
    Public Property Color3 As Integer
        Get
            Return BitConverter.ToUInt16(teamData, TeamName_Color3_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_Color3_Offset, 2)
        End Set
    End Property

    Public Property Stadium As Integer
        Get
            ' A single byte; values outside 0 to 255 raise OverflowException when converted to
            ' Byte in the setter.
            Return teamData(TeamName_Stadium_Offset)
        End Get
        Set(value As Integer)
            teamData(TeamName_Stadium_Offset) = value
        End Set
    End Property
    Public Property Homeground_Stadium_Name As String
        Get
            ' Uses the same 29-byte length as the language names and the same NUL-terminated read.
            Return New System.Text.UTF8Encoding().GetString(teamData, TeamName_Homeground_Stadium_Name_Offset, TeamNames_Lenght).Split(Chr(0))(0)
        End Get
        Set(value As String)
            For lp As Integer = TeamName_Homeground_Stadium_Name_Offset To TeamName_Homeground_Stadium_Name_Offset + TeamNames_Lenght - 1
                teamData(lp) = 0
            Next lp
            Write_Text(value, TeamName_Homeground_Stadium_Name_Offset, TeamNames_Lenght)
        End Set
    End Property
    Public Property ActivChant As Boolean
        Get
            ' Looks at the low two bits of byte 1459: 0 reads False and 1 reads True, while 2 or 3
            ' assign nothing and leave the default False.
            Dim Value_Chants As Integer = teamData(TeamName_Activ_Chants_Offset) Mod 4
            If Value_Chants = 0 Then
                ActivChant = False
            ElseIf Value_Chants = 1 Then
                ActivChant = True
            End If
        End Get
        Set(value As Boolean)
            Dim ReelValue = teamData(TeamName_Activ_Chants_Offset) Mod 4
            ' Adds 1 only when the low two bits are 0 and value is True, and subtracts 1 when they
            ' are nonzero and value is False; for example 8 becomes 9 when set True.
            If value = True And ReelValue < 1 Then
                teamData(TeamName_Activ_Chants_Offset) += 1
            ElseIf value = False And ReelValue > 0 Then
                teamData(TeamName_Activ_Chants_Offset) -= 1
            End If
        End Set
    End Property

    Public Property ID3 As Integer
        Get
            ' A 16-bit value at 1444, just before the colour slots.
            Return BitConverter.ToUInt16(teamData, TeamName_ID3_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_ID3_Offset, 2)
        End Set
    End Property

    Public Property Country As Integer
        Get
            ' Two bytes at offset 6, read and written like IDTeam.
            Return BitConverter.ToUInt16(teamData, TeamName_Country_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, TeamName_Country_Offset, 2)
        End Set
    End Property

    Public Property Edited As Boolean
        Get
            ' Reads True only when byte 10 holds 1, 2 or 3 and bit 5 (value 32) of byte 11 is set.
            ' Mod 64 drops bits 6 and 7 before \ 32 isolates bit 5. For example, byte 10 = 3 with
            ' byte 11 = 112 gives 112 Mod 64 = 48 and 48 \ 32 = 1, so the result is True.
            Dim Edited_Value As Integer = teamData(Team_Edited_Offset)
            Dim Edited_Value2 As Integer = teamData(Team_Edited2_Offset) Mod 64
            Dim Edited_Value2_Check As Integer = Edited_Value2 \ 32

            If Edited_Value = 1 And Edited_Value2_Check > 0 Then
                Edited = True
            ElseIf Edited_Value = 2 And Edited_Value2_Check > 0 Then
                Edited = True
            ElseIf Edited_Value = 3 And Edited_Value2_Check > 0 Then
                Edited = True
            Else
                Edited = False
            End If
        End Get
        Set(value As Boolean)
            Dim Edited_Value As Integer = teamData(Team_Edited_Offset)
            Dim Edited_Value2 As Integer = teamData(Team_Edited2_Offset) Mod 64
            Dim Edited_Value2_Check As Integer = Edited_Value2 \ 32


            ' True writes 3 to byte 10 and adds 32 to byte 11 only if bit 5 is clear. False writes
            ' 0 to byte 10 and subtracts 32 only if bit 5 is set. The other bits of byte 11,
            ' including the Licensed bit, are kept.
            Select Case If(value, 1, 0)
                Case 1
                    teamData(Team_Edited_Offset) = 3
                    If Edited_Value2_Check < 1 Then
                        teamData(Team_Edited2_Offset) += 32
                    ElseIf Edited_Value2_Check > 0 Then
                        Exit Select
                    End If
                Case 0
                    teamData(Team_Edited_Offset) = 0
                    If Edited_Value2_Check < 1 Then
                        ' Bit 5 is already clear, so nothing more changes once byte 10 has been
                        ' zeroed.
                        Exit Property
                    ElseIf Edited_Value2_Check > 0 Then
                        teamData(Team_Edited2_Offset) -= 32
                    End If
            End Select
        End Set
    End Property
    Public Property Licensed As Boolean
        Get
            ' Integer division by 64 gives 1 only for bytes 64 to 127; bytes of 128 and above give
            ' 2 or 3 and read False.
            Dim Value_Licensed As Integer = teamData(Team_Licensed_Offset) \ 64
            If Value_Licensed = 1 Then
                Licensed = True
            Else
                Licensed = False
            End If
        End Get
        Set(value As Boolean)
            Dim Check_Licensced = teamData(Team_Licensed_Offset) \ 64
            Dim CheckYES As Boolean = True

            ' Both branches replace all of byte 11: 48 sets bits 4 and 5, and 80 sets bits 4 and
            ' 6. Setting Licensed True therefore clears the Edited bit, and setting it False sets
            ' that bit. Setting Edited afterwards restores the wanted state. For example, 80
            ' followed by Edited True gives 112, which reads Licensed True, and also Edited True
            ' when byte 10 is 3.
            If value = False Then
                teamData(Team_Licensed_Offset) = 48
            End If

            ' CheckYES is always True, so this is the branch taken when value is True.
            If value = CheckYES Then
                teamData(Team_Licensed_Offset) = 80
            End If
        End Set

    End Property

End Class
