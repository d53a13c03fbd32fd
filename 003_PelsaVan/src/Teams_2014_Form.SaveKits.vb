' Copies the kit editor's controls into kit rows held in Main_Form's data tables. Four save
' methods share one pattern, with one method for each pair of target table and column prefix. Each
' takes a row number in Table_Teams_2014, reads that team's ID, and looks up the matching kit row
' with Find_Index_Kits or Find_Index_CL_Kits. It then overwrites that row's columns with the
' current control values and reports the save in the status bar. All four read the same controls,
' so the editor must already show the kit being saved when a method is called. The last method
' rebuilds TableFormationAffichage from the first 32 rows of Main_Form.TableFormationTmp_2014.
Imports System
Imports System.IO.File
Imports System.Math
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports PES2014Lib
Imports BinFileUtility
Imports System.IO.Compression
Imports System.Resources
Imports FreeImageAPI
Imports FreeImageAPI.FreeImage
Imports Queens_ImageControl


Imports Bass.Net
Imports System.Runtime.Serialization.Formatters.Binary
Imports nQuant

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the editor's values into the PlAway columns of the kit row in Table_Teams_2014 that
    ''' belongs to the team at row SI4.
    ''' </summary>
    Private Sub Save_Kits_Player_Away(ByVal SI4 As Integer)

        ' SI4 is a row position in Table_Teams_2014, not a team ID, so it must be a valid row
        ' number there. The ID read from that row is the key used for the kit lookup.
        Dim Teams_ID As Integer = Main_Form.Table_Teams_2014.Rows(SI4)("ID")
        Dim index_Kit As Integer

        ' An empty result from the lookup means no kit row matches this ID. In that case no column
        ' is written, but the status message below is still shown.
        If Find_Index_Kits(Teams_ID) = "" Then
        Else

            ' The lookup runs a second time here, and its result is converted to an Integer row
            ' index. The same index is used as the row number into Table_Teams_2014 for every
            ' assignment that follows.
            index_Kit = Find_Index_Kits(Teams_ID)

            ' Each control maps to exactly one column. ComboBox values are stored as
            ' SelectedIndex, so an empty selection stores -1. NumericUpDown values are stored as
            ' their Decimal Value, and the flag is stored as a Boolean.
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway3DModel") = NumericUpDown_Kit_Model.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayCollar") = NumericUpDown_Collar.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayFlag") = CheckBox_Kit_Flag.Checked
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayNameShape") = ComboBox_NameShape.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwaySleeve") = ComboBox_Sleeves_Badges.SelectedIndex


            ' Number placement and size values come from the numbered spinners. The pairing of
            ' each spinner to its column is fixed by these lines, and the same pairing is repeated
            ' in every save method, so a change here must be made in all four.
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayBack_Num_Pos_LR") = NumericUpDown119.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayBack_Num_Size") = NumericUpDown120.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayFront_Num_Size") = NumericUpDown116.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayFront_Num_Pos_UD") = NumericUpDown117.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayFront_Num_Pos_LR") = NumericUpDown118.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayShort_Num_Size") = NumericUpDown113.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayShort_Num_Pos_LR") = NumericUpDown111.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAwayShort_Num_Pos_UD") = NumericUpDown112.Value

            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Font_Pos") = NumericUpDown114.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Font_Size") = NumericUpDown115.Value

            ' The kit type is stored as the position chosen in ComboBox_Kit_Type, so its values
            ' depend on the order of that list's items.
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Tecfit") = ComboBox_Kit_Type.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Icon_Form") = NumericUpDown_Icon_Form.Value

            ' These four columns hold the sleeve badge positions: long and short sleeves, on the
            ' left and right sides.
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("PlAway_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value

            ' The two location combos decide ActivPlHome and PlHomeLoc. Only the first three
            ' combinations are handled. If neither combo shows "N/A", both columns keep their
            ' previous values.
            If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                ' Both combos show "N/A", so both columns are set to 255.
                Main_Form.Table_Teams_2014.Rows(index_Kit)("ActivPlHome") = 255
                Main_Form.Table_Teams_2014.Rows(index_Kit)("PlHomeLoc") = 255
            ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_Teams_2014.Rows(index_Kit)("ActivPlHome") = 1
                ' Only the dt0f combo has a value. For example, if it is at SelectedIndex 4 while
                ' kit_loc shows "N/A", ActivPlHome becomes 1 and PlHomeLoc becomes 4.
                Main_Form.Table_Teams_2014.Rows(index_Kit)("PlHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
            ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                Main_Form.Table_Teams_2014.Rows(index_Kit)("ActivPlHome") = 0
                ' Only the kit_loc combo has a value. ActivPlHome becomes 0, and PlHomeLoc takes
                ' that combo's SelectedIndex.
                Main_Form.Table_Teams_2014.Rows(index_Kit)("PlHomeLoc") = ComboBox_kit_loc.SelectedIndex
            End If
        End If
        ' The team name comes from the row at Current_Team_Index, not SI4, so the message names
        ' whichever team is current, even when nothing was written.
        ToolStripStatusLabel1.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Teamname1") & " Players Away Kits datas save !"
    End Sub

    ''' <summary>
    ''' Does the same as the player away save, but the lookup is Find_Index_CL_Kits and the target
    ''' is Table_CL_Kits_2013. The team ID is still read from Table_Teams_2014 at row SI4.
    ''' </summary>
    Private Sub Save_CL_Kits_Player_Away(ByVal SI4 As Integer)

        Dim Teams_ID As Integer = Main_Form.Table_Teams_2014.Rows(SI4)("ID")
        Dim index_Kit As Integer

        ' An empty CL lookup result leaves Table_CL_Kits_2013 untouched. The status line is still
        ' updated.
        If Find_Index_CL_Kits(Teams_ID) = "" Then
        Else

            index_Kit = Find_Index_CL_Kits(Teams_ID)

            ' The index from the CL lookup addresses Table_CL_Kits_2013. The column names and
            ' control mapping are the same as in the Table_Teams_2014 version.
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway3DModel") = NumericUpDown_Kit_Model.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayCollar") = NumericUpDown_Collar.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayFlag") = CheckBox_Kit_Flag.Checked
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayNameShape") = ComboBox_NameShape.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwaySleeve") = ComboBox_Sleeves_Badges.SelectedIndex


            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayBack_Num_Pos_LR") = NumericUpDown119.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayBack_Num_Size") = NumericUpDown120.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayFront_Num_Size") = NumericUpDown116.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayFront_Num_Pos_UD") = NumericUpDown117.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayFront_Num_Pos_LR") = NumericUpDown118.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayShort_Num_Size") = NumericUpDown113.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayShort_Num_Pos_LR") = NumericUpDown111.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAwayShort_Num_Pos_UD") = NumericUpDown112.Value

            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Font_Pos") = NumericUpDown114.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Font_Size") = NumericUpDown115.Value

            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Tecfit") = ComboBox_Kit_Type.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Icon_Form") = NumericUpDown_Icon_Form.Value

            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlAway_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value


            ' This applies the same three-way rule for ActivPlHome and PlHomeLoc, here on the CL
            ' kit row.
            If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("ActivPlHome") = 255
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlHomeLoc") = 255
            ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("ActivPlHome") = 1
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
            ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("ActivPlHome") = 0
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlHomeLoc") = ComboBox_kit_loc.SelectedIndex
            End If
        End If
        ' As in the other methods, the message takes its team name from Current_Team_Index in
        ' Table_Teams_2014.
        ToolStripStatusLabel1.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Teamname1") & " CL Players Away Kits datas save !"
    End Sub
    ''' <summary>
    ''' Saves the editor's values into the GKHome columns of the team's kit row in Table_Teams_2014.
    ''' It uses the same controls and lookup as the player away save.
    ''' </summary>
    Private Sub Save_Kits_GK(ByVal SI4 As Integer)

        Dim Teams_ID As Integer = Main_Form.Table_Teams_2014.Rows(SI4)("ID")
        Dim index_Kit As Integer

        If Find_Index_Kits(Teams_ID) = "" Then
        Else

            index_Kit = Find_Index_Kits(Teams_ID)

            ' Every GKHome column gets its value from the same control as the matching PlAway
            ' column in the player save. The only difference is the column prefix.
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome3DModel") = NumericUpDown_Kit_Model.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeCollar") = NumericUpDown_Collar.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeFlag") = CheckBox_Kit_Flag.Checked
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeNameShape") = ComboBox_NameShape.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeSleeve") = ComboBox_Sleeves_Badges.SelectedIndex


            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeBack_Num_Pos_LR") = NumericUpDown119.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeBack_Num_Size") = NumericUpDown120.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeFront_Num_Size") = NumericUpDown116.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeFront_Num_Pos_UD") = NumericUpDown117.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeFront_Num_Pos_LR") = NumericUpDown118.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeShort_Num_Size") = NumericUpDown113.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeShort_Num_Pos_LR") = NumericUpDown111.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHomeShort_Num_Pos_UD") = NumericUpDown112.Value

            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Font_Pos") = NumericUpDown114.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Font_Size") = NumericUpDown115.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Tecfit") = ComboBox_Kit_Type.SelectedIndex
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Icon_Form") = NumericUpDown_Icon_Form.Value

            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
            Main_Form.Table_Teams_2014.Rows(index_Kit)("GKHome_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value


            ' The location rule here writes to the ActivPlHome and PlHomeLoc columns, with the
            ' same three cases and the same 255, 1 and 0 values.
            If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_Teams_2014.Rows(index_Kit)("ActivPlHome") = 255
                Main_Form.Table_Teams_2014.Rows(index_Kit)("PlHomeLoc") = 255
            ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_Teams_2014.Rows(index_Kit)("ActivPlHome") = 1
                Main_Form.Table_Teams_2014.Rows(index_Kit)("PlHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
            ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                Main_Form.Table_Teams_2014.Rows(index_Kit)("ActivPlHome") = 0
                Main_Form.Table_Teams_2014.Rows(index_Kit)("PlHomeLoc") = ComboBox_kit_loc.SelectedIndex
            End If
        End If
        ' The status text reuses the current team's Teamname1 and marks the save as GK.
        ToolStripStatusLabel1.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Teamname1") & " GK Kits datas save !"
    End Sub

    ''' <summary>
    ''' Saves the GKHome columns into Table_CL_Kits_2013. The row is found through
    ''' Find_Index_CL_Kits with the ID taken from Table_Teams_2014 row SI4.
    ''' </summary>
    Private Sub Save_CL_Kits_GK(ByVal SI4 As Integer)

        Dim Teams_ID As Integer = Main_Form.Table_Teams_2014.Rows(SI4)("ID")
        Dim index_Kit As Integer

        If Find_Index_CL_Kits(Teams_ID) = "" Then
        Else

            index_Kit = Find_Index_CL_Kits(Teams_ID)

            ' The mapping matches the GK save for Table_Teams_2014, but the writes go to the CL
            ' table's row.
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome3DModel") = NumericUpDown_Kit_Model.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeCollar") = NumericUpDown_Collar.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeFlag") = CheckBox_Kit_Flag.Checked
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeNameShape") = ComboBox_NameShape.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeSleeve") = ComboBox_Sleeves_Badges.SelectedIndex


            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeBack_Num_Pos_LR") = NumericUpDown119.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeBack_Num_Size") = NumericUpDown120.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeFront_Num_Size") = NumericUpDown116.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeFront_Num_Pos_UD") = NumericUpDown117.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeFront_Num_Pos_LR") = NumericUpDown118.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeShort_Num_Size") = NumericUpDown113.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeShort_Num_Pos_LR") = NumericUpDown111.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHomeShort_Num_Pos_UD") = NumericUpDown112.Value

            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Font_Pos") = NumericUpDown114.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Font_Size") = NumericUpDown115.Value

            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Tecfit") = ComboBox_Kit_Type.SelectedIndex
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Icon_Form") = NumericUpDown_Icon_Form.Value

            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
            Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("GKHome_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value


            ' The same location rule as the other three methods sets ActivPlHome and PlHomeLoc on
            ' the CL row.
            If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("ActivPlHome") = 255
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlHomeLoc") = 255
            ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("ActivPlHome") = 1
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
            ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("ActivPlHome") = 0
                Main_Form.Table_CL_Kits_2013.Rows(index_Kit)("PlHomeLoc") = ComboBox_kit_loc.SelectedIndex
            End If
        End If
        ' The message is shown whether or not a CL kit row was found.
        ToolStripStatusLabel1.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Teamname1") & " CL GK Kits datas save !"
    End Sub
    ''' <summary>
    ''' Replaces TableFormationAffichage with a new two-column table holding each entry's player
    ''' identifier and order.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationAffichage(ByVal index As Integer)

        Dim Column As System.Data.DataColumn

        ' A new DataTable is created on every call, so rows from a previous call are discarded
        ' rather than appended to.
        TableFormationAffichage = New System.Data.DataTable()
        Column = TableFormationAffichage.Columns.Add("IDJoueur", Type.GetType("System.String"))
        TableFormationAffichage.Columns.Add("PlayerOrder", Type.GetType("System.Int16"))

        ' Exactly rows 0 to 31 are copied. Main_Form.TableFormationTmp_2014 must hold at least 32
        ' rows, or reading a missing row index fails.
        For i As Integer = 0 To 31

            row = TableFormationAffichage.NewRow()
            ' Values are copied as they stand. IDJoueur goes into a String column and PlayerOrder
            ' into an Int16 column, so the source values must convert to those types.
            row("IDJoueur") = Main_Form.TableFormationTmp_2014.Rows(i)("IDJoueur")
            row("PlayerOrder") = Main_Form.TableFormationTmp_2014.Rows(i)("PlayerOrder")

            ' The rows are added in source order, so row i of the new table matches row i of
            ' TableFormationTmp_2014.
            TableFormationAffichage.Rows.Add(row)

        Next

    End Sub

End Class
