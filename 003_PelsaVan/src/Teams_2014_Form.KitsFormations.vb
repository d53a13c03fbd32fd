' Moves team kit and formation records between the byte buffer src and the data tables on
' Main_Form. Saving walks the kits table and pushes each matching team's goalkeeper-home,
' player-home and player-away settings from Table_Teams_2014 into that kit's record through the
' shared kits14 object. It then packs the records into Kits_Data_OF2014 and writes that block back
' into src. Reading copies the formations block out of src, splits it into fixed-length records,
' and exposes each one through the shared form14_OF object. It then adds one Table_Formations_2014
' row per record and links the owning team row. Both directions look up team rows with
' Find_Index_Team, so Table_Teams_2014 must be filled before either runs.
Imports System.IO
Imports System.Runtime.InteropServices
Imports PES2008Lib.Constantes_2008
Imports PES2009Lib.Constantes_2009
Imports PES2010Lib.Constantes_2010
Imports PES2011Lib.Constantes_2011
Imports PES2012Lib.Constantes_2012
Imports PES2013Lib.Constantes_2013
Imports PES2014Lib.Constantes_2014
Imports PelsaVan.ListViewColumnSorter

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

#Region "SaveData"
    ''' <summary>
    ''' Writes each kit row's team settings into its kit record, then copies every record into
    ''' the kits block of src. Records are packed one after another, so record j starts at
    ''' Data_Kits_Lenght_2014 * j. For example, j = 3 starts at 3 * Data_Kits_Lenght_2014. Every
    ''' column read below must hold a value, because CInt or CBool on DBNull throws
    ''' InvalidCastException. src is only written after the loop, so a throw part way leaves src
    ''' unchanged.
    ''' </summary>
    Public Sub Save_kits_OF()
        'Saving kits data
        For j = 0 To Main_Form.Table_Kits_2014.Rows.Count - 1
            ' Charge the data
            '1) Kits Data
            Parametres_2014.kits14.KitsData = Parametres_2014.kits_OF2014(j)
            ' The team ID is assigned before the lookup, so it is set even for kit rows whose team
            ' is not found. Kit row j is paired with record kits_OF2014(j) by position, so the
            ' kits table must keep the same order as the records.
            Parametres_2014.kits14.IDTeam = CInt(Main_Form.Table_Kits_2014.Rows(j).Item("ID"))
            ' Find_Index_Team returns a string, and an empty string means no team row matches. In
            ' that case only the ID assignment above applies, but the record is still packed into
            ' Kits_Data_OF2014 at the end of this iteration.
            If Find_Index_Team(CInt(Main_Form.Table_Kits_2014.Rows(j).Item("ID"))) = "" Then
            Else
                ' The lookup runs a second time here, and its string result is converted
                ' implicitly to Integer. z is a row position in Table_Teams_2014, not a team ID.
                Dim z As Integer = Find_Index_Team(CInt(Main_Form.Table_Kits_2014.Rows(j).Item("ID")))
                '2) Teams Data
                Parametres_2014.kits14.PlHomeLocation = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeLoc")) ' Player Home Location
                ' The settings are only useful to the block copy below if kits14 acts on the array
                ' kits_OF2014(j) that was handed to KitsData, because that array is what gets
                ' packed.
                Parametres_2014.kits14.ActivPlHome = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("ActivPlHome")) ' Player Home Active
                'goalkeeper HOME kits
                Parametres_2014.kits14.GKHome3DModel = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome3DModel")) ' Goalkeeper Home 3D Model
                Parametres_2014.kits14.GKHomeCollar = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeCollar")) ' Goalkeeper Home Collar
                ' CBool turns any nonzero number into True, so the flag column may hold a Boolean
                ' or a number. Text must be "True" or "False", or a numeric string.
                Parametres_2014.kits14.GKHomeFlag = CBool(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeFlag")) ' Goalkeeper Home CoL FLag
                Parametres_2014.kits14.GKHomeBackNameLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeBackNameLoc"))
                Parametres_2014.kits14.GKHomeNameShape = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeNameShape"))
                ' The column is named ShortNumPos but feeds ShortNumLoc, and the next line follows
                ' the same pattern. Renaming either side must keep this pairing.
                Parametres_2014.kits14.GKHomeShortNumLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeShortNumPos"))
                Parametres_2014.kits14.GKHomeFrontNumLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeFrontNumPos"))
                Parametres_2014.kits14.GKHome_Shirt_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeShirtColor"))
                Parametres_2014.kits14.GKHome_Short_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeShortColor"))
                Parametres_2014.kits14.GKHome_Socks_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeSocksColor"))
                Parametres_2014.kits14.GKHome_Shirt_Second_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeSecondShirtColor"))
                Parametres_2014.kits14.GKHomeSleeve = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeSleeve")) ' Goalkeeper Home sleeve

                ' The number size and position fields from here to the badge positions repeat for
                ' the player home and player away kits with the same suffixes and only a different
                ' prefix.
                Parametres_2014.kits14.GKHomeBack_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeBack_Num_Pos_LR"))
                Parametres_2014.kits14.GKHomeBack_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeBack_Num_Size"))
                Parametres_2014.kits14.GKHomeFront_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeFront_Num_Size"))
                Parametres_2014.kits14.GKHomeFront_Num_Pos_UD = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeFront_Num_Pos_UD"))
                Parametres_2014.kits14.GKHomeFront_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeFront_Num_Pos_LR"))
                Parametres_2014.kits14.GKHomeShort_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeShort_Num_Size"))
                Parametres_2014.kits14.GKHomeShort_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeShort_Num_Pos_LR"))
                Parametres_2014.kits14.GKHomeShort_Num_Pos_UD = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHomeShort_Num_Pos_UD"))
                Parametres_2014.kits14.GKHome_Font_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Font_Pos"))
                Parametres_2014.kits14.GKHome_Font_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Font_Size"))
                Parametres_2014.kits14.GKHome_Tecfit = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Tecfit"))
                ' The column suffix Icon_Form maps to the property suffix Icon_Formation. The same
                ' mismatch recurs for the player home and away kits.
                Parametres_2014.kits14.GKHome_Icon_Formation = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Icon_Form"))
                Parametres_2014.kits14.GKHome_Long_Sleeve_Badge_Left_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Long_Sleeve_Badge_Left_Pos"))
                Parametres_2014.kits14.GKHome_Short_Sleeve_Badge_Left_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Short_Sleeve_Badge_Left_Pos"))
                Parametres_2014.kits14.GKHome_Long_Sleeve_Badge_Right_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Long_Sleeve_Badge_Right_Pos"))
                Parametres_2014.kits14.GKHome_Short_Sleeve_Badge_Right_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("GKHome_Short_Sleeve_Badge_Right_Pos"))

                ' player home kits
                Parametres_2014.kits14.PlHome3DModel = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome3DModel")) ' player Home 3D Model
                ' The player home block reads the Pl-prefixed versions of the goalkeeper columns
                ' above, in the same order.
                Parametres_2014.kits14.PlHomeCollar = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeCollar")) ' player Home Collar
                Parametres_2014.kits14.PlHomeFlag = CBool(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeFlag")) ' player Home CoL FLag
                Parametres_2014.kits14.PlHomeBackNameLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeBackNameLoc"))
                Parametres_2014.kits14.PlHomeNameShape = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeNameShape"))
                ' As with the goalkeeper, the ShortNumPos and FrontNumPos columns feed the
                ' ShortNumLoc and FrontNumLoc properties.
                Parametres_2014.kits14.PlHomeShortNumLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeShortNumPos"))
                Parametres_2014.kits14.PlHomeFrontNumLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeFrontNumPos"))
                Parametres_2014.kits14.PlHome_Shirt_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeShirtColor"))
                Parametres_2014.kits14.PlHome_Short_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeShortColor"))
                Parametres_2014.kits14.PlHome_Socks_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeSocksColor"))
                Parametres_2014.kits14.PlHome_Shirt_Second_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeSecondShirtColor"))
                Parametres_2014.kits14.PlHomeSleeve = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeSleeve")) ' player Home Sleeve

                Parametres_2014.kits14.PlHomeBack_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeBack_Num_Pos_LR"))
                Parametres_2014.kits14.PlHomeBack_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeBack_Num_Size"))
                Parametres_2014.kits14.PlHomeFront_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeFront_Num_Size"))
                Parametres_2014.kits14.PlHomeFront_Num_Pos_UD = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeFront_Num_Pos_UD"))
                Parametres_2014.kits14.PlHomeFront_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeFront_Num_Pos_LR"))
                Parametres_2014.kits14.PlHomeShort_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeShort_Num_Size"))
                Parametres_2014.kits14.PlHomeShort_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeShort_Num_Pos_LR"))
                Parametres_2014.kits14.PlHomeShort_Num_Pos_UD = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHomeShort_Num_Pos_UD"))
                Parametres_2014.kits14.PlHome_Font_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Font_Pos"))
                Parametres_2014.kits14.PlHome_Font_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Font_Size"))
                Parametres_2014.kits14.PlHome_Tecfit = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Tecfit"))
                ' The column name is PlHome_Icon_Form, while the property is
                ' PlHome_Icon_Formation.
                Parametres_2014.kits14.PlHome_Icon_Formation = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Icon_Form"))
                Parametres_2014.kits14.PlHome_Long_Sleeve_Badge_Left_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Long_Sleeve_Badge_Left_Pos"))
                Parametres_2014.kits14.PlHome_Short_Sleeve_Badge_Left_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Short_Sleeve_Badge_Left_Pos"))
                Parametres_2014.kits14.PlHome_Long_Sleeve_Badge_Right_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Long_Sleeve_Badge_Right_Pos"))
                Parametres_2014.kits14.PlHome_Short_Sleeve_Badge_Right_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlHome_Short_Sleeve_Badge_Right_Pos"))

                'player AWAY kits
                Parametres_2014.kits14.PlAway3DModel = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway3DModel")) ' player Away 3D Model
                ' The player away block mirrors the player home block. Each column name swaps Home
                ' for Away.
                Parametres_2014.kits14.PlAwayCollar = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayCollar")) ' player Away Collar
                ' The away flag goes through CBool like the home flags, so it follows the same
                ' conversion rules.
                Parametres_2014.kits14.PlAwayFlag = CBool(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayFlag")) ' player Away CoL FLag
                Parametres_2014.kits14.PlAwayBackNameLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayBackNameLoc"))
                Parametres_2014.kits14.PlAwayNameShape = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayNameShape"))
                ' The away short and front number columns use the Pos spelling, while the
                ' properties use Loc.
                Parametres_2014.kits14.PlAwayShortNumLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayShortNumPos"))
                Parametres_2014.kits14.PlAwayFrontNumLoc = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayFrontNumPos"))
                Parametres_2014.kits14.PlAway_Shirt_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayShirtColor"))
                Parametres_2014.kits14.PlAway_Short_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayShortColor"))
                Parametres_2014.kits14.PlAway_Socks_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwaySocksColor"))
                Parametres_2014.kits14.PlAway_Shirt_Second_Color = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwaySecondShirtColor"))
                Parametres_2014.kits14.PlAwaySleeve = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwaySleeve")) ' player Away Sleeve

                Parametres_2014.kits14.PlAwayBack_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayBack_Num_Pos_LR"))
                Parametres_2014.kits14.PlAwayBack_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayBack_Num_Size"))
                Parametres_2014.kits14.PlAwayFront_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayFront_Num_Size"))
                Parametres_2014.kits14.PlAwayFront_Num_Pos_UD = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayFront_Num_Pos_UD"))
                Parametres_2014.kits14.PlAwayFront_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayFront_Num_Pos_LR"))
                Parametres_2014.kits14.PlAwayShort_Num_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayShort_Num_Size"))
                Parametres_2014.kits14.PlAwayShort_Num_Pos_LR = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayShort_Num_Pos_LR"))
                Parametres_2014.kits14.PlAwayShort_Num_Pos_UD = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAwayShort_Num_Pos_UD"))
                Parametres_2014.kits14.PlAway_Font_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Font_Pos"))
                Parametres_2014.kits14.PlAway_Font_Size = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Font_Size"))
                Parametres_2014.kits14.PlAway_Tecfit = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Tecfit"))
                ' The away icon column also uses the shorter Icon_Form suffix.
                Parametres_2014.kits14.PlAway_Icon_Formation = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Icon_Form"))
                Parametres_2014.kits14.PlAway_Long_Sleeve_Badge_Left_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Long_Sleeve_Badge_Left_Pos"))
                Parametres_2014.kits14.PlAway_Short_Sleeve_Badge_Left_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Short_Sleeve_Badge_Left_Pos"))
                Parametres_2014.kits14.PlAway_Long_Sleeve_Badge_Right_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Long_Sleeve_Badge_Right_Pos"))
                ' This is the last team field written. Nothing after the End If depends on z, so
                ' skipped rows reach the block copy with only their ID changed.
                Parametres_2014.kits14.PlAway_Short_Sleeve_Badge_Right_Pos = CInt(Main_Form.Table_Teams_2014.Rows(z).Item("PlAway_Short_Sleeve_Badge_Right_Pos"))
            End If

            'save it in the kits section for file save
            Buffer.BlockCopy(Parametres_2014.kits_OF2014(j), 0, Parametres_2014.Kits_Data_OF2014, Parametres_2014.Data_Kits_Lenght_2014 * j, Parametres_2014.Data_Kits_Lenght_2014)
        Next

        ' This must run after the loop so that every record is in place. The whole
        ' Kits_Data_OF2014 array is copied, so slots with no matching kit row go back into src
        ' with whatever bytes the array already holds.
        Buffer.BlockCopy(Parametres_2014.Kits_Data_OF2014, 0, src, Parametres_2014.Offset_OF_Kits_2014, Parametres_2014.Kits_Data_OF2014.Length)
        ' The log line is written only after both block copies succeed. An exception in the loop
        ' ends the method before src or the log is touched.
        MyLog.Write("Save Kits in OF")
    End Sub
#End Region

#Region "Formations Data Read and Save"

    ''' <summary>
    ''' Reads the formation block from src into Formations_Data_OF2014, cuts it into one array per
    ''' team, and fills Table_Formations_2014 from the fields that form14_OF exposes. The table must
    ''' be empty beforehand, because nothing here clears it, so calling this twice would duplicate
    ''' every row.
    ''' </summary>
    Public Sub Lire_Formations_OF()
        ' ReDim takes an upper bound, hence the minus one. For example, 3 teams with 10-byte
        ' records gives a bound of 29 and exactly 30 bytes.
        ReDim Parametres_2014.Formations_Data_OF2014(Parametres_2014.NB_Max_Teams_OF_2014 * Parametres_2014.Data_Formations_Lenght_2014 - 1)
        ' The whole block for the maximum team count is copied at once. src must hold at least
        ' Offset_OF_Formations_2014 plus that many bytes, or BlockCopy throws ArgumentException.
        Buffer.BlockCopy(src, Parametres_2014.Offset_OF_Formations_2014, Parametres_2014.Formations_Data_OF2014, 0, Parametres_2014.NB_Max_Teams_OF_2014 * Parametres_2014.Data_Formations_Lenght_2014)

        ' Only NB_Teams_OF_2014 records are split out. Any slots between that count and
        ' NB_Max_Teams_OF_2014 stay in the combined buffer but get no row.
        For i = 0 To Parametres_2014.NB_Teams_OF_2014 - 1
            ' Each team gets a fresh array of one record's length. The outer formation_OF2014
            ' array must already have at least NB_Teams_OF_2014 slots, or this line fails.
            ReDim Parametres_2014.formation_OF2014(i)(Parametres_2014.Data_Formations_Lenght_2014 - 1)
            ' Record i starts at Data_Formations_Lenght_2014 * i. With 10-byte records, record 2
            ' starts at byte 20.
            Buffer.BlockCopy(Parametres_2014.Formations_Data_OF2014, Parametres_2014.Data_Formations_Lenght_2014 * i, Parametres_2014.formation_OF2014(i), 0, Parametres_2014.Data_Formations_Lenght_2014)
            ' decomposer record en PES3 mode depuis le PES2011
            Parametres_2014.form14_OF.formationData = Parametres_2014.formation_OF2014(i) 'Charge en formation record pour le PES3 mode depuis le PES2011

            ' row is a field of the form rather than a local, so it holds the last row added once
            ' the loop ends. NewRow gives the table's schema, so every column name below must
            ' exist in Table_Formations_2014, or an ArgumentException is thrown.
            row = Main_Form.Table_Formations_2014.NewRow
            ' Index keeps the slot position in the file, which can differ from the team ID stored
            ' in the next column.
            row("Index") = i
            row("ID") = Parametres_2014.form14_OF.IDTeam
            row("FKL") = Parametres_2014.form14_OF.FKL
            row("FKS") = Parametres_2014.form14_OF.FKS
            row("FK2") = Parametres_2014.form14_OF.FK2
            row("CKL") = Parametres_2014.form14_OF.CKL
            row("CKR") = Parametres_2014.form14_OF.CKR
            ' The table uses the short column names Pen and Cap for the Penalties and Capitaine
            ' fields.
            row("Pen") = Parametres_2014.form14_OF.Penalties
            row("Cap") = Parametres_2014.form14_OF.Capitaine
            'Team Orders
            row("Player_Join_Attack_1") = Parametres_2014.form14_OF.Player_Join_Attack_1
            row("Player_Join_Attack_2") = Parametres_2014.form14_OF.Player_Join_Attack_2
            row("Player_Join_Attack_3") = Parametres_2014.form14_OF.Player_Join_Attack_3
            'Team Tactique
            row("Preset_Tactics_1_Strategy") = Parametres_2014.form14_OF.Preset_Tactics_1_Strategy
            row("Preset_Tactics_2_Strategy") = Parametres_2014.form14_OF.Preset_Tactics_2_Strategy
            row("Preset_Tactics_3_Strategy") = Parametres_2014.form14_OF.Preset_Tactics_3_Strategy
            'Tactical Assistance
            row("Tactical_Assistance_Offside_Trap") = Parametres_2014.form14_OF.Tactical_Assistance_Offside_Trap
            row("Tactical_Assistance_Substitutions") = Parametres_2014.form14_OF.Tactical_Assistance_Substitutions
            row("Tactical_Assistance_Change_Preset_Tactics") = Parametres_2014.form14_OF.Tactical_Assistance_Change_Preset_Tactics
            row("Tactical_Assistance_Change_Combination_Play") = Parametres_2014.form14_OF.Tactical_Assistance_Change_Combination_Play
            'Players Support_PT1
            row("Player_Support_PT1") = Parametres_2014.form14_OF.Player_Support_PT1
            row("Support_Range_PT1") = Parametres_2014.form14_OF.Support_Range_PT1
            row("Position_Switch_PT1") = Parametres_2014.form14_OF.Position_Switch_PT1
            row("Front_Line_Pressure_PT1") = Parametres_2014.form14_OF.Front_Line_Pressure_PT1
            row("Defensive_Line_PT1") = Parametres_2014.form14_OF.Defensive_Line_PT1
            row("Defensive_Compactness_PT1") = Parametres_2014.form14_OF.Defensive_Compactness_PT1
            row("Shifting_To_Attack_PT1") = Parametres_2014.form14_OF.Shifting_To_Attack_PT1
            row("Attack_Defence_Level_PT1") = Parametres_2014.form14_OF.Attack_Defence_Level_PT1
            'Players Support_PT2
            row("Player_Support_PT2") = Parametres_2014.form14_OF.Player_Support_PT2
            row("Support_Range_PT2") = Parametres_2014.form14_OF.Support_Range_PT2
            row("Position_Switch_PT2") = Parametres_2014.form14_OF.Position_Switch_PT2
            row("Front_Line_Pressure_PT2") = Parametres_2014.form14_OF.Front_Line_Pressure_PT2
            row("Defensive_Line_PT2") = Parametres_2014.form14_OF.Defensive_Line_PT2
            row("Defensive_Compactness_PT2") = Parametres_2014.form14_OF.Defensive_Compactness_PT2
            row("Shifting_To_Attack_PT2") = Parametres_2014.form14_OF.Shifting_To_Attack_PT2
            row("Attack_Defence_Level_PT2") = Parametres_2014.form14_OF.Attack_Defence_Level_PT2
            'Players Support_PT3
            row("Player_Support_PT3") = Parametres_2014.form14_OF.Player_Support_PT3
            row("Support_Range_PT3") = Parametres_2014.form14_OF.Support_Range_PT3
            row("Position_Switch_PT3") = Parametres_2014.form14_OF.Position_Switch_PT3
            row("Front_Line_Pressure_PT3") = Parametres_2014.form14_OF.Front_Line_Pressure_PT3
            row("Defensive_Line_PT3") = Parametres_2014.form14_OF.Defensive_Line_PT3
            row("Defensive_Compactness_PT3") = Parametres_2014.form14_OF.Defensive_Compactness_PT3
            row("Shifting_To_Attack_PT3") = Parametres_2014.form14_OF.Shifting_To_Attack_PT3
            row("Attack_Defence_Level_PT3") = Parametres_2014.form14_OF.Attack_Defence_Level_PT3
            'End Players Support
            Main_Form.Table_Formations_2014.Rows.Add(row)
            ' An empty result from Find_Index_Team means no team row has this ID, so the link step
            ' is skipped for this record.
            If Find_Index_Team(Parametres_2014.form14_OF.IDTeam) = "" Then
                Continue For
            End If
            ' This second lookup returns the same row position as the test above, converted
            ' implicitly from string to Integer.
            Dim y As Integer = Find_Index_Team(Parametres_2014.form14_OF.IDTeam)
            ' The link is stored as the formation's team ID, not the slot index i, so the team row
            ' refers to its formation by ID.
            Main_Form.Table_Teams_2014.Rows(y).Item("ID_Formation") = Parametres_2014.form14_OF.IDTeam
        Next
        ' The log line is written once, after every team record has been turned into a row.
        MyLog.Write("Read Formations Data from OF")
    End Sub

#End Region

End Class
