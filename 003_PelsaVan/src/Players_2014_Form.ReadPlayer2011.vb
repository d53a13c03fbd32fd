Imports PES2014Lib
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form


#Region "Lire Joueur"

    ''' <summary>
    ''' Brings one .player11 record into row index of Table_Players_2014: its values are turned
    ''' into a 2013 record (the 2010 position codes, flags and skill numbers of a 2011 record differ
    ''' from the 2013 ones), which LireDataPlayer_2013 writes into the 2014 columns that the import
    ''' options select.
    ''' </summary>
    Private Sub LireDataPlayer_2011(ByVal source() As Byte, ByVal index As Integer)

        ' Scratch text reused for the injury letter, the registered position, the stronger
        ' foot and the favoured side. Each use reassigns it before its Select, so an earlier
        ' value never carries into a later one.
        Dim string1 As String
        Dim X As Boolean
        ' X holds True only to serve as a Case label in the position-flag Selects below. A
        ' flag matching it takes the side-picking branch.
        X = True
        ' Every pl11 property read below decodes from the record set here, so this assignment
        ' has to come before all of them.
        Parametres_2011.pl11.playerData = source
        Dim Rec As New PES2013Lib.Player13 With {.playerData = New Byte(Parametres_2013.Data_Players_Lenght_2013 - 1) {}}
        Rec.PlayerName = Parametres_2011.pl11.PlayerName
        Rec.ShirtName = Parametres_2011.pl11.ShirtName

        Rec.Nationality = Parametres_2011.pl11.Nationality
        Rec.Age = Parametres_2011.pl11.Age
        Rec.StrongerFoot = Parametres_2011.pl11.StrongerFoot
        ' The letter grade maps in reverse: A to 3, B to 2, C to 1. Any other text matches no
        ' Case, so the record keeps its blank value.
        string1 = Parametres_2011.pl11.Injury
        Select Case string1
            Case "A"
                Rec.Injury = 3
            Case "B"
                Rec.Injury = 2
            Case "C"
                Rec.Injury = 1
        End Select
        ' Older positions without a direct match are translated. SWP becomes CB, as 2014 has no
        ' SW. SB, WB, SMF and WF become a side-specific position chosen by stronger foot: SB gives LB/RB, WB
        ' and SMF both give LMF/RMF, and WF gives LWF/RWF. If StrongerFoot is neither "Left"
        ' nor "Right" for one of these, the registered position is not written at all. Every other
        ' code is kept exactly as the older format spells it.
        string1 = Parametres_2011.pl11.Registered
        Select Case string1
            Case "SWP"
                Rec.Registered_Position = "CB"
            Case "SB"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Rec.Registered_Position = "LB"
                    Case "Right"
                        Rec.Registered_Position = "RB"
                End Select
            Case "WB"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Rec.Registered_Position = "LMF"
                    Case "Right"
                        Rec.Registered_Position = "RMF"
                End Select
            Case "SMF"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Rec.Registered_Position = "LMF"
                    Case "Right"
                        Rec.Registered_Position = "RMF"
                End Select
            Case "WF"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Rec.Registered_Position = "LWF"
                    Case "Right"
                        Rec.Registered_Position = "RWF"
                End Select
            Case Else
                Rec.Registered_Position = Parametres_2011.pl11.Registered
        End Select
        Rec.GK = Parametres_2011.pl11.GK
        ' The older CWP flag fills the SW flag.
        Rec.SW = Parametres_2011.pl11.CWP
        Rec.CB = Parametres_2011.pl11.CB
        ' One side-neutral flag becomes two side flags. A value of 0 clears both. A value
        ' equal to X sets them from FavouredSide, not from StrongerFoot as the registered
        ' position does: Left sets only LB, Right only RB, and Both sets both. Any other
        ' FavouredSide text, or a flag matching neither case, leaves LB and RB untouched.
        Select Case Parametres_2011.pl11.SB
            Case 0
                Rec.LB = False
                Rec.RB = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Rec.LB = True
                        Rec.RB = False
                    Case "Right"
                        Rec.LB = False
                        Rec.RB = True
                    Case "Both"
                        Rec.LB = True
                        Rec.RB = True
                End Select
        End Select
        ' WB fills LMF and RMF by the same rule as SB above.
        Select Case Parametres_2011.pl11.WB
            Case 0
                Rec.LMF = False
                Rec.RMF = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Rec.LMF = True
                        Rec.RMF = False
                    Case "Right"
                        Rec.LMF = False
                        Rec.RMF = True
                    Case "Both"
                        Rec.LMF = True
                        Rec.RMF = True
                End Select
        End Select

        Rec.DMF = Parametres_2011.pl11.DMF
        Rec.CMF = Parametres_2011.pl11.CMF

        ' SMF writes the same LMF and RMF flags as WB and runs afterwards, so whenever it
        ' assigns it replaces the WB result. With SMF equal to 0, both end up False even if WB
        ' was set. Moving this block above the WB one would change which flag wins.
        Select Case Parametres_2011.pl11.SMF
            Case 0
                Rec.LMF = False
                Rec.RMF = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Rec.LMF = True
                        Rec.RMF = False
                    Case "Right"
                        Rec.LMF = False
                        Rec.RMF = True
                    Case "Both"
                        Rec.LMF = True
                        Rec.RMF = True
                End Select
        End Select
        Rec.AMF = Parametres_2011.pl11.AMF
        ' WF splits into LWF and RWF by the same FavouredSide rule.
        Select Case Parametres_2011.pl11.WF
            Case 0
                Rec.LWF = False
                Rec.RWF = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Rec.LWF = True
                        Rec.RWF = False
                    Case "Right"
                        Rec.LWF = False
                        Rec.RWF = True
                    Case "Both"
                        Rec.LWF = True
                        Rec.RWF = True
                End Select
        End Select
        Rec.SS = Parametres_2011.pl11.SS
        Rec.CF = Parametres_2011.pl11.CF

        ' Ability values are copied without rescaling or clamping, so whatever range the older
        ' record holds is kept as is.
        Rec.Attack = Parametres_2011.pl11.Attack
        Rec.Defence = Parametres_2011.pl11.Defence
        Rec.BodyBalance = Parametres_2011.pl11.BodyBalance
        Rec.TopSpeed = Parametres_2011.pl11.TopSpeed
        Rec.Stamina = Parametres_2011.pl11.Stamina
        Rec.Response = Parametres_2011.pl11.Response
        Rec.Agility = Parametres_2011.pl11.Agility
        Rec.DribbleAcc = Parametres_2011.pl11.DribbleAcc
        Rec.ShortPassAcc = Parametres_2011.pl11.ShortPassAcc
        Rec.LongPassAcc = Parametres_2011.pl11.LongPassAcc
        Rec.ShootAcc = Parametres_2011.pl11.ShootAcc
        Rec.ShootPower = Parametres_2011.pl11.ShootPower
        Rec.FKAcc = Parametres_2011.pl11.FKAcc
        Rec.Swerve = Parametres_2011.pl11.Swerve
        Rec.Header = Parametres_2011.pl11.Header
        Rec.Jump = Parametres_2011.pl11.Jump
        Rec.Technique = Parametres_2011.pl11.Technique
        Rec.Mentality = Parametres_2011.pl11.Mentality
        Rec.GKSkill = Parametres_2011.pl11.GKSkill
        Rec.ConditionFitness = Parametres_2011.pl11.ConditionFitness
        Rec.WeakFootAcc = Parametres_2011.pl11.WeakFootAcc
        Rec.WeakFootFreq = Parametres_2011.pl11.WeakFootFreq
        ' The 2011 skill numbers are not the 2013 ones: each source flag goes to the 2013 flag
        ' of the same skill, so P09, P16 and P17 of the source are never read.
        Rec.P01 = Parametres_2011.pl11.P01
        Rec.P02 = Parametres_2011.pl11.P02
        Rec.P03 = Parametres_2011.pl11.P03
        Rec.P04 = Parametres_2011.pl11.P04
        Rec.P05 = Parametres_2011.pl11.P05
        Rec.P06 = Parametres_2011.pl11.P06
        Rec.P07 = Parametres_2011.pl11.P07
        Rec.P08 = Parametres_2011.pl11.P08
        Rec.P09 = Parametres_2011.pl11.P10
        Rec.P10 = Parametres_2011.pl11.P11
        Rec.P11 = Parametres_2011.pl11.P12
        Rec.P12 = Parametres_2011.pl11.P13
        Rec.P13 = Parametres_2011.pl11.P14
        Rec.P14 = Parametres_2011.pl11.P15
        Rec.P16 = Parametres_2011.pl11.P19
        ' The S indices here do not follow the 2013 order either: S23 sits between S13 and S16,
        ' and S19 comes after S17. Check each pairing by skill when editing.
        Rec.S01 = Parametres_2011.pl11.S05
        Rec.S02 = Parametres_2011.pl11.S06
        Rec.S03 = Parametres_2011.pl11.S13
        Rec.S04 = Parametres_2011.pl11.S23
        Rec.S09 = Parametres_2011.pl11.S16
        Rec.S10 = Parametres_2011.pl11.S17
        Rec.S12 = Parametres_2011.pl11.S19
        Rec.S13 = Parametres_2011.pl11.S21
        Rec.Height = Parametres_2011.pl11.Height
        Rec.Weight = Parametres_2011.pl11.Weight
        ' Play styles and the two goal celebrations copy across unchanged.
        Rec.DribblingStyle = Parametres_2011.pl11.DribblingStyle
        Rec.FreeKickStyle = Parametres_2011.pl11.FreeKickStyle
        Rec.PenaltyKickStyle = Parametres_2011.pl11.PenaltyKickStyle
        Rec.GoalCelebration1 = Parametres_2011.pl11.GoalCelebration1
        Rec.GoalCelebration2 = Parametres_2011.pl11.GoalCelebration2
        LireDataPlayer_2013(index, Rec.playerData)
    End Sub
#End Region



 
End Class
