Imports PES2008Lib.PES2008File
Imports PES2014Lib.PES2014File
Imports PES2013Lib.PES2013File
Imports PES2012Lib.PES2012File
Imports PES2011Lib.PES2011File
Imports PES2010Lib.PES2010File
Imports System
Imports System.Windows.Forms
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Windows.Forms.VisualStyles
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Office.Interop
Imports Checksum

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one player record into row index of Main_Form.Table_Players_2013, recoding fields
    ''' whose values differ between the two formats. index must name an existing row. Columns are
    ''' written one at a time with no rollback. If a column name is missing from the table, or a
    ''' value cannot be stored in its column, the exception stops the copy and leaves the earlier
    ''' columns already overwritten. Where a branch below matches none of its cases, its columns
    ''' keep whatever the row held before, so a reused row can keep values from an earlier record.
    ''' </summary>
    Private Sub LireDataPlayer_2010(source As Byte(), index As Integer)
        ' vrai is used only as the True label in the Select Case blocks on the position flags
        ' below.
        Dim vrai = True
        ' pl10 must be pointed at source before any property is read, since every value below
        ' comes through it. pl10 still holds this buffer after the method returns.
        pl10.playerData = source
        Main_Form.Table_Players_2013.Rows(index)("Nom") = pl10.PlayerName
        Main_Form.Table_Players_2013.Rows(index)("NomDos") = pl10.ShirtName
        Main_Form.Table_Players_2013.Rows(index)("EspacementLettre") = pl10.Spacing
        ' Nationality values above 1376 are taken to carry an offset of 4096, so 4100 is stored as
        ' 4. Values of 1376 and below are copied unchanged. A value between 1377 and 4095 comes
        ' out negative, for example 2000 gives -2096.
        If pl10.Nationality > 1376 Then
            Main_Form.Table_Players_2013.Rows(index)("Nationalite") = pl10.Nationality - 4096
        Else
            Main_Form.Table_Players_2013.Rows(index)("Nationalite") = pl10.Nationality
        End If
        ' Ages 1 to 44 are raised by two, so 25 becomes 27. Zero and anything from 45 up are
        ' copied as they are, which means 44 becomes 46 while 45 stays 45.
        Select Case pl10.Age
            Case 1 To 44
                Main_Form.Table_Players_2013.Rows(index)("Age") = pl10.Age + 2
            Case Else
                Main_Form.Table_Players_2013.Rows(index)("Age") = pl10.Age
        End Select
        Main_Form.Table_Players_2013.Rows(index)("PiedFort") = pl10.StrongerFoot
        ' The injury letters map in reverse order, from A to 3 down to C to 1. Any other value
        ' leaves FrequenceBlessure as the row already had it.
        Select Case pl10.Injury
            Case "A"
                Main_Form.Table_Players_2013.Rows(index)("FrequenceBlessure") = 3
            Case "B"
                Main_Form.Table_Players_2013.Rows(index)("FrequenceBlessure") = 2
            Case "C"
                Main_Form.Table_Players_2013.Rows(index)("FrequenceBlessure") = 1
        End Select
        Main_Form.Table_Players_2013.Rows(index)("TypedeProgression") = pl10.GrowthType
        Main_Form.Table_Players_2013.Rows(index)("Reputation") = pl10.Reputation
        Main_Form.Table_Players_2013.Rows(index)("Coteprefere") = pl10.FavouredSide
        ' SWP is renamed to SW. The side-neutral SB, WB, SMF and WF become a left or right
        ' position chosen by StrongerFoot. If StrongerFoot is neither "Left" nor "Right" for one
        ' of these, Positionenregistree is not written. Every other position is copied as the same
        ' text.
        Select Case pl10.Registered
            Case "SWP"
                Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "SW"
            Case "SB"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "LB"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "RB"
                End Select
            ' WB and SMF both end up as LMF or RMF.
            Case "WB"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "LMF"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "RMF"
                End Select
            Case "SMF"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "LMF"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "RMF"
                End Select
            Case "WF"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "LWF"
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = "RWF"
                End Select
            Case Else
                Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = pl10.Registered
        End Select
        Main_Form.Table_Players_2013.Rows(index)("GK") = pl10.GK
        ' The source flag CWP fills the SW column, in line with the SWP to SW renaming of the
        ' registered position above.
        Main_Form.Table_Players_2013.Rows(index)("SW") = pl10.CWP
        Main_Form.Table_Players_2013.Rows(index)("CB") = pl10.CB
        ' Case vrai compares against the local True, so this branch handles a True flag. One
        ' source flag fans out to a left and a right column picked by FavouredSide: Left and Right
        ' set one of them, and Both sets the two. Any other FavouredSide leaves both columns
        ' untouched.
        Select Case pl10.SB
            Case False
                Main_Form.Table_Players_2013.Rows(index)("LB") = False
                Main_Form.Table_Players_2013.Rows(index)("RB") = False
            Case vrai
                Select Case pl10.FavouredSide
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("LB") = True
                        Main_Form.Table_Players_2013.Rows(index)("RB") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("LB") = False
                        Main_Form.Table_Players_2013.Rows(index)("RB") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index)("LB") = True
                        Main_Form.Table_Players_2013.Rows(index)("RB") = True
                End Select
        End Select
        Select Case pl10.WB
            Case False
                Main_Form.Table_Players_2013.Rows(index)("LMF") = False
                Main_Form.Table_Players_2013.Rows(index)("RMF") = False
            Case vrai
                Select Case pl10.FavouredSide
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index)("RMF") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("LMF") = False
                        Main_Form.Table_Players_2013.Rows(index)("RMF") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index)("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index)("RMF") = True
                End Select
        End Select
        Main_Form.Table_Players_2013.Rows(index)("DMF") = pl10.DMF
        Main_Form.Table_Players_2013.Rows(index)("CMF") = pl10.CMF
        ' This block writes the same LMF and RMF columns as the WB block above and runs after it,
        ' so its result replaces the WB one. If SMF is False, both columns end False whatever WB
        ' set. If SMF is True but FavouredSide is not Left, Right or Both, nothing is written here
        ' and the WB values remain.
        Select Case pl10.SMF
            Case False
                Main_Form.Table_Players_2013.Rows(index)("LMF") = False
                Main_Form.Table_Players_2013.Rows(index)("RMF") = False
            Case vrai
                Select Case pl10.FavouredSide
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index)("RMF") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("LMF") = False
                        Main_Form.Table_Players_2013.Rows(index)("RMF") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index)("LMF") = True
                        Main_Form.Table_Players_2013.Rows(index)("RMF") = True
                End Select
        End Select
        Main_Form.Table_Players_2013.Rows(index)("AMF") = pl10.AMF
        Select Case pl10.WF
            Case False
                Main_Form.Table_Players_2013.Rows(index)("LWF") = False
                Main_Form.Table_Players_2013.Rows(index)("RWF") = False
            Case vrai
                Select Case pl10.FavouredSide
                    Case "Left"
                        Main_Form.Table_Players_2013.Rows(index)("LWF") = True
                        Main_Form.Table_Players_2013.Rows(index)("RWF") = False
                    Case "Right"
                        Main_Form.Table_Players_2013.Rows(index)("LWF") = False
                        Main_Form.Table_Players_2013.Rows(index)("RWF") = True
                    Case "Both"
                        Main_Form.Table_Players_2013.Rows(index)("LWF") = True
                        Main_Form.Table_Players_2013.Rows(index)("RWF") = True
                End Select
        End Select
        Main_Form.Table_Players_2013.Rows(index)("SS") = pl10.SS
        Main_Form.Table_Players_2013.Rows(index)("CF") = pl10.CF
        Main_Form.Table_Players_2013.Rows(index)("Attaque") = pl10.Attack
        Main_Form.Table_Players_2013.Rows(index)("Defense") = pl10.Defence
        Main_Form.Table_Players_2013.Rows(index)("Equilibre") = pl10.BodyBalance
        Main_Form.Table_Players_2013.Rows(index)("VitesseMaximum") = pl10.TopSpeed
        Main_Form.Table_Players_2013.Rows(index)("ConditionPhysique") = pl10.Stamina
        Main_Form.Table_Players_2013.Rows(index)("Acceleration") = 2
        Main_Form.Table_Players_2013.Rows(index)("Reaction") = pl10.Response
        Main_Form.Table_Players_2013.Rows(index)("Agilite") = pl10.Agility
        Main_Form.Table_Players_2013.Rows(index)("PrDribble") = pl10.DribbleAcc
        Main_Form.Table_Players_2013.Rows(index)("VtDribble") = pl10.DribbleSpeed
        Main_Form.Table_Players_2013.Rows(index)("PrPasseCourte") = pl10.ShortPassAcc
        Main_Form.Table_Players_2013.Rows(index)("VtPasseCourte") = pl10.ShortPassSpeed
        Main_Form.Table_Players_2013.Rows(index)("PrPasseLongue") = pl10.LongPassAcc
        Main_Form.Table_Players_2013.Rows(index)("VtPasseLongue") = pl10.LongPassSpeed
        Main_Form.Table_Players_2013.Rows(index)("PrecisionTir") = pl10.ShootAcc
        Main_Form.Table_Players_2013.Rows(index)("PuissanceTir") = pl10.ShootPower
        Main_Form.Table_Players_2013.Rows(index)("TechniqueTir") = pl10.ShootTechnique
        Main_Form.Table_Players_2013.Rows(index)("PrecisionCF") = pl10.FKAcc
        Main_Form.Table_Players_2013.Rows(index)("Effet") = pl10.Swerve
        Main_Form.Table_Players_2013.Rows(index)("Tete") = pl10.Header
        Main_Form.Table_Players_2013.Rows(index)("Detente") = pl10.Jump
        Main_Form.Table_Players_2013.Rows(index)("Technique") = pl10.Technique
        Main_Form.Table_Players_2013.Rows(index)("Agressivite") = 2
        Main_Form.Table_Players_2013.Rows(index)("Mental") = pl10.Mentality
        Main_Form.Table_Players_2013.Rows(index)("TechniqueGardien") = pl10.GKSkill
        Main_Form.Table_Players_2013.Rows(index)("Jeud'equipe") = pl10.TeamWork
        Main_Form.Table_Players_2013.Rows(index)("Endurance") = pl10.ConditionFitness
        Main_Form.Table_Players_2013.Rows(index)("PrPiedFaible") = pl10.WeakFootAcc
        Main_Form.Table_Players_2013.Rows(index)("FrPiedFaible") = pl10.WeakFootFreq
        ' Source fields are not read in step with the target names: P03 feeds P01, and P11, P18
        ' and P19 are not read in this method.
        Main_Form.Table_Players_2013.Rows(index)("P01") = pl10.P03
        Main_Form.Table_Players_2013.Rows(index)("Trickster") = pl10.P04
        Main_Form.Table_Players_2013.Rows(index)("Mazing_Run") = pl10.P05
        Main_Form.Table_Players_2013.Rows(index)("Speeding_Bullet") = pl10.P06
        Main_Form.Table_Players_2013.Rows(index)("Incisive_Run") = pl10.P07
        Main_Form.Table_Players_2013.Rows(index)("Long_Ball_Expert") = pl10.P08
        Main_Form.Table_Players_2013.Rows(index)("Early_Cross") = pl10.P09
        Main_Form.Table_Players_2013.Rows(index)("Long_Ranger") = pl10.P10
        Main_Form.Table_Players_2013.Rows(index)("Scissors_Feint") = pl10.P12
        Main_Form.Table_Players_2013.Rows(index)("Flip_Flap") = pl10.P13
        Main_Form.Table_Players_2013.Rows(index)("Marseille_Turn") = pl10.P14
        Main_Form.Table_Players_2013.Rows(index)("Sombrero") = pl10.P15
        Main_Form.Table_Players_2013.Rows(index)("Precise_Touch") = pl10.P16
        Main_Form.Table_Players_2013.Rows(index)("Long_Range_Drive") = pl10.P17
        Main_Form.Table_Players_2013.Rows(index)("Knuckle_Shot") = pl10.P20
        Main_Form.Table_Players_2013.Rows(index)("Acrobatic_Finishing") = pl10.P21
        ' These two columns get False for every record, replacing any value the row held before.
        Main_Form.Table_Players_2013.Rows(index)("First_Time_Shot") = False
        Main_Form.Table_Players_2013.Rows(index)("One_Touch_Pass") = False
        Main_Form.Table_Players_2013.Rows(index)("Passesanscontrole") = pl10.OneTouchPass
        Main_Form.Table_Players_2013.Rows(index)("Exterieur") = pl10.OutsideOfTheBoot
        Main_Form.Table_Players_2013.Rows(index)("ToucheLongue") = pl10.LongThrow
        Main_Form.Table_Players_2013.Rows(index)("Weighted_Pass") = pl10.S21
        ' These three columns are always False after conversion.
        Main_Form.Table_Players_2013.Rows(index)("Pinpoint_Crossing") = False
        Main_Form.Table_Players_2013.Rows(index)("Outside_Curler") = False
        Main_Form.Table_Players_2013.Rows(index)("Low_Punt_Trajectory") = False
        Main_Form.Table_Players_2013.Rows(index)("Long_Throw") = pl10.Cruyff_Turn
        Main_Form.Table_Players_2013.Rows(index)("GK_Long_Throw") = pl10.Classical_Roulette
        Main_Form.Table_Players_2013.Rows(index)("Man_Marking") = pl10.FlipFlap
        Main_Form.Table_Players_2013.Rows(index)("Track_Back") = pl10.Chip_Ball
        Main_Form.Table_Players_2013.Rows(index)("Captaincy") = pl10.Special_Step_Over
        ' Super_Sub and S14 to S26 are written False for every record, so no earlier value in
        ' these columns survives the copy.
        Main_Form.Table_Players_2013.Rows(index)("Super_Sub") = False
        Main_Form.Table_Players_2013.Rows(index)("S14") = False
        Main_Form.Table_Players_2013.Rows(index)("S15") = False
        Main_Form.Table_Players_2013.Rows(index)("S16") = False
        Main_Form.Table_Players_2013.Rows(index)("S17") = False
        Main_Form.Table_Players_2013.Rows(index)("S18") = False
        Main_Form.Table_Players_2013.Rows(index)("S19") = False
        Main_Form.Table_Players_2013.Rows(index)("S20") = False
        Main_Form.Table_Players_2013.Rows(index)("S21") = False
        Main_Form.Table_Players_2013.Rows(index)("S22") = False
        Main_Form.Table_Players_2013.Rows(index)("S23") = False
        Main_Form.Table_Players_2013.Rows(index)("S24") = False
        Main_Form.Table_Players_2013.Rows(index)("S25") = False
        Main_Form.Table_Players_2013.Rows(index)("S26") = False
        ' Hair slot, mode, linking flags and colour components are copied unchanged, with no
        ' lookup like the one applied to the face features below.
        Main_Form.Table_Players_2013.Rows(index)("HairSlot") = pl10.HairSlot
        Main_Form.Table_Players_2013.Rows(index)("HairMode") = pl10.HairMode
        Main_Form.Table_Players_2013.Rows(index)("Hair_Color1_R") = pl10.Hair_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Hair_Color2_G") = pl10.Hair_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Hair_Color3_B") = pl10.Hair_Color3_B
        Main_Form.Table_Players_2013.Rows(index)("Accessory_Hair_Color1_R") = pl10.Accessory_Hair_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Accessory_Hair_Color2_G") = pl10.Accessory_Hair_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Accessory_Hair_Color3_B") = pl10.Accessory_Hair_Color3_B
        Main_Form.Table_Players_2013.Rows(index)("FaceSlot") = pl10.FaceSlot
        Main_Form.Table_Players_2013.Rows(index)("FaceMode") = pl10.FaceMode
        Main_Form.Table_Players_2013.Rows(index)("LinkingHair") = pl10.HasLinkedHair
        Main_Form.Table_Players_2013.Rows(index)("LinkingFace") = pl10.HasLinkedFace
        Main_Form.Table_Players_2013.Rows(index)("SkinColor") = pl10.SkinColor
        ' This raw value is replaced by the table below whenever SkinColor and SkinTexture both
        ' fall within its cases. For example, SkinColor 1 with SkinTexture 3 ends as 7, while
        ' SkinTexture 6 stays 6.
        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = pl10.SkinTexture

        ' SkinColor selects one of six lookup tables for SkinTexture, the eyebrow columns, Eyes,
        ' Bottom_Eyelid and Mouth_Type. The lookups read pl10, not the row, so overwriting
        ' SkinTexture in the row does not change which case is taken. A SkinColor outside 1 to 6
        ' skips all of them. SkinTexture then keeps the raw value copied above, and the eyebrow,
        ' Eyes, Bottom_Eyelid and Mouth_Type columns are not written at all.
        Select Case pl10.SkinColor
            Case 1
                ' SkinTexture values outside 1 to 5 match no case here and keep the raw value
                ' copied above.
                Select Case pl10.SkinTexture
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 2
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 7
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 8
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 14
                End Select

                ' Each Brows value sets all four eyebrow columns together. A Brows value outside 1
                ' to 15 writes none of them.
                Select Case pl10.Brows
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 15
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4
                End Select
                ' Eyes is not written before this point. An Eyes value outside 1 to 7 leaves the
                ' column as the row already had it.
                Select Case pl10.Eyes
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 6
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 12
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 11
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 14
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 15
                End Select
                ' Only values 1 to 8 are translated; any other value leaves Bottom_Eyelid
                ' unwritten.
                Select Case pl10.Bottom_Eyelid
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 14
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 15
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 7
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 9
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 10
                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 11
                End Select
                ' This table is many-to-one, since Mouth_Type 4 and 5 both give 4. The source
                ' value therefore cannot be recovered from the result.
                Select Case pl10.Mouth_Type
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 7
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 2
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                End Select

            Case 2
                ' Textures 1 and 4 both give 2 in this table.
                Select Case pl10.SkinTexture
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 2
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 4
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 3
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 2
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 14
                End Select
                Select Case pl10.Brows
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 15
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                End Select
                ' Eyes 4 and 6 both give 5 in this table.
                Select Case pl10.Eyes
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 2
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 3
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 4
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 5
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 10
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 5
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 11
                End Select
                ' Values 2 and 4 both give 1 here, and values 6 and 8 both give 8.
                Select Case pl10.Bottom_Eyelid
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 3
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 2
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 9
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 7
                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                End Select
                Select Case pl10.Mouth_Type
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 2
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 6
                End Select

            Case 3
                Select Case pl10.SkinTexture
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 2
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 3
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 4
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 1
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 8
                End Select

                Select Case pl10.Brows
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 15
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                End Select
                ' Eyes 2 and 5 both give 9 in this table.
                Select Case pl10.Eyes
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 6
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 1
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 12
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 11
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 14
                End Select
                Select Case pl10.Bottom_Eyelid
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 15
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 13
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 14
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 7
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 9
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 11
                End Select
                Select Case pl10.Mouth_Type
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 2
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 7

                End Select

            Case 4
                Select Case pl10.SkinTexture
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 7
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 14
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 4
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 9
                End Select

                Select Case pl10.Brows
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 2

                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 15
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                End Select
                ' Eyes 4 and 7 both give 9 in this table.
                Select Case pl10.Eyes
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 6
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 8
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 11
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 15
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                End Select
                Select Case pl10.Bottom_Eyelid
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 2
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 14
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 10
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 7
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 5
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 12
                End Select

                Select Case pl10.Mouth_Type
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 3
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 3
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4

                End Select
            Case 5
                Select Case pl10.SkinTexture
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 7

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 3
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 12
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 14

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 1
                End Select

                Select Case pl10.Brows
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 15
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                End Select
                Select Case pl10.Eyes
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 6
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 13
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 12
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 10
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 11
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 15

                End Select
                Select Case pl10.Bottom_Eyelid
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 3
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 15
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 13
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 10
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 9
                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 12
                End Select
                ' Mouth_Type 2 and 4 both give 3 here, and values 1 and 5 both give 4.
                Select Case pl10.Mouth_Type
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 3
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 3
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                End Select
            ' Every table in this case holds the same values as in case 5. Changing one table
            ' without the other makes the two skin colours convert differently.
            Case 6
                Select Case pl10.SkinTexture
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 7

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 3
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 12
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 14

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = 1
                End Select

                Select Case pl10.Brows
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 10
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 11
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 13
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 3

                    Case 14
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 12
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                    Case 15
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = 9
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = 1
                        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = 4

                End Select
                Select Case pl10.Eyes
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 6
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 13
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 12
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 10
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 9
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 11
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Eyes") = 15

                End Select
                Select Case pl10.Bottom_Eyelid

                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 3
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 15
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 13
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 1
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 10
                    Case 6
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 8
                    Case 7
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 9
                    Case 8
                        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = 12
                End Select
                Select Case pl10.Mouth_Type
                    Case 1
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                    Case 2
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 3
                    Case 3
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 1
                    Case 4
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 3
                    Case 5
                        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = 4
                End Select

        End Select
        Main_Form.Table_Players_2013.Rows(index)("Wrinkles") = pl10.Wrinkles
        ' Facial_Build, Forehead, the eyebrow colour components, horizontal pupil position,
        ' Nasal_Bridge and Jaw_Neck_Line are set to fixed values rather than read from pl10.
        Main_Form.Table_Players_2013.Rows(index)("Facial_Build") = 0
        ' One source jawbone value drives two columns with opposite signs. For example, 3 gives
        ' Jaw_Width_Height -3 and Jaw_Width_Width 3.
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Width_Height") = -pl10.Profile_Jawbone_Shape
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Width_Width") = pl10.Profile_Jawbone_Shape
        Main_Form.Table_Players_2013.Rows(index)("Cheekbone_Size") = pl10.Cheekbone_Size
        Main_Form.Table_Players_2013.Rows(index)("Cheek_Size") = pl10.Profile_Cheek_Shape
        Main_Form.Table_Players_2013.Rows(index)("Face_Size") = pl10.Face_Size
        Main_Form.Table_Players_2013.Rows(index)("Face_Position") = pl10.Face_Position
        Main_Form.Table_Players_2013.Rows(index)("Forehead") = 1
        Main_Form.Table_Players_2013.Rows(index)("Brows_Angle") = pl10.Brows_Angle
        Main_Form.Table_Players_2013.Rows(index)("Brows_Height") = pl10.Brows_Height
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Spacing") = pl10.Eyebrow_Spacing
        Main_Form.Table_Players_2013.Rows(index)("Brow_Lenght") = pl10.Eyebrow_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Brows_Depth_Forehead") = pl10.Brows_Depth_Between
        ' Eyebrow colour is written as 0, 0, 0 for every converted record.
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Color1_R") = 0
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Color2_G") = 0
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Color3_B") = 0
        Main_Form.Table_Players_2013.Rows(index)("Eye_Shape") = pl10.Eyelid_Shape
        ' Upper and lower eye size both take the single Eye_Size_Lenght value, so they always
        ' match after conversion.
        Main_Form.Table_Players_2013.Rows(index)("Eye_Size_Upper") = pl10.Eye_Size_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Eye_Size_Lower") = pl10.Eye_Size_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Eye_Width") = pl10.Eyes_Size_Width
        Main_Form.Table_Players_2013.Rows(index)("Eye_Position_Height") = pl10.Eye_Position_Height
        Main_Form.Table_Players_2013.Rows(index)("Eye_Position_Distance") = pl10.Eye_Position_Gap_Between_Eyes
        ' Eyes_Angle feeds both corner columns, negated for the inner one. For example, -2 gives
        ' Inner_Eye_Corner 2 and Eye_Corner -2.
        Main_Form.Table_Players_2013.Rows(index)("Inner_Eye_Corner") = -pl10.Eyes_Angle
        Main_Form.Table_Players_2013.Rows(index)("Eye_Corner") = pl10.Eyes_Angle
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Depth") = pl10.Eyes_Depth
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Pupil_Size") = pl10.Eyes_Pupil_Size
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Pupil_Position_Vertical") = pl10.Eyes_Pupil_Height
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Pupil_Position_Horizontal") = 0
        ' The first eye colour index is shifted down by one, so 3 becomes 2 and a source value of
        ' 0 gives -1. The second colour is copied unshifted.
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Color1") = pl10.EyesColor1 - 1
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Color2") = pl10.EyesColor2
        Main_Form.Table_Players_2013.Rows(index)("Ear_Shape") = pl10.Ears_Shape_Horizontal
        Main_Form.Table_Players_2013.Rows(index)("Ears_Size_Lenght") = pl10.Ears_Size_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Ears_Size_Width") = pl10.Ears_Size_Width
        Main_Form.Table_Players_2013.Rows(index)("Nose_Depth_Size1") = pl10.Nose_Depth_Size1
        Main_Form.Table_Players_2013.Rows(index)("Nose_Depth_Size2") = pl10.Nose_Depth_Size2
        ' Nose length is stored negated, so 4 becomes -4, while nose width on the next line is
        ' copied as is.
        Main_Form.Table_Players_2013.Rows(index)("Nasal_Bridge_Width_Lenght") = -pl10.Nose_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Nasal_Bridge_Width_Width") = pl10.Nose_Width
        Main_Form.Table_Players_2013.Rows(index)("Nasal_Bridge") = 0
        Main_Form.Table_Players_2013.Rows(index)("Nose_Angle") = pl10.Nose_Angle
        Main_Form.Table_Players_2013.Rows(index)("Nostril_Shape_Angle") = pl10.Nostril_Shape_Angle
        Main_Form.Table_Players_2013.Rows(index)("Nostril_Shape_Thickness") = pl10.Nostril_Shape_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Nostril_Size") = pl10.Nostril_Size
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Width") = pl10.Mouth_Width
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Position") = pl10.Mouth_Position
        ' Lip protrusion and both lip shapes are sign-flipped, for example 5 becomes -5. The lip
        ' thickness values beside them are copied unchanged.
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Depth_Lip_Protusion") = -pl10.Mouth_Depth_Lip_Protusion
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Depth") = pl10.Mouth_Depth
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Upper_Lip_Thickness") = pl10.Mouth_Upper_Lip_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Upper_Lip_Shape") = -pl10.Mouth_Upper_Lip_Shape
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Lower_Lip_Thickness") = pl10.Mouth_Lower_Lip_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Lower_Lip_Shape") = -pl10.Mouth_Lower_Lip_Shape
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Shape") = pl10.Mouth_Corner_Position
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Lenght") = pl10.Jaw_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Width") = pl10.Jaw_Width
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Depth") = pl10.Jaw_Depth
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Neck_Line") = 0
        Main_Form.Table_Players_2013.Rows(index)("Beard_Type") = pl10.Beard_Type
        Main_Form.Table_Players_2013.Rows(index)("Beard_Darkness") = pl10.Beard_Darkness
        Main_Form.Table_Players_2013.Rows(index)("Beard_Color1_R") = pl10.Beard_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Beard_Color2_G") = pl10.Beard_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Beard_Color3_B") = pl10.Beard_Color3_B
        ' Height and weight are copied without any change of scale.
        Main_Form.Table_Players_2013.Rows(index)("Taille") = pl10.Height
        Main_Form.Table_Players_2013.Rows(index)("Poids") = pl10.Weight
        Main_Form.Table_Players_2013.Rows(index)("NeckLength") = pl10.Neck_Lenght
        Main_Form.Table_Players_2013.Rows(index)("NeckWidth") = pl10.Neck_Size
        Main_Form.Table_Players_2013.Rows(index)("ShoulderHeight") = pl10.Shoulder_Height
        Main_Form.Table_Players_2013.Rows(index)("ShoulderWidth") = pl10.Shoulder_Width
        Main_Form.Table_Players_2013.Rows(index)("Chest") = pl10.Chest_Measurement
        Main_Form.Table_Players_2013.Rows(index)("Waist") = pl10.Waist_Size
        Main_Form.Table_Players_2013.Rows(index)("Arm") = pl10.Arm_Size
        Main_Form.Table_Players_2013.Rows(index)("LegCirc") = pl10.Thigh_Size
        Main_Form.Table_Players_2013.Rows(index)("Calf") = pl10.Calf_Size
        Main_Form.Table_Players_2013.Rows(index)("LegLength") = pl10.Leg_Lenght
        Main_Form.Table_Players_2013.Rows(index)("HeadLength") = pl10.Head_Lenght
        Main_Form.Table_Players_2013.Rows(index)("HeadWidth") = pl10.Head_Width
        Main_Form.Table_Players_2013.Rows(index)("HeadDepth") = pl10.Head_Depth
        ' Accessories and their colours are copied field for field without recoding.
        Main_Form.Table_Players_2013.Rows(index)("Gloves") = pl10.Gloves
        Main_Form.Table_Players_2013.Rows(index)("FBR") = pl10.FriendshipBraceletRight
        Main_Form.Table_Players_2013.Rows(index)("CFBR") = pl10.FriendshipBraceletRightColour
        Main_Form.Table_Players_2013.Rows(index)("FBL") = pl10.FriendshipBraceletLeft
        Main_Form.Table_Players_2013.Rows(index)("CFBL") = pl10.FriendshipBraceletLeftColour
        Main_Form.Table_Players_2013.Rows(index)("WBR") = pl10.WristbandRight
        Main_Form.Table_Players_2013.Rows(index)("CWBR") = pl10.WristbandRightColour
        Main_Form.Table_Players_2013.Rows(index)("WBL") = pl10.WristbandLeft
        Main_Form.Table_Players_2013.Rows(index)("CWBL") = pl10.WristbandLeftColour
        Main_Form.Table_Players_2013.Rows(index)("UnderShort") = pl10.Undershorts
        Main_Form.Table_Players_2013.Rows(index)("ColorUnderShort") = pl10.UndershortsColour
        Main_Form.Table_Players_2013.Rows(index)("Tape") = pl10.Tape
        Main_Form.Table_Players_2013.Rows(index)("UniformSocks") = pl10.UniformSocks
        Main_Form.Table_Players_2013.Rows(index)("UniformSleeves") = pl10.UniformSleeves
        Main_Form.Table_Players_2013.Rows(index)("Untucked") = pl10.Untucked_shirt
        Main_Form.Table_Players_2013.Rows(index)("Tight_kit") = pl10.Tight_Kit
        ' Inners is always False for a converted record.
        Main_Form.Table_Players_2013.Rows(index)("Inners") = False
        ' Play styles and goal celebrations are copied without recoding.
        Main_Form.Table_Players_2013.Rows(index)("MouvDribble") = pl10.DribblingStyle
        Main_Form.Table_Players_2013.Rows(index)("CoupFranc") = pl10.FreeKickStyle
        Main_Form.Table_Players_2013.Rows(index)("TirauBut") = pl10.PenaltyKickStyle
        Main_Form.Table_Players_2013.Rows(index)("Degagement") = pl10.DropKickStyle
        Main_Form.Table_Players_2013.Rows(index)("Danseapresbut1") = pl10.GoalCelebration1
        Main_Form.Table_Players_2013.Rows(index)("Danseapresbut2") = pl10.GoalCelebration2
    End Sub
End Class
