Imports PES2014Lib
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form


#Region "Lire Joueur"

    ''' <summary>
    ''' Copies one older-format player record from source into row index of
    ''' Main_Form.Table_Players_2013. It overwrites the columns named below and leaves all other
    ''' columns alone. The row must already exist, and an index outside the table's rows throws
    ''' before anything is written. Columns are assigned one at a time with no edit batching, so
    ''' an exception partway through leaves the row half converted.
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
        ' Each Item call looks the column up by name and throws if the table has no such
        ' column. The DataRow converts the value to the column's type and throws if it cannot.
        Main_Form.Table_Players_2013.Rows(index).Item("Nom") = Parametres_2011.pl11.PlayerName
        Main_Form.Table_Players_2013.Rows(index).Item("NomDos") = Parametres_2011.pl11.ShirtName

        Main_Form.Table_Players_2013.Rows(index).Item("EspacementLettre") = Parametres_2011.pl11.Spacing
        Main_Form.Table_Players_2013.Rows(index).Item("Nationalite") = Parametres_2011.pl11.Nationality
        Main_Form.Table_Players_2013.Rows(index).Item("Age") = Parametres_2011.pl11.Age
        Main_Form.Table_Players_2013.Rows(index).Item("PiedFort") = Parametres_2011.pl11.StrongerFoot
        ' The letter grade maps in reverse: A to 3, B to 2, C to 1. Any other text matches no
        ' Case, so FrequenceBlessure keeps whatever the row already held.
        string1 = Parametres_2011.pl11.Injury
        Select Case string1
            Case "A"
                Main_Form.Table_Players_2013.Rows(index).Item("FrequenceBlessure") = 3
            Case "B"
                Main_Form.Table_Players_2013.Rows(index).Item("FrequenceBlessure") = 2
            Case "C"
                Main_Form.Table_Players_2013.Rows(index).Item("FrequenceBlessure") = 1
        End Select
        Main_Form.Table_Players_2013.Rows(index).Item("TypedeProgression") = Parametres_2011.pl11.GrowthType
        Main_Form.Table_Players_2013.Rows(index).Item("Reputation") = Parametres_2011.pl11.Reputation
        Main_Form.Table_Players_2013.Rows(index).Item("Coteprefere") = Parametres_2011.pl11.FavouredSide
        ' Older positions without a direct match are translated. SWP becomes SW. SB, WB, SMF
        ' and WF become a side-specific position chosen by stronger foot: SB gives LB/RB, WB
        ' and SMF both give LMF/RMF, and WF gives LWF/RWF. If StrongerFoot is neither "Left"
        ' nor "Right" for one of these, Positionenregistree is not written at all. Every other
        ' code lands in the row exactly as the older format spells it.
        string1 = Parametres_2011.pl11.Registered
        Select Case string1
            Case "SWP"
                Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "SW"
            Case "SB"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "LB"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "RB"
                End Select
            Case "WB"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "LMF"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "RMF"
                End Select
            Case "SMF"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "LMF"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "RMF"
                End Select
            Case "WF"
                string1 = Parametres_2011.pl11.StrongerFoot
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "LWF"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = "RWF"
                End Select
            Case Else
                Main_Form.Table_Players_2013.Rows(index).Item("Positionenregistree") = Parametres_2011.pl11.Registered
        End Select
        Main_Form.Table_Players_2013.Rows(index).Item("GK") = Parametres_2011.pl11.GK
        ' The older CWP flag fills the SW column.
        Main_Form.Table_Players_2013.Rows(index).Item("SW") = Parametres_2011.pl11.CWP
        Main_Form.Table_Players_2013.Rows(index).Item("CB") = Parametres_2011.pl11.CB
        ' One side-neutral flag becomes two side flags. A value of 0 clears both. A value
        ' equal to X sets them from FavouredSide, not from StrongerFoot as the registered
        ' position does: Left sets only LB, Right only RB, and Both sets both. Any other
        ' FavouredSide text, or a flag matching neither case, leaves LB and RB untouched.
        Select Case Parametres_2011.pl11.SB
            Case 0
                Main_Form.Table_Players_2013.Rows(index).Item("LB") = False
                Main_Form.Table_Players_2013.Rows(index).Item("RB") = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("LB") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RB") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("LB") = False
                        Main_Form.Table_Players_2013.Rows(index).Item("RB") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index).Item("LB") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RB") = True
                End Select
        End Select
        ' WB fills LMF and RMF by the same rule as SB above.
        Select Case Parametres_2011.pl11.WB
            Case 0
                Main_Form.Table_Players_2013.Rows(index).Item("LMF") = False
                Main_Form.Table_Players_2013.Rows(index).Item("RMF") = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RMF") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("LMF") = False
                        Main_Form.Table_Players_2013.Rows(index).Item("RMF") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index).Item("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RMF") = True
                End Select
        End Select

        Main_Form.Table_Players_2013.Rows(index).Item("DMF") = Parametres_2011.pl11.DMF
        Main_Form.Table_Players_2013.Rows(index).Item("CMF") = Parametres_2011.pl11.CMF

        ' SMF writes the same LMF and RMF columns as WB and runs afterwards, so whenever it
        ' assigns it replaces the WB result. With SMF equal to 0, both end up False even if WB
        ' was set. Moving this block above the WB one would change which flag wins.
        Select Case Parametres_2011.pl11.SMF
            Case 0
                Main_Form.Table_Players_2013.Rows(index).Item("LMF") = False
                Main_Form.Table_Players_2013.Rows(index).Item("RMF") = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RMF") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("LMF") = False
                        Main_Form.Table_Players_2013.Rows(index).Item("RMF") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index).Item("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RMF") = True
                End Select
        End Select
        Main_Form.Table_Players_2013.Rows(index).Item("AMF") = Parametres_2011.pl11.AMF
        ' WF splits into LWF and RWF by the same FavouredSide rule.
        Select Case Parametres_2011.pl11.WF
            Case 0
                Main_Form.Table_Players_2013.Rows(index).Item("LWF") = False
                Main_Form.Table_Players_2013.Rows(index).Item("RWF") = False
            Case X
                string1 = Parametres_2011.pl11.FavouredSide
                Select Case string1
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index).Item("LWF") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RWF") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index).Item("LWF") = False
                        Main_Form.Table_Players_2013.Rows(index).Item("RWF") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index).Item("LWF") = True
                        Main_Form.Table_Players_2013.Rows(index).Item("RWF") = True
                End Select
        End Select
        Main_Form.Table_Players_2013.Rows(index).Item("SS") = Parametres_2011.pl11.SS
        Main_Form.Table_Players_2013.Rows(index).Item("CF") = Parametres_2011.pl11.CF

        ' Ability values are copied without rescaling or clamping, so whatever range the older
        ' record holds lands in the row as is.
        Main_Form.Table_Players_2013.Rows(index).Item("Attaque") = Parametres_2011.pl11.Attack
        Main_Form.Table_Players_2013.Rows(index).Item("Defense") = Parametres_2011.pl11.Defence
        Main_Form.Table_Players_2013.Rows(index).Item("Equilibre") = Parametres_2011.pl11.BodyBalance
        Main_Form.Table_Players_2013.Rows(index).Item("VitesseMaximum") = Parametres_2011.pl11.TopSpeed
        Main_Form.Table_Players_2013.Rows(index).Item("ConditionPhysique") = Parametres_2011.pl11.Stamina
        ' Acceleration has no source field read here; every converted player gets 2.
        Main_Form.Table_Players_2013.Rows(index).Item("Acceleration") = 2
        Main_Form.Table_Players_2013.Rows(index).Item("Reaction") = Parametres_2011.pl11.Response
        Main_Form.Table_Players_2013.Rows(index).Item("Agilite") = Parametres_2011.pl11.Agility
        Main_Form.Table_Players_2013.Rows(index).Item("PrDribble") = Parametres_2011.pl11.DribbleAcc
        Main_Form.Table_Players_2013.Rows(index).Item("VtDribble") = Parametres_2011.pl11.DribbleSpeed
        Main_Form.Table_Players_2013.Rows(index).Item("PrPasseCourte") = Parametres_2011.pl11.ShortPassAcc
        Main_Form.Table_Players_2013.Rows(index).Item("VtPasseCourte") = Parametres_2011.pl11.ShortPassSpeed
        Main_Form.Table_Players_2013.Rows(index).Item("PrPasseLongue") = Parametres_2011.pl11.LongPassAcc
        Main_Form.Table_Players_2013.Rows(index).Item("VtPasseLongue") = Parametres_2011.pl11.LongPassSpeed
        Main_Form.Table_Players_2013.Rows(index).Item("PrecisionTir") = Parametres_2011.pl11.ShootAcc
        Main_Form.Table_Players_2013.Rows(index).Item("PuissanceTir") = Parametres_2011.pl11.ShootPower
        Main_Form.Table_Players_2013.Rows(index).Item("TechniqueTir") = Parametres_2011.pl11.ShootTechnique
        Main_Form.Table_Players_2013.Rows(index).Item("PrecisionCF") = Parametres_2011.pl11.FKAcc
        Main_Form.Table_Players_2013.Rows(index).Item("Effet") = Parametres_2011.pl11.Swerve
        Main_Form.Table_Players_2013.Rows(index).Item("Tete") = Parametres_2011.pl11.Header
        Main_Form.Table_Players_2013.Rows(index).Item("Detente") = Parametres_2011.pl11.Jump
        Main_Form.Table_Players_2013.Rows(index).Item("Technique") = Parametres_2011.pl11.Technique
        ' Agressivite is likewise set to 2 for every converted player rather than read from
        ' the record.
        Main_Form.Table_Players_2013.Rows(index).Item("Agressivite") = 2
        Main_Form.Table_Players_2013.Rows(index).Item("Mental") = Parametres_2011.pl11.Mentality
        Main_Form.Table_Players_2013.Rows(index).Item("TechniqueGardien") = Parametres_2011.pl11.GKSkill
        Main_Form.Table_Players_2013.Rows(index).Item("Jeud'equipe") = Parametres_2011.pl11.TeamWork
        Main_Form.Table_Players_2013.Rows(index).Item("Endurance") = Parametres_2011.pl11.ConditionFitness
        Main_Form.Table_Players_2013.Rows(index).Item("PrPiedFaible") = Parametres_2011.pl11.WeakFootAcc
        Main_Form.Table_Players_2013.Rows(index).Item("FrPiedFaible") = Parametres_2011.pl11.WeakFootFreq
        ' Source P flags pair with columns by name, not by number order. P09, P16 and P17 are
        ' never read, and the named columns start from P02.
        Main_Form.Table_Players_2013.Rows(index).Item("P01") = Parametres_2011.pl11.P01
        Main_Form.Table_Players_2013.Rows(index).Item("Trickster") = Parametres_2011.pl11.P02
        Main_Form.Table_Players_2013.Rows(index).Item("Mazing_Run") = Parametres_2011.pl11.P03
        Main_Form.Table_Players_2013.Rows(index).Item("Speeding_Bullet") = Parametres_2011.pl11.P04
        Main_Form.Table_Players_2013.Rows(index).Item("Incisive_Run") = Parametres_2011.pl11.P05
        Main_Form.Table_Players_2013.Rows(index).Item("Long_Ball_Expert") = Parametres_2011.pl11.P06
        Main_Form.Table_Players_2013.Rows(index).Item("Early_Cross") = Parametres_2011.pl11.P07
        Main_Form.Table_Players_2013.Rows(index).Item("Long_Ranger") = Parametres_2011.pl11.P08
        Main_Form.Table_Players_2013.Rows(index).Item("Scissors_Feint") = Parametres_2011.pl11.P10
        Main_Form.Table_Players_2013.Rows(index).Item("Flip_Flap") = Parametres_2011.pl11.P11
        Main_Form.Table_Players_2013.Rows(index).Item("Marseille_Turn") = Parametres_2011.pl11.P12
        Main_Form.Table_Players_2013.Rows(index).Item("Sombrero") = Parametres_2011.pl11.P13
        Main_Form.Table_Players_2013.Rows(index).Item("Precise_Touch") = Parametres_2011.pl11.P14
        Main_Form.Table_Players_2013.Rows(index).Item("Long_Range_Drive") = Parametres_2011.pl11.P15
        Main_Form.Table_Players_2013.Rows(index).Item("Knuckle_Shot") = Parametres_2011.pl11.P18
        Main_Form.Table_Players_2013.Rows(index).Item("Acrobatic_Finishing") = Parametres_2011.pl11.P19
        ' First_Time_Shot and One_Touch_Pass have no source flag read here and are always
        ' cleared.
        Main_Form.Table_Players_2013.Rows(index).Item("First_Time_Shot") = False
        Main_Form.Table_Players_2013.Rows(index).Item("One_Touch_Pass") = False
        ' The S indices here do not follow the column order: S23 sits between S13 and S14, and
        ' S19 comes after S20. Check each pairing by name when editing. Source S22 lands in
        ' the column called S14, which is a different flag from source S14 feeding
        ' Pinpoint_Crossing.
        Main_Form.Table_Players_2013.Rows(index).Item("Passesanscontrole") = Parametres_2011.pl11.S05
        Main_Form.Table_Players_2013.Rows(index).Item("Exterieur") = Parametres_2011.pl11.S06
        Main_Form.Table_Players_2013.Rows(index).Item("ToucheLongue") = Parametres_2011.pl11.S13
        Main_Form.Table_Players_2013.Rows(index).Item("Weighted_Pass") = Parametres_2011.pl11.S23
        Main_Form.Table_Players_2013.Rows(index).Item("Pinpoint_Crossing") = Parametres_2011.pl11.S14
        ' Outside_Curler is always cleared.
        Main_Form.Table_Players_2013.Rows(index).Item("Outside_Curler") = False
        Main_Form.Table_Players_2013.Rows(index).Item("Low_Punt_Trajectory") = Parametres_2011.pl11.S15
        Main_Form.Table_Players_2013.Rows(index).Item("Long_Throw") = Parametres_2011.pl11.S18
        Main_Form.Table_Players_2013.Rows(index).Item("GK_Long_Throw") = Parametres_2011.pl11.S16
        Main_Form.Table_Players_2013.Rows(index).Item("Man_Marking") = Parametres_2011.pl11.S17
        Main_Form.Table_Players_2013.Rows(index).Item("Track_Back") = Parametres_2011.pl11.S20
        Main_Form.Table_Players_2013.Rows(index).Item("Captaincy") = Parametres_2011.pl11.S19
        Main_Form.Table_Players_2013.Rows(index).Item("Super_Sub") = Parametres_2011.pl11.S21
        Main_Form.Table_Players_2013.Rows(index).Item("S14") = Parametres_2011.pl11.S22
        ' Columns S15 through S26 get no source data and are always cleared, so any value they
        ' held before is lost.
        Main_Form.Table_Players_2013.Rows(index).Item("S15") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S16") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S17") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S18") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S19") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S20") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S21") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S22") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S23") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S24") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S25") = False
        Main_Form.Table_Players_2013.Rows(index).Item("S26") = False
        ' Hair, face and colour fields copy across unchanged. Each colour is stored as three
        ' separate R, G and B components, one per column.
        Main_Form.Table_Players_2013.Rows(index).Item("HairSlot") = Parametres_2011.pl11.HairSlot
        Main_Form.Table_Players_2013.Rows(index).Item("HairMode") = Parametres_2011.pl11.HairMode
        Main_Form.Table_Players_2013.Rows(index).Item("Hair_Color1_R") = Parametres_2011.pl11.Hair_Color1_R
        Main_Form.Table_Players_2013.Rows(index).Item("Hair_Color2_G") = Parametres_2011.pl11.Hair_Color2_G
        Main_Form.Table_Players_2013.Rows(index).Item("Hair_Color3_B") = Parametres_2011.pl11.Hair_Color3_B

        Main_Form.Table_Players_2013.Rows(index).Item("Accessory_Hair_Color1_R") = Parametres_2011.pl11.Accessory_Hair_Color1_R
        Main_Form.Table_Players_2013.Rows(index).Item("Accessory_Hair_Color2_G") = Parametres_2011.pl11.Accessory_Hair_Color2_G
        Main_Form.Table_Players_2013.Rows(index).Item("Accessory_Hair_Color3_B") = Parametres_2011.pl11.Accessory_Hair_Color3_B

        Main_Form.Table_Players_2013.Rows(index).Item("FaceSlot") = Parametres_2011.pl11.FaceSlot
        Main_Form.Table_Players_2013.Rows(index).Item("FaceMode") = Parametres_2011.pl11.FaceMode
        Main_Form.Table_Players_2013.Rows(index).Item("Activation_Hair") = Parametres_2011.pl11.Activation_Hair
        Main_Form.Table_Players_2013.Rows(index).Item("Activation_Face") = Parametres_2011.pl11.Activation_Face
        Main_Form.Table_Players_2013.Rows(index).Item("LinkingHair") = Parametres_2011.pl11.HasLinkedHair
        Main_Form.Table_Players_2013.Rows(index).Item("LinkingFace") = Parametres_2011.pl11.HasLinkedFace
        Main_Form.Table_Players_2013.Rows(index).Item("SkinColor") = Parametres_2011.pl11.SkinColor
        ' SkinTexture takes the SkinType value.
        Main_Form.Table_Players_2013.Rows(index).Item("SkinTexture") = Parametres_2011.pl11.SkinType
        Main_Form.Table_Players_2013.Rows(index).Item("Wrinkles") = Parametres_2011.pl11.Wrinkles
        Main_Form.Table_Players_2013.Rows(index).Item("Facial_Build") = Parametres_2011.pl11.Facial_Build
        ' The sign of this field is inverted between formats: a source value of 3 is stored as
        ' -3, and -3 as 3. The neighbouring face fields keep their sign, so the minus must not
        ' spread to them.
        Main_Form.Table_Players_2013.Rows(index).Item("Jaw_Width_Height") = -Parametres_2011.pl11.Jaw_Width_Height
        Main_Form.Table_Players_2013.Rows(index).Item("Jaw_Width_Width") = Parametres_2011.pl11.Jaw_Width_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Cheekbone_Size") = Parametres_2011.pl11.Cheekbone_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Cheek_Size") = Parametres_2011.pl11.Cheek_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Face_Size") = Parametres_2011.pl11.Face_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Face_Position") = Parametres_2011.pl11.Face_Position
        Main_Form.Table_Players_2013.Rows(index).Item("Forehead") = Parametres_2011.pl11.Forehead
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Shape") = Parametres_2011.pl11.Eyebrow_Shape
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Thickness") = Parametres_2011.pl11.Eyebrow_Thickness
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Type") = Parametres_2011.pl11.Eyebrow_Type
        Main_Form.Table_Players_2013.Rows(index).Item("Brows_Angle") = Parametres_2011.pl11.Brows_Angle
        Main_Form.Table_Players_2013.Rows(index).Item("Brows_Height") = Parametres_2011.pl11.Brows_Height
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Spacing") = Parametres_2011.pl11.Eyebrow_Spacing
        Main_Form.Table_Players_2013.Rows(index).Item("Brow_Lenght") = Parametres_2011.pl11.Brow_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("Brows_Depth_Forehead") = Parametres_2011.pl11.Brows_Depth_Forehead
        Main_Form.Table_Players_2013.Rows(index).Item("Brows_Darkness") = Parametres_2011.pl11.Brows_Darkness
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Color1_R") = Parametres_2011.pl11.Eyebrow_Color1_R
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Color2_G") = Parametres_2011.pl11.Eyebrow_Color2_G
        Main_Form.Table_Players_2013.Rows(index).Item("Eyebrow_Color3_B") = Parametres_2011.pl11.Eyebrow_Color3_B
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes") = Parametres_2011.pl11.Eyes
        Main_Form.Table_Players_2013.Rows(index).Item("Bottom_Eyelid") = Parametres_2011.pl11.Bottom_Eyelid
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Shape") = Parametres_2011.pl11.Eye_Shape
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Size_Upper") = Parametres_2011.pl11.Eye_Size_Upper
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Size_Lower") = Parametres_2011.pl11.Eye_Size_Lower
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Width") = Parametres_2011.pl11.Eye_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Position_Height") = Parametres_2011.pl11.Eye_Position_Height
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Position_Distance") = Parametres_2011.pl11.Eye_Position_Distance
        Main_Form.Table_Players_2013.Rows(index).Item("Inner_Eye_Corner") = Parametres_2011.pl11.Inner_Eye_Corner
        Main_Form.Table_Players_2013.Rows(index).Item("Eye_Corner") = Parametres_2011.pl11.Eye_Corner
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes_Depth") = Parametres_2011.pl11.Eyes_Depth
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes_Pupil_Size") = Parametres_2011.pl11.Eyes_Pupil_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes_Pupil_Position_Vertical") = Parametres_2011.pl11.Eyes_Pupil_Position_Vert
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes_Pupil_Position_Horizontal") = Parametres_2011.pl11.Eyes_Pupil_Position_Hori
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes_Color1") = Parametres_2011.pl11.EyesColor1
        Main_Form.Table_Players_2013.Rows(index).Item("Eyes_Color2") = Parametres_2011.pl11.EyesColor2
        ' Ear_Shape takes the older Ear_Shape_Offset value unchanged.
        Main_Form.Table_Players_2013.Rows(index).Item("Ear_Shape") = Parametres_2011.pl11.Ear_Shape_Offset
        Main_Form.Table_Players_2013.Rows(index).Item("Ears_Size_Lenght") = Parametres_2011.pl11.Ears_Size_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("Ears_Size_Width") = Parametres_2011.pl11.Ears_Size_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Nose_Depth_Size1") = Parametres_2011.pl11.Nose_Depth_Size1
        Main_Form.Table_Players_2013.Rows(index).Item("Nose_Depth_Size2") = Parametres_2011.pl11.Nose_Depth_Size2
        ' The sign is inverted here as for Jaw_Width_Height, so 2 in the source becomes -2.
        ' Nasal_Bridge_Width_Width on the next line keeps its sign.
        Main_Form.Table_Players_2013.Rows(index).Item("Nasal_Bridge_Width_Lenght") = -Parametres_2011.pl11.Nasal_Bridge_Width_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("Nasal_Bridge_Width_Width") = Parametres_2011.pl11.Nasal_Bridge_Width_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Nasal_Bridge") = Parametres_2011.pl11.Nasal_Bridge
        Main_Form.Table_Players_2013.Rows(index).Item("Nose_Angle") = Parametres_2011.pl11.Nose_Angle
        Main_Form.Table_Players_2013.Rows(index).Item("Nostril_Shape_Angle") = Parametres_2011.pl11.Nostril_Shape_Angle
        Main_Form.Table_Players_2013.Rows(index).Item("Nostril_Shape_Thickness") = Parametres_2011.pl11.Nostril_Shape_Thickness
        Main_Form.Table_Players_2013.Rows(index).Item("Nostril_Size") = Parametres_2011.pl11.Nostril_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Type") = Parametres_2011.pl11.Mouth_Type
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Width") = Parametres_2011.pl11.Mouth_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Position") = Parametres_2011.pl11.Mouth_Position
        ' The sign is inverted here and for both lip shapes below. Mouth_Depth and the two lip
        ' thicknesses keep theirs.
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Depth_Lip_Protusion") = -Parametres_2011.pl11.Mouth_Depth_Lip_Protusion
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Depth") = Parametres_2011.pl11.Mouth_Depth
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Upper_Lip_Thickness") = Parametres_2011.pl11.Mouth_Upper_Lip_Thickness
        ' The sign is inverted: a source value of -4 is stored as 4.
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Upper_Lip_Shape") = -Parametres_2011.pl11.Mouth_Upper_Lip_Shape
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Lower_Lip_Thickness") = Parametres_2011.pl11.Mouth_Lower_Lip_Thickness
        ' The sign is inverted, the same as the upper lip shape.
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Lower_Lip_Shape") = -Parametres_2011.pl11.Mouth_Lower_Lip_Shape
        Main_Form.Table_Players_2013.Rows(index).Item("Mouth_Shape") = Parametres_2011.pl11.Mouth_Shape
        Main_Form.Table_Players_2013.Rows(index).Item("Jaw_Lenght") = Parametres_2011.pl11.Jaw_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("Jaw_Width") = Parametres_2011.pl11.Jaw_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Jaw_Depth") = Parametres_2011.pl11.Jaw_Depth
        ' Jaw_Neck_Line gets no source value; every converted player is set to 0.
        Main_Form.Table_Players_2013.Rows(index).Item("Jaw_Neck_Line") = 0
        Main_Form.Table_Players_2013.Rows(index).Item("Beard_Type") = Parametres_2011.pl11.Beard_Type
        Main_Form.Table_Players_2013.Rows(index).Item("Beard_Darkness") = Parametres_2011.pl11.Beard_Darkness
        Main_Form.Table_Players_2013.Rows(index).Item("Beard_Color1_R") = Parametres_2011.pl11.Beard_Color1_R
        Main_Form.Table_Players_2013.Rows(index).Item("Beard_Color2_G") = Parametres_2011.pl11.Beard_Color2_G
        Main_Form.Table_Players_2013.Rows(index).Item("Beard_Color3_B") = Parametres_2011.pl11.Beard_Color3_B
        ' Several body columns carry French or shortened names. Taille takes Height, Poids
        ' takes Weight, and LegCirc takes Thigh_Size.
        Main_Form.Table_Players_2013.Rows(index).Item("Taille") = Parametres_2011.pl11.Height
        Main_Form.Table_Players_2013.Rows(index).Item("Poids") = Parametres_2011.pl11.Weight
        Main_Form.Table_Players_2013.Rows(index).Item("NeckLength") = Parametres_2011.pl11.Neck_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("NeckWidth") = Parametres_2011.pl11.Neck_Size
        Main_Form.Table_Players_2013.Rows(index).Item("ShoulderHeight") = Parametres_2011.pl11.Shoulder_Height
        Main_Form.Table_Players_2013.Rows(index).Item("ShoulderWidth") = Parametres_2011.pl11.Shoulder_Width
        Main_Form.Table_Players_2013.Rows(index).Item("Chest") = Parametres_2011.pl11.Chest_Measurement
        Main_Form.Table_Players_2013.Rows(index).Item("Waist") = Parametres_2011.pl11.Waist_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Arm") = Parametres_2011.pl11.Arm_Size
        Main_Form.Table_Players_2013.Rows(index).Item("LegCirc") = Parametres_2011.pl11.Thigh_Size
        Main_Form.Table_Players_2013.Rows(index).Item("Calf") = Parametres_2011.pl11.Calf_Size
        Main_Form.Table_Players_2013.Rows(index).Item("LegLength") = Parametres_2011.pl11.Leg_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("HeadLength") = Parametres_2011.pl11.Head_Lenght
        Main_Form.Table_Players_2013.Rows(index).Item("HeadWidth") = Parametres_2011.pl11.Head_Width
        Main_Form.Table_Players_2013.Rows(index).Item("HeadDepth") = Parametres_2011.pl11.Head_Depth
        Main_Form.Table_Players_2013.Rows(index).Item("Gloves") = Parametres_2011.pl11.Gloves
        ' Each accessory is stored as a pair, with right and left kept apart. The plain column
        ' (FBR, FBL, WBR, WBL, UnderShort) holds the item, and the C- or Color-prefixed column
        ' holds its colour.
        Main_Form.Table_Players_2013.Rows(index).Item("FBR") = Parametres_2011.pl11.FriendshipBraceletRight
        Main_Form.Table_Players_2013.Rows(index).Item("CFBR") = Parametres_2011.pl11.FriendshipBraceletRightColour
        Main_Form.Table_Players_2013.Rows(index).Item("FBL") = Parametres_2011.pl11.FriendshipBraceletLeft
        Main_Form.Table_Players_2013.Rows(index).Item("CFBL") = Parametres_2011.pl11.FriendshipBraceletLeftColour
        Main_Form.Table_Players_2013.Rows(index).Item("WBR") = Parametres_2011.pl11.WristbandRight
        Main_Form.Table_Players_2013.Rows(index).Item("CWBR") = Parametres_2011.pl11.WristbandRightColour
        Main_Form.Table_Players_2013.Rows(index).Item("WBL") = Parametres_2011.pl11.WristbandLeft
        Main_Form.Table_Players_2013.Rows(index).Item("CWBL") = Parametres_2011.pl11.WristbandLeftColour
        Main_Form.Table_Players_2013.Rows(index).Item("UnderShort") = Parametres_2011.pl11.Undershorts
        Main_Form.Table_Players_2013.Rows(index).Item("ColorUnderShort") = Parametres_2011.pl11.UndershortsColour
        Main_Form.Table_Players_2013.Rows(index).Item("Tape") = Parametres_2011.pl11.Tape
        Main_Form.Table_Players_2013.Rows(index).Item("UniformSocks") = Parametres_2011.pl11.UniformSocks
        Main_Form.Table_Players_2013.Rows(index).Item("UniformSleeves") = Parametres_2011.pl11.UniformSleeves
        Main_Form.Table_Players_2013.Rows(index).Item("Untucked") = Parametres_2011.pl11.Untucked_shirt
        Main_Form.Table_Players_2013.Rows(index).Item("Tight_kit") = Parametres_2011.pl11.Tight_Kit
        Main_Form.Table_Players_2013.Rows(index).Item("Inners") = Parametres_2011.pl11.Inners
        ' Play styles and the two goal celebrations copy across unchanged.
        Main_Form.Table_Players_2013.Rows(index).Item("MouvDribble") = Parametres_2011.pl11.DribblingStyle
        Main_Form.Table_Players_2013.Rows(index).Item("CoupFranc") = Parametres_2011.pl11.FreeKickStyle
        Main_Form.Table_Players_2013.Rows(index).Item("TirauBut") = Parametres_2011.pl11.PenaltyKickStyle
        Main_Form.Table_Players_2013.Rows(index).Item("Degagement") = Parametres_2011.pl11.DropKickStyle
        Main_Form.Table_Players_2013.Rows(index).Item("Danseapresbut1") = Parametres_2011.pl11.GoalCelebration1
        Main_Form.Table_Players_2013.Rows(index).Item("Danseapresbut2") = Parametres_2011.pl11.GoalCelebration2

    End Sub
#End Region



 
End Class
