Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 formation record of the database (Data_DB_Formations_Lenght_2013 = 132 bytes): a
    ''' single preset tactic. Bytes 0 to &amp;H62 are the first tactic block of Formation14_OF (team
    ''' ID, roles, coordinates, strategy, team style), read through Formation13_OF's members. The
    ''' 11 bytes after it, which Formation14_OF leaves unused before its second block, hold the
    ''' seven takers (&amp;H63) and the four game-plan modifiers (&amp;H6A); the takers of the option
    ''' file record, at &amp;H1C6, lie past the end of this one.
    ''' </summary>
    Public Class Formation13_DB
        Inherits Formation13_OF

        Dim Offset_Takers As Integer = &H63
        Dim Offset_Game_Plan As Integer = &H6A

        Public Shadows Property FKL() As Integer
            Get
                Return formationData(Offset_Takers)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers) = value
            End Set
        End Property
        Public Shadows Property FKS() As Integer
            Get
                Return formationData(Offset_Takers + 1)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers + 1) = value
            End Set
        End Property
        Public Shadows Property FK2() As Integer
            Get
                Return formationData(Offset_Takers + 2)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers + 2) = value
            End Set
        End Property
        Public Shadows Property CKL() As Integer
            Get
                Return formationData(Offset_Takers + 3)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers + 3) = value
            End Set
        End Property
        Public Shadows Property CKR() As Integer
            Get
                Return formationData(Offset_Takers + 4)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers + 4) = value
            End Set
        End Property
        Public Shadows Property Penalties() As Integer
            Get
                Return formationData(Offset_Takers + 5)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers + 5) = value
            End Set
        End Property
        Public Shadows Property Capitaine() As Integer
            Get
                Return formationData(Offset_Takers + 6)
            End Get
            Set(ByVal value As Integer)
                formationData(Offset_Takers + 6) = value
            End Set
        End Property

        ''' <summary>
        ''' The game-plan modifiers, one byte each, in the order the formation screens read them.
        ''' </summary>
        Public ReadOnly Property ModifierPlanJeuB() As Integer
            Get
                Return formationData(Offset_Game_Plan)
            End Get
        End Property
        Public ReadOnly Property ModifierPlanJeuA() As Integer
            Get
                Return formationData(Offset_Game_Plan + 1)
            End Get
        End Property
        Public ReadOnly Property ModifierPlanJeuY() As Integer
            Get
                Return formationData(Offset_Game_Plan + 2)
            End Get
        End Property
        Public ReadOnly Property ModifierPlanJeuX() As Integer
            Get
                Return formationData(Offset_Game_Plan + 3)
            End Get
        End Property

    End Class

End Namespace
