' Copies one team's stored formation into a working table shared with Main_Form. The team is
' picked by its row in Main_Form.Table_Teams_2014, and its ID is turned by Find_Index_Formation
' into a slot in formation_OF2013. That entry is loaded into form13_OF, and form13_OF's per-player
' properties are written into rows 0 to 10 of Main_Form.TableFormationTmp2_2014. The same write is
' repeated for four column sets suffixed _PT1 to _PT4, each holding a position value plus two
' coordinates. Nothing is returned, so callers see the result only through
' TableFormationTmp2_2014.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.PowerPacks
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports Un4seen.Bass
Imports zlib

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' SI4 is a row index into Main_Form.Table_Teams_2014, not a team ID. It must be within that
    ''' table's rows, and TableFormationTmp2_2014 must already have at least 11 rows, or the
    ''' Rows(...) calls below throw. When the team has no formation slot, the method exits before
    ''' touching the working table, so it keeps whatever an earlier call left there.
    ''' </summary>
    Private Sub Lire_Formation2_Data_OF_2013_OF1(ByVal SI4 As Integer)

        ' CInt throws if the ID cell is DBNull or not numeric, so every team row needs a usable
        ' ID.
        Dim ValID As Integer = CInt(Main_Form.Table_Teams_2014.Rows(SI4).Item("ID"))

        ' An empty string is the only "not found" result screened here. For example, if row 3
        ' holds ID 57 and the lookup returns "", nothing below runs.
        If Find_Index_Formation(ValID) = "" Then
            Exit Sub
        End If

        ' The lookup is done a second time to get the number. CInt throws on any non-empty text
        ' that is not numeric, so the earlier check only covers the empty case. For example, a
        ' result of "12" gives Index 12, which selects formation_OF2013(12).
        Dim Index As Integer = CInt(Find_Index_Formation(ValID))

        ' This is set before any of the property reads that follow, so they are all taken with the
        ' selected entry in place. Index must lie within formation_OF2013's bounds.
        form13_OF.formationData = formation_OF2013(Index)

        ' Row n receives player n+1, so row 1 is player 2 and row 10 is player 11. Each column
        ' named X takes the property whose name ends in Y, and later each Y column takes the X
        ' property. This crossing is the same in all four sets. Row 0 gets no coordinates here, so
        ' its X and Y cells keep their previous values.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition2Y
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition3Y
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition4Y
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition5Y
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition6Y
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition7Y
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition8Y
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition9Y
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition10Y
        ' This is the last coordinate row. Rows 1 to 10 cover the ten non-GK players, so the table
        ' is indexed up to 10.
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionX_PT1") = form13_OF.PlayerPosition11Y

        ' This is the second half of the crossed mapping: the Y column of each row takes the
        ' property ending in X for the same player.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition2X
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition3X
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition4X
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition5X
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition6X
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition7X
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition8X
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition9X
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition10X
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionY_PT1") = form13_OF.PlayerPosition11X

        ' Row 0 is the only row that gets a value from PlayerPositionGK. In every set it receives
        ' only a position value, never coordinates, so rows 0 to 10 all get a position but only
        ' rows 1 to 10 get coordinates.
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("PlayerPosition_PT1") = form13_OF.PlayerPositionGK
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition2
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition3
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition4
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition5
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition6
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition7
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition8
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition9
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition10
        ' This completes set 1. Each set writes 10 + 10 + 11 = 31 cells, so the whole method
        ' writes 124 cells.
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPosition_PT1") = form13_OF.PlayerPosition11


        ' Set 2 repeats set 1 column for column. It reads the properties suffixed _PT2 and writes
        ' the columns suffixed _PT2, with the same crossed X/Y mapping.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition2Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition3Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition4Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition5Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition6Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition7Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition8Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition9Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition10Y_PT2
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionX_PT2") = form13_OF.PlayerPosition11Y_PT2

        ' As in set 1, the Y column of each row takes the _PT2 property ending in X.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition2X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition3X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition4X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition5X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition6X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition7X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition8X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition9X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition10X_PT2
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionY_PT2") = form13_OF.PlayerPosition11X_PT2

        ' Row 0 again takes only the GK position for set 2, and its coordinate cells are left
        ' alone.
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("PlayerPosition_PT2") = form13_OF.PlayerPositionGK_PT2
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition2_PT2
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition3_PT2
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition4_PT2
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition5_PT2
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition6_PT2
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition7_PT2
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition8_PT2
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition9_PT2
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition10_PT2
        ' Row 10 takes player 11's set-2 position, which closes set 2.
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPosition_PT2") = form13_OF.PlayerPosition11_PT2

        ' Set 3 follows the same pattern with the _PT3 properties and columns. Each set goes to
        ' its own columns, so the sets do not overwrite one another.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition2Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition3Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition4Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition5Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition6Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition7Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition8Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition9Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition10Y_PT3
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionX_PT3") = form13_OF.PlayerPosition11Y_PT3

        ' The Y columns of set 3 take the properties ending in X, keeping the crossing used in
        ' every set.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition2X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition3X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition4X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition5X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition6X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition7X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition8X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition9X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition10X_PT3
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionY_PT3") = form13_OF.PlayerPosition11X_PT3

        ' The GK position of set 3 goes to row 0, which again gets no coordinates.
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("PlayerPosition_PT3") = form13_OF.PlayerPositionGK_PT3
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition2_PT3
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition3_PT3
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition4_PT3
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition5_PT3
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition6_PT3
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition7_PT3
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition8_PT3
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition9_PT3
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition10_PT3
        ' Row 10 takes player 11's set-3 position, which closes set 3.
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPosition_PT3") = form13_OF.PlayerPosition11_PT3


        ' Set 4 is the last set and uses the same layout. The sets are written in order 1 to 4,
        ' but each one is independent. If an exception is raised partway, the sets already written
        ' keep their new values while the rest keep the old ones.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition2Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition3Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition4Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition5Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition6Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition7Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition8Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition9Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition10Y_PT4
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionX_PT4") = form13_OF.PlayerPosition11Y_PT4

        ' The Y columns of set 4 take the properties ending in X, as in the earlier sets.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition2X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition3X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition4X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition5X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition6X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition7X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition8X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition9X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition10X_PT4
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionY_PT4") = form13_OF.PlayerPosition11X_PT4

        ' Row 0 of set 4 takes the GK position. After this block, every row from 0 to 10 has a
        ' position value in all four sets.
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("PlayerPosition_PT4") = form13_OF.PlayerPositionGK_PT4
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition2_PT4
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition3_PT4
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition4_PT4
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition5_PT4
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition6_PT4
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition7_PT4
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition8_PT4
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition9_PT4
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition10_PT4
        ' This is the final write. Row 10 takes player 11's set-4 position, and the method then
        ' returns without any further step.
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPosition_PT4") = form13_OF.PlayerPosition11_PT4

    End Sub

End Class
