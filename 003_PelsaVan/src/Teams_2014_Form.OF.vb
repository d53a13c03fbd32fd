Imports System.IO
Imports System.Text
Imports PESLib.Misc

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Teams names OF"

    ''' <summary>
    ''' Copies the team-name section of the option file into Teams_Data_OF2014 and gives each of the
    ''' NB_Teams_OF_2014 records one row of Table_Teams_2014. Teams missing from Table_ID_Teams_2014
    ''' get Order_Base numbers after its rows, as Lire_Teamname_DB does.
    ''' </summary>
    Public Sub Lire_Teamname_OF()
        Main_Form.Table_Teams_2014.Clear()

        ' The whole section is kept, so that saving writes the unused slots back unchanged.
        ReDim Parametres_2014.Teams_Data_OF2014(Parametres_2014.NB_Max_Teams_OF_2014 * Parametres_2014.Data_TeamNames_Lenght_2014 - 1)
        Buffer.BlockCopy(src, Parametres_2014.Offset_OF_TeamsNames_2014, Parametres_2014.Teams_Data_OF2014, 0, Parametres_2014.Teams_Data_OF2014.Length)

        Dim Index_Add As Integer = Main_Form.Table_ID_Teams_2014.Rows.Count
        For i As Integer = 0 To Parametres_2014.NB_Teams_OF_2014 - 1
            ' A record of the option file is the start of the team record that Team14 reads (its
            ' 2013 length): the bytes past it stay zero here and are not written back.
            ReDim Parametres_2014.nations_OF2014(i)(Parametres_2013.Data_TeamNames_Lenght_2013 - 1)
            Buffer.BlockCopy(Parametres_2014.Teams_Data_OF2014, Parametres_2014.Data_TeamNames_Lenght_2014 * i, Parametres_2014.nations_OF2014(i), 0, Parametres_2014.Data_TeamNames_Lenght_2014)
            Parametres_2014.team14.teamData = Parametres_2014.nations_OF2014(i)

            row = Main_Form.Table_Teams_2014.NewRow
            row("Index") = i
            If Find_Index_IDTeam2(Parametres_2014.team14.IDTeam) = "" Then
                row("Order_Base") = Index_Add
                Index_Add += 1
            Else
                row("Order_Base") = CInt(Find_Index_IDTeam2(Parametres_2014.team14.IDTeam))
            End If
            Team_Row_From_Record(row)
            Main_Form.Table_Teams_2014.Rows.Add(row)
        Next

        MyLog.Write("Read Teams Names Data from OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Fills a Table_Teams_2014 row from the record team14 holds. The kit, chant and banner columns
    ''' the record does not carry start at zero (False, empty text, colour "0"), so the kit and
    ''' formation readers and the savers find a value in every cell.
    ''' </summary>
    Private Sub Team_Row_From_Record(ByVal Team_Row As DataRow)
        Dim team14 As PES2014Lib.Team14 = Parametres_2014.team14
        Team_Row("ID") = team14.IDTeam
        Team_Row("Real_ID") = team14.Real_ID
        Team_Row("TeamName1") = team14.TeamName
        Team_Row("TeamName_French") = team14.TeamName_French
        Team_Row("TeamName_German") = team14.TeamName_German
        Team_Row("TeamName_Italian") = team14.TeamName_Italian
        Team_Row("TeamName_Spanish") = team14.TeamName_Spanish
        Team_Row("TeamName_Japanese") = team14.TeamName_Japanese
        Team_Row("TeamName_Korean") = team14.TeamName_Korean
        Team_Row("TeamName_Chinese") = team14.TeamName_Chinese
        Team_Row("TeamName_USA") = team14.TeamName_USA
        Team_Row("TeamName_Polish") = team14.TeamName_Polish
        Team_Row("TeamName_Portugues") = team14.TeamName_Portugues
        Team_Row("TeamName_Mexican") = team14.TeamName_Mexican
        Team_Row("TeamName_Russian") = team14.TeamName_Russian
        Team_Row("TeamName_Greek") = team14.TeamName_Greek
        Team_Row("TeamName_Swedish") = team14.TeamName_Swedish
        Team_Row("TeamName_Dutch") = team14.TeamName_Dutch
        Team_Row("TeamName_Brasilian") = team14.TeamName_Brasilian
        Team_Row("TeamName_Turkish") = team14.TeamName_Turkish
        Team_Row("TeamName_Unk") = team14.TeamName_Unk
        Team_Row("TeamName_Arabic") = team14.TeamName_Arabic
        Team_Row("TeamAbrev") = team14.TeamAbrev
        Team_Row("Stadium") = team14.Stadium
        Team_Row("Team_Stadium_Name") = team14.Homeground_Stadium_Name
        Team_Row("IDLogo") = team14.IDLogo
        Team_Row("ID3") = team14.ID3
        Team_Row("ActivChant") = team14.ActivChant
        Team_Row("Country") = team14.Country
        Team_Row("Edited") = team14.Edited
        Team_Row("Licensed") = team14.Licensed
        Team_Row("Color1") = team14.Color1.ToString
        Team_Row("Color2") = team14.Color2.ToString
        Team_Row("Color3") = team14.Color3.ToString

        ' Banner offset 4 (black slots) when two of the colour's channels are full, 18 (white
        ' slots) otherwise, as in Lire_Teamname_DB.
        Dim RGB As Integer() = LireColor(team14.Color1.ToString)
        Team_Row("Red_1") = RGB(0)
        Team_Row("Green_1") = RGB(1)
        Team_Row("Blue_1") = RGB(2)
        If (RGB(1) = 255 And RGB(2) = 255) Or (RGB(0) = 255 And RGB(2) = 255) Or (RGB(0) = 255 And RGB(1) = 255) Then
            Team_Row("Offset_Banner") = 4
        Else
            Team_Row("Offset_Banner") = 18
        End If

        For Each Column As DataColumn In Team_Row.Table.Columns
            If Team_Row.IsNull(Column) Then
                If Column.DataType Is GetType(Boolean) Then
                    Team_Row(Column) = False
                ElseIf Column.DataType Is GetType(String) Then
                    Team_Row(Column) = If(Column.ColumnName.EndsWith("Color"), "0", "")
                Else
                    Team_Row(Column) = 0
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes every row of Table_Teams_2014 back into its record (the row's Index), then the whole
    ''' team-name section into src.
    ''' </summary>
    Public Sub Save_Teamname_OF()
        For i As Integer = 0 To Main_Form.Table_Teams_2014.Rows.Count - 1
            Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(i)
            Dim Index As Integer = CInt(Team_Row("Index"))
            Record_From_Team_Row(Team_Row, Parametres_2014.nations_OF2014(Index))
            Buffer.BlockCopy(Parametres_2014.nations_OF2014(Index), 0, Parametres_2014.Teams_Data_OF2014, Parametres_2014.Data_TeamNames_Lenght_2014 * Index, Parametres_2014.Data_TeamNames_Lenght_2014)
        Next

        Buffer.BlockCopy(Parametres_2014.Teams_Data_OF2014, 0, src, Parametres_2014.Offset_OF_TeamsNames_2014, Parametres_2014.Teams_Data_OF2014.Length)
        MyLog.Write("Save Teams Names in OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Writes the editable columns of a Table_Teams_2014 row into a team record.
    ''' </summary>
    Private Sub Record_From_Team_Row(ByVal Team_Row As DataRow, ByVal Record As Byte())
        Dim team14 As PES2014Lib.Team14 = Parametres_2014.team14
        team14.teamData = Record
        team14.IDTeam = CInt(Team_Row("ID"))
        team14.TeamName = CStr(Team_Row("TeamName1"))
        team14.TeamName_French = CStr(Team_Row("TeamName_French"))
        team14.TeamName_German = CStr(Team_Row("TeamName_German"))
        team14.TeamName_Italian = CStr(Team_Row("TeamName_Italian"))
        team14.TeamName_Spanish = CStr(Team_Row("TeamName_Spanish"))
        team14.TeamName_Japanese = CStr(Team_Row("TeamName_Japanese"))
        team14.TeamName_Korean = CStr(Team_Row("TeamName_Korean"))
        team14.TeamName_Chinese = CStr(Team_Row("TeamName_Chinese"))
        team14.TeamName_USA = CStr(Team_Row("TeamName_USA"))
        team14.TeamName_Polish = CStr(Team_Row("TeamName_Polish"))
        team14.TeamName_Portugues = CStr(Team_Row("TeamName_Portugues"))
        team14.TeamName_Mexican = CStr(Team_Row("TeamName_Mexican"))
        team14.TeamName_Russian = CStr(Team_Row("TeamName_Russian"))
        team14.TeamName_Greek = CStr(Team_Row("TeamName_Greek"))
        team14.TeamName_Swedish = CStr(Team_Row("TeamName_Swedish"))
        team14.TeamName_Dutch = CStr(Team_Row("TeamName_Dutch"))
        team14.TeamName_Brasilian = CStr(Team_Row("TeamName_Brasilian"))
        team14.TeamName_Turkish = CStr(Team_Row("TeamName_Turkish"))
        team14.TeamName_Unk = CStr(Team_Row("TeamName_Unk"))
        team14.TeamName_Arabic = CStr(Team_Row("TeamName_Arabic"))
        team14.TeamAbrev = CStr(Team_Row("TeamAbrev"))
        team14.Stadium = CInt(Team_Row("Stadium"))
        team14.Homeground_Stadium_Name = CStr(Team_Row("Team_Stadium_Name"))
        team14.IDLogo = CInt(Team_Row("IDLogo"))
        team14.ID3 = CInt(Team_Row("ID3"))
        team14.ActivChant = CBool(Team_Row("ActivChant"))
        team14.Country = CInt(Team_Row("Country"))
        team14.Color1 = CInt(Team_Row("Color1"))
        team14.Color2 = CInt(Team_Row("Color2"))
        team14.Color3 = CInt(Team_Row("Color3"))
    End Sub

#End Region

#Region "Formations OF"

    ''' <summary>
    ''' Writes every row of Table_Formations_2014 back into its record (the row's Index), then the
    ''' whole formation section into src. The player places, roles and order of a team are written
    ''' into its record by the Save button of the formation tab.
    ''' </summary>
    Public Sub Save_Formations_OF()
        For j As Integer = 0 To Main_Form.Table_Formations_2014.Rows.Count - 1
            Dim Formation_Row As DataRow = Main_Form.Table_Formations_2014.Rows(j)
            Dim Index As Integer = CInt(Formation_Row("Index"))
            Dim form14_OF As PES2014Lib.Formation14_OF = Parametres_2014.form14_OF
            form14_OF.formationData = Parametres_2014.formation_OF2014(Index)

            form14_OF.IDTeam = CInt(Formation_Row("ID"))
            form14_OF.FKL = CInt(Formation_Row("FKL"))
            form14_OF.FKS = CInt(Formation_Row("FKS"))
            form14_OF.FK2 = CInt(Formation_Row("FK2"))
            form14_OF.CKL = CInt(Formation_Row("CKL"))
            form14_OF.CKR = CInt(Formation_Row("CKR"))
            form14_OF.Penalties = CInt(Formation_Row("Pen"))
            form14_OF.Capitaine = CInt(Formation_Row("Cap"))
            form14_OF.Player_Join_Attack_1 = CInt(Formation_Row("Player_Join_Attack_1"))
            form14_OF.Player_Join_Attack_2 = CInt(Formation_Row("Player_Join_Attack_2"))
            form14_OF.Player_Join_Attack_3 = CInt(Formation_Row("Player_Join_Attack_3"))
            form14_OF.Preset_Tactics_1_Strategy = CInt(Formation_Row("Preset_Tactics_1_Strategy"))
            form14_OF.Preset_Tactics_2_Strategy = CInt(Formation_Row("Preset_Tactics_2_Strategy"))
            form14_OF.Preset_Tactics_3_Strategy = CInt(Formation_Row("Preset_Tactics_3_Strategy"))
            form14_OF.Tactical_Assistance_Offside_Trap = CInt(Formation_Row("Tactical_Assistance_Offside_Trap"))
            form14_OF.Tactical_Assistance_Substitutions = CInt(Formation_Row("Tactical_Assistance_Substitutions"))
            form14_OF.Tactical_Assistance_Change_Preset_Tactics = CInt(Formation_Row("Tactical_Assistance_Change_Preset_Tactics"))
            form14_OF.Tactical_Assistance_Change_Combination_Play = CInt(Formation_Row("Tactical_Assistance_Change_Combination_Play"))
            For Each PT As String In {"_PT1", "_PT2", "_PT3"}
                For Each Style As String In Team_Style_Columns
                    CallByName(form14_OF, Style & PT, CallType.Let, CInt(Formation_Row(Style & PT)))
                Next
            Next

            Buffer.BlockCopy(Parametres_2014.formation_OF2014(Index), 0, Parametres_2014.Formations_Data_OF2014, Parametres_2014.Data_Formations_Lenght_2014 * Index, Parametres_2014.Data_Formations_Lenght_2014)
        Next

        Buffer.BlockCopy(Parametres_2014.Formations_Data_OF2014, 0, src, Parametres_2014.Offset_OF_Formations_2014, Parametres_2014.Formations_Data_OF2014.Length)
        MyLog.Write("Save Formations in OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' The eight team-style sliders of a preset tactic, as named on Formation14_OF and in
    ''' Table_Formations_2014 (each followed by _PT1, _PT2 or _PT3).
    ''' </summary>
    Private ReadOnly Team_Style_Columns As String() = {"Player_Support", "Support_Range", "Position_Switch", "Front_Line_Pressure", "Defensive_Line", "Defensive_Compactness", "Shifting_To_Attack", "Attack_Defence_Level"}

#End Region

#Region "Kits OF"

    ''' <summary>
    ''' Copies the kit section of the option file into Kits_Data_OF2014, gives each kit record one
    ''' row of Table_Kits_2014 and copies its settings into the team row with the same ID, as
    ''' Lire_Kits_DB does for the database. Save_kits_OF writes them back.
    ''' </summary>
    Public Sub Lire_Kits_OF()
        Main_Form.Table_Kits_2014.Clear()

        ReDim Parametres_2014.Kits_Data_OF2014(Parametres_2014.NB_Max_Kits_OF_2014 * Parametres_2014.Data_Kits_Lenght_2014 - 1)
        Buffer.BlockCopy(src, Parametres_2014.Offset_OF_Kits_2014, Parametres_2014.Kits_Data_OF2014, 0, Parametres_2014.Kits_Data_OF2014.Length)

        For j As Integer = 0 To Parametres_2014.NB_Teams_OF_2014 - 1
            ReDim Parametres_2014.kits_OF2014(j)(Parametres_2014.Data_Kits_Lenght_2014 - 1)
            Buffer.BlockCopy(Parametres_2014.Kits_Data_OF2014, Parametres_2014.Data_Kits_Lenght_2014 * j, Parametres_2014.kits_OF2014(j), 0, Parametres_2014.Data_Kits_Lenght_2014)
            Parametres_2014.kits14.KitsData = Parametres_2014.kits_OF2014(j)

            row = Main_Form.Table_Kits_2014.NewRow
            row("Index") = j
            row("ID") = Parametres_2014.kits14.IDTeam
            Main_Form.Table_Kits_2014.Rows.Add(row)

            If Find_Index_Team(Parametres_2014.kits14.IDTeam) <> "" Then
                Kits_Record_To_Team_Row(Main_Form.Table_Teams_2014.Rows(CInt(Find_Index_Team(Parametres_2014.kits14.IDTeam))))
            End If
        Next

        MyLog.Write("Read Kits Data from OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Copies the record kits14 holds into the kit columns of a team row: the location, then the
    ''' goalkeeper, home and away kits.
    ''' </summary>
    Private Sub Kits_Record_To_Team_Row(ByVal Team_Row As DataRow)
        Dim kits14 As PES2014Lib.Kits14 = Parametres_2014.kits14
        Team_Row("ID_Kits") = kits14.IDTeam
        Team_Row("PlHomeLoc") = kits14.PlHomeLocation
        Team_Row("ActivPlHome") = kits14.ActivPlHome
        For Each Kit As String In {"GKHome", "PlHome", "PlAway"}
            Team_Row(Kit & "3DModel") = CallByName(kits14, Kit & "3DModel", CallType.Get)
            Team_Row(Kit & "Collar") = CallByName(kits14, Kit & "Collar", CallType.Get)
            Team_Row(Kit & "Flag") = CallByName(kits14, Kit & "Flag", CallType.Get)
            Team_Row(Kit & "BackNameLoc") = CallByName(kits14, Kit & "BackNameLoc", CallType.Get)
            Team_Row(Kit & "NameShape") = CallByName(kits14, Kit & "NameShape", CallType.Get)
            Team_Row(Kit & "ShortNumPos") = CallByName(kits14, Kit & "ShortNumLoc", CallType.Get)
            Team_Row(Kit & "FrontNumPos") = CallByName(kits14, Kit & "FrontNumLoc", CallType.Get)
            Team_Row(Kit & "ShirtColor") = CallByName(kits14, Kit & "_Shirt_Color", CallType.Get)
            Team_Row(Kit & "ShortColor") = CallByName(kits14, Kit & "_Short_Color", CallType.Get)
            Team_Row(Kit & "SocksColor") = CallByName(kits14, Kit & "_Socks_Color", CallType.Get)
            Team_Row(Kit & "SecondShirtColor") = CallByName(kits14, Kit & "_Shirt_Second_Color", CallType.Get)
            Team_Row(Kit & "Sleeve") = CallByName(kits14, Kit & "Sleeve", CallType.Get)
            For Each Field As String In {"Back_Num_Pos_LR", "Back_Num_Size", "Front_Num_Size", "Front_Num_Pos_UD", "Front_Num_Pos_LR", "Short_Num_Size", "Short_Num_Pos_LR", "Short_Num_Pos_UD"}
                Team_Row(Kit & Field) = CallByName(kits14, Kit & Field, CallType.Get)
            Next
            For Each Field As String In {"_Font_Pos", "_Font_Size", "_Tecfit", "_Long_Sleeve_Badge_Left_Pos", "_Short_Sleeve_Badge_Left_Pos", "_Long_Sleeve_Badge_Right_Pos", "_Short_Sleeve_Badge_Right_Pos"}
                Team_Row(Kit & Field) = CallByName(kits14, Kit & Field, CallType.Get)
            Next
            Team_Row(Kit & "_Icon_Form") = CallByName(kits14, Kit & "_Icon_Formation", CallType.Get)
        Next
    End Sub

#End Region

#Region "Database readers"

    ''' <summary>
    ''' Reads the CL kits of the unpacked database (entry 0 of CL_Kits_DB_dt04_Unz) into
    ''' CL_kits_OF2014 and gives each record one row of Table_CL_Kits_2013, the table the CL kit
    ''' screens and Find_Index_CL_Kits read. Records have the database kit layout of kits13.
    ''' </summary>
    Public Sub Lire_CL_Kits_DB()
        Main_Form.Table_CL_Kits_2013.Clear()

        Dim Directory_Data As Byte() = Parametres_2014.CL_Kits_DB_dt04_Unz
        Parametres_2014.Offset_DB_04_CL_Kits_2014 = CInt(BitConverter.ToUInt32(Directory_Data, 8))
        Dim Length As Integer = CInt(BitConverter.ToUInt32(Directory_Data, 12))
        ReDim Parametres_2014.CL_Kits_Data_OF2014(Length - 1)
        Buffer.BlockCopy(Directory_Data, Parametres_2014.Offset_DB_04_CL_Kits_2014, Parametres_2014.CL_Kits_Data_OF2014, 0, Length)

        Parametres_2014.NB_CL_Kits_DB_2014 = Length \ Parametres_2014.Data_DB_Kits_Lenght_2014
        If Parametres_2014.NB_CL_Kits_DB_2014 > Parametres_2014.CL_kits_OF2014.Length Then
            ReDim Preserve Parametres_2014.CL_kits_OF2014(Parametres_2014.NB_CL_Kits_DB_2014 - 1)
        End If

        For j As Integer = 0 To Parametres_2014.NB_CL_Kits_DB_2014 - 1
            ReDim Parametres_2014.CL_kits_OF2014(j)(Parametres_2014.Data_DB_Kits_Lenght_2014 - 1)
            Buffer.BlockCopy(Parametres_2014.CL_Kits_Data_OF2014, Parametres_2014.Data_DB_Kits_Lenght_2014 * j, Parametres_2014.CL_kits_OF2014(j), 0, Parametres_2014.Data_DB_Kits_Lenght_2014)
            Parametres_2013.kits13.KitsData = Parametres_2014.CL_kits_OF2014(j)

            row = Main_Form.Table_CL_Kits_2013.NewRow
            row("Index") = j
            row("ID") = Parametres_2013.kits13.IDTeam
            row("PlHomeLoc") = Parametres_2013.kits13.PlHomeLocation
            row("ActivPlHome") = Parametres_2013.kits13.ActivPlHome
            For Each Kit As String In {"GKHome", "PlHome", "PlAway"}
                row(Kit & "3DModel") = CallByName(Parametres_2013.kits13, Kit & "3DModel", CallType.Get)
                row(Kit & "Collar") = CallByName(Parametres_2013.kits13, Kit & "Collar", CallType.Get)
                row(Kit & "Flag") = CallByName(Parametres_2013.kits13, Kit & "Flag", CallType.Get)
                row(Kit & "BackNameLoc") = CallByName(Parametres_2013.kits13, Kit & "BackNameLoc", CallType.Get)
                row(Kit & "NameShape") = CallByName(Parametres_2013.kits13, Kit & "NameShape", CallType.Get)
                row(Kit & "ShortNumPos") = CallByName(Parametres_2013.kits13, Kit & "ShortNumLoc", CallType.Get)
                row(Kit & "FrontNumPos") = CallByName(Parametres_2013.kits13, Kit & "FrontNumLoc", CallType.Get)
                row(Kit & "ShirtColor") = CallByName(Parametres_2013.kits13, Kit & "_Shirt_Color", CallType.Get)
                row(Kit & "ShortColor") = CallByName(Parametres_2013.kits13, Kit & "_Short_Color", CallType.Get)
                row(Kit & "SocksColor") = CallByName(Parametres_2013.kits13, Kit & "_Socks_Color", CallType.Get)
                row(Kit & "SecondShirtColor") = CallByName(Parametres_2013.kits13, Kit & "_Shirt_Second_Color", CallType.Get)
                row(Kit & "Sleeve") = CallByName(Parametres_2013.kits13, Kit & "Sleeve", CallType.Get)
                For Each Field As String In {"Back_Num_Pos_LR", "Back_Num_Size", "Front_Num_Size", "Front_Num_Pos_UD", "Front_Num_Pos_LR", "Short_Num_Size", "Short_Num_Pos_LR", "Short_Num_Pos_UD"}
                    row(Kit & Field) = CallByName(Parametres_2013.kits13, Kit & Field, CallType.Get)
                Next
                For Each Field As String In {"_Font_Pos", "_Font_Size", "_Tecfit", "_Long_Sleeve_Badge_Left_Pos", "_Short_Sleeve_Badge_Left_Pos", "_Long_Sleeve_Badge_Right_Pos", "_Short_Sleeve_Badge_Right_Pos"}
                    row(Kit & Field) = CallByName(Parametres_2013.kits13, Kit & Field, CallType.Get)
                Next
                row(Kit & "_Icon_Form") = CallByName(Parametres_2013.kits13, Kit & "_Icon_Formation", CallType.Get)
            Next
            Main_Form.Table_CL_Kits_2013.Rows.Add(row)
        Next

        MyLog.Write("Read CL Kits Data from DB", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Reads the formations of the unpacked database (entry 0 of Formations_DB_dt04_Unz) into
    ''' formation_OF2014, one row of Table_Formations_2014 per record. A database record holds the
    ''' team ID and the first preset tactic only (the editor offers one preset in the database
    ''' modes); the set-piece takers and the other presets start at zero.
    ''' </summary>
    Public Sub Lire_Formations_DB()
        Main_Form.Table_Formations_2014.Clear()

        Dim Directory_Data As Byte() = Parametres_2014.Formations_DB_dt04_Unz
        Parametres_2014.Offset_DB_04_Formations_2014 = CInt(BitConverter.ToUInt32(Directory_Data, 8))
        Dim Length As Integer = CInt(BitConverter.ToUInt32(Directory_Data, 12))
        ReDim Parametres_2014.Formations_Data_OF2014(Length - 1)
        Buffer.BlockCopy(Directory_Data, Parametres_2014.Offset_DB_04_Formations_2014, Parametres_2014.Formations_Data_OF2014, 0, Length)

        Parametres_2014.NB_Formations_DB_2014 = Length \ Parametres_2014.Data_DB_Formations_Lenght_2014
        If Parametres_2014.NB_Formations_DB_2014 > Parametres_2014.formation_OF2014.Length Then
            ReDim Preserve Parametres_2014.formation_OF2014(Parametres_2014.NB_Formations_DB_2014 - 1)
        End If

        For j As Integer = 0 To Parametres_2014.NB_Formations_DB_2014 - 1
            ReDim Parametres_2014.formation_OF2014(j)(Parametres_2014.Data_DB_Formations_Lenght_2014 - 1)
            Buffer.BlockCopy(Parametres_2014.Formations_Data_OF2014, Parametres_2014.Data_DB_Formations_Lenght_2014 * j, Parametres_2014.formation_OF2014(j), 0, Parametres_2014.Data_DB_Formations_Lenght_2014)
            Parametres_2014.form14_DB.formationData = Parametres_2014.formation_OF2014(j)

            row = Main_Form.Table_Formations_2014.NewRow
            row("Index") = j
            row("ID") = Parametres_2014.form14_DB.IDTeam
            row("Preset_Tactics_1_Strategy") = Parametres_2014.form14_DB.Preset_Tactics_1_Strategy
            For Each Style As String In Team_Style_Columns
                row(Style & "_PT1") = CallByName(Parametres_2014.form14_DB, Style & "_PT1", CallType.Get)
            Next
            For Each Column As DataColumn In Main_Form.Table_Formations_2014.Columns
                If row.IsNull(Column) AndAlso Column.DataType IsNot GetType(String) Then row(Column) = 0
            Next
            Main_Form.Table_Formations_2014.Rows.Add(row)

            If Find_Index_Team(Parametres_2014.form14_DB.IDTeam) <> "" Then
                Main_Form.Table_Teams_2014.Rows(CInt(Find_Index_Team(Parametres_2014.form14_DB.IDTeam)))("ID_Formation") = Parametres_2014.form14_DB.IDTeam
            End If
        Next

        MyLog.Write("Read Formations Data from DB", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Reads the banner block of the teams database (Teams_DB_Datas_2013 block 1) into
    ''' DB_Teams_Banners_2013: one 12-byte record per team row, whose density (Flags) and slot
    ''' (SlotFlag) go into Table_Teams_2014. Then fills the banner slot list.
    ''' </summary>
    Public Sub Lire_DB_Teams_Banners()
        NB_Teams_Banners_2013 = Lenght_DB_Teams_Banners_2013 \ Parametres_2014.Data_Teams_Banners_Lenght_2014
        If NB_Teams_Banners_2013 > DB_Teams_Banners_2013.Length Then ReDim Preserve DB_Teams_Banners_2013(NB_Teams_Banners_2013 - 1)

        For count As Integer = 0 To NB_Teams_Banners_2013 - 1
            ReDim DB_Teams_Banners_2013(count)(Parametres_2014.Data_Teams_Banners_Lenght_2014 - 1)
            Buffer.BlockCopy(src_DB_Teams_Banners_2013, Parametres_2014.Data_Teams_Banners_Lenght_2014 * count, DB_Teams_Banners_2013(count), 0, Parametres_2014.Data_Teams_Banners_Lenght_2014)
            Parametres_2014.flag14.FlagData = DB_Teams_Banners_2013(count)

            ' Record number and team row number go together, as in Editeur.Load_DB_Teams_Banners.
            If count < Main_Form.Table_Teams_2014.Rows.Count Then
                Main_Form.Table_Teams_2014.Rows(count)("Flags") = Parametres_2014.flag14.Flag
                Main_Form.Table_Teams_2014.Rows(count)("SlotFlag") = Parametres_2014.flag14.SlotFlag
            End If
        Next

        Charger_ComboBox_Banners()
    End Sub

    ''' <summary>
    ''' Writes the density and slot of each team row back into its banner record and the record
    ''' into the banner block, which Save_Teams_DB_Datas_As_File packs into the teams database.
    ''' </summary>
    Public Sub Save_DB_Teams_Banners()
        For count As Integer = 0 To Math.Min(NB_Teams_Banners_2013, Main_Form.Table_Teams_2014.Rows.Count) - 1
            Parametres_2014.flag14.FlagData = DB_Teams_Banners_2013(count)
            Parametres_2014.flag14.Flag = CInt(Main_Form.Table_Teams_2014.Rows(count)("Flags"))
            Parametres_2014.flag14.SlotFlag = CInt(Main_Form.Table_Teams_2014.Rows(count)("SlotFlag"))
            Buffer.BlockCopy(DB_Teams_Banners_2013(count), 0, src_DB_Teams_Banners_2013, Parametres_2014.Data_Teams_Banners_Lenght_2014 * count, Parametres_2014.Data_Teams_Banners_Lenght_2014)
        Next
    End Sub

    ''' <summary>
    ''' Writes the rows of Table_Teams_Manager_2013 back into their records and the records into
    ''' the manager block (Teams_DB_Datas_2013 block 0). Lire_DB_Teams_Manager_2013 reads them.
    ''' </summary>
    Public Sub Save_DB_Teams_Manager_2013()
        For i As Integer = 0 To Math.Min(NB_Teams_Manager_2013, Main_Form.Table_Teams_Manager_2013.Rows.Count) - 1
            Dim Manager_Row As DataRow = Main_Form.Table_Teams_Manager_2013.Rows(i)
            Parametres_2013.Teams_Manager13.Teams_M_Data = DB_Teams_Manager_2013(i)
            Parametres_2013.Teams_Manager13.ID = CInt(Manager_Row("ID"))
            Parametres_2013.Teams_Manager13.Country = CInt(Manager_Row("Country"))
            Parametres_2013.Teams_Manager13.Continent = CInt(Manager_Row("Continent"))
            Parametres_2013.Teams_Manager13.License = CInt(Manager_Row("License"))
            Parametres_2013.Teams_Manager13.Rank = CInt(Manager_Row("Rank"))
            Buffer.BlockCopy(DB_Teams_Manager_2013(i), 0, src_DB_Teams_Manager_2013, Parametres_2013.Data_Teams_Manager_Lenght_2013 * i, Parametres_2013.Data_Teams_Manager_Lenght_2013)
        Next
    End Sub

    ''' <summary>
    ''' Indexes the unpacked banner preview archive (Banners_bin_Unz): its image count, then one
    ''' 12-byte entry per image (data offset, length, text offset). Each entry becomes a row of
    ''' Table_Banners_Preview, the count becomes NB_Banners and the slot list is refilled.
    ''' </summary>
    Public Sub Read_Banners_Preview()
        Main_Form.Table_Banners_Preview.Clear()
        Dim Archive As Byte() = Parametres_2014.Banners_bin_Unz
        Dim Nb_Images As Integer = CInt(BitConverter.ToUInt32(Archive, 0))

        For i As Integer = 0 To Nb_Images - 1
            Dim Text_Offset As Integer = CInt(BitConverter.ToUInt32(Archive, 16 + i * 12))
            row = Main_Form.Table_Banners_Preview.NewRow
            row("Index") = i
            row("Offset") = BitConverter.ToUInt32(Archive, 8 + i * 12)
            row("Lenght") = BitConverter.ToUInt32(Archive, 12 + i * 12)
            row("Offset_Text") = Text_Offset
            row("Text") = ""
            If Text_Offset > 0 AndAlso Text_Offset < Archive.Length Then
                Dim Text_End As Integer = Text_Offset
                While Text_End < Archive.Length AndAlso Archive(Text_End) <> 0
                    Text_End += 1
                End While
                row("Text") = Encoding.UTF8.GetString(Archive, Text_Offset, Text_End - Text_Offset)
            End If
            Main_Form.Table_Banners_Preview.Rows.Add(row)
        Next

        Parametres_2014.NB_Banners = Nb_Images
        Charger_ComboBox_Banners()
    End Sub

    ''' <summary>
    ''' Reads a kitserver uniform map (lines "team id,"folder"", # for comments) into Table_GDB_Uni:
    ''' the team ID, the folder and the line as read. The kit screen shows the folder of the team.
    ''' </summary>
    Public Sub Read_GDB_Uni_Map(ByVal Path_Map As String)
        Main_Form.Table_GDB_Uni.Clear()
        Dim Index As Integer = 0

        For Each Line As String In File.ReadAllLines(Path_Map, Encoding.UTF8)
            If Line.Trim = "" OrElse Line.TrimStart.StartsWith("#") Then Continue For

            tbUniGDB = Split(Line, ",", 2)
            If UBound(tbUniGDB) < 1 OrElse Not IsNumeric(Trim(tbUniGDB(0))) Then Continue For

            row = Main_Form.Table_GDB_Uni.NewRow
            row("Index") = Index
            row("ID") = Trim(tbUniGDB(0))
            row("Path") = Trim(tbUniGDB(1)).Trim(""""c)
            row("Entry") = Line
            Main_Form.Table_GDB_Uni.Rows.Add(row)
            Index += 1
        Next

        MyLog.Write("Read Kitserver Uni Map (" & Index & " teams)", cLog.LEVEL._NORMAL)
    End Sub

#End Region

End Class
