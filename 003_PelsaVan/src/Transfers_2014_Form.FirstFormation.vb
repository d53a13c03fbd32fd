' Copies one team's stored formation into the working formation table on Main_Form.
' Lire_Formation1_Data_OF turns a row index of Main_Form.Table_Teams_2014 into a team ID. It asks
' Find_Index_Formation for that team's slot in formation_OF2013, loads the slot into the shared
' form13_OF object, and then writes that object's values into rows 0 to 10 of
' Main_Form.TableFormationTmp1_2014. Four parallel sets of columns, suffixed _PT1 to _PT4, are
' filled the same way, each from the matching set of properties on form13_OF. The table is changed
' in place, so whatever reads it afterwards sees the copied values. Nothing is written when the
' team has no slot.
Imports System.Data.OleDb
Imports PES2014Lib


Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' SI4 is a zero-based row index into Main_Form.Table_Teams_2014, not a team ID, and an index
  ''' outside that table's rows throws before anything is written. Main_Form.TableFormationTmp1_2014
  ''' must already hold at least 11 rows, because rows 0 to 10 are written by index and no rows are
  ''' added here.
  ''' </summary>
  Private Sub Lire_Formation1_Data_OF(ByVal SI4 As Integer)

    ' The ID cell is converted with CInt, so a DBNull or non-numeric value in that column throws
    ' here.
    Dim IDteam As Integer = CInt(Main_Form.Table_Teams_2014.Rows(SI4)("ID"))

    ' Find_Index_Formation returns its result as a string, and an empty string means the team has
    ' no formation slot. In that case the sub ends without touching the table, which leaves
    ' whatever formation was copied into it earlier. The lookup runs again on the next line, so it
    ' is called twice for each team that has a slot.
    If Find_Index_Formation(IDteam) <> "" Then

      ' CInt parses the same string into the slot index, so a return of "7" selects
      ' formation_OF2013(7). A non-empty string that is not a number throws here, after the check
      ' above has passed.
      Dim IndexOFTeam As Integer = CInt(Find_Index_Formation(IDteam))

      ' form13_OF is a class-level object shared with the rest of the form. Its formationData is
      ' replaced here before any of its position properties are read below, so every value copied
      ' afterwards is read only once this slot is loaded.
      form13_OF.formationData = formation_OF2013(IndexOFTeam)

               ' Rows 1 to 10 take players 2 to 11, so row n reads the properties numbered n + 1;
               ' for example, row 4 gets PlayerPosition5Y. The table's X columns are filled from
               ' the object's Y properties, and the Y columns further down from its X properties,
               ' so the two axes are exchanged on the way in. Row 0 gets no coordinates in any of
               ' the four sets, so its X and Y cells keep their previous values. A value that a
               ' column's DataType cannot hold throws at that assignment, and the cells written
               ' before it stay changed.
               Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionX_PT1") = form13_OF.PlayerPosition2Y
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionX_PT1") = form13_OF.PlayerPosition3Y
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionX_PT1") = form13_OF.PlayerPosition4Y
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionX_PT1") = form13_OF.PlayerPosition5Y
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionX_PT1") = form13_OF.PlayerPosition6Y
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionX_PT1") = form13_OF.PlayerPosition7Y
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionX_PT1") = form13_OF.PlayerPosition8Y
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionX_PT1") = form13_OF.PlayerPosition9Y
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionX_PT1") = form13_OF.PlayerPosition10Y
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionX_PT1") = form13_OF.PlayerPosition11Y

      ' These are the same ten rows as above, now filling the table's Y column of the first set
      ' from the object's X properties.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionY_PT1") = form13_OF.PlayerPosition2X
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionY_PT1") = form13_OF.PlayerPosition3X
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionY_PT1") = form13_OF.PlayerPosition4X
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionY_PT1") = form13_OF.PlayerPosition5X
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionY_PT1") = form13_OF.PlayerPosition6X
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionY_PT1") = form13_OF.PlayerPosition7X
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionY_PT1") = form13_OF.PlayerPosition8X
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionY_PT1") = form13_OF.PlayerPosition9X
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionY_PT1") = form13_OF.PlayerPosition10X
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionY_PT1") = form13_OF.PlayerPosition11X


      ' Row 0 is filled from PlayerPositionGK, the only unnumbered property in the set, while rows
      ' 1 to 10 follow the same n to n + 1 pattern as the coordinates.
      Main_Form.TableFormationTmp1_2014.Rows(0)("PlayerPosition_PT1") = form13_OF.PlayerPositionGK
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPosition_PT1") = form13_OF.PlayerPosition2
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPosition_PT1") = form13_OF.PlayerPosition3
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPosition_PT1") = form13_OF.PlayerPosition4
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPosition_PT1") = form13_OF.PlayerPosition5
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPosition_PT1") = form13_OF.PlayerPosition6
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPosition_PT1") = form13_OF.PlayerPosition7
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPosition_PT1") = form13_OF.PlayerPosition8
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPosition_PT1") = form13_OF.PlayerPosition9
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPosition_PT1") = form13_OF.PlayerPosition10
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPosition_PT1") = form13_OF.PlayerPosition11

      ' The _PT2 set repeats the _PT1 mapping exactly with properties suffixed _PT2. It writes X
      ' from Y for rows 1 to 10, then Y from X, then the PlayerPosition value for rows 0 to 10.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionX_PT2") = form13_OF.PlayerPosition2Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionX_PT2") = form13_OF.PlayerPosition3Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionX_PT2") = form13_OF.PlayerPosition4Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionX_PT2") = form13_OF.PlayerPosition5Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionX_PT2") = form13_OF.PlayerPosition6Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionX_PT2") = form13_OF.PlayerPosition7Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionX_PT2") = form13_OF.PlayerPosition8Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionX_PT2") = form13_OF.PlayerPosition9Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionX_PT2") = form13_OF.PlayerPosition10Y_PT2
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionX_PT2") = form13_OF.PlayerPosition11Y_PT2

      ' This is the Y column of the second set, taken from the object's X properties, for rows 1
      ' to 10 only.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionY_PT2") = form13_OF.PlayerPosition2X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionY_PT2") = form13_OF.PlayerPosition3X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionY_PT2") = form13_OF.PlayerPosition4X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionY_PT2") = form13_OF.PlayerPosition5X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionY_PT2") = form13_OF.PlayerPosition6X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionY_PT2") = form13_OF.PlayerPosition7X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionY_PT2") = form13_OF.PlayerPosition8X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionY_PT2") = form13_OF.PlayerPosition9X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionY_PT2") = form13_OF.PlayerPosition10X_PT2
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionY_PT2") = form13_OF.PlayerPosition11X_PT2


      ' The second set's PlayerPosition column again starts with the unnumbered GK property in row
      ' 0.
      Main_Form.TableFormationTmp1_2014.Rows(0)("PlayerPosition_PT2") = form13_OF.PlayerPositionGK_PT2
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPosition_PT2") = form13_OF.PlayerPosition2_PT2
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPosition_PT2") = form13_OF.PlayerPosition3_PT2
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPosition_PT2") = form13_OF.PlayerPosition4_PT2
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPosition_PT2") = form13_OF.PlayerPosition5_PT2
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPosition_PT2") = form13_OF.PlayerPosition6_PT2
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPosition_PT2") = form13_OF.PlayerPosition7_PT2
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPosition_PT2") = form13_OF.PlayerPosition8_PT2
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPosition_PT2") = form13_OF.PlayerPosition9_PT2
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPosition_PT2") = form13_OF.PlayerPosition10_PT2
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPosition_PT2") = form13_OF.PlayerPosition11_PT2

      ' The _PT3 set follows the same three steps with properties suffixed _PT3. Each assignment
      ' writes its own cell, so the blocks could be reordered without changing the result.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionX_PT3") = form13_OF.PlayerPosition2Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionX_PT3") = form13_OF.PlayerPosition3Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionX_PT3") = form13_OF.PlayerPosition4Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionX_PT3") = form13_OF.PlayerPosition5Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionX_PT3") = form13_OF.PlayerPosition6Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionX_PT3") = form13_OF.PlayerPosition7Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionX_PT3") = form13_OF.PlayerPosition8Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionX_PT3") = form13_OF.PlayerPosition9Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionX_PT3") = form13_OF.PlayerPosition10Y_PT3
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionX_PT3") = form13_OF.PlayerPosition11Y_PT3


      ' These are the third set's Y cells, filled from the X properties and again skipping row 0.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionY_PT3") = form13_OF.PlayerPosition2X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionY_PT3") = form13_OF.PlayerPosition3X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionY_PT3") = form13_OF.PlayerPosition4X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionY_PT3") = form13_OF.PlayerPosition5X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionY_PT3") = form13_OF.PlayerPosition6X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionY_PT3") = form13_OF.PlayerPosition7X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionY_PT3") = form13_OF.PlayerPosition8X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionY_PT3") = form13_OF.PlayerPosition9X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionY_PT3") = form13_OF.PlayerPosition10X_PT3
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionY_PT3") = form13_OF.PlayerPosition11X_PT3


      ' The third set's PlayerPosition column covers all eleven rows, with row 0 taken from
      ' PlayerPositionGK_PT3.
      Main_Form.TableFormationTmp1_2014.Rows(0)("PlayerPosition_PT3") = form13_OF.PlayerPositionGK_PT3
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPosition_PT3") = form13_OF.PlayerPosition2_PT3
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPosition_PT3") = form13_OF.PlayerPosition3_PT3
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPosition_PT3") = form13_OF.PlayerPosition4_PT3
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPosition_PT3") = form13_OF.PlayerPosition5_PT3
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPosition_PT3") = form13_OF.PlayerPosition6_PT3
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPosition_PT3") = form13_OF.PlayerPosition7_PT3
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPosition_PT3") = form13_OF.PlayerPosition8_PT3
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPosition_PT3") = form13_OF.PlayerPosition9_PT3
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPosition_PT3") = form13_OF.PlayerPosition10_PT3
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPosition_PT3") = form13_OF.PlayerPosition11_PT3


      ' The _PT4 set is the last one and uses the same mapping with properties suffixed _PT4.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionX_PT4") = form13_OF.PlayerPosition2Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionX_PT4") = form13_OF.PlayerPosition3Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionX_PT4") = form13_OF.PlayerPosition4Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionX_PT4") = form13_OF.PlayerPosition5Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionX_PT4") = form13_OF.PlayerPosition6Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionX_PT4") = form13_OF.PlayerPosition7Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionX_PT4") = form13_OF.PlayerPosition8Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionX_PT4") = form13_OF.PlayerPosition9Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionX_PT4") = form13_OF.PlayerPosition10Y_PT4
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionX_PT4") = form13_OF.PlayerPosition11Y_PT4

      ' These are the fourth set's Y cells for rows 1 to 10, read from the X properties.
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPositionY_PT4") = form13_OF.PlayerPosition2X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPositionY_PT4") = form13_OF.PlayerPosition3X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPositionY_PT4") = form13_OF.PlayerPosition4X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPositionY_PT4") = form13_OF.PlayerPosition5X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPositionY_PT4") = form13_OF.PlayerPosition6X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPositionY_PT4") = form13_OF.PlayerPosition7X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPositionY_PT4") = form13_OF.PlayerPosition8X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPositionY_PT4") = form13_OF.PlayerPosition9X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPositionY_PT4") = form13_OF.PlayerPosition10X_PT4
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPositionY_PT4") = form13_OF.PlayerPosition11X_PT4


      ' Once this block finishes, all four sets hold the slot's values for rows 0 to 10. The only
      ' exception is the row 0 coordinates, which are never written by this sub.
      Main_Form.TableFormationTmp1_2014.Rows(0)("PlayerPosition_PT4") = form13_OF.PlayerPositionGK_PT4
      Main_Form.TableFormationTmp1_2014.Rows(1)("PlayerPosition_PT4") = form13_OF.PlayerPosition2_PT4
      Main_Form.TableFormationTmp1_2014.Rows(2)("PlayerPosition_PT4") = form13_OF.PlayerPosition3_PT4
      Main_Form.TableFormationTmp1_2014.Rows(3)("PlayerPosition_PT4") = form13_OF.PlayerPosition4_PT4
      Main_Form.TableFormationTmp1_2014.Rows(4)("PlayerPosition_PT4") = form13_OF.PlayerPosition5_PT4
      Main_Form.TableFormationTmp1_2014.Rows(5)("PlayerPosition_PT4") = form13_OF.PlayerPosition6_PT4
      Main_Form.TableFormationTmp1_2014.Rows(6)("PlayerPosition_PT4") = form13_OF.PlayerPosition7_PT4
      Main_Form.TableFormationTmp1_2014.Rows(7)("PlayerPosition_PT4") = form13_OF.PlayerPosition8_PT4
      Main_Form.TableFormationTmp1_2014.Rows(8)("PlayerPosition_PT4") = form13_OF.PlayerPosition9_PT4
      Main_Form.TableFormationTmp1_2014.Rows(9)("PlayerPosition_PT4") = form13_OF.PlayerPosition10_PT4
      Main_Form.TableFormationTmp1_2014.Rows(10)("PlayerPosition_PT4") = form13_OF.PlayerPosition11_PT4


    End If


  End Sub
End Class
