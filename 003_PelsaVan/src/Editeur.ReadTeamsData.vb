' Copies fixed-length per-team binary records out of the loaded byte array src, or out of a block
' already cut from it, into one byte array per team, and writes fields decoded from each array
' into the DtTeam row of the same index. Each method hands a team's array to a shared decoder
' object (kits11, rost_numb11 or form11_OF) and then reads that decoder's properties. The decoder
' holds whichever record was assigned to it last. DtTeam must already hold NB_Max_Teams_OF_2011
' rows with every column named here, and the outer per-team arrays must already have that many
' elements, or the indexing throws. The squad-list and formation readers both move some team
' indices to an earlier record, but the kit reader never does.
Imports PESLib.Functions
Imports checksum.Checksum
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting
Imports clsCrypt
Imports System.Net.Mail
Imports System.Runtime.Versioning
Imports VB = Microsoft.VisualBasic
Imports Color = System.Drawing.Color
Imports Application = System.Windows.Forms.Application
Imports FreeImageAPI

Imports BassNet

Imports EditFileUtility

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Builds the flat kit block and the per-team kit arrays, then fills the kit columns of every
    ''' team slot; here team i always reads record i.
    ''' </summary>
    Public Sub Lire_Kits_OF()
        ' ReDim discards the previous contents, so the block is rebuilt from src on every call;
        ' the upper bound is one less than teams times record length because VB array bounds are
        ' inclusive.
        ReDim Kits_Data_2011(0 To NB_Max_Teams_OF_2011 * Data_Kits_Lenght_2011 - 1)
        ' BlockCopy throws if src ends before Offset_OF_Kits_2011 plus the block length, so src
        ' must already hold that whole region.
        Buffer.BlockCopy(src, Offset_OF_Kits_2011, Kits_Data_2011, 0, NB_Max_Teams_OF_2011 * Data_Kits_Lenght_2011)
        For i As Integer = 0 To NB_Max_Teams_OF_2011 - 1
            ' Each team gets its own array, so a later change to one team's kit bytes changes
            ' neither the flat block nor another team's array.
            ReDim kits_OF2012(i)(0 To Data_Kits_Lenght_2011 - 1)
            ' Team i's record starts at i times the record length; with a record length of L, team
            ' 3 copies bytes 3L through 4L - 1.
            Buffer.BlockCopy(Kits_Data_2011, Data_Kits_Lenght_2011 * i, kits_OF2012(i), 0, Data_Kits_Lenght_2011)
            ' Every property read below depends on this assignment; reading any property before it
            ' would write the previous team's values into row i.
            kits11.KitsData = kits_OF2012(i)
            ' The kit record carries its own team ID, kept in its own column apart from the IDs
            ' taken from the squad-list and formation records.
            DtTeam.Rows(i)("ID_Kits") = kits11.IDTeam
            DtTeam.Rows(i)("GKHomeLoc") = kits11.GKHomeLocation
            DtTeam.Rows(i)("GKAwayLoc") = kits11.GKAwayLocation
            DtTeam.Rows(i)("PlHomeLoc") = kits11.PlHomeLocation
            DtTeam.Rows(i)("PlAwayLoc") = kits11.PlAwayLocation
            DtTeam.Rows(i)("ActivGKHome") = kits11.ActivGKHome
            DtTeam.Rows(i)("ActivGKAway") = kits11.ActivGKAway
            DtTeam.Rows(i)("ActivPlHome") = kits11.ActivPlHome
            DtTeam.Rows(i)("ActivPlAway") = kits11.ActivPlAway
            ' Goalkeeper home fields. The same set of properties repeats below for player home,
            ' goalkeeper away and player away, each written to columns with the matching prefix.
            ' Some column names differ from their property names (ShortNumPos from ShortNumLoc,
            ' FrontNumPos from FrontNumLoc, Icon_Form from Icon_Formation), so a search by one
            ' name will not find the other.
            DtTeam.Rows(i)("GKHome3DModel") = kits11.GKHome3DModel
            DtTeam.Rows(i)("GKHomeCollar") = kits11.GKHomeCollar
            DtTeam.Rows(i)("GKHomeFlag") = kits11.GKHomeFlag
            DtTeam.Rows(i)("GKHomeBackNameLoc") = kits11.GKHomeBackNameLoc
            DtTeam.Rows(i)("GKHomeNameShape") = kits11.GKHomeNameShape
            DtTeam.Rows(i)("GKHomeShortNumPos") = kits11.GKHomeShortNumLoc
            DtTeam.Rows(i)("GKHomeFrontNumPos") = kits11.GKHomeFrontNumLoc
            DtTeam.Rows(i)("GKHomeShirtColor") = kits11.GKHome_Shirt_Color
            DtTeam.Rows(i)("GKHomeShortColor") = kits11.GKHome_Short_Color
            DtTeam.Rows(i)("GKHomeSocksColor") = kits11.GKHome_Socks_Color
            DtTeam.Rows(i)("GKHomeSecondShirtColor") = kits11.GKHome_Shirt_Second_Color
            DtTeam.Rows(i)("GKHomeSleeve") = kits11.GKHomeSleeve
            DtTeam.Rows(i)("GKHomeBack_Num_Pos_LR") = kits11.GKHomeBack_Num_Pos_LR
            DtTeam.Rows(i)("GKHomeBack_Num_Size") = kits11.GKHomeBack_Num_Size
            DtTeam.Rows(i)("GKHomeFront_Num_Size") = kits11.GKHomeFront_Num_Size
            DtTeam.Rows(i)("GKHomeFront_Num_Pos_UD") = kits11.GKHomeFront_Num_Pos_UD
            DtTeam.Rows(i)("GKHomeFront_Num_Pos_LR") = kits11.GKHomeFront_Num_Pos_LR
            DtTeam.Rows(i)("GKHomeShort_Num_Size") = kits11.GKHomeShort_Num_Size
            DtTeam.Rows(i)("GKHomeShort_Num_Pos_LR") = kits11.GKHomeShort_Num_Pos_LR
            DtTeam.Rows(i)("GKHomeShort_Num_Pos_UD") = kits11.GKHomeShort_Num_Pos_UD
            DtTeam.Rows(i)("GKHome_Font_Pos") = kits11.GKHome_Font_Pos
            DtTeam.Rows(i)("GKHome_Font_Size") = kits11.GKHome_Font_Size
            DtTeam.Rows(i)("GKHome_Tecfit") = kits11.GKHome_Tecfit
            DtTeam.Rows(i)("GKHome_Icon_Form") = kits11.GKHome_Icon_Formation
            DtTeam.Rows(i)("GKHome_Long_Sleeve_Badge_Left_Pos") = kits11.GKHome_Long_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("GKHome_Short_Sleeve_Badge_Left_Pos") = kits11.GKHome_Short_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("GKHome_Long_Sleeve_Badge_Right_Pos") = kits11.GKHome_Long_Sleeve_Badge_Right_Pos
            DtTeam.Rows(i)("GKHome_Short_Sleeve_Badge_Right_Pos") = kits11.GKHome_Short_Sleeve_Badge_Right_Pos

            'Players Home

            DtTeam.Rows(i)("PlHome3DModel") = kits11.PlHome3DModel
            ' Player home fields mirror the goalkeeper home group field for field, with the PlHome
            ' prefix on both the columns and the properties.
            DtTeam.Rows(i)("PlHomeCollar") = kits11.PlHomeCollar
            DtTeam.Rows(i)("PlHomeFlag") = kits11.PlHomeFlag
            DtTeam.Rows(i)("PlHomeBackNameLoc") = kits11.PlHomeBackNameLoc
            DtTeam.Rows(i)("PlHomeNameShape") = kits11.PlHomeNameShape
            DtTeam.Rows(i)("PlHomeShortNumPos") = kits11.PlHomeShortNumLoc
            DtTeam.Rows(i)("PlHomeFrontNumPos") = kits11.PlHomeFrontNumLoc
            DtTeam.Rows(i)("PlHomeShirtColor") = kits11.PlHome_Shirt_Color
            DtTeam.Rows(i)("PlHomeShortColor") = kits11.PlHome_Short_Color
            DtTeam.Rows(i)("PlHomeSocksColor") = kits11.PlHome_Socks_Color
            DtTeam.Rows(i)("PlHomeSecondShirtColor") = kits11.PlHome_Shirt_Second_Color
            DtTeam.Rows(i)("PlHomeSleeve") = kits11.PlHomeSleeve
            DtTeam.Rows(i)("PlHomeBack_Num_Pos_LR") = kits11.PlHomeBack_Num_Pos_LR
            DtTeam.Rows(i)("PlHomeBack_Num_Size") = kits11.PlHomeBack_Num_Size
            DtTeam.Rows(i)("PlHomeFront_Num_Size") = kits11.PlHomeFront_Num_Size
            DtTeam.Rows(i)("PlHomeFront_Num_Pos_UD") = kits11.PlHomeFront_Num_Pos_UD
            DtTeam.Rows(i)("PlHomeFront_Num_Pos_LR") = kits11.PlHomeFront_Num_Pos_LR
            DtTeam.Rows(i)("PlHomeShort_Num_Size") = kits11.PlHomeShort_Num_Size
            DtTeam.Rows(i)("PlHomeShort_Num_Pos_LR") = kits11.PlHomeShort_Num_Pos_LR
            DtTeam.Rows(i)("PlHomeShort_Num_Pos_UD") = kits11.PlHomeShort_Num_Pos_UD
            DtTeam.Rows(i)("PlHome_Font_Pos") = kits11.PlHome_Font_Pos
            DtTeam.Rows(i)("PlHome_Font_Size") = kits11.PlHome_Font_Size
            DtTeam.Rows(i)("PlHome_Tecfit") = kits11.PlHome_Tecfit
            DtTeam.Rows(i)("PlHome_Icon_Form") = kits11.PlHome_Icon_Formation
            DtTeam.Rows(i)("PlHome_Long_Sleeve_Badge_Left_Pos") = kits11.PlHome_Long_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("PlHome_Short_Sleeve_Badge_Left_Pos") = kits11.PlHome_Short_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("PlHome_Long_Sleeve_Badge_Right_Pos") = kits11.PlHome_Long_Sleeve_Badge_Right_Pos
            DtTeam.Rows(i)("PlHome_Short_Sleeve_Badge_Right_Pos") = kits11.PlHome_Short_Sleeve_Badge_Right_Pos

            '                       Away

            DtTeam.Rows(i)("GKAway3DModel") = kits11.GKAway3DModel
            ' Goalkeeper away group, with the same name differences between columns and properties
            ' as the home groups.
            DtTeam.Rows(i)("GKAwayCollar") = kits11.GKAwayCollar
            DtTeam.Rows(i)("GKAwayFlag") = kits11.GKAwayFlag
            DtTeam.Rows(i)("GKAwayBackNameLoc") = kits11.GKAwayBackNameLoc
            DtTeam.Rows(i)("GKAwayNameShape") = kits11.GKAwayNameShape
            DtTeam.Rows(i)("GKAwayShortNumPos") = kits11.GKAwayShortNumLoc
            DtTeam.Rows(i)("GKAwayFrontNumPos") = kits11.GKAwayFrontNumLoc
            DtTeam.Rows(i)("GKAwayShirtColor") = kits11.GKAway_Shirt_Color
            DtTeam.Rows(i)("GKAwayShortColor") = kits11.GKAway_Short_Color
            DtTeam.Rows(i)("GKAwaySocksColor") = kits11.GKAway_Socks_Color
            DtTeam.Rows(i)("GKAwaySecondShirtColor") = kits11.GKAway_Shirt_Second_Color
            DtTeam.Rows(i)("GKAwaySleeve") = kits11.GKAwaySleeve
            DtTeam.Rows(i)("GKAwayBack_Num_Pos_LR") = kits11.GKAwayBack_Num_Pos_LR
            DtTeam.Rows(i)("GKAwayBack_Num_Size") = kits11.GKAwayBack_Num_Size
            DtTeam.Rows(i)("GKAwayFront_Num_Size") = kits11.GKAwayFront_Num_Size
            DtTeam.Rows(i)("GKAwayFront_Num_Pos_UD") = kits11.GKAwayFront_Num_Pos_UD
            DtTeam.Rows(i)("GKAwayFront_Num_Pos_LR") = kits11.GKAwayFront_Num_Pos_LR
            DtTeam.Rows(i)("GKAwayShort_Num_Size") = kits11.GKAwayShort_Num_Size
            DtTeam.Rows(i)("GKAwayShort_Num_Pos_LR") = kits11.GKAwayShort_Num_Pos_LR
            DtTeam.Rows(i)("GKAwayShort_Num_Pos_UD") = kits11.GKAwayShort_Num_Pos_UD
            DtTeam.Rows(i)("GKAway_Font_Pos") = kits11.GKAway_Font_Pos
            DtTeam.Rows(i)("GKAway_Font_Size") = kits11.GKAway_Font_Size
            DtTeam.Rows(i)("GKAway_Tecfit") = kits11.GKAway_Tecfit
            DtTeam.Rows(i)("GKAway_Icon_Form") = kits11.GKAway_Icon_Formation
            DtTeam.Rows(i)("GKAway_Long_Sleeve_Badge_Left_Pos") = kits11.GKAway_Long_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("GKAway_Short_Sleeve_Badge_Left_Pos") = kits11.GKAway_Short_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("GKAway_Long_Sleeve_Badge_Right_Pos") = kits11.GKAway_Long_Sleeve_Badge_Right_Pos
            DtTeam.Rows(i)("GKAway_Short_Sleeve_Badge_Right_Pos") = kits11.GKAway_Short_Sleeve_Badge_Right_Pos

            'Players Per Away

            DtTeam.Rows(i)("PlAway3DModel") = kits11.PlAway3DModel
            ' Player away group, the last group written for each team before the loop moves on to
            ' the next row.
            DtTeam.Rows(i)("PlAwayCollar") = kits11.PlAwayCollar
            DtTeam.Rows(i)("PlAwayFlag") = kits11.PlAwayFlag
            DtTeam.Rows(i)("PlAwayBackNameLoc") = kits11.PlAwayBackNameLoc
            DtTeam.Rows(i)("PlAwayNameShape") = kits11.PlAwayNameShape
            DtTeam.Rows(i)("PlAwayShortNumPos") = kits11.PlAwayShortNumLoc
            DtTeam.Rows(i)("PlAwayFrontNumPos") = kits11.PlAwayFrontNumLoc
            DtTeam.Rows(i)("PlAwayShirtColor") = kits11.PlAway_Shirt_Color
            DtTeam.Rows(i)("PlAwayShortColor") = kits11.PlAway_Short_Color
            DtTeam.Rows(i)("PlAwaySocksColor") = kits11.PlAway_Socks_Color
            DtTeam.Rows(i)("PlAwaySecondShirtColor") = kits11.PlAway_Shirt_Second_Color
            DtTeam.Rows(i)("PlAwaySleeve") = kits11.PlAwaySleeve
            DtTeam.Rows(i)("PlAwayBack_Num_Pos_LR") = kits11.PlAwayBack_Num_Pos_LR
            DtTeam.Rows(i)("PlAwayBack_Num_Size") = kits11.PlAwayBack_Num_Size
            DtTeam.Rows(i)("PlAwayFront_Num_Size") = kits11.PlAwayFront_Num_Size
            DtTeam.Rows(i)("PlAwayFront_Num_Pos_UD") = kits11.PlAwayFront_Num_Pos_UD
            DtTeam.Rows(i)("PlAwayFront_Num_Pos_LR") = kits11.PlAwayFront_Num_Pos_LR
            DtTeam.Rows(i)("PlAwayShort_Num_Size") = kits11.PlAwayShort_Num_Size
            DtTeam.Rows(i)("PlAwayShort_Num_Pos_LR") = kits11.PlAwayShort_Num_Pos_LR
            DtTeam.Rows(i)("PlAwayShort_Num_Pos_UD") = kits11.PlAwayShort_Num_Pos_UD
            DtTeam.Rows(i)("PlAway_Font_Pos") = kits11.PlAway_Font_Pos
            DtTeam.Rows(i)("PlAway_Font_Size") = kits11.PlAway_Font_Size
            DtTeam.Rows(i)("PlAway_Tecfit") = kits11.PlAway_Tecfit
            DtTeam.Rows(i)("PlAway_Icon_Form") = kits11.PlAway_Icon_Formation
            DtTeam.Rows(i)("PlAway_Long_Sleeve_Badge_Left_Pos") = kits11.PlAway_Long_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("PlAway_Short_Sleeve_Badge_Left_Pos") = kits11.PlAway_Short_Sleeve_Badge_Left_Pos
            DtTeam.Rows(i)("PlAway_Long_Sleeve_Badge_Right_Pos") = kits11.PlAway_Long_Sleeve_Badge_Right_Pos
            DtTeam.Rows(i)("PlAway_Short_Sleeve_Badge_Right_Pos") = kits11.PlAway_Short_Sleeve_Badge_Right_Pos

        Next

    End Sub


    ''' <summary>
    ''' Cuts each team's squad-list record into three arrays: the whole record, the roster part that
    ''' follows the leading ID part, and the numbers part that follows the roster part. It reads
    ''' Rosters_Numbers_Data_2011, which this method does not fill, so that block must be loaded
    ''' before the call.
    ''' </summary>
    Public Sub Lire_Rosters_Numbers_OF()

        ' Whichever branch runs, every slot from 0 to NB_Max_Teams_OF_2011 - 1 gets all three
        ' arrays and an ID_Rosters value.
        For Equipe As Integer = 0 To NB_Max_Teams_OF_2011 - 1
            ' Teams 310 up to NB_Teams_OF_2010 - 1 take their data from the slot twelve places earlier.
            ' Teams below 310, and teams from NB_Teams_OF_2010 up to the maximum, use their own slot.
            ' If NB_Teams_OF_2010 is 310 or less, this branch never runs.
            If Equipe >= 310 AndAlso Equipe <= NB_Teams_OF_2010 - 1 Then
                ReDim rosters_numbers_OF2012(Equipe)(0 To Data_Rosters_Numbers_Lenght_2011 - 1)
                ' Worked example: with NB_Teams_OF_2010 = 320, team 315 takes this branch and
                ' reads record 303, while teams 309 and 320 read records 309 and 320. Record 303
                ' is therefore read twice, for slots 303 and 315.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_Rosters_Numbers_Lenght_2011 * (Equipe - 12), rosters_numbers_OF2012(Equipe), 0, Data_Rosters_Numbers_Lenght_2011)
                ' The decoder is reassigned before IDTeam is read, so ID_Rosters comes from the
                ' record just copied, shifted or not.
                rost_numb11.Rosters_NumbersData = rosters_numbers_OF2012(Equipe)
                DtTeam.Rows(Equipe)("ID_Rosters") = rost_numb11.IDTeam

                ' Rosters
                ReDim rosters_OF2011(Equipe)(0 To Data_Rosters_Lenght_2011 - 1)
                ' With record start S, roster bytes run from S plus
                ' Data_IDTeam_Rosters_Numbers_Lenght_2011, for Data_Rosters_Lenght_2011 bytes; S
                ' here uses the shifted index.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * (Equipe - 12), rosters_OF2011(Equipe), 0, Data_Rosters_Lenght_2011)

                ' Numbers
                ReDim numbers_OF2012(Equipe)(0 To Data_Numbers_Lenght_2011 - 1)
                ' Numbers start right after the roster part, at S plus the ID length plus the
                ' roster length, again with the shifted S.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * (Equipe - 12), numbers_OF2012(Equipe), 0, Data_Numbers_Lenght_2011)
            Else

                ' Same three copies as the branch above, but S is the team's own index times the
                ' record length.
                ReDim rosters_numbers_OF2012(Equipe)(0 To Data_Rosters_Numbers_Lenght_2011 - 1)
                ' For team 5, S is 5 times Data_Rosters_Numbers_Lenght_2011.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_Rosters_Numbers_Lenght_2011 * Equipe, rosters_numbers_OF2012(Equipe), 0, Data_Rosters_Numbers_Lenght_2011)
                rost_numb11.Rosters_NumbersData = rosters_numbers_OF2012(Equipe)
                DtTeam.Rows(Equipe)("ID_Rosters") = rost_numb11.IDTeam

                ' Rosters
                ReDim rosters_OF2011(Equipe)(0 To Data_Rosters_Lenght_2011 - 1)
                ' Same roster offset rule as the shifted branch, with S taken from the team's own
                ' index.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * Equipe, rosters_OF2011(Equipe), 0, Data_Rosters_Lenght_2011)

                ' Numbers
                ReDim numbers_OF2012(Equipe)(0 To Data_Numbers_Lenght_2011 - 1)
                ' Same numbers offset rule, with S taken from the team's own index; this last copy
                ' reads the bytes furthest into the record.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * Equipe, numbers_OF2012(Equipe), 0, Data_Numbers_Lenght_2011)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads each team's formation record and stores its team ID in DtTeam. It uses the same shift
    ''' rule as the squad lists, so teams 310 up to NB_Teams_OF_2010 - 1 read from the slot twelve places
    ''' earlier.
    ''' </summary>
    Public Sub Lire_Formations_OF()

        ' As for kits, the whole formation block is rebuilt from src on each call, starting at
        ' Offset_OF_Formations_2011, and BlockCopy throws if src is too short.
        ReDim Formations_Data_2011(0 To NB_Max_Teams_OF_2011 * Data_Formations_Lenght_2011 - 1)
        Buffer.BlockCopy(src, Offset_OF_Formations_2011, Formations_Data_2011, 0, NB_Max_Teams_OF_2011 * Data_Formations_Lenght_2011)

        For Equipe As Integer = 0 To NB_Max_Teams_OF_2011 - 1
            ' This condition is the same as in the squad-list reader, so a shifted slot takes
            ' ID_Formation and ID_Rosters from the same earlier record index in their two blocks.
            If Equipe >= 310 AndAlso Equipe <= NB_Teams_OF_2010 - 1 Then
                ReDim formation_OF2012(Equipe)(0 To Data_Formations_Lenght_2011 - 1)
                ' Team 315 with NB_Teams_OF_2010 = 320 reads the formation record at 303 times
                ' Data_Formations_Lenght_2011.
                Buffer.BlockCopy(Formations_Data_2011, Data_Formations_Lenght_2011 * (Equipe - 12), formation_OF2012(Equipe), 0, Data_Formations_Lenght_2011)
                ' form11_OF is shared across iterations, so it must take this slot's record before
                ' IDTeam is read.
                form11_OF.formationData = formation_OF2012(Equipe)
                DtTeam.Rows(Equipe)("ID_Formation") = form11_OF.IDTeam
            Else
                ' Slots outside the shifted range use their own index, so team index and record
                ' index are equal here.
                ReDim formation_OF2012(Equipe)(0 To Data_Formations_Lenght_2011 - 1)
                Buffer.BlockCopy(Formations_Data_2011, Data_Formations_Lenght_2011 * Equipe, formation_OF2012(Equipe), 0, Data_Formations_Lenght_2011)
                form11_OF.formationData = formation_OF2012(Equipe)
                DtTeam.Rows(Equipe)("ID_Formation") = form11_OF.IDTeam
            End If
        Next

    End Sub

End Class
