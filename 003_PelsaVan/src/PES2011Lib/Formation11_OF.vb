Namespace Global.PES2011Lib

    ''' <summary>
    ''' One 2011 formation record of the option file (Data_Formations_Lenght_2011 = 1896 bytes, the
    ''' length of the 2010 record, as the Editeur's team swap copies 1894 bytes after the 2-byte
    ''' team ID). The callers give nothing else, so the layout is Formation14_OF's, as the 2010
    ''' record's is (PES2010Lib.Formation10_OF): its three preset tactics are the 2011 formation and
    ''' its game plans A (PA) and B (PB), and the 2011 names below read its members, with the
    ''' values stored as they are (the Editeur divides the 0-100 values of a 2010 file by 5 before
    ''' it writes them here). As in the 2010 record, the defensive strategy is the preset's strategy
    ''' byte, the four game-plan buttons A, B, X and Y are the four switch bytes from &amp;H1D0 and
    ''' the centre-back overlap is the byte after them.
    ''' </summary>
    Public Class Formation11_OF
        Inherits PES2014Lib.Formation14_OF

        ''' <summary>
        ''' &amp;H1D4 (468) is one past the last switch byte at &amp;H1D3 and lies inside the
        ''' 1896-byte record. DebordAC is the only property in this class that indexes formationData
        ''' directly; every other property goes through a base member.
        ''' </summary>
        Dim Offset_CB_Overlap As Integer = &H1D4

        ''' <summary>
        ''' This property and the six after it, down to Support_Range, name preset tactic 1's
        ''' members. Each passes values to the base member unchanged, so any range rule lives in
        ''' that member, not here.
        ''' </summary>
        Public Property Attacking_Style As Integer
            Get
                Return Shifting_To_Attack_PT1
            End Get
            Set(value As Integer)
                Shifting_To_Attack_PT1 = value
            End Set
        End Property

        ''' <summary>
        ''' Compactness is preset tactic 1's defensive compactness member under its 2011 name.
        ''' </summary>
        Public Property Compactness As Integer
            Get
                Return Defensive_Compactness_PT1
            End Get
            Set(value As Integer)
                Defensive_Compactness_PT1 = value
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

        Public Property Player_Support As Integer
            Get
                Return Player_Support_PT1
            End Get
            Set(value As Integer)
                Player_Support_PT1 = value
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
        ''' Pressing reads the front-line pressure member. It is the only name in this group whose
        ''' wording differs from its base member's apart from Attacking_Style and Compactness.
        ''' </summary>
        Public Property Pressing As Integer
            Get
                Return Front_Line_Pressure_PT1
            End Get
            Set(value As Integer)
                Front_Line_Pressure_PT1 = value
            End Set
        End Property

        ''' <summary>
        ''' Support_Range closes the preset tactic 1 group. Each property after it carries a PA or
        ''' PB suffix.
        ''' </summary>
        Public Property Support_Range As Integer
            Get
                Return Support_Range_PT1
            End Get
            Set(value As Integer)
                Support_Range_PT1 = value
            End Set
        End Property

        ''' <summary>
        ''' From here, each name ending in PA reads a member of preset tactic 2, and each name
        ''' ending in PB reads the same member of preset tactic 3. A PA/PB pair is therefore one
        ''' setting in game plans A and B.
        ''' </summary>
        Public Property Attacking_StylePA As Integer
            Get
                Return Shifting_To_Attack_PT2
            End Get
            Set(value As Integer)
                Shifting_To_Attack_PT2 = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Attacking_StylePB changes only preset tactic 3. The formation's own
        ''' Attacking_Style and game plan A's value stay as they were.
        ''' </summary>
        Public Property Attacking_StylePB As Integer
            Get
                Return Shifting_To_Attack_PT3
            End Get
            Set(value As Integer)
                Shifting_To_Attack_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Game plan A's compactness is preset tactic 2's member. Setting it leaves Compactness,
        ''' which belongs to preset tactic 1, unchanged.
        ''' </summary>
        Public Property CompactnessPA As Integer
            Get
                Return Defensive_Compactness_PT2
            End Get
            Set(value As Integer)
                Defensive_Compactness_PT2 = value
            End Set
        End Property

        Public Property CompactnessPB As Integer
            Get
                Return Defensive_Compactness_PT3
            End Get
            Set(value As Integer)
                Defensive_Compactness_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Game plan A's defensive line is preset tactic 2's member. A value written here reads
        ''' back at once through Defensive_LinePA and through the base member alike.
        ''' </summary>
        Public Property Defensive_LinePA As Integer
            Get
                Return Defensive_Line_PT2
            End Get
            Set(value As Integer)
                Defensive_Line_PT2 = value
            End Set
        End Property

        Public Property Defensive_LinePB As Integer
            Get
                Return Defensive_Line_PT3
            End Get
            Set(value As Integer)
                Defensive_Line_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Each game plan's defensive strategy is its own preset tactic's strategy member, as the
        ''' class summary states for the formation.
        ''' </summary>
        Public Property Defensive_StrategyPA As Integer
            Get
                Return Preset_Tactics_2_Strategy
            End Get
            Set(value As Integer)
                Preset_Tactics_2_Strategy = value
            End Set
        End Property

        Public Property Defensive_StrategyPB As Integer
            Get
                Return Preset_Tactics_3_Strategy
            End Get
            Set(value As Integer)
                Preset_Tactics_3_Strategy = value
            End Set
        End Property

        ''' <summary>
        ''' Player support for game plan A is preset tactic 2's member. The value is passed on with
        ''' no conversion and no check here.
        ''' </summary>
        Public Property Player_SupportPA As Integer
            Get
                Return Player_Support_PT2
            End Get
            Set(value As Integer)
                Player_Support_PT2 = value
            End Set
        End Property

        Public Property Player_SupportPB As Integer
            Get
                Return Player_Support_PT3
            End Get
            Set(value As Integer)
                Player_Support_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Position switch for game plan A is preset tactic 2's member.
        ''' </summary>
        Public Property Position_SwitchPA As Integer
            Get
                Return Position_Switch_PT2
            End Get
            Set(value As Integer)
                Position_Switch_PT2 = value
            End Set
        End Property

        Public Property Position_SwitchPB As Integer
            Get
                Return Position_Switch_PT3
            End Get
            Set(value As Integer)
                Position_Switch_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Pressing for game plan A is the front-line pressure member of preset tactic 2.
        ''' </summary>
        Public Property PressingPA As Integer
            Get
                Return Front_Line_Pressure_PT2
            End Get
            Set(value As Integer)
                Front_Line_Pressure_PT2 = value
            End Set
        End Property

        Public Property PressingPB As Integer
            Get
                Return Front_Line_Pressure_PT3
            End Get
            Set(value As Integer)
                Front_Line_Pressure_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Support range for game plan A is preset tactic 2's member. Support_RangePB below is its
        ''' counterpart in preset tactic 3.
        ''' </summary>
        Public Property Support_RangePA As Integer
            Get
                Return Support_Range_PT2
            End Get
            Set(value As Integer)
                Support_Range_PT2 = value
            End Set
        End Property

        Public Property Support_RangePB As Integer
            Get
                Return Support_Range_PT3
            End Get
            Set(value As Integer)
                Support_Range_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Each player number has six position properties: the position member and its X and Y
        ''' members, each for PA and then PB. The blocks run 10, 11, then 2 to 9, with GK last.
        ''' Preset tactic 1's positions have no 2011 name in this class.
        ''' </summary>
        Public Property PlayerPosition10PA As Integer
            Get
                Return PlayerPosition10_PT2
            End Get
            Set(value As Integer)
                PlayerPosition10_PT2 = value
            End Set
        End Property

        ''' <summary>
        ''' Game plan B's value for player 10 is preset tactic 3's PlayerPosition10 member.
        ''' </summary>
        Public Property PlayerPosition10PB As Integer
            Get
                Return PlayerPosition10_PT3
            End Get
            Set(value As Integer)
                PlayerPosition10_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' The X and Y members are separate, so setting one leaves the other and the position
        ''' member as they were.
        ''' </summary>
        Public Property PlayerPosition10XPA As Integer
            Get
                Return PlayerPosition10X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition10X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition10XPB As Integer
            Get
                Return PlayerPosition10X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition10X_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' The Y coordinate for player 10 in game plan A is preset tactic 2's member. Its game plan
        ''' B counterpart follows.
        ''' </summary>
        Public Property PlayerPosition10YPA As Integer
            Get
                Return PlayerPosition10Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition10Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition10YPB As Integer
            Get
                Return PlayerPosition10Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition10Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 11 follows the same six-property pattern: position, X and Y, each in PA and PB.
        ''' </summary>
        Public Property PlayerPosition11PA As Integer
            Get
                Return PlayerPosition11_PT2
            End Get
            Set(value As Integer)
                PlayerPosition11_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition11PB As Integer
            Get
                Return PlayerPosition11_PT3
            End Get
            Set(value As Integer)
                PlayerPosition11_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' The X coordinate for player 11 in game plan A is preset tactic 2's member. The value
        ''' passes through unchanged.
        ''' </summary>
        Public Property PlayerPosition11XPA As Integer
            Get
                Return PlayerPosition11X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition11X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition11XPB As Integer
            Get
                Return PlayerPosition11X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition11X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition11YPA As Integer
            Get
                Return PlayerPosition11Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition11Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition11YPB As Integer
            Get
                Return PlayerPosition11Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition11Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Numbering goes back to 2 here. The class has no PlayerPosition1 property, and the GK
        ''' properties come at the end.
        ''' </summary>
        Public Property PlayerPosition2PA As Integer
            Get
                Return PlayerPosition2_PT2
            End Get
            Set(value As Integer)
                PlayerPosition2_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition2PB As Integer
            Get
                Return PlayerPosition2_PT3
            End Get
            Set(value As Integer)
                PlayerPosition2_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition2XPA As Integer
            Get
                Return PlayerPosition2X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition2X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition2XPB As Integer
            Get
                Return PlayerPosition2X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition2X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition2YPA As Integer
            Get
                Return PlayerPosition2Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition2Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition2YPB As Integer
            Get
                Return PlayerPosition2Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition2Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 3's block maps to preset tactic 2 for PA and preset tactic 3 for PB, like every
        ''' block here.
        ''' </summary>
        Public Property PlayerPosition3PA As Integer
            Get
                Return PlayerPosition3_PT2
            End Get
            Set(value As Integer)
                PlayerPosition3_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition3PB As Integer
            Get
                Return PlayerPosition3_PT3
            End Get
            Set(value As Integer)
                PlayerPosition3_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition3XPA As Integer
            Get
                Return PlayerPosition3X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition3X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition3XPB As Integer
            Get
                Return PlayerPosition3X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition3X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition3YPA As Integer
            Get
                Return PlayerPosition3Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition3Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition3YPB As Integer
            Get
                Return PlayerPosition3Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition3Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 4's position member for game plan A. Its X and Y follow as separate properties.
        ''' </summary>
        Public Property PlayerPosition4PA As Integer
            Get
                Return PlayerPosition4_PT2
            End Get
            Set(value As Integer)
                PlayerPosition4_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition4PB As Integer
            Get
                Return PlayerPosition4_PT3
            End Get
            Set(value As Integer)
                PlayerPosition4_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition4XPA As Integer
            Get
                Return PlayerPosition4X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition4X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition4XPB As Integer
            Get
                Return PlayerPosition4X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition4X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition4YPA As Integer
            Get
                Return PlayerPosition4Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition4Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition4YPB As Integer
            Get
                Return PlayerPosition4Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition4Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 5's block has the same pattern and no range check.
        ''' </summary>
        Public Property PlayerPosition5PA As Integer
            Get
                Return PlayerPosition5_PT2
            End Get
            Set(value As Integer)
                PlayerPosition5_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition5PB As Integer
            Get
                Return PlayerPosition5_PT3
            End Get
            Set(value As Integer)
                PlayerPosition5_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition5XPA As Integer
            Get
                Return PlayerPosition5X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition5X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition5XPB As Integer
            Get
                Return PlayerPosition5X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition5X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition5YPA As Integer
            Get
                Return PlayerPosition5Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition5Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition5YPB As Integer
            Get
                Return PlayerPosition5Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition5Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 6's block has the same pattern. Each setter writes only the one base member it
        ''' names.
        ''' </summary>
        Public Property PlayerPosition6PA As Integer
            Get
                Return PlayerPosition6_PT2
            End Get
            Set(value As Integer)
                PlayerPosition6_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition6PB As Integer
            Get
                Return PlayerPosition6_PT3
            End Get
            Set(value As Integer)
                PlayerPosition6_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition6XPA As Integer
            Get
                Return PlayerPosition6X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition6X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition6XPB As Integer
            Get
                Return PlayerPosition6X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition6X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition6YPA As Integer
            Get
                Return PlayerPosition6Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition6Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition6YPB As Integer
            Get
                Return PlayerPosition6Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition6Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 7's block has the same pattern.
        ''' </summary>
        Public Property PlayerPosition7PA As Integer
            Get
                Return PlayerPosition7_PT2
            End Get
            Set(value As Integer)
                PlayerPosition7_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition7PB As Integer
            Get
                Return PlayerPosition7_PT3
            End Get
            Set(value As Integer)
                PlayerPosition7_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition7XPA As Integer
            Get
                Return PlayerPosition7X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition7X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition7XPB As Integer
            Get
                Return PlayerPosition7X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition7X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition7YPA As Integer
            Get
                Return PlayerPosition7Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition7Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition7YPB As Integer
            Get
                Return PlayerPosition7Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition7Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 8's block has the same pattern.
        ''' </summary>
        Public Property PlayerPosition8PA As Integer
            Get
                Return PlayerPosition8_PT2
            End Get
            Set(value As Integer)
                PlayerPosition8_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition8PB As Integer
            Get
                Return PlayerPosition8_PT3
            End Get
            Set(value As Integer)
                PlayerPosition8_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition8XPA As Integer
            Get
                Return PlayerPosition8X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition8X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition8XPB As Integer
            Get
                Return PlayerPosition8X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition8X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition8YPA As Integer
            Get
                Return PlayerPosition8Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition8Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition8YPB As Integer
            Get
                Return PlayerPosition8Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition8Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' Player 9's block is the last numbered one before the GK pair.
        ''' </summary>
        Public Property PlayerPosition9PA As Integer
            Get
                Return PlayerPosition9_PT2
            End Get
            Set(value As Integer)
                PlayerPosition9_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition9PB As Integer
            Get
                Return PlayerPosition9_PT3
            End Get
            Set(value As Integer)
                PlayerPosition9_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition9XPA As Integer
            Get
                Return PlayerPosition9X_PT2
            End Get
            Set(value As Integer)
                PlayerPosition9X_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition9XPB As Integer
            Get
                Return PlayerPosition9X_PT3
            End Get
            Set(value As Integer)
                PlayerPosition9X_PT3 = value
            End Set
        End Property

        Public Property PlayerPosition9YPA As Integer
            Get
                Return PlayerPosition9Y_PT2
            End Get
            Set(value As Integer)
                PlayerPosition9Y_PT2 = value
            End Set
        End Property

        Public Property PlayerPosition9YPB As Integer
            Get
                Return PlayerPosition9Y_PT3
            End Get
            Set(value As Integer)
                PlayerPosition9Y_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' The GK pair has only a position member for each plan, with no X or Y property in this
        ''' class.
        ''' </summary>
        Public Property PlayerPositionGKPA As Integer
            Get
                Return PlayerPositionGK_PT2
            End Get
            Set(value As Integer)
                PlayerPositionGK_PT2 = value
            End Set
        End Property

        Public Property PlayerPositionGKPB As Integer
            Get
                Return PlayerPositionGK_PT3
            End Get
            Set(value As Integer)
                PlayerPositionGK_PT3 = value
            End Set
        End Property

        ''' <summary>
        ''' DebordAC returns the byte at 468 as a value from 0 to 255. The setter writes straight
        ''' into formationData, so the base record array shows the new byte at once.
        ''' </summary>
        Public Property DebordAC As Integer
            Get
                Return formationData(Offset_CB_Overlap)
            End Get
            Set(value As Integer)
                ' Under default overflow checking, CByte throws OverflowException for a value
                ' outside 0 to 255 instead of storing a wrapped byte.
                formationData(Offset_CB_Overlap) = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' The three join-attack members are exposed under numbered names and, unlike the tactic
        ''' settings above, have no PA or PB variants.
        ''' </summary>
        Public Property JoueurMontantAtt1 As Integer
            Get
                Return Player_Join_Attack_1
            End Get
            Set(value As Integer)
                Player_Join_Attack_1 = value
            End Set
        End Property

        Public Property JoueurMontantAtt2 As Integer
            Get
                Return Player_Join_Attack_2
            End Get
            Set(value As Integer)
                Player_Join_Attack_2 = value
            End Set
        End Property

        Public Property JoueurMontantAtt3 As Integer
            Get
                Return Player_Join_Attack_3
            End Get
            Set(value As Integer)
                Player_Join_Attack_3 = value
            End Set
        End Property

        ''' <summary>
        ''' The game-plan buttons map to members with other wording: A to substitutions, B to
        ''' offside trap, X to change of preset tactics and Y to change of combination play.
        ''' Formation11_DB keeps its four at fixed bytes from &amp;H6A in the order B, A, Y, X. Here
        ''' each goes through a base member, and the class itself sets no offset for them.
        ''' </summary>
        Public Property ModifierPlanJeuA As Integer
            Get
                Return Tactical_Assistance_Substitutions
            End Get
            Set(value As Integer)
                Tactical_Assistance_Substitutions = value
            End Set
        End Property

        ''' <summary>
        ''' Button B is the offside trap member and is stored as given.
        ''' </summary>
        Public Property ModifierPlanJeuB As Integer
            Get
                Return Tactical_Assistance_Offside_Trap
            End Get
            Set(value As Integer)
                Tactical_Assistance_Offside_Trap = value
            End Set
        End Property

        ''' <summary>
        ''' Button X is the member for changing preset tactics.
        ''' </summary>
        Public Property ModifierPlanJeuX As Integer
            Get
                Return Tactical_Assistance_Change_Preset_Tactics
            End Get
            Set(value As Integer)
                Tactical_Assistance_Change_Preset_Tactics = value
            End Set
        End Property

        ''' <summary>
        ''' Button Y is the member for changing combination play, the last of the four switch
        ''' settings.
        ''' </summary>
        Public Property ModifierPlanJeuY As Integer
            Get
                Return Tactical_Assistance_Change_Combination_Play
            End Get
            Set(value As Integer)
                Tactical_Assistance_Change_Combination_Play = value
            End Set
        End Property

    End Class

End Namespace
