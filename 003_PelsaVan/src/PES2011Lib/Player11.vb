Namespace Global.PES2011Lib

    ''' <summary>
    ''' One 2011 player record (Data_Players_Lenght_2011 = 228 bytes: the Editeur copies 2011 records
    ''' of 228 bytes, keeping the first 4). The callers read it with the 2012/2013 names (skills S01
    ''' to S23, face and body sliders), so the layout is the 2013 one (PES2013Lib.Player13), and with
    ''' the 2010 names of the positions and of two abilities, which read the same fields here:
    ''' CWP is SW, SB is LB or RB, SMF is LMF or RMF, WF is LWF or RWF (a side set or cleared sets
    ''' or clears both), Acceleration is Defence_Resistance and Aggression Attack_Resistance (the
    ''' 2012 readers fill those columns from them). Registered is the 2010 code list (GK, SWP, CB,
    ''' SB, DMF, WB, CMF, SMF, AMF, WF, SS, CF) in the bits of Registered_Position. WB and P19 have
    ''' no 2013 field: they take bits 1 and 0 of byte &amp;H79, in the run &amp;H70 to &amp;H79 that no
    ''' 2013 member reads.
    ''' </summary>
    Public Class Player11
        Inherits PES2013Lib.Player13

        Shared ReadOnly Registered_Names() As String = {"GK", "SWP", "CB", "SB", "DMF", "WB", "CMF", "SMF", "AMF", "WF", "SS", "CF"}

        Dim Registered_Offset As Integer = &H1F
        Dim Flags_Offset As Integer = &H79

        Private Property Flag(Bit As Integer) As Boolean
            Get
                Return (playerData(Flags_Offset) And (1 << Bit)) <> 0
            End Get
            Set(value As Boolean)
                If value Then
                    playerData(Flags_Offset) = CByte(playerData(Flags_Offset) Or (1 << Bit))
                Else
                    playerData(Flags_Offset) = CByte(playerData(Flags_Offset) And Not (1 << Bit))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bits 0 to 3 of &amp;H1F; a code past the list reads as "", a name not in the list leaves
        ''' the bits as they are.
        ''' </summary>
        Public Property Registered As String
            Get
                Dim Code As Integer = playerData(Registered_Offset) And &HF
                If Code < Registered_Names.Length Then Return Registered_Names(Code)
                Return ""
            End Get
            Set(value As String)
                Dim Code As Integer = Array.IndexOf(Registered_Names, value)
                If Code >= 0 Then
                    playerData(Registered_Offset) = CByte((playerData(Registered_Offset) And &HF0) Or Code)
                End If
            End Set
        End Property

        Public Property CWP As Boolean
            Get
                Return SW
            End Get
            Set(value As Boolean)
                SW = value
            End Set
        End Property

        Public Property SB As Boolean
            Get
                Return LB Or RB
            End Get
            Set(value As Boolean)
                LB = value
                RB = value
            End Set
        End Property

        Public Property SMF As Boolean
            Get
                Return LMF Or RMF
            End Get
            Set(value As Boolean)
                LMF = value
                RMF = value
            End Set
        End Property

        Public Property WF As Boolean
            Get
                Return LWF Or RWF
            End Get
            Set(value As Boolean)
                LWF = value
                RWF = value
            End Set
        End Property

        Public Property WB As Boolean
            Get
                Return Flag(1)
            End Get
            Set(value As Boolean)
                Flag(1) = value
            End Set
        End Property

        Public Property P19 As Boolean
            Get
                Return Flag(0)
            End Get
            Set(value As Boolean)
                Flag(0) = value
            End Set
        End Property

        Public Property Acceleration As Integer
            Get
                Return Defence_Resistance
            End Get
            Set(value As Integer)
                Defence_Resistance = value
            End Set
        End Property

        Public Property Aggression As Integer
            Get
                Return Attack_Resistance
            End Get
            Set(value As Integer)
                Attack_Resistance = value
            End Set
        End Property

    End Class

End Namespace
