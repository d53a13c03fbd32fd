' Writes edits from the shared temporary formation table on Main_Form back into byte-level roster,
' shirt-number and formation records for the 2014 data set. Each save method first points a field
' object (rost14, numb14 or form14_DB) at one per-team byte array. It then sets that object's
' properties row by row from TableFormationTmp_2014. Finally it block-copies the same array into a
' larger combined buffer at an offset computed from the record index. Both methods read fixed row
' positions, so the temporary table must already be filled for the team being saved before either
' one is called.
Imports DevExpress.XtraEditors.Controls
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the roster and shirt numbers of the team at row SI4 of Table_Teams_2014. Player slots
    ''' 1 to 32 are taken from rows 0 to 31 of TableFormationTmp_2014, in table order, so the row
    ''' order decides which slot each player lands in.
    ''' </summary>
    Private Sub Save_Rosters_Data_OF(ByVal SI4 As Integer)
        ' The team's ID, not the row position SI4, is what Find_Index_Rosters resolves to a record
        ' index.
        Dim TIDteam As Integer = Main_Form.Table_Teams_2014.Rows(SI4)("ID")
        ' An empty result means the team has no roster record, so nothing is written and neither
        ' buffer changes.
        If Find_Index_Rosters(TIDteam) = "" Then Exit Sub
        ' The string result is looked up a second time and converted to Integer here, so it must
        ' hold a numeric index once it is known to be non-empty.
        Dim CRosters As Integer = Find_Index_Rosters(TIDteam)

        ' Both objects are pointed at this team's entries in rosters_OF2014 and numbers_OF2014.
        ' The block copies at the end read those same arrays after every setter below has run.
        rost14.RosterData = rosters_OF2014(CRosters)
        numb14.NumberData = numbers_OF2014(CRosters)


        ' The table needs at least 32 rows, because DataRowCollection throws when a missing row is
        ' indexed. Shirt numbers come from the "N°" column.
        numb14.NPl1 = Main_Form.TableFormationTmp_2014.Rows(0)("N°")
        numb14.NPl2 = Main_Form.TableFormationTmp_2014.Rows(1)("N°")
        numb14.NPl3 = Main_Form.TableFormationTmp_2014.Rows(2)("N°")
        numb14.NPl4 = Main_Form.TableFormationTmp_2014.Rows(3)("N°")
        numb14.NPl5 = Main_Form.TableFormationTmp_2014.Rows(4)("N°")
        numb14.NPl6 = Main_Form.TableFormationTmp_2014.Rows(5)("N°")
        numb14.NPl7 = Main_Form.TableFormationTmp_2014.Rows(6)("N°")
        numb14.NPl8 = Main_Form.TableFormationTmp_2014.Rows(7)("N°")
        numb14.NPl9 = Main_Form.TableFormationTmp_2014.Rows(8)("N°")
        numb14.NPl10 = Main_Form.TableFormationTmp_2014.Rows(9)("N°")
        numb14.NPl11 = Main_Form.TableFormationTmp_2014.Rows(10)("N°")
        numb14.NPl12 = Main_Form.TableFormationTmp_2014.Rows(11)("N°")
        numb14.NPl13 = Main_Form.TableFormationTmp_2014.Rows(12)("N°")
        numb14.NPl14 = Main_Form.TableFormationTmp_2014.Rows(13)("N°")
        numb14.NPl15 = Main_Form.TableFormationTmp_2014.Rows(14)("N°")
        numb14.NPl16 = Main_Form.TableFormationTmp_2014.Rows(15)("N°")
        numb14.NPl17 = Main_Form.TableFormationTmp_2014.Rows(16)("N°")
        numb14.NPl18 = Main_Form.TableFormationTmp_2014.Rows(17)("N°")
        numb14.NPl19 = Main_Form.TableFormationTmp_2014.Rows(18)("N°")
        numb14.NPl20 = Main_Form.TableFormationTmp_2014.Rows(19)("N°")
        numb14.NPl21 = Main_Form.TableFormationTmp_2014.Rows(20)("N°")
        numb14.NPl22 = Main_Form.TableFormationTmp_2014.Rows(21)("N°")
        numb14.NPl23 = Main_Form.TableFormationTmp_2014.Rows(22)("N°")
        numb14.NPl24 = Main_Form.TableFormationTmp_2014.Rows(23)("N°")
        numb14.NPl25 = Main_Form.TableFormationTmp_2014.Rows(24)("N°")
        numb14.NPl26 = Main_Form.TableFormationTmp_2014.Rows(25)("N°")
        numb14.NPl27 = Main_Form.TableFormationTmp_2014.Rows(26)("N°")
        numb14.NPl28 = Main_Form.TableFormationTmp_2014.Rows(27)("N°")
        numb14.NPl29 = Main_Form.TableFormationTmp_2014.Rows(28)("N°")
        numb14.NPl30 = Main_Form.TableFormationTmp_2014.Rows(29)("N°")
        numb14.NPl31 = Main_Form.TableFormationTmp_2014.Rows(30)("N°")
        numb14.NPl32 = Main_Form.TableFormationTmp_2014.Rows(31)("N°")


        ' Player identifiers come from the "IDJoueur" column of the same 32 rows, so a row's shirt
        ' number and its player stay in the same slot.
        rost14.Pl1 = Main_Form.TableFormationTmp_2014.Rows(0)("IDJoueur")
        rost14.Pl2 = Main_Form.TableFormationTmp_2014.Rows(1)("IDJoueur")
        rost14.Pl3 = Main_Form.TableFormationTmp_2014.Rows(2)("IDJoueur")
        rost14.Pl4 = Main_Form.TableFormationTmp_2014.Rows(3)("IDJoueur")
        rost14.Pl5 = Main_Form.TableFormationTmp_2014.Rows(4)("IDJoueur")
        rost14.Pl6 = Main_Form.TableFormationTmp_2014.Rows(5)("IDJoueur")
        rost14.Pl7 = Main_Form.TableFormationTmp_2014.Rows(6)("IDJoueur")
        rost14.Pl8 = Main_Form.TableFormationTmp_2014.Rows(7)("IDJoueur")
        rost14.Pl9 = Main_Form.TableFormationTmp_2014.Rows(8)("IDJoueur")
        rost14.Pl10 = Main_Form.TableFormationTmp_2014.Rows(9)("IDJoueur")
        rost14.Pl11 = Main_Form.TableFormationTmp_2014.Rows(10)("IDJoueur")
        rost14.Pl12 = Main_Form.TableFormationTmp_2014.Rows(11)("IDJoueur")
        rost14.Pl13 = Main_Form.TableFormationTmp_2014.Rows(12)("IDJoueur")
        rost14.Pl14 = Main_Form.TableFormationTmp_2014.Rows(13)("IDJoueur")
        rost14.Pl15 = Main_Form.TableFormationTmp_2014.Rows(14)("IDJoueur")
        rost14.Pl16 = Main_Form.TableFormationTmp_2014.Rows(15)("IDJoueur")
        rost14.Pl17 = Main_Form.TableFormationTmp_2014.Rows(16)("IDJoueur")
        rost14.Pl18 = Main_Form.TableFormationTmp_2014.Rows(17)("IDJoueur")
        rost14.Pl19 = Main_Form.TableFormationTmp_2014.Rows(18)("IDJoueur")
        rost14.Pl20 = Main_Form.TableFormationTmp_2014.Rows(19)("IDJoueur")
        rost14.Pl21 = Main_Form.TableFormationTmp_2014.Rows(20)("IDJoueur")
        rost14.Pl22 = Main_Form.TableFormationTmp_2014.Rows(21)("IDJoueur")
        rost14.Pl23 = Main_Form.TableFormationTmp_2014.Rows(22)("IDJoueur")
        rost14.Pl24 = Main_Form.TableFormationTmp_2014.Rows(23)("IDJoueur")
        rost14.Pl25 = Main_Form.TableFormationTmp_2014.Rows(24)("IDJoueur")
        rost14.Pl26 = Main_Form.TableFormationTmp_2014.Rows(25)("IDJoueur")
        rost14.Pl27 = Main_Form.TableFormationTmp_2014.Rows(26)("IDJoueur")
        rost14.Pl28 = Main_Form.TableFormationTmp_2014.Rows(27)("IDJoueur")
        rost14.Pl29 = Main_Form.TableFormationTmp_2014.Rows(28)("IDJoueur")
        rost14.Pl30 = Main_Form.TableFormationTmp_2014.Rows(29)("IDJoueur")
        rost14.Pl31 = Main_Form.TableFormationTmp_2014.Rows(30)("IDJoueur")
        rost14.Pl32 = Main_Form.TableFormationTmp_2014.Rows(31)("IDJoueur")

        ' Each team record in the combined buffer is 164 bytes: 4 leading bytes that this method
        ' leaves untouched, then 128 roster bytes, then 32 number bytes. For example, CRosters = 2
        ' puts the roster at 4 + 328 = 332.
        Buffer.BlockCopy(rosters_OF2014(CRosters), 0, Rosters_Numbers_Data_OF2014, 4 + (164 * CRosters), 128)
        ' The numbers follow the roster inside the same record: 132 = 4 + 128. With CRosters = 2
        ' they start at 460 and end at 492, which is where record 3 begins.
        Buffer.BlockCopy(numbers_OF2014(CRosters), 0, Rosters_Numbers_Data_OF2014, 132 + (164 * CRosters), 32)

    End Sub
    ''' <summary>
    ''' Saves formation entry index, taking the positions of slots 2 to 11 and the position codes of
    ''' slots 1 to 11 from the first 11 rows of TableFormationTmp_2014. Rows beyond row 10 are not
    ''' read.
    ''' </summary>
    Private Sub Save_FormationTmp_Data_DB(ByVal index As Integer)

        ' Later setters act on this entry of formation_OF2014, and the copy at the end reads that
        ' same array.
        form14_DB.formationData = formation_OF2014(index)

        ' Each X property is filled from the table's PlayerPositionY_PT1 column, and each Y
        ' property from PlayerPositionX_PT1. Row 0 gets no coordinates here.
        form14_DB.PlayerPosition2X = Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition3X = Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition4X = Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition5X = Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition6X = Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition7X = Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition8X = Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition9X = Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition10X = Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT1")
        form14_DB.PlayerPosition11X = Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT1")

        ' These mirror the block above: the table's X column feeds the Y properties, again for
        ' rows 1 to 10 only.
        form14_DB.PlayerPosition2Y = Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition3Y = Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition4Y = Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition5Y = Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition6Y = Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition7Y = Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition8Y = Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition9Y = Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition10Y = Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT1")
        form14_DB.PlayerPosition11Y = Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT1")

        ' Row 0 supplies only a position code, stored in the separate GK property, while rows 1 to
        ' 10 fill PlayerPosition2 to PlayerPosition11.
        form14_DB.PlayerPositionGK = Main_Form.TableFormationTmp_2014.Rows(0)("PlayerPosition_PT1")
        form14_DB.PlayerPosition2 = Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPosition_PT1")
        form14_DB.PlayerPosition3 = Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPosition_PT1")
        form14_DB.PlayerPosition4 = Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPosition_PT1")
        form14_DB.PlayerPosition5 = Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPosition_PT1")
        form14_DB.PlayerPosition6 = Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPosition_PT1")
        form14_DB.PlayerPosition7 = Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPosition_PT1")
        form14_DB.PlayerPosition8 = Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPosition_PT1")
        form14_DB.PlayerPosition9 = Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPosition_PT1")
        form14_DB.PlayerPosition10 = Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPosition_PT1")
        form14_DB.PlayerPosition11 = Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPosition_PT1")


        ' Formation records are fixed-size and packed end to end with no header, so entry index
        ' starts at index times Data_DB_Formations_Lenght_2013. For example, index 3 starts at
        ' three record lengths in.
        Buffer.BlockCopy(formation_OF2014(index), 0, Formations_Data_OF2014, (Data_DB_Formations_Lenght_2013 * index), Data_DB_Formations_Lenght_2013)
    End Sub

End Class
