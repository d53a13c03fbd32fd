' Writes edited rows from three DataTables (Champions League kits, formations and chants) back
' into fixed-length byte records and then into larger uncompressed database buffers. For each row,
' a helper object is attached to that slot's byte array and its properties are set from the row's
' columns. The slot array is then copied out, so the bytes that reach the buffer are whatever the
' array holds after those assignments. Kits and formations go through a contiguous staging array,
' which is copied into its buffer at a fixed offset once the loop ends. Chants skip the staging
' step and copy each record straight into its buffer.
Imports nQuant
Imports ComponentFactory.Krypton.Toolkit
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports zlib
Imports PESLib.Player
Imports PESLib.Club


Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Kits are saved in two stages: each table row updates its own record array, the record is
    ''' copied into CL_Kits_Data_OF2013, and the whole staging array is then copied into
    ''' CL_Kits_DB_dt04_Unz. Nothing here allocates, so CL_kits_OF2013 must already hold one array
    ''' per table row and the staging array must be large enough for every slot.
    ''' </summary>
    Private Sub Save_CL_Kits_DB()

        ' Rows and records are matched only by index, so row k always edits record k. An empty
        ' table skips the loop, but the final copy at the end still runs and writes the unchanged
        ' staging array.
        For slot As Integer = 0 To Table_CL_Kits_2013.Rows.Count - 1

            ' Order matters: kits13 is attached to this slot's array before any field is set, and
            ' the array is copied out only after every field has been set.
            kits13.KitsData = CL_kits_OF2013(slot)

            ' CInt throws InvalidCastException on a DBNull cell. That aborts the save part-way,
            ' after earlier slots have already been copied into the staging array but before the
            ' final copy to the database buffer.
            kits13.IDTeam = CInt(Table_CL_Kits_2013.Rows(slot).Item("ID"))
            kits13.PlHomeLocation = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeLoc"))
            kits13.ActivPlHome = CInt(Table_CL_Kits_2013.Rows(slot).Item("ActivPlHome"))
            kits13.GKHome3DModel = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome3DModel"))
            kits13.GKHomeCollar = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeCollar"))
            ' CBool turns any nonzero number into True and 0 into False. A string cell must read
            ' "True" or "False", or hold a number.
            kits13.GKHomeFlag = CBool(Table_CL_Kits_2013.Rows(slot).Item("GKHomeFlag"))
            kits13.GKHomeBackNameLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeBackNameLoc"))
            kits13.GKHomeNameShape = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeNameShape"))
            ' Here the column name ends in Pos while the property ends in Loc. The same pairing
            ' recurs for the front number and in the player home and away groups, so renaming
            ' either side means updating both.
            kits13.GKHomeShortNumLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeShortNumPos"))
            kits13.GKHomeFrontNumLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeFrontNumPos"))
            kits13.GKHome_Shirt_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeShirtColor"))
            kits13.GKHome_Short_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeShortColor"))
            kits13.GKHome_Socks_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeSocksColor"))
            kits13.GKHome_Shirt_Second_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeSecondShirtColor"))
            kits13.GKHomeSleeve = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeSleeve"))
            kits13.GKHomeBack_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeBack_Num_Pos_LR"))
            kits13.GKHomeBack_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeBack_Num_Size"))
            kits13.GKHomeFront_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeFront_Num_Size"))
            kits13.GKHomeFront_Num_Pos_UD = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeFront_Num_Pos_UD"))
            kits13.GKHomeFront_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeFront_Num_Pos_LR"))
            kits13.GKHomeShort_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeShort_Num_Size"))
            kits13.GKHomeShort_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeShort_Num_Pos_LR"))
            kits13.GKHomeShort_Num_Pos_UD = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHomeShort_Num_Pos_UD"))
            kits13.GKHome_Font_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Font_Pos"))
            kits13.GKHome_Font_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Font_Size"))
            kits13.GKHome_Tecfit = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Tecfit"))
            ' The column is "GKHome_Icon_Form", not "GKHome_Icon_Formation". The same short name
            ' is used in both player groups.
            kits13.GKHome_Icon_Formation = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Icon_Form"))
            kits13.GKHome_Long_Sleeve_Badge_Left_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Long_Sleeve_Badge_Left_Pos"))
            kits13.GKHome_Short_Sleeve_Badge_Left_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Short_Sleeve_Badge_Left_Pos"))
            kits13.GKHome_Long_Sleeve_Badge_Right_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Long_Sleeve_Badge_Right_Pos"))
            kits13.GKHome_Short_Sleeve_Badge_Right_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("GKHome_Short_Sleeve_Badge_Right_Pos"))

            ' The outfield home group mirrors the goalkeeper block field for field under the
            ' PlHome prefix. PlHomeLocation above is a separate value read from the PlHomeLoc
            ' column.
            kits13.PlHome3DModel = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome3DModel"))
            kits13.PlHomeCollar = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeCollar"))
            kits13.PlHomeFlag = CBool(Table_CL_Kits_2013.Rows(slot).Item("PlHomeFlag"))
            kits13.PlHomeBackNameLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeBackNameLoc"))
            kits13.PlHomeNameShape = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeNameShape"))
            kits13.PlHomeShortNumLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeShortNumPos"))
            kits13.PlHomeFrontNumLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeFrontNumPos"))
            kits13.PlHome_Shirt_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeShirtColor"))
            kits13.PlHome_Short_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeShortColor"))
            kits13.PlHome_Socks_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeSocksColor"))
            kits13.PlHome_Shirt_Second_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeSecondShirtColor"))
            kits13.PlHomeSleeve = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeSleeve"))
            kits13.PlHomeBack_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeBack_Num_Pos_LR"))
            kits13.PlHomeBack_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeBack_Num_Size"))
            kits13.PlHomeFront_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeFront_Num_Size"))
            kits13.PlHomeFront_Num_Pos_UD = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeFront_Num_Pos_UD"))
            kits13.PlHomeFront_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeFront_Num_Pos_LR"))
            kits13.PlHomeShort_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeShort_Num_Size"))
            kits13.PlHomeShort_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeShort_Num_Pos_LR"))
            kits13.PlHomeShort_Num_Pos_UD = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHomeShort_Num_Pos_UD"))
            kits13.PlHome_Font_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Font_Pos"))
            kits13.PlHome_Font_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Font_Size"))
            kits13.PlHome_Tecfit = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Tecfit"))
            kits13.PlHome_Icon_Formation = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Icon_Form"))
            kits13.PlHome_Long_Sleeve_Badge_Left_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Long_Sleeve_Badge_Left_Pos"))
            kits13.PlHome_Short_Sleeve_Badge_Left_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Short_Sleeve_Badge_Left_Pos"))
            kits13.PlHome_Long_Sleeve_Badge_Right_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Long_Sleeve_Badge_Right_Pos"))
            kits13.PlHome_Short_Sleeve_Badge_Right_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlHome_Short_Sleeve_Badge_Right_Pos"))

            ' The away group repeats the same set under the PlAway prefix. No goalkeeper away
            ' fields are written by this method.
            kits13.PlAway3DModel = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway3DModel"))
            kits13.PlAwayCollar = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayCollar"))
            kits13.PlAwayFlag = CBool(Table_CL_Kits_2013.Rows(slot).Item("PlAwayFlag"))
            kits13.PlAwayBackNameLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayBackNameLoc"))
            kits13.PlAwayNameShape = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayNameShape"))
            kits13.PlAwayShortNumLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayShortNumPos"))
            kits13.PlAwayFrontNumLoc = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayFrontNumPos"))
            kits13.PlAway_Shirt_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayShirtColor"))
            kits13.PlAway_Short_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayShortColor"))
            kits13.PlAway_Socks_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwaySocksColor"))
            kits13.PlAway_Shirt_Second_Color = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwaySecondShirtColor"))
            kits13.PlAwaySleeve = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwaySleeve"))
            kits13.PlAwayBack_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayBack_Num_Pos_LR"))
            kits13.PlAwayBack_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayBack_Num_Size"))
            kits13.PlAwayFront_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayFront_Num_Size"))
            kits13.PlAwayFront_Num_Pos_UD = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayFront_Num_Pos_UD"))
            kits13.PlAwayFront_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayFront_Num_Pos_LR"))
            kits13.PlAwayShort_Num_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayShort_Num_Size"))
            kits13.PlAwayShort_Num_Pos_LR = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayShort_Num_Pos_LR"))
            kits13.PlAwayShort_Num_Pos_UD = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAwayShort_Num_Pos_UD"))
            kits13.PlAway_Font_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Font_Pos"))
            kits13.PlAway_Font_Size = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Font_Size"))
            kits13.PlAway_Tecfit = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Tecfit"))
            kits13.PlAway_Icon_Formation = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Icon_Form"))
            kits13.PlAway_Long_Sleeve_Badge_Left_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Long_Sleeve_Badge_Left_Pos"))
            kits13.PlAway_Short_Sleeve_Badge_Left_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Short_Sleeve_Badge_Left_Pos"))
            kits13.PlAway_Long_Sleeve_Badge_Right_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Long_Sleeve_Badge_Right_Pos"))
            kits13.PlAway_Short_Sleeve_Badge_Right_Pos = CInt(Table_CL_Kits_2013.Rows(slot).Item("PlAway_Short_Sleeve_Badge_Right_Pos"))

            ' Each record lands at slot times the record length. For example, if the length were
            ' 100, slot 3 would fill bytes 300 to 399 of the staging array. BlockCopy throws
            ' ArgumentException if that range runs past the end of CL_Kits_Data_OF2013.
            Buffer.BlockCopy(CL_kits_OF2013(slot), 0, CL_Kits_Data_OF2013, Data_DB_Kits_Lenght_2013 * slot, Data_DB_Kits_Lenght_2013)

        Next

        ' The full Length of the staging array is copied, not just the rows written in the loop.
        ' If the table has fewer rows than the array has slots, the trailing records are copied
        ' with whatever they held before.
        Buffer.BlockCopy(CL_Kits_Data_OF2013, 0, CL_Kits_DB_dt04_Unz, Offset_DB_04_CL_Kits_2013, CL_Kits_Data_OF2013.Length)


    End Sub

    ''' <summary>
    ''' Formations follow the same two-stage pattern as kits. Records go into Formations_Data_OF2013
    ''' and then into Formations_DB_dt04_Unz at Offset_DB_04_Formations_2013.
    ''' </summary>
    Private Sub Save_Formations_DB()

        ' The loop bound and the ID column come from this form's Table_Formations_2013.
        For slot As Integer = 0 To Table_Formations_2013.Rows.Count - 1

            form13_DB.formationData = formation_OF2013(slot)

            form13_DB.IDTeam = CInt(Table_Formations_2013.Rows(slot).Item("ID"))

            ' The remaining columns are read through Main_Form.Table_Formations_2013 with the same
            ' row index. Both tables must therefore hold the same rows in the same order, with at
            ' least as many rows as this form's table.
            form13_DB.Preset_Tactics_1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Preset_Tactics_1"))
            form13_DB.FKL = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("FKL"))
            form13_DB.FKS = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("FKS"))
            form13_DB.FK2 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("FK2"))
            form13_DB.CKL = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("CKL"))
            form13_DB.CKR = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("CKR"))
            ' The short column names map to longer properties: "Pen" feeds Penalties, and "Cap" on
            ' the next line feeds Capitaine.
            form13_DB.Penalties = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Pen"))
            form13_DB.Capitaine = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Cap"))
            form13_DB.Player_Support_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Player_Support_PT1"))
            form13_DB.Support_Range_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Support_Range_PT1"))
            form13_DB.Position_Switch_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Position_Switch_PT1"))
            form13_DB.Attacking_Style_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Attacking_Style_PT1"))
            form13_DB.Pressing_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Pressing_PT1"))
            form13_DB.Defensive_Line_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Defensive_Line_PT1"))
            form13_DB.Compactness_PT1 = CInt(Main_Form.Table_Formations_2013.Rows(slot).Item("Compactness_PT1"))

            ' Placement works as it does for kits. With a record length of 50, for example, slot 2
            ' would occupy bytes 100 to 149 of Formations_Data_OF2013.
            Buffer.BlockCopy(formation_OF2013(slot), 0, Formations_Data_OF2013, Data_DB_Formations_Lenght_2013 * slot, Data_DB_Formations_Lenght_2013)

        Next

        ' As with kits, the entire staging array is written into the buffer, including any slots
        ' the loop did not reach.
        Buffer.BlockCopy(Formations_Data_OF2013, 0, Formations_DB_dt04_Unz, Offset_DB_04_Formations_2013, Formations_Data_OF2013.Length)


    End Sub

    ''' <summary>
    ''' Chants have no staging array and no final copy: each record is written directly into
    ''' Chants_dt03_Unz inside the loop.
    ''' </summary>
    Private Sub Save_Chants_DB()

        ' The count comes from NB_Chants_DB_2013, not from the table. If the table has fewer rows,
        ' the Rows indexer throws IndexOutOfRangeException once slot passes its end. Extra rows
        ' are ignored.
        For slot As Integer = 0 To NB_Chants_DB_2013 - 1

            Chants13.Chants_DB_Data = Chants_DB_OF2013(slot)

            ' This table names its team column "ID_Team", unlike the "ID" column used by the kits
            ' and formations tables.
            Chants13.IDTeam = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("ID_Team"))
            Chants13.Slot_0 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_0"))
            Chants13.Slot_0_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_0_img"))
            Chants13.Slot_1 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_1"))
            Chants13.Slot_1_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_1_img"))
            Chants13.Slot_2 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_2"))
            Chants13.Slot_2_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_2_img"))
            Chants13.Slot_3 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_3"))
            Chants13.Slot_3_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_3_img"))
            Chants13.Slot_4 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_4"))
            Chants13.Slot_4_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_4_img"))
            Chants13.Slot_5 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_5"))
            Chants13.Slot_5_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_5_img"))
            Chants13.Slot_6 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_6"))
            Chants13.Slot_6_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_6_img"))
            Chants13.Slot_7 = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_7"))
            Chants13.Slot_7_IMG = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Slot_7_img"))
            ' Nb_Slots is read from its own column and is not computed from the eight slot and
            ' image pairs, so the editor must keep it consistent itself.
            Chants13.Nb_Slots = CInt(Main_Form.Table_Chants_2013.Rows(slot).Item("Nb_Slots"))

            ' Records start 4 bytes past Offset_DB_03_Chants_2013, and those 4 bytes are not
            ' written here. For example, with an offset of 1000 and a record length of 40, slot 2
            ' lands at 1000 + 4 + 80 = 1084 and fills bytes 1084 to 1123.
            Buffer.BlockCopy(Chants_DB_OF2013(slot), 0, Chants_dt03_Unz, Offset_DB_03_Chants_2013 + 4 + Data_Chants_DB_Lenght_2013 * slot, Data_Chants_DB_Lenght_2013)

        Next

    End Sub

End Class
