' Copies one team's stored 2013 formation into a scratch formation table held by Main_Form. The
' single method takes a row of Main_Form.Table_Teams_2013_OF2 and reads the team ID there. It asks
' Find_Index_Formation_2013 for that team's entry in formation_OF2_2013 and loads that entry into
' form13_OF through its formationData property. It then reads form13_OF's properties back out into
' Main_Form.TableFormationTmp_OF2_2013, in four parallel blocks for the column suffixes PT1 to
' PT4. The temporary table must already hold at least eleven rows. It is left untouched when the
' lookup returns an empty string.
Imports Be.Windows.Forms

Imports PES2014Lib
Imports PES2013Lib
Imports PES2012Lib
Imports PES2011Lib
Imports PES2010Lib
Imports PES2009Lib
Imports PES2008Lib

Imports System.Data.OleDb
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Ribbon
Imports ComponentFactory.Krypton.Workspace
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Toolkit.KryptonTheme

Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports Microsoft.Office.Interop
Imports System.Security.Cryptography

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' SI4 is a zero-based row index into Main_Form.Table_Teams_2013_OF2. An index outside that
    ''' table's rows makes the Rows indexer throw before anything is written. The method returns
    ''' nothing and reports no outcome, so a caller can't tell from the call whether the temporary
    ''' table was refreshed or kept its earlier contents.
    ''' </summary>
    Private Sub Lire_Formation2_Data_OF_2013_OF2(ByVal SI4 As Integer)



        Dim ID_Team As Integer
        ' The ID cell is converted with CType, so a DBNull or non-numeric value throws here rather
        ' than yielding a default ID.
        ID_Team = CType(Main_Form.Table_Teams_2013_OF2.Rows(SI4)("ID"), Integer)


        ' The lookup result is a string, and the empty string is the only value that skips the
        ' whole copy. In that case TableFormationTmp_OF2_2013 keeps whatever an earlier call or
        ' other code wrote into it.
        Dim Group_Res As String = Find_Index_Formation_2013(ID_Team)
        If Group_Res <> "" Then

            Dim Formation_Index As Integer
            ' The index comes from a second call with the same ID, converted with CType. For
            ' example, a returned "12" becomes 12 and selects formation_OF2_2013(12). A non-empty
            ' string that isn't a whole number throws InvalidCastException here, before any row
            ' has been written.
            Formation_Index = CType(Find_Index_Formation_2013(ID_Team), Integer)

            ' form13_OF is not declared in this method, so this assignment replaces whatever
            ' formation it held for any other code that uses it. Every property read below happens
            ' after this assignment.
            form13_OF.formationData = formation_OF2_2013(Formation_Index)

            ' Row numbers run one below the player numbers in the property names: row n takes
            ' player n+1, so row 4 gets PlayerPosition5Y. The X column is filled from properties
            ' ending in Y, and the next block does the reverse. This crossing is the same in all
            ' four parts. Row 0 gets no X or Y value in any part, so its coordinate columns keep
            ' their previous contents.
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionX_PT1") = form13_OF.PlayerPosition2Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionX_PT1") = form13_OF.PlayerPosition3Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionX_PT1") = form13_OF.PlayerPosition4Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionX_PT1") = form13_OF.PlayerPosition5Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionX_PT1") = form13_OF.PlayerPosition6Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionX_PT1") = form13_OF.PlayerPosition7Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionX_PT1") = form13_OF.PlayerPosition8Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionX_PT1") = form13_OF.PlayerPosition9Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionX_PT1") = form13_OF.PlayerPosition10Y
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionX_PT1") = form13_OF.PlayerPosition11Y


            ' The Y columns take the X-named properties, completing the crossing. For example, row
            ' 10's PlayerPositionY_PT1 receives PlayerPosition11X.
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionY_PT1") = form13_OF.PlayerPosition2X
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionY_PT1") = form13_OF.PlayerPosition3X
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionY_PT1") = form13_OF.PlayerPosition4X
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionY_PT1") = form13_OF.PlayerPosition5X
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionY_PT1") = form13_OF.PlayerPosition6X
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionY_PT1") = form13_OF.PlayerPosition7X
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionY_PT1") = form13_OF.PlayerPosition8X
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionY_PT1") = form13_OF.PlayerPosition9X
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionY_PT1") = form13_OF.PlayerPosition10X
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionY_PT1") = form13_OF.PlayerPosition11X


            ' The position column is the only one written for all eleven rows, 0 to 10, with row 0
            ' fed from PlayerPositionGK. With fewer than eleven rows, the first access to a
            ' missing row throws partway through, after the earlier columns have already been
            ' overwritten. There is no rollback.
            Main_Form.TableFormationTmp_OF2_2013.Rows(0)("PlayerPosition_PT1") = form13_OF.PlayerPositionGK
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPosition_PT1") = form13_OF.PlayerPosition2
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPosition_PT1") = form13_OF.PlayerPosition3
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPosition_PT1") = form13_OF.PlayerPosition4
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPosition_PT1") = form13_OF.PlayerPosition5
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPosition_PT1") = form13_OF.PlayerPosition6
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPosition_PT1") = form13_OF.PlayerPosition7
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPosition_PT1") = form13_OF.PlayerPosition8
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPosition_PT1") = form13_OF.PlayerPosition9
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPosition_PT1") = form13_OF.PlayerPosition10
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPosition_PT1") = form13_OF.PlayerPosition11


            'PART 2'
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionX_PT2") = form13_OF.PlayerPosition2Y_PT2
            ' The second block repeats the X, Y and position pattern with _PT2 columns and _PT2
            ' properties. The row offset, the X/Y crossing and the untouched row 0 coordinates are
            ' the same as in the first block.
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionX_PT2") = form13_OF.PlayerPosition3Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionX_PT2") = form13_OF.PlayerPosition4Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionX_PT2") = form13_OF.PlayerPosition5Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionX_PT2") = form13_OF.PlayerPosition6Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionX_PT2") = form13_OF.PlayerPosition7Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionX_PT2") = form13_OF.PlayerPosition8Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionX_PT2") = form13_OF.PlayerPosition9Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionX_PT2") = form13_OF.PlayerPosition10Y_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionX_PT2") = form13_OF.PlayerPosition11Y_PT2


            ' As in the first block, the Y columns take the X-named properties, so row 1 receives
            ' PlayerPosition2X_PT2.
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionY_PT2") = form13_OF.PlayerPosition2X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionY_PT2") = form13_OF.PlayerPosition3X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionY_PT2") = form13_OF.PlayerPosition4X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionY_PT2") = form13_OF.PlayerPosition5X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionY_PT2") = form13_OF.PlayerPosition6X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionY_PT2") = form13_OF.PlayerPosition7X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionY_PT2") = form13_OF.PlayerPosition8X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionY_PT2") = form13_OF.PlayerPosition9X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionY_PT2") = form13_OF.PlayerPosition10X_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionY_PT2") = form13_OF.PlayerPosition11X_PT2


            ' Row 0 again receives only the goalkeeper value, now PlayerPositionGK_PT2, alongside
            ' players 2 to 11 in rows 1 to 10.
            Main_Form.TableFormationTmp_OF2_2013.Rows(0)("PlayerPosition_PT2") = form13_OF.PlayerPositionGK_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPosition_PT2") = form13_OF.PlayerPosition2_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPosition_PT2") = form13_OF.PlayerPosition3_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPosition_PT2") = form13_OF.PlayerPosition4_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPosition_PT2") = form13_OF.PlayerPosition5_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPosition_PT2") = form13_OF.PlayerPosition6_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPosition_PT2") = form13_OF.PlayerPosition7_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPosition_PT2") = form13_OF.PlayerPosition8_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPosition_PT2") = form13_OF.PlayerPosition9_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPosition_PT2") = form13_OF.PlayerPosition10_PT2
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPosition_PT2") = form13_OF.PlayerPosition11_PT2


            'PART 3'
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionX_PT3") = form13_OF.PlayerPosition2Y_PT3
            ' The third block uses _PT3 on both the columns and the properties, with the same
            ' offset of one between row and player number.
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionX_PT3") = form13_OF.PlayerPosition3Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionX_PT3") = form13_OF.PlayerPosition4Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionX_PT3") = form13_OF.PlayerPosition5Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionX_PT3") = form13_OF.PlayerPosition6Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionX_PT3") = form13_OF.PlayerPosition7Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionX_PT3") = form13_OF.PlayerPosition8Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionX_PT3") = form13_OF.PlayerPosition9Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionX_PT3") = form13_OF.PlayerPosition10Y_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionX_PT3") = form13_OF.PlayerPosition11Y_PT3


            ' The Y columns again come from the X-named _PT3 properties, matching the crossing of
            ' the earlier blocks.
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionY_PT3") = form13_OF.PlayerPosition2X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionY_PT3") = form13_OF.PlayerPosition3X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionY_PT3") = form13_OF.PlayerPosition4X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionY_PT3") = form13_OF.PlayerPosition5X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionY_PT3") = form13_OF.PlayerPosition6X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionY_PT3") = form13_OF.PlayerPosition7X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionY_PT3") = form13_OF.PlayerPosition8X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionY_PT3") = form13_OF.PlayerPosition9X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionY_PT3") = form13_OF.PlayerPosition10X_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionY_PT3") = form13_OF.PlayerPosition11X_PT3


            ' Each _PT3 position value is written to the same row as its player's _PT3
            ' coordinates, keeping all three columns of a row tied to one player.
            Main_Form.TableFormationTmp_OF2_2013.Rows(0)("PlayerPosition_PT3") = form13_OF.PlayerPositionGK_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPosition_PT3") = form13_OF.PlayerPosition2_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPosition_PT3") = form13_OF.PlayerPosition3_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPosition_PT3") = form13_OF.PlayerPosition4_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPosition_PT3") = form13_OF.PlayerPosition5_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPosition_PT3") = form13_OF.PlayerPosition6_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPosition_PT3") = form13_OF.PlayerPosition7_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPosition_PT3") = form13_OF.PlayerPosition8_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPosition_PT3") = form13_OF.PlayerPosition9_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPosition_PT3") = form13_OF.PlayerPosition10_PT3
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPosition_PT3") = form13_OF.PlayerPosition11_PT3


            'PART 4'
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionX_PT4") = form13_OF.PlayerPosition2Y_PT4
            ' The fourth and final block follows the same layout with _PT4. A fifth part would
            ' need its own block, since nothing here loops over the parts.
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionX_PT4") = form13_OF.PlayerPosition3Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionX_PT4") = form13_OF.PlayerPosition4Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionX_PT4") = form13_OF.PlayerPosition5Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionX_PT4") = form13_OF.PlayerPosition6Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionX_PT4") = form13_OF.PlayerPosition7Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionX_PT4") = form13_OF.PlayerPosition8Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionX_PT4") = form13_OF.PlayerPosition9Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionX_PT4") = form13_OF.PlayerPosition10Y_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionX_PT4") = form13_OF.PlayerPosition11Y_PT4


            ' The Y columns come from the X-named _PT4 properties, ending with row 10 receiving
            ' PlayerPosition11X_PT4.
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPositionY_PT4") = form13_OF.PlayerPosition2X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPositionY_PT4") = form13_OF.PlayerPosition3X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPositionY_PT4") = form13_OF.PlayerPosition4X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPositionY_PT4") = form13_OF.PlayerPosition5X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPositionY_PT4") = form13_OF.PlayerPosition6X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPositionY_PT4") = form13_OF.PlayerPosition7X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPositionY_PT4") = form13_OF.PlayerPosition8X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPositionY_PT4") = form13_OF.PlayerPosition9X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPositionY_PT4") = form13_OF.PlayerPosition10X_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPositionY_PT4") = form13_OF.PlayerPosition11X_PT4


            ' Row 0 receives PlayerPositionGK_PT4, the last goalkeeper value copied.
            Main_Form.TableFormationTmp_OF2_2013.Rows(0)("PlayerPosition_PT4") = form13_OF.PlayerPositionGK_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(1)("PlayerPosition_PT4") = form13_OF.PlayerPosition2_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(2)("PlayerPosition_PT4") = form13_OF.PlayerPosition3_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(3)("PlayerPosition_PT4") = form13_OF.PlayerPosition4_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(4)("PlayerPosition_PT4") = form13_OF.PlayerPosition5_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(5)("PlayerPosition_PT4") = form13_OF.PlayerPosition6_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(6)("PlayerPosition_PT4") = form13_OF.PlayerPosition7_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(7)("PlayerPosition_PT4") = form13_OF.PlayerPosition8_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(8)("PlayerPosition_PT4") = form13_OF.PlayerPosition9_PT4
            Main_Form.TableFormationTmp_OF2_2013.Rows(9)("PlayerPosition_PT4") = form13_OF.PlayerPosition10_PT4
            ' This is the last write: only players up to 11 and parts up to 4 are copied. Within
            ' this method, the results go nowhere but TableFormationTmp_OF2_2013, so any saving or
            ' display has to happen in the caller.
            Main_Form.TableFormationTmp_OF2_2013.Rows(10)("PlayerPosition_PT4") = form13_OF.PlayerPosition11_PT4
        End If

    End Sub

End Class
