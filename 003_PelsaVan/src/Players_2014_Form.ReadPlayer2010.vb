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
    ''' Brings one .player10 record into row index of Table_Players_2014: its values, recoded where
    ''' they differ between the formats, are turned into a 2013 record, which LireDataPlayer_2013
    ''' writes into the 2014 columns that the import options select.
    ''' </summary>
    Private Sub LireDataPlayer_2010(source As Byte(), index As Integer)
        ' vrai is used only as the True label in the Select Case blocks on the position flags
        ' below.
        Dim vrai = True
        ' pl10 must be pointed at source before any property is read, since every value below
        ' comes through it. pl10 still holds this buffer after the method returns.
        pl10.playerData = source
        Dim Rec As New PES2013Lib.Player13 With {.playerData = New Byte(Parametres_2013.Data_Players_Lenght_2013 - 1) {}}
        Rec.PlayerName = pl10.PlayerName
        Rec.ShirtName = pl10.ShirtName
        ' Nationality values above 1376 are taken to carry an offset of 4096, so 4100 is stored as
        ' 4. Values of 1376 and below are copied unchanged. A value between 1377 and 4095 comes
        ' out negative, for example 2000 gives -2096.
        If pl10.Nationality > 1376 Then
            Rec.Nationality = pl10.Nationality - 4096
        Else
            Rec.Nationality = pl10.Nationality
        End If
        ' Ages 1 to 44 are raised by two, so 25 becomes 27. Zero and anything from 45 up are
        ' copied as they are, which means 44 becomes 46 while 45 stays 45.
        Select Case pl10.Age
            Case 1 To 44
                Rec.Age = pl10.Age + 2
            Case Else
                Rec.Age = pl10.Age
        End Select
        Rec.StrongerFoot = pl10.StrongerFoot
        ' The injury letters map in reverse order, from A to 3 down to C to 1. Any other value
        ' leaves the record's blank value.
        Select Case pl10.Injury
            Case "A"
                Rec.Injury = 3
            Case "B"
                Rec.Injury = 2
            Case "C"
                Rec.Injury = 1
        End Select
        ' SWP becomes CB, as 2014 has no SW. The side-neutral SB, WB, SMF and WF become a left or
        ' right position chosen by StrongerFoot. If StrongerFoot is neither "Left" nor "Right" for
        ' one of these, the registered position is not written. Every other position is copied as the same
        ' text.
        Select Case pl10.Registered
            Case "SWP"
                Rec.Registered_Position = "CB"
            Case "SB"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Rec.Registered_Position = "LB"
                    Case "Right"
                        Rec.Registered_Position = "RB"
                End Select
            ' WB and SMF both end up as LMF or RMF.
            Case "WB"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Rec.Registered_Position = "LMF"
                    Case "Right"
                        Rec.Registered_Position = "RMF"
                End Select
            Case "SMF"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Rec.Registered_Position = "LMF"
                    Case "Right"
                        Rec.Registered_Position = "RMF"
                End Select
            Case "WF"
                Select Case pl10.StrongerFoot
                    Case "Left"
                        Rec.Registered_Position = "LWF"
                    Case "Right"
                        Rec.Registered_Position = "RWF"
                End Select
            Case Else
                Rec.Registered_Position = pl10.Registered
        End Select
        Rec.GK = pl10.GK
        ' The source flag CWP fills the SW flag, which LireDataPlayer_2013 turns into CB as it
        ' does for the registered position above.
        Rec.SW = pl10.CWP
        Rec.CB = pl10.CB
        ' Case vrai compares against the local True, so this branch handles a True flag. One
        ' source flag fans out to a left and a right flag picked by FavouredSide: Left and Right
        ' set one of them, and Both sets the two. Any other FavouredSide leaves both flags
        ' untouched.
        Select Case pl10.SB
            Case False
                Rec.LB = False
                Rec.RB = False
            Case vrai
                Select Case pl10.FavouredSide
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
        Select Case pl10.WB
            Case False
                Rec.LMF = False
                Rec.RMF = False
            Case vrai
                Select Case pl10.FavouredSide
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
        Rec.DMF = pl10.DMF
        Rec.CMF = pl10.CMF
        ' This block writes the same LMF and RMF flags as the WB block above and runs after it,
        ' so its result replaces the WB one. If SMF is False, both flags end False whatever WB
        ' set. If SMF is True but FavouredSide is not Left, Right or Both, nothing is written here
        ' and the WB values remain.
        Select Case pl10.SMF
            Case False
                Rec.LMF = False
                Rec.RMF = False
            Case vrai
                Select Case pl10.FavouredSide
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
        Rec.AMF = pl10.AMF
        Select Case pl10.WF
            Case False
                Rec.LWF = False
                Rec.RWF = False
            Case vrai
                Select Case pl10.FavouredSide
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
        Rec.SS = pl10.SS
        Rec.CF = pl10.CF
        Rec.Attack = pl10.Attack
        Rec.Defence = pl10.Defence
        Rec.BodyBalance = pl10.BodyBalance
        Rec.TopSpeed = pl10.TopSpeed
        Rec.Stamina = pl10.Stamina
        Rec.Response = pl10.Response
        Rec.Agility = pl10.Agility
        Rec.DribbleAcc = pl10.DribbleAcc
        Rec.ShortPassAcc = pl10.ShortPassAcc
        Rec.LongPassAcc = pl10.LongPassAcc
        Rec.ShootAcc = pl10.ShootAcc
        Rec.ShootPower = pl10.ShootPower
        Rec.FKAcc = pl10.FKAcc
        Rec.Swerve = pl10.Swerve
        Rec.Header = pl10.Header
        Rec.Jump = pl10.Jump
        Rec.Technique = pl10.Technique
        Rec.Mentality = pl10.Mentality
        Rec.GKSkill = pl10.GKSkill
        Rec.ConditionFitness = pl10.ConditionFitness
        Rec.WeakFootAcc = pl10.WeakFootAcc
        Rec.WeakFootFreq = pl10.WeakFootFreq
        ' Source fields are not read in step with the 2013 flags: P03 feeds P01, and P11, P18
        ' and P19 are not read in this method.
        Rec.P01 = pl10.P03
        Rec.P02 = pl10.P04
        Rec.P03 = pl10.P05
        Rec.P04 = pl10.P06
        Rec.P05 = pl10.P07
        Rec.P06 = pl10.P08
        Rec.P07 = pl10.P09
        Rec.P08 = pl10.P10
        Rec.P09 = pl10.P12
        Rec.P10 = pl10.P13
        Rec.P11 = pl10.P14
        Rec.P12 = pl10.P15
        Rec.P13 = pl10.P16
        Rec.P14 = pl10.P17
        Rec.P16 = pl10.P21
        Rec.S01 = pl10.OneTouchPass
        Rec.S02 = pl10.OutsideOfTheBoot
        Rec.S03 = pl10.LongThrow
        Rec.S04 = pl10.S21
        Rec.S09 = pl10.Classical_Roulette
        Rec.S10 = pl10.FlipFlap
        Rec.S12 = pl10.Special_Step_Over
        Rec.Height = pl10.Height
        Rec.Weight = pl10.Weight
        ' Play styles and goal celebrations are copied without recoding.
        Rec.DribblingStyle = pl10.DribblingStyle
        Rec.FreeKickStyle = pl10.FreeKickStyle
        Rec.PenaltyKickStyle = pl10.PenaltyKickStyle
        Rec.GoalCelebration1 = pl10.GoalCelebration1
        Rec.GoalCelebration2 = pl10.GoalCelebration2
        LireDataPlayer_2013(index, Rec.playerData)
    End Sub
End Class
