Namespace Global.PES2011Lib

    ''' <summary>
    ''' One 2011 formation record of the database: the 2013 one (PES2013Lib.Formation13_DB, 132
    ''' bytes, one preset tactic), whose team style and strategy the Editeur reads under the 2011
    ''' names of Formation11_OF, and whose game-plan bytes it also writes.
    ''' </summary>
    Public Class Formation11_DB
        Inherits PES2013Lib.Formation13_DB

        ''' <summary>
        ''' The four game-plan values are single bytes starting at &amp;H6A (106): B at 106, A at
        ''' 107, Y at 108 and X at 109. All four lie inside the 132-byte record.
        ''' </summary>
        Dim Offset_Game_Plan As Integer = &H6A

        ''' <summary>
        ''' Shadows applies only to calls made through a Formation11_DB reference. Code that holds
        ''' the same object as PES2013Lib.Formation13_DB reaches the base member of this name
        ''' instead of this byte.
        ''' </summary>
        Public Shadows Property ModifierPlanJeuB As Integer
            Get
                ' The stored byte comes back as an Integer from 0 to 255.
                Return formationData(Offset_Game_Plan + 0)
            End Get
            Set(value As Integer)
                ' Under default overflow checking, CByte throws OverflowException for a value
                ' below 0 or above 255, so the value is rejected rather than wrapped into the
                ' record.
                formationData(Offset_Game_Plan + 0) = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' A comes second in the record, after B. The slot order is B, A, Y, X, not letter order.
        ''' </summary>
        Public Shadows Property ModifierPlanJeuA As Integer
            Get
                Return formationData(Offset_Game_Plan + 1)
            End Get
            Set(value As Integer)
                formationData(Offset_Game_Plan + 1) = CByte(value)
            End Set
        End Property

        Public Shadows Property ModifierPlanJeuY As Integer
            Get
                Return formationData(Offset_Game_Plan + 2)
            End Get
            Set(value As Integer)
                formationData(Offset_Game_Plan + 2) = CByte(value)
            End Set
        End Property

        Public Shadows Property ModifierPlanJeuX As Integer
            Get
                Return formationData(Offset_Game_Plan + 3)
            End Get
            Set(value As Integer)
                formationData(Offset_Game_Plan + 3) = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' This property and the ones below it give preset tactic 1's base members their 2011
        ''' names. Values pass both ways unchanged, and no range check is made here.
        ''' </summary>
        Public Property Player_Support As Integer
            Get
                Return Player_Support_PT1
            End Get
            Set(value As Integer)
                Player_Support_PT1 = value
            End Set
        End Property

        Public Property Support_Range As Integer
            Get
                Return Support_Range_PT1
            End Get
            Set(value As Integer)
                Support_Range_PT1 = value
            End Set
        End Property

        Public Property Position_Switch As Integer
            Get
                Return Position_Switch_PT1
            End Get
            Set(value As Integer)
                Position_Switch_PT1 = value
            End Set
        End Property

        ''' <summary>
        ''' Pressing is the front-line pressure member of preset tactic 1 under the shorter 2011
        ''' name.
        ''' </summary>
        Public Property Pressing As Integer
            Get
                Return Front_Line_Pressure_PT1
            End Get
            Set(value As Integer)
                Front_Line_Pressure_PT1 = value
            End Set
        End Property

        Public Property Defensive_Line As Integer
            Get
                Return Defensive_Line_PT1
            End Get
            Set(value As Integer)
                Defensive_Line_PT1 = value
            End Set
        End Property

        Public Property Compactness As Integer
            Get
                Return Defensive_Compactness_PT1
            End Get
            Set(value As Integer)
                Defensive_Compactness_PT1 = value
            End Set
        End Property

        Public Property Attacking_Style As Integer
            Get
                Return Shifting_To_Attack_PT1
            End Get
            Set(value As Integer)
                Shifting_To_Attack_PT1 = value
            End Set
        End Property

        ''' <summary>
        ''' The defensive strategy is preset tactic 1's strategy member, not a field of its own in
        ''' the game-plan area at &amp;H6A.
        ''' </summary>
        Public Property Defensive_Strategy As Integer
            Get
                Return Preset_Tactics_1_Strategy
            End Get
            Set(value As Integer)
                Preset_Tactics_1_Strategy = value
            End Set
        End Property

    End Class

End Namespace
