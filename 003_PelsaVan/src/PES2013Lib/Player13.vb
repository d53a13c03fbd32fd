Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 player record (Data_Players_Lenght_2013 = 228 bytes): Player144's layout, with the
    ''' members the 2013 screens use that Player144 lacks. Positions are flags in 2013 (the callers
    ''' set them from Boolean columns and turn a set flag into "A"), so the position members are
    ''' Boolean here instead of Player144's A/B/C grades.
    ''' </summary>
    Public Class Player13
        Inherits PES2014Lib.Player144

        ''' <summary>
        ''' Bytes &amp;H6C to &amp;H79, after the shirt name, are read by no Player144 member: the
        ''' position flags take &amp;H6C and &amp;H6D (bit n of the pair = position code n of
        ''' tb_pos_2013, GK 0 to CF 13), &amp;H6E holds the favoured side (bits 0-1), the attack
        ''' level (bits 2-4) and the call name switch (bit 7), &amp;H6F the letter spacing.
        ''' </summary>
        Dim Positions_Offset As Integer = &H6C
        Dim Settings_Offset As Integer = &H6E
        Dim Spacing_Offset As Integer = &H6F

        ''' <summary>
        ''' Player144 keeps its ability ratings from &amp;H7B (Defence) on, one per byte with a
        ''' skill flag in bit 7; the three ratings it has no member for fill the gaps of that run.
        ''' </summary>
        Dim Attack_Offset As Integer = &H7A
        Dim Dribble_Accuracy_Offset As Integer = &H82
        Dim Technique_Offset As Integer = &H90

        ''' <summary>
        ''' The bracelet offsets Player144 declares and leaves unused, in the bits of those bytes
        ''' that no Player144 member touches.
        ''' </summary>
        Dim Friendship_Bracelet_Right_Offset As Integer = &HC7
        Dim Friendship_Bracelet_Right_Color_Offset As Integer = &HC2
        Dim Friendship_Bracelet_Left_Offset As Integer = &HC9
        Dim Friendship_Bracelet_Left_Color_Offset As Integer = &HC9

        ''' <summary>
        ''' A field of Width bits from bit Shift of one byte. Writing keeps the other bits of the
        ''' byte and stores only the low Width bits of value.
        ''' </summary>
        Private Property Bits(Offset As Integer, Shift As Integer, Width As Integer) As Integer
            Get
                Return (playerData(Offset) >> Shift) And ((1 << Width) - 1)
            End Get
            Set(value As Integer)
                Dim Mask As Integer = ((1 << Width) - 1) << Shift
                playerData(Offset) = CByte((playerData(Offset) And Not Mask) Or ((value << Shift) And Mask))
            End Set
        End Property

        Private Property Position(Code As Integer) As Boolean
            Get
                Return Bits(Positions_Offset + Code \ 8, Code Mod 8, 1) = 1
            End Get
            Set(value As Boolean)
                Bits(Positions_Offset + Code \ 8, Code Mod 8, 1) = If(value, 1, 0)
            End Set
        End Property

        Public Shadows Property GK As Boolean
            Get
                Return Position(0)
            End Get
            Set(value As Boolean)
                Position(0) = value
            End Set
        End Property

        Public Property SW As Boolean
            Get
                Return Position(1)
            End Get
            Set(value As Boolean)
                Position(1) = value
            End Set
        End Property

        Public Shadows Property CB As Boolean
            Get
                Return Position(2)
            End Get
            Set(value As Boolean)
                Position(2) = value
            End Set
        End Property

        Public Shadows Property LB As Boolean
            Get
                Return Position(3)
            End Get
            Set(value As Boolean)
                Position(3) = value
            End Set
        End Property

        Public Shadows Property RB As Boolean
            Get
                Return Position(4)
            End Get
            Set(value As Boolean)
                Position(4) = value
            End Set
        End Property

        Public Shadows Property DMF As Boolean
            Get
                Return Position(5)
            End Get
            Set(value As Boolean)
                Position(5) = value
            End Set
        End Property

        Public Shadows Property CMF As Boolean
            Get
                Return Position(6)
            End Get
            Set(value As Boolean)
                Position(6) = value
            End Set
        End Property

        Public Shadows Property LMF As Boolean
            Get
                Return Position(7)
            End Get
            Set(value As Boolean)
                Position(7) = value
            End Set
        End Property

        Public Shadows Property RMF As Boolean
            Get
                Return Position(8)
            End Get
            Set(value As Boolean)
                Position(8) = value
            End Set
        End Property

        Public Shadows Property AMF As Boolean
            Get
                Return Position(9)
            End Get
            Set(value As Boolean)
                Position(9) = value
            End Set
        End Property

        Public Shadows Property LWF As Boolean
            Get
                Return Position(10)
            End Get
            Set(value As Boolean)
                Position(10) = value
            End Set
        End Property

        Public Shadows Property RWF As Boolean
            Get
                Return Position(11)
            End Get
            Set(value As Boolean)
                Position(11) = value
            End Set
        End Property

        Public Shadows Property SS As Boolean
            Get
                Return Position(12)
            End Get
            Set(value As Boolean)
                Position(12) = value
            End Set
        End Property

        Public Shadows Property CF As Boolean
            Get
                Return Position(13)
            End Get
            Set(value As Boolean)
                Position(13) = value
            End Set
        End Property

        ''' <summary>
        ''' 0 Right, 1 Left, 2 Both; a stored 3 reads as "" and any other name leaves it as it is.
        ''' </summary>
        Public Property FavouredSide As String
            Get
                Select Case Bits(Settings_Offset, 0, 2)
                    Case 0 : Return "Right"
                    Case 1 : Return "Left"
                    Case 2 : Return "Both"
                End Select
                Return ""
            End Get
            Set(value As String)
                Select Case value
                    Case "Right" : Bits(Settings_Offset, 0, 2) = 0
                    Case "Left" : Bits(Settings_Offset, 0, 2) = 1
                    Case "Both" : Bits(Settings_Offset, 0, 2) = 2
                End Select
            End Set
        End Property

        ''' <summary>
        ''' 0 (only offensive) to 4 (defensive), the levels the player screens show.
        ''' </summary>
        Public Property Attack_Level As Integer
            Get
                Return Bits(Settings_Offset, 2, 3)
            End Get
            Set(value As Integer)
                Bits(Settings_Offset, 2, 3) = value
            End Set
        End Property

        Public Property ActiveCallname As Boolean
            Get
                Return Bits(Settings_Offset, 7, 1) = 1
            End Get
            Set(value As Boolean)
                Bits(Settings_Offset, 7, 1) = If(value, 1, 0)
            End Set
        End Property

        Public Property Spacing As Integer
            Get
                Return playerData(Spacing_Offset)
            End Get
            Set(value As Integer)
                playerData(Spacing_Offset) = CByte(value)
            End Set
        End Property

        Public Property Attack As Integer
            Get
                Return Bits(Attack_Offset, 0, 7)
            End Get
            Set(value As Integer)
                Bits(Attack_Offset, 0, 7) = value
            End Set
        End Property

        ''' <summary>
        ''' The 2013 name of Player144's Defensive_Prowess (byte &amp;H7B).
        ''' </summary>
        Public Property Defence As Integer
            Get
                Return Defensive_Prowess
            End Get
            Set(value As Integer)
                Defensive_Prowess = value
            End Set
        End Property

        Public Property DribbleAcc As Integer
            Get
                Return Bits(Dribble_Accuracy_Offset, 0, 7)
            End Get
            Set(value As Integer)
                Bits(Dribble_Accuracy_Offset, 0, 7) = value
            End Set
        End Property

        Public Property Technique As Integer
            Get
                Return Bits(Technique_Offset, 0, 7)
            End Get
            Set(value As Integer)
                Bits(Technique_Offset, 0, 7) = value
            End Set
        End Property

        Public Property FriendshipBraceletRight As Boolean
            Get
                Return Bits(Friendship_Bracelet_Right_Offset, 2, 1) = 1
            End Get
            Set(value As Boolean)
                Bits(Friendship_Bracelet_Right_Offset, 2, 1) = If(value, 1, 0)
            End Set
        End Property

        Public Property FriendshipBraceletRightColour As Integer
            Get
                Return Bits(Friendship_Bracelet_Right_Color_Offset, 1, 3)
            End Get
            Set(value As Integer)
                Bits(Friendship_Bracelet_Right_Color_Offset, 1, 3) = value
            End Set
        End Property

        Public Property FriendshipBraceletLeft As Boolean
            Get
                Return Bits(Friendship_Bracelet_Left_Offset, 0, 1) = 1
            End Get
            Set(value As Boolean)
                Bits(Friendship_Bracelet_Left_Offset, 0, 1) = If(value, 1, 0)
            End Set
        End Property

        Public Property FriendshipBraceletLeftColour As Integer
            Get
                Return Bits(Friendship_Bracelet_Left_Color_Offset, 5, 3)
            End Get
            Set(value As Integer)
                Bits(Friendship_Bracelet_Left_Color_Offset, 5, 3) = value
            End Set
        End Property

    End Class

End Namespace
