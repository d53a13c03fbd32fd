Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 formation record (Data_Formations_Lenght_2013 = 2756 bytes). Bytes 0 to &amp;H1F5
    ''' are Formation14_OF's record (three preset tactics, order, takers, switches). 2013 has a
    ''' fourth preset tactic: its block follows at &amp;H1F6 with the 2014 block layout, then four
    ''' switch bytes at &amp;H262. The last 1460 bytes (2756 - 1460 = &amp;H510) are a team record
    ''' (Data_TeamNames_Lenght_2013) whose names sit at Team14's offsets.
    ''' </summary>
    Public Class Formation13_OF
        Inherits PES2014Lib.Formation14_OF

        ''' <summary>
        ''' The fourth tactic's position block holds eleven entries 4 bytes apart, from &amp;H1F6 to
        ''' &amp;H21E, and each PlayerPosition member reads only the first byte of its entry.
        ''' </summary>
        Dim Offset_Players_Position_PT4 As Integer = &H1F6
        ''' <summary>
        ''' The coordinate block follows the positions. Player n's X is at 4 × (n - 1) from here and
        ''' its Y 2 bytes later, so player 7's pair is at &amp;H23A and &amp;H23C.
        ''' </summary>
        Dim Offset_Players_PositionXY_PT4 As Integer = &H222
        ''' <summary>
        ''' One byte before the team-style run, so the strategy byte is &amp;H24E (590).
        ''' </summary>
        Dim Offset_Preset_Tactics_PT4_Strategy As Integer = &H24E
        ''' <summary>
        ''' Base of a seven-byte run, &amp;H24F to &amp;H255, read in order by the support, range,
        ''' switch, pressing, defensive line, compactness and attacking members.
        ''' </summary>
        Dim Offset_Preset_Tactics_PT4_Team_Style As Integer = &H24F
        ''' <summary>
        ''' Four bytes, &amp;H262 to &amp;H265; no member here reads the bytes from &amp;H256 to
        ''' &amp;H261, between the team style and this run.
        ''' </summary>
        Dim Offset_Tactical_Assistance As Integer = &H262
        ''' <summary>
        ''' Team_Text adds each name offset to this, so the Greek name at 936 starts at byte 2232 of
        ''' the record.
        ''' </summary>
        Dim Offset_Team_Names As Integer = &H510
        ''' <summary>
        ''' Every name field uses this length except the 3-byte abbreviation; the last field, at
        ''' 1368, ends at 1397, inside the 1460-byte team record.
        ''' </summary>
        Dim TeamNames_Lenght As Integer = 29

        ''' <summary>
        ''' A UTF-8 field of the team record, at Offset from its start, ended by the first NUL.
        ''' </summary>
        Private Function Team_Text(Offset As Integer, Lenght As Integer) As String
            ' Decodes exactly Lenght bytes and keeps what comes before the first NUL, so a full
            ' field with no NUL is returned whole. A UTF8Encoding made this way does not throw on
            ' invalid bytes, so a multi-byte character cut at the field's end decodes to the
            ' replacement character.
            Return New System.Text.UTF8Encoding().GetString(formationData, Offset_Team_Names + Offset, Lenght).Split(Chr(0))(0)
        End Function

        ''' <summary>
        ''' The 2013 names of the 2014 strategy and team-style bytes: Pressing is the front line
        ''' pressure, Compactness the defensive compactness, Attacking_Style the shifting to attack.
        ''' </summary>
        Public Property Preset_Tactics_1() As Integer
            Get
                ' Forwards to the inherited strategy member, so this property and
                ' Preset_Tactics_1_Strategy name the same byte, and a write through one is seen
                ' through the other.
                Return Preset_Tactics_1_Strategy
            End Get
            Set(ByVal value As Integer)
                Preset_Tactics_1_Strategy = value
            End Set
        End Property
        ''' <summary>
        ''' The second and third tactics forward the same way and hold no bytes of their own here.
        ''' </summary>
        Public Property Preset_Tactics_2() As Integer
            Get
                Return Preset_Tactics_2_Strategy
            End Get
            Set(ByVal value As Integer)
                Preset_Tactics_2_Strategy = value
            End Set
        End Property
        Public Property Preset_Tactics_3() As Integer
            Get
                Return Preset_Tactics_3_Strategy
            End Get
            Set(ByVal value As Integer)
                Preset_Tactics_3_Strategy = value
            End Set
        End Property
        ''' <summary>
        ''' The team-style members of the first three tactics also forward, pressing to the front
        ''' line pressure member, so their offsets are whatever the inherited members use.
        ''' </summary>
        Public Property Pressing_PT1() As Integer
            Get
                Return Front_Line_Pressure_PT1
            End Get
            Set(ByVal value As Integer)
                Front_Line_Pressure_PT1 = value
            End Set
        End Property
        Public Property Compactness_PT1() As Integer
            Get
                Return Defensive_Compactness_PT1
            End Get
            Set(ByVal value As Integer)
                Defensive_Compactness_PT1 = value
            End Set
        End Property
        ''' <summary>
        ''' Attacking style maps to the inherited shifting-to-attack member; only the name differs,
        ''' and the stored byte is the same.
        ''' </summary>
        Public Property Attacking_Style_PT1() As Integer
            Get
                Return Shifting_To_Attack_PT1
            End Get
            Set(ByVal value As Integer)
                Shifting_To_Attack_PT1 = value
            End Set
        End Property
        ''' <summary>
        ''' The pattern repeats for each tactic: each PT2 and PT3 property reads and writes only its
        ''' inherited counterpart, with no range check at this level.
        ''' </summary>
        Public Property Pressing_PT2() As Integer
            Get
                Return Front_Line_Pressure_PT2
            End Get
            Set(ByVal value As Integer)
                Front_Line_Pressure_PT2 = value
            End Set
        End Property
        ''' <summary>
        ''' Like the rest, any Integer passes unchanged to the inherited setter.
        ''' </summary>
        Public Property Compactness_PT2() As Integer
            Get
                Return Defensive_Compactness_PT2
            End Get
            Set(ByVal value As Integer)
                Defensive_Compactness_PT2 = value
            End Set
        End Property
        Public Property Attacking_Style_PT2() As Integer
            Get
                Return Shifting_To_Attack_PT2
            End Get
            Set(ByVal value As Integer)
                Shifting_To_Attack_PT2 = value
            End Set
        End Property
        Public Property Pressing_PT3() As Integer
            Get
                Return Front_Line_Pressure_PT3
            End Get
            Set(ByVal value As Integer)
                Front_Line_Pressure_PT3 = value
            End Set
        End Property
        Public Property Compactness_PT3() As Integer
            Get
                Return Defensive_Compactness_PT3
            End Get
            Set(ByVal value As Integer)
                Defensive_Compactness_PT3 = value
            End Set
        End Property
        ''' <summary>
        ''' Last forwarded member; the properties after it read the record array directly and have
        ''' no setter.
        ''' </summary>
        Public Property Attacking_Style_PT3() As Integer
            Get
                Return Shifting_To_Attack_PT3
            End Get
            Set(ByVal value As Integer)
                Shifting_To_Attack_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' The fourth preset tactic: the same bytes in its own block, read only (no 2013 screen
        ''' writes them back). Support range is stored inverted, 20 - value, as in the other three.
        ''' </summary>
        Public ReadOnly Property Preset_Tactics_4() As Integer
            Get
                ' Read straight from &H24E (byte 590) rather than through an inherited member, so
                ' the result is the raw byte, 0 to 255.
                Return formationData(Offset_Preset_Tactics_PT4_Strategy)
            End Get
        End Property
        Public ReadOnly Property Player_Support_PT4() As Integer
            Get
                ' Returns the raw byte with no inversion, unlike support range, which is stored in
                ' the next byte.
                Return formationData(Offset_Preset_Tactics_PT4_Team_Style)
            End Get
        End Property
        Public ReadOnly Property Support_Range_PT4() As Integer
            Get
                ' A stored byte of 15 gives 20 - 15 = 5 and a stored 0 gives 20; nothing clamps
                ' the result, so a stored 25 comes back as -5.
                Return 20 - formationData(Offset_Preset_Tactics_PT4_Team_Style + 1)
            End Get
        End Property
        Public ReadOnly Property Position_Switch_PT4() As Integer
            Get
                ' Byte &H251; from here the order is switch, pressing, defensive line, compactness
                ' and attacking style, ending at &H255.
                Return formationData(Offset_Preset_Tactics_PT4_Team_Style + 2)
            End Get
        End Property
        Public ReadOnly Property Pressing_PT4() As Integer
            Get
                ' Pressing here is a direct read of byte &H252, while Pressing_PT1 to Pressing_PT3
                ' go through the inherited front line pressure members.
                Return formationData(Offset_Preset_Tactics_PT4_Team_Style + 3)
            End Get
        End Property
        Public ReadOnly Property Defensive_Line_PT4() As Integer
            Get
                Return formationData(Offset_Preset_Tactics_PT4_Team_Style + 4)
            End Get
        End Property
        Public ReadOnly Property Compactness_PT4() As Integer
            Get
                ' Compactness at &H254 and attacking style at &H255 close the run.
                Return formationData(Offset_Preset_Tactics_PT4_Team_Style + 5)
            End Get
        End Property
        Public ReadOnly Property Attacking_Style_PT4() As Integer
            Get
                Return formationData(Offset_Preset_Tactics_PT4_Team_Style + 6)
            End Get
        End Property
        Public ReadOnly Property PlayerPositionGK_PT4() As Integer
            Get
                ' The goalkeeper's entry comes first; entry n is at &H1F6 + 4 × (n - 1), so player
                ' 5 reads byte 518 and player 11 reads byte 542.
                Return formationData(Offset_Players_Position_PT4)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition2_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 4)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition3_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 8)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition4_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 12)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition5_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 16)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition6_PT4() As Integer
            Get
                ' Player 6 reads byte 502 + 20 = 522, which is &H20A.
                Return formationData(Offset_Players_Position_PT4 + 20)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition7_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 24)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition8_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 28)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition9_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 32)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition10_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 36)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition11_PT4() As Integer
            Get
                Return formationData(Offset_Players_Position_PT4 + 40)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition2X_PT4() As Integer
            Get
                ' The goalkeeper has no coordinate members, so none of them reads the first 4
                ' bytes of this block; player 2 starts at +4.
                Return formationData(Offset_Players_PositionXY_PT4 + 4)
            End Get
        End Property
        ''' <summary>
        ''' Each coordinate is read as the single byte at its offset, giving 0 to 255, and no member
        ''' reads the byte after it.
        ''' </summary>
        Public ReadOnly Property PlayerPosition2Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 6)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition3X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 8)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition3Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 10)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition4X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 12)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition4Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 14)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition5X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 16)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition5Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 18)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition6X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 20)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition6Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 22)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition7X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 24)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition7Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 26)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition8X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 28)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition8Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 30)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition9X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 32)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition9Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 34)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition10X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 36)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition10Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 38)
            End Get
        End Property
        Public ReadOnly Property PlayerPosition11X_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 40)
            End Get
        End Property
        ''' <summary>
        ''' Player 11's Y at +42 (&amp;H24C) is the last byte read from this block, two bytes before
        ''' the strategy byte at &amp;H24E.
        ''' </summary>
        Public ReadOnly Property PlayerPosition11Y_PT4() As Integer
            Get
                Return formationData(Offset_Players_PositionXY_PT4 + 42)
            End Get
        End Property

        ''' <summary>
        ''' The preset tactic called by each direction of the pad, and the centre-back overlap
        ''' switch, one byte each from &amp;H262.
        ''' </summary>
        Public ReadOnly Property Tactical_Assistance_Up() As Integer
            Get
                ' Byte &H262 (610); Down, Left and the overlap switch follow one byte apart, and
                ' no member reads a fourth direction.
                Return formationData(Offset_Tactical_Assistance)
            End Get
        End Property
        Public ReadOnly Property Tactical_Assistance_Down() As Integer
            Get
                ' Returned as the raw byte, 0 to 255, with no check that it names one of the four
                ' tactics.
                Return formationData(Offset_Tactical_Assistance + 1)
            End Get
        End Property
        Public ReadOnly Property Tactical_Assistance_Left() As Integer
            Get
                Return formationData(Offset_Tactical_Assistance + 2)
            End Get
        End Property
        Public ReadOnly Property CB_Overlap() As Integer
            Get
                ' &H265 is the last of the four; like the others, it is read-only and returns the
                ' raw byte.
                Return formationData(Offset_Tactical_Assistance + 3)
            End Get
        End Property

        ''' <summary>
        ''' The names of the team record, at Team14's offsets from its start.
        ''' </summary>
        Public ReadOnly Property TeamName() As String
            Get
                ' Team_Text(120, 29) reads from byte 1296 + 120 = 1416 of the record; this offset
                ' lies off the 72-byte step that the language fields use.
                Return Team_Text(120, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_French() As String
            Get
                ' The language fields start at 72 and step by 72 bytes up to 1368, each 29 bytes
                ' long and cut at its first NUL.
                Return Team_Text(72, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_German() As String
            Get
                Return Team_Text(144, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Italian() As String
            Get
                Return Team_Text(216, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Spanish() As String
            Get
                Return Team_Text(288, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Japanese() As String
            Get
                Return Team_Text(360, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Korean() As String
            Get
                Return Team_Text(432, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Chinese() As String
            Get
                Return Team_Text(504, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_USA() As String
            Get
                ' 576 = 8 × 72, so this field spans record bytes 1872 to 1900.
                Return Team_Text(576, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Polish() As String
            Get
                Return Team_Text(648, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Portugues() As String
            Get
                ' 720 = 10 × 72, so this field spans record bytes 2016 to 2044.
                Return Team_Text(720, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Mexican() As String
            Get
                Return Team_Text(792, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Russian() As String
            Get
                Return Team_Text(864, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Greek() As String
            Get
                Return Team_Text(936, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Swedish() As String
            Get
                ' 1008 = 14 × 72, so this field spans record bytes 2304 to 2332.
                Return Team_Text(1008, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Dutch() As String
            Get
                Return Team_Text(1080, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Brasilian() As String
            Get
                Return Team_Text(1152, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Turkish() As String
            Get
                Return Team_Text(1224, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Unk() As String
            Get
                ' The offset equals Offset_Team_Names but is relative to it, so the read starts at
                ' record byte 2592.
                Return Team_Text(1296, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamName_Arabic() As String
            Get
                ' The last field spans record bytes 2664 to 2692; no member here reads the team
                ' record's bytes after it.
                Return Team_Text(1368, TeamNames_Lenght)
            End Get
        End Property
        Public ReadOnly Property TeamAbrev() As String
            Get
                ' A 3-byte field at 190, record bytes 1486 to 1488, decoded the same way, so an
                ' abbreviation holding a NUL is cut short at it.
                Return Team_Text(190, 3)
            End Get
        End Property

    End Class

End Namespace
