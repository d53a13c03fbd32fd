' Reads one team's fixed-length kit record out of the shared Kits_Data_2011 buffer and copies its
' parsed fields into that team's row of DtTeam. The record is sliced into its own array in
' kits_OF2012 and assigned to the shared kits11 object, whose properties do the parsing. Every
' property read then lands in a named column of the same row. Index picks both the slice of the
' buffer and the table row, so the order of rows in DtTeam must match the order of records in the
' buffer.
Imports PESLib.Converter
Imports PESLib.Compresseur

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Imports System.IO.Ports
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Kits Options"

    ''' <summary>
    ''' Preconditions: kits_OF2012 must already have an element at Index, DtTeam must have a row at
    ''' Index with every column named below, and Kits_Data_2011 must hold at least (Index + 1) times
    ''' Data_Kits_Lenght_2011 bytes. If any of these is not met, the call throws before or during
    ''' the copy.
    ''' </summary>
    Public Sub LireKitsData(ByVal Index As Integer)
        ' ReDim without Preserve replaces this team's array with a fresh one of exactly
        ' Data_Kits_Lenght_2011 elements, since the bound given is the upper index. Any earlier
        ' contents for this team are discarded.
        ReDim kits_OF2012(Index)(Data_Kits_Lenght_2011 - 1)
        ' Buffer.BlockCopy counts offsets and lengths in bytes, and records sit back to back. With
        ' a record length of 100 and Index 3, bytes 300 to 399 of the buffer go to positions 0 to
        ' 99 of the new array.
        Buffer.BlockCopy(Kits_Data_2011, Data_Kits_Lenght_2011 * Index, kits_OF2012(Index), 0, Data_Kits_Lenght_2011)

        ' This assignment must come before every property read below, because each column value is
        ' read from whichever record kits11 currently holds. After the call, kits11 stays set to
        ' the last team read.
        kits11.KitsData = kits_OF2012(Index)
        ' DataRow.Item converts each property value to the column's type. It throws if the column
        ' name is absent or the value cannot be converted, and a failure partway leaves the
        ' earlier columns of the row already updated.
        DtTeam.Rows(Index).Item("ID_Kits") = kits11.IDTeam
        DtTeam.Rows(Index).Item("GKHomeLoc") = kits11.GKHomeLocation
        DtTeam.Rows(Index).Item("GKAwayLoc") = kits11.GKAwayLocation
        DtTeam.Rows(Index).Item("PlHomeLoc") = kits11.PlHomeLocation
        DtTeam.Rows(Index).Item("PlAwayLoc") = kits11.PlAwayLocation
        ' The four Activ flags and the four location values above are written once per team. The
        ' per-kit blocks below repeat for goalkeeper home, player home, goalkeeper away and player
        ' away.
        DtTeam.Rows(Index).Item("ActivGKHome") = kits11.ActivGKHome
        DtTeam.Rows(Index).Item("ActivGKAway") = kits11.ActivGKAway
        DtTeam.Rows(Index).Item("ActivPlHome") = kits11.ActivPlHome
        DtTeam.Rows(Index).Item("ActivPlAway") = kits11.ActivPlAway

        'Gk_Home :
        DtTeam.Rows(Index).Item("GKHome3DModel") = kits11.GKHome3DModel
        ' Each of the four blocks writes the same 28 column suffixes, one per kit property. A new
        ' kit field has to be added to all four blocks, and the column has to exist in DtTeam.
        DtTeam.Rows(Index).Item("GKHomeCollar") = kits11.GKHomeCollar
        DtTeam.Rows(Index).Item("GKHomeFlag") = kits11.GKHomeFlag
        DtTeam.Rows(Index).Item("GKHomeBackNameLoc") = kits11.GKHomeBackNameLoc
        DtTeam.Rows(Index).Item("GKHomeNameShape") = kits11.GKHomeNameShape
        ' Here the column name ends in NumPos while the property ends in NumLoc. The names do not
        ' match one to one, so a rename on either side must be matched by hand.
        DtTeam.Rows(Index).Item("GKHomeShortNumPos") = kits11.GKHomeShortNumLoc
        DtTeam.Rows(Index).Item("GKHomeFrontNumPos") = kits11.GKHomeFrontNumLoc
        ' Colours are stored exactly as the property returns them, with no conversion in this
        ' method.
        DtTeam.Rows(Index).Item("GKHomeShirtColor") = kits11.GKHome_Shirt_Color
        DtTeam.Rows(Index).Item("GKHomeShortColor") = kits11.GKHome_Short_Color
        DtTeam.Rows(Index).Item("GKHomeSocksColor") = kits11.GKHome_Socks_Color
        DtTeam.Rows(Index).Item("GKHomeSecondShirtColor") = kits11.GKHome_Shirt_Second_Color
        DtTeam.Rows(Index).Item("GKHomeSleeve") = kits11.GKHomeSleeve
        DtTeam.Rows(Index).Item("GKHomeBack_Num_Pos_LR") = kits11.GKHomeBack_Num_Pos_LR
        DtTeam.Rows(Index).Item("GKHomeBack_Num_Size") = kits11.GKHomeBack_Num_Size
        DtTeam.Rows(Index).Item("GKHomeFront_Num_Size") = kits11.GKHomeFront_Num_Size
        DtTeam.Rows(Index).Item("GKHomeFront_Num_Pos_UD") = kits11.GKHomeFront_Num_Pos_UD
        DtTeam.Rows(Index).Item("GKHomeFront_Num_Pos_LR") = kits11.GKHomeFront_Num_Pos_LR
        DtTeam.Rows(Index).Item("GKHomeShort_Num_Size") = kits11.GKHomeShort_Num_Size
        DtTeam.Rows(Index).Item("GKHomeShort_Num_Pos_LR") = kits11.GKHomeShort_Num_Pos_LR
        DtTeam.Rows(Index).Item("GKHomeShort_Num_Pos_UD") = kits11.GKHomeShort_Num_Pos_UD
        DtTeam.Rows(Index).Item("GKHome_Font_Pos") = kits11.GKHome_Font_Pos
        DtTeam.Rows(Index).Item("GKHome_Font_Size") = kits11.GKHome_Font_Size
        DtTeam.Rows(Index).Item("GKHome_Tecfit") = kits11.GKHome_Tecfit
        ' The column is named Icon_Form while the property is Icon_Formation, another place where
        ' the column and property names differ.
        DtTeam.Rows(Index).Item("GKHome_Icon_Form") = kits11.GKHome_Icon_Formation
        DtTeam.Rows(Index).Item("GKHome_Long_Sleeve_Badge_Left_Pos") = kits11.GKHome_Long_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("GKHome_Short_Sleeve_Badge_Left_Pos") = kits11.GKHome_Short_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("GKHome_Long_Sleeve_Badge_Right_Pos") = kits11.GKHome_Long_Sleeve_Badge_Right_Pos
        DtTeam.Rows(Index).Item("GKHome_Short_Sleeve_Badge_Right_Pos") = kits11.GKHome_Short_Sleeve_Badge_Right_Pos

        'Pl_Home : 
        DtTeam.Rows(Index).Item("PlHome3DModel") = kits11.PlHome3DModel
        ' The player home block mirrors the goalkeeper home block field for field, with the Pl
        ' prefix on both the column names and the property names.
        DtTeam.Rows(Index).Item("PlHomeCollar") = kits11.PlHomeCollar
        DtTeam.Rows(Index).Item("PlHomeFlag") = kits11.PlHomeFlag
        DtTeam.Rows(Index).Item("PlHomeBackNameLoc") = kits11.PlHomeBackNameLoc
        DtTeam.Rows(Index).Item("PlHomeNameShape") = kits11.PlHomeNameShape
        ' The same NumPos column and NumLoc property mismatch as in the goalkeeper block applies
        ' here and in the front-number line that follows.
        DtTeam.Rows(Index).Item("PlHomeShortNumPos") = kits11.PlHomeShortNumLoc
        DtTeam.Rows(Index).Item("PlHomeFrontNumPos") = kits11.PlHomeFrontNumLoc
        DtTeam.Rows(Index).Item("PlHomeShirtColor") = kits11.PlHome_Shirt_Color
        DtTeam.Rows(Index).Item("PlHomeShortColor") = kits11.PlHome_Short_Color
        DtTeam.Rows(Index).Item("PlHomeSocksColor") = kits11.PlHome_Socks_Color
        DtTeam.Rows(Index).Item("PlHomeSecondShirtColor") = kits11.PlHome_Shirt_Second_Color
        DtTeam.Rows(Index).Item("PlHomeSleeve") = kits11.PlHomeSleeve
        DtTeam.Rows(Index).Item("PlHomeBack_Num_Pos_LR") = kits11.PlHomeBack_Num_Pos_LR
        DtTeam.Rows(Index).Item("PlHomeBack_Num_Size") = kits11.PlHomeBack_Num_Size
        DtTeam.Rows(Index).Item("PlHomeFront_Num_Size") = kits11.PlHomeFront_Num_Size
        DtTeam.Rows(Index).Item("PlHomeFront_Num_Pos_UD") = kits11.PlHomeFront_Num_Pos_UD
        DtTeam.Rows(Index).Item("PlHomeFront_Num_Pos_LR") = kits11.PlHomeFront_Num_Pos_LR
        DtTeam.Rows(Index).Item("PlHomeShort_Num_Size") = kits11.PlHomeShort_Num_Size
        DtTeam.Rows(Index).Item("PlHomeShort_Num_Pos_LR") = kits11.PlHomeShort_Num_Pos_LR
        DtTeam.Rows(Index).Item("PlHomeShort_Num_Pos_UD") = kits11.PlHomeShort_Num_Pos_UD
        DtTeam.Rows(Index).Item("PlHome_Font_Pos") = kits11.PlHome_Font_Pos
        DtTeam.Rows(Index).Item("PlHome_Font_Size") = kits11.PlHome_Font_Size
        DtTeam.Rows(Index).Item("PlHome_Tecfit") = kits11.PlHome_Tecfit
        ' The Icon_Form column is filled from Icon_Formation here as well.
        DtTeam.Rows(Index).Item("PlHome_Icon_Form") = kits11.PlHome_Icon_Formation
        DtTeam.Rows(Index).Item("PlHome_Long_Sleeve_Badge_Left_Pos") = kits11.PlHome_Long_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("PlHome_Short_Sleeve_Badge_Left_Pos") = kits11.PlHome_Short_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("PlHome_Long_Sleeve_Badge_Right_Pos") = kits11.PlHome_Long_Sleeve_Badge_Right_Pos
        DtTeam.Rows(Index).Item("PlHome_Short_Sleeve_Badge_Right_Pos") = kits11.PlHome_Short_Sleeve_Badge_Right_Pos

        'Gk_Away :
        DtTeam.Rows(Index).Item("GKAway3DModel") = kits11.GKAway3DModel
        ' The goalkeeper away block repeats the same 28 suffixes with the GKAway prefix and reads
        ' the away properties of the same record.
        DtTeam.Rows(Index).Item("GKAwayCollar") = kits11.GKAwayCollar
        DtTeam.Rows(Index).Item("GKAwayFlag") = kits11.GKAwayFlag
        DtTeam.Rows(Index).Item("GKAwayBackNameLoc") = kits11.GKAwayBackNameLoc
        DtTeam.Rows(Index).Item("GKAwayNameShape") = kits11.GKAwayNameShape
        ' The short-number and front-number columns again use Pos while the properties use Loc.
        DtTeam.Rows(Index).Item("GKAwayShortNumPos") = kits11.GKAwayShortNumLoc
        DtTeam.Rows(Index).Item("GKAwayFrontNumPos") = kits11.GKAwayFrontNumLoc
        DtTeam.Rows(Index).Item("GKAwayShirtColor") = kits11.GKAway_Shirt_Color
        DtTeam.Rows(Index).Item("GKAwayShortColor") = kits11.GKAway_Short_Color
        DtTeam.Rows(Index).Item("GKAwaySocksColor") = kits11.GKAway_Socks_Color
        DtTeam.Rows(Index).Item("GKAwaySecondShirtColor") = kits11.GKAway_Shirt_Second_Color
        DtTeam.Rows(Index).Item("GKAwaySleeve") = kits11.GKAwaySleeve
        DtTeam.Rows(Index).Item("GKAwayBack_Num_Pos_LR") = kits11.GKAwayBack_Num_Pos_LR
        DtTeam.Rows(Index).Item("GKAwayBack_Num_Size") = kits11.GKAwayBack_Num_Size
        DtTeam.Rows(Index).Item("GKAwayFront_Num_Size") = kits11.GKAwayFront_Num_Size
        DtTeam.Rows(Index).Item("GKAwayFront_Num_Pos_UD") = kits11.GKAwayFront_Num_Pos_UD
        DtTeam.Rows(Index).Item("GKAwayFront_Num_Pos_LR") = kits11.GKAwayFront_Num_Pos_LR
        DtTeam.Rows(Index).Item("GKAwayShort_Num_Size") = kits11.GKAwayShort_Num_Size
        DtTeam.Rows(Index).Item("GKAwayShort_Num_Pos_LR") = kits11.GKAwayShort_Num_Pos_LR
        DtTeam.Rows(Index).Item("GKAwayShort_Num_Pos_UD") = kits11.GKAwayShort_Num_Pos_UD
        DtTeam.Rows(Index).Item("GKAway_Font_Pos") = kits11.GKAway_Font_Pos
        DtTeam.Rows(Index).Item("GKAway_Font_Size") = kits11.GKAway_Font_Size
        DtTeam.Rows(Index).Item("GKAway_Tecfit") = kits11.GKAway_Tecfit
        ' The Icon_Form column is filled from Icon_Formation for the away goalkeeper.
        DtTeam.Rows(Index).Item("GKAway_Icon_Form") = kits11.GKAway_Icon_Formation
        DtTeam.Rows(Index).Item("GKAway_Long_Sleeve_Badge_Left_Pos") = kits11.GKAway_Long_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("GKAway_Short_Sleeve_Badge_Left_Pos") = kits11.GKAway_Short_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("GKAway_Long_Sleeve_Badge_Right_Pos") = kits11.GKAway_Long_Sleeve_Badge_Right_Pos
        DtTeam.Rows(Index).Item("GKAway_Short_Sleeve_Badge_Right_Pos") = kits11.GKAway_Short_Sleeve_Badge_Right_Pos

        'Pl_Away: 
        DtTeam.Rows(Index).Item("PlAway3DModel") = kits11.PlAway3DModel
        ' The player away block is the last of the four and follows the same layout as the others.
        DtTeam.Rows(Index).Item("PlAwayCollar") = kits11.PlAwayCollar
        DtTeam.Rows(Index).Item("PlAwayFlag") = kits11.PlAwayFlag
        DtTeam.Rows(Index).Item("PlAwayBackNameLoc") = kits11.PlAwayBackNameLoc
        DtTeam.Rows(Index).Item("PlAwayNameShape") = kits11.PlAwayNameShape
        ' The same Pos and Loc naming mismatch applies to the player away short and front numbers.
        DtTeam.Rows(Index).Item("PlAwayShortNumPos") = kits11.PlAwayShortNumLoc
        DtTeam.Rows(Index).Item("PlAwayFrontNumPos") = kits11.PlAwayFrontNumLoc
        DtTeam.Rows(Index).Item("PlAwayShirtColor") = kits11.PlAway_Shirt_Color
        DtTeam.Rows(Index).Item("PlAwayShortColor") = kits11.PlAway_Short_Color
        DtTeam.Rows(Index).Item("PlAwaySocksColor") = kits11.PlAway_Socks_Color
        DtTeam.Rows(Index).Item("PlAwaySecondShirtColor") = kits11.PlAway_Shirt_Second_Color
        DtTeam.Rows(Index).Item("PlAwaySleeve") = kits11.PlAwaySleeve
        DtTeam.Rows(Index).Item("PlAwayBack_Num_Pos_LR") = kits11.PlAwayBack_Num_Pos_LR
        DtTeam.Rows(Index).Item("PlAwayBack_Num_Size") = kits11.PlAwayBack_Num_Size
        DtTeam.Rows(Index).Item("PlAwayFront_Num_Size") = kits11.PlAwayFront_Num_Size
        DtTeam.Rows(Index).Item("PlAwayFront_Num_Pos_UD") = kits11.PlAwayFront_Num_Pos_UD
        DtTeam.Rows(Index).Item("PlAwayFront_Num_Pos_LR") = kits11.PlAwayFront_Num_Pos_LR
        DtTeam.Rows(Index).Item("PlAwayShort_Num_Size") = kits11.PlAwayShort_Num_Size
        DtTeam.Rows(Index).Item("PlAwayShort_Num_Pos_LR") = kits11.PlAwayShort_Num_Pos_LR
        DtTeam.Rows(Index).Item("PlAwayShort_Num_Pos_UD") = kits11.PlAwayShort_Num_Pos_UD
        DtTeam.Rows(Index).Item("PlAway_Font_Pos") = kits11.PlAway_Font_Pos
        DtTeam.Rows(Index).Item("PlAway_Font_Size") = kits11.PlAway_Font_Size
        DtTeam.Rows(Index).Item("PlAway_Tecfit") = kits11.PlAway_Tecfit
        ' Icon_Form receives Icon_Formation for the away player, matching the other three blocks.
        DtTeam.Rows(Index).Item("PlAway_Icon_Form") = kits11.PlAway_Icon_Formation
        DtTeam.Rows(Index).Item("PlAway_Long_Sleeve_Badge_Left_Pos") = kits11.PlAway_Long_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("PlAway_Short_Sleeve_Badge_Left_Pos") = kits11.PlAway_Short_Sleeve_Badge_Left_Pos
        DtTeam.Rows(Index).Item("PlAway_Long_Sleeve_Badge_Right_Pos") = kits11.PlAway_Long_Sleeve_Badge_Right_Pos
        ' This is the final column written. The method only reads from Kits_Data_2011 and never
        ' writes back into it, so edits made in DtTeam do not reach the buffer through this
        ' method.
        DtTeam.Rows(Index).Item("PlAway_Short_Sleeve_Badge_Right_Pos") = kits11.PlAway_Short_Sleeve_Badge_Right_Pos

    End Sub

#End Region

End Class
