' Loads one team's squad into the 32-row temporary formation table TableFormationTmp2. The entry
' method checks the team index against the 2011 team count, then picks one of two readers by
' DB_Load_TMP. Each reader cuts that team's block out of Formations_Data_2011 into
' formation_OF2012(index) and parses it. The entry method then copies shirt numbers and player IDs
' into every row and looks each ID up in `table` for its index and position columns. Rows 0 to 31
' must already exist, since every step writes to them by position.
Imports PES2008Lib.PES2008
Imports Be.Windows.Forms
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.Devices
Imports System.Data.OleDb
Imports X14 = PES2014Lib.PES2014
Imports X13 = PES2013Lib.PES2013
Imports X12 = PES2012Lib.PES2012
Imports X11New = PES2011Lib.PES2011
Imports X11 = PES2011Lib.PES2011_13
Imports X10 = PES2010Lib.PES2010
Imports PESLib.Player
Imports System.Threading.Thread
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.DataVisualization.Charting
Imports zlib.net
Imports nQuant





Partial Public Class Editeur
  Inherits PESLib.Player.FormExtended

#Region "Load From DB"

#Region "Table Teams Formations"
  ''' <summary>
  ''' Does nothing for an index outside 0 to NB_Max_Teams_OF_2011 - 1, so TableFormationTmp2 keeps
  ''' its previous contents. For a valid index, the formation reader runs first and the roster
  ''' lookup runs last, so position columns come from `table` and layout columns come from the
  ''' formation block.
  ''' </summary>
  Private Sub ChargerTeamdansTableFormationTMP2(ByVal index As Integer)

    Select Case index

      ' The upper bound is one less than the team count, so index equal to NB_Max_Teams_OF_2011
      ' falls through the Select and loads nothing.
      Case 0 To Parametres_2011.NB_Max_Teams_OF_2011 - 1

        ' Both readers fill the same columns from different parsers. The DB reader slices with a
        ' fixed stride of 132 bytes, and the OF reader uses Data_Formations_Lenght_2011.
        If DB_Load_TMP = False Then
          Lire_Formation2_Data_OF(index)
        ElseIf DB_Load_TMP = True Then
          Lire_Formation2_Data_DB(index)
        End If


        ' The roster and number parsers are fed from arrays indexed by the same team index, so
        ' both arrays must hold an entry at that index.
        rost11.RosterData = rosters_OF2011(index)
        numb11.NumberData = numbers_OF2012(index)




        ' Stores each row's own ordinal, 0 to 31, in IDLigne.
        For i = 0 To 31

          TableFormationTmp2.Rows(i)("IDLigne") = i

        Next i



        ' Shirt number slot n (NPl1 to NPl32) goes to row n - 1, so row 0 holds NPl1 and row 31
        ' holds NPl32.
        TableFormationTmp2.Rows(0)("N°") = numb11.NPl1
        TableFormationTmp2.Rows(1)("N°") = numb11.NPl2
        TableFormationTmp2.Rows(2)("N°") = numb11.NPl3
        TableFormationTmp2.Rows(3)("N°") = numb11.NPl4
        TableFormationTmp2.Rows(4)("N°") = numb11.NPl5
        TableFormationTmp2.Rows(5)("N°") = numb11.NPl6
        TableFormationTmp2.Rows(6)("N°") = numb11.NPl7
        TableFormationTmp2.Rows(7)("N°") = numb11.NPl8
        TableFormationTmp2.Rows(8)("N°") = numb11.NPl9
        TableFormationTmp2.Rows(9)("N°") = numb11.NPl10
        TableFormationTmp2.Rows(10)("N°") = numb11.NPl11
        TableFormationTmp2.Rows(11)("N°") = numb11.NPl12
        TableFormationTmp2.Rows(12)("N°") = numb11.NPl13
        TableFormationTmp2.Rows(13)("N°") = numb11.NPl14
        TableFormationTmp2.Rows(14)("N°") = numb11.NPl15
        TableFormationTmp2.Rows(15)("N°") = numb11.NPl16
        TableFormationTmp2.Rows(16)("N°") = numb11.NPl17
        TableFormationTmp2.Rows(17)("N°") = numb11.NPl18
        TableFormationTmp2.Rows(18)("N°") = numb11.NPl19
        TableFormationTmp2.Rows(19)("N°") = numb11.NPl20
        TableFormationTmp2.Rows(20)("N°") = numb11.NPl21
        TableFormationTmp2.Rows(21)("N°") = numb11.NPl22
        TableFormationTmp2.Rows(22)("N°") = numb11.NPl23
        TableFormationTmp2.Rows(23)("N°") = numb11.NPl24
        TableFormationTmp2.Rows(24)("N°") = numb11.NPl25
        TableFormationTmp2.Rows(25)("N°") = numb11.NPl26
        TableFormationTmp2.Rows(26)("N°") = numb11.NPl27
        TableFormationTmp2.Rows(27)("N°") = numb11.NPl28
        TableFormationTmp2.Rows(28)("N°") = numb11.NPl29
        TableFormationTmp2.Rows(29)("N°") = numb11.NPl30
        TableFormationTmp2.Rows(30)("N°") = numb11.NPl31
        TableFormationTmp2.Rows(31)("N°") = numb11.NPl32


        ' Player ID slot n (Pl1 to Pl32) goes to row n - 1, matching the shirt number rows, so
        ' each row pairs a number with its player.
        TableFormationTmp2.Rows(0)("IDJoueur") = rost11.Pl1
        TableFormationTmp2.Rows(1)("IDJoueur") = rost11.Pl2
        TableFormationTmp2.Rows(2)("IDJoueur") = rost11.Pl3
        TableFormationTmp2.Rows(3)("IDJoueur") = rost11.Pl4
        TableFormationTmp2.Rows(4)("IDJoueur") = rost11.Pl5
        TableFormationTmp2.Rows(5)("IDJoueur") = rost11.Pl6
        TableFormationTmp2.Rows(6)("IDJoueur") = rost11.Pl7
        TableFormationTmp2.Rows(7)("IDJoueur") = rost11.Pl8
        TableFormationTmp2.Rows(8)("IDJoueur") = rost11.Pl9
        TableFormationTmp2.Rows(9)("IDJoueur") = rost11.Pl10
        TableFormationTmp2.Rows(10)("IDJoueur") = rost11.Pl11
        TableFormationTmp2.Rows(11)("IDJoueur") = rost11.Pl12
        TableFormationTmp2.Rows(12)("IDJoueur") = rost11.Pl13
        TableFormationTmp2.Rows(13)("IDJoueur") = rost11.Pl14
        TableFormationTmp2.Rows(14)("IDJoueur") = rost11.Pl15
        TableFormationTmp2.Rows(15)("IDJoueur") = rost11.Pl16
        TableFormationTmp2.Rows(16)("IDJoueur") = rost11.Pl17
        TableFormationTmp2.Rows(17)("IDJoueur") = rost11.Pl18
        TableFormationTmp2.Rows(18)("IDJoueur") = rost11.Pl19
        TableFormationTmp2.Rows(19)("IDJoueur") = rost11.Pl20
        TableFormationTmp2.Rows(20)("IDJoueur") = rost11.Pl21
        TableFormationTmp2.Rows(21)("IDJoueur") = rost11.Pl22
        TableFormationTmp2.Rows(22)("IDJoueur") = rost11.Pl23
        TableFormationTmp2.Rows(23)("IDJoueur") = rost11.Pl24
        TableFormationTmp2.Rows(24)("IDJoueur") = rost11.Pl25
        TableFormationTmp2.Rows(25)("IDJoueur") = rost11.Pl26
        TableFormationTmp2.Rows(26)("IDJoueur") = rost11.Pl27
        TableFormationTmp2.Rows(27)("IDJoueur") = rost11.Pl28
        TableFormationTmp2.Rows(28)("IDJoueur") = rost11.Pl29
        TableFormationTmp2.Rows(29)("IDJoueur") = rost11.Pl30
        TableFormationTmp2.Rows(30)("IDJoueur") = rost11.Pl31
        TableFormationTmp2.Rows(31)("IDJoueur") = rost11.Pl32

        ' The view over `table` is used as a keyed index, so each roster ID can be looked up
        ' without scanning rows.
        Dim dv As New DataView
        dv.Table = table
        Dim i_num As Integer

        For i = 0 To 31
          ' DataView.Find searches the Sort column, so Sort must be PlayerID before Find is
          ' called. Find returns a position in the sorted view, or -1 when no row has that key.
          dv.Sort = "PlayerID"
          ' Example: if row 3 holds player ID 1234 and that ID sits at position 57 of the sorted
          ' view, then i_num is 57 and row 3 takes its columns from dv.Item(57).
          i_num = dv.Find(TableFormationTmp2.Rows(i)("IDJoueur"))

          ' When the player ID is not in table, this row's Index is set to 0, so the list shows
          ' it as an empty slot.
          If i_num >= 0 Then
            ' Source columns are renamed on the way in, for example GB to GK, LAC to SWP and AV to
            ' CF. Each value is copied as its string form via ToString.
            TableFormationTmp2.Rows(i)("Index") = dv.Item((i_num))("Index").ToString
            TableFormationTmp2.Rows(i)("PositionEnre") = dv.Item((i_num))("Positionenregistree").ToString
            TableFormationTmp2.Rows(i)("GK") = dv.Item((i_num))("GB").ToString
            TableFormationTmp2.Rows(i)("SWP") = dv.Item((i_num))("LAC").ToString
            TableFormationTmp2.Rows(i)("CB") = dv.Item((i_num))("SAC").ToString
            TableFormationTmp2.Rows(i)("SB") = dv.Item((i_num))("AR").ToString
            TableFormationTmp2.Rows(i)("DMF") = dv.Item((i_num))("MdF").ToString
            TableFormationTmp2.Rows(i)("WB") = dv.Item((i_num))("AL").ToString
            TableFormationTmp2.Rows(i)("CMF") = dv.Item((i_num))("MC").ToString
            TableFormationTmp2.Rows(i)("SMF") = dv.Item((i_num))("ML").ToString
            TableFormationTmp2.Rows(i)("AMF") = dv.Item((i_num))("MO").ToString
            TableFormationTmp2.Rows(i)("WF") = dv.Item((i_num))("AI").ToString
            TableFormationTmp2.Rows(i)("SS") = dv.Item((i_num))("SA").ToString
            TableFormationTmp2.Rows(i)("CF") = dv.Item((i_num))("AV").ToString

          Else
            ' Only Index is reset here; the position columns of this row keep whatever values they
            ' held before this load.
            TableFormationTmp2.Rows(i)("Index") = "0"
          End If

        Next i

    End Select

  End Sub

  ''' <summary>
  ''' Reads a team's formation from Formations_Data_2011 at a fixed stride of 132 bytes. Example:
  ''' index 5 copies source bytes 660 to 791. Buffer.BlockCopy throws if the source is shorter than
  ''' the end of that slice.
  ''' </summary>
  Private Sub Lire_Formation2_Data_DB(ByVal index As Integer)

    ' ReDim replaces the entry at formation_OF2012(index) with a new 132-byte array, indices 0 to
    ' 131, which the copy then fills completely.
    ReDim formation_OF2012(index)(131)
    Buffer.BlockCopy(Formations_Data_2011, 132 * index, formation_OF2012(index), 0, 132)

    ' Hands the sliced bytes to form10DB; every property read below comes from this block.
    form10DB.formationData = formation_OF2012(index)


    ' X and Y coordinates go only to rows 1 to 10. Row 0, whose position comes from
    ' PlayerPositionGK, gets no coordinates, and rows 11 to 31 are not touched by this reader.
    TableFormationTmp2.Rows(1)("PlayerPositionX") = form10DB.PlayerPosition2X
    TableFormationTmp2.Rows(2)("PlayerPositionX") = form10DB.PlayerPosition3X
    TableFormationTmp2.Rows(3)("PlayerPositionX") = form10DB.PlayerPosition4X
    TableFormationTmp2.Rows(4)("PlayerPositionX") = form10DB.PlayerPosition5X
    TableFormationTmp2.Rows(5)("PlayerPositionX") = form10DB.PlayerPosition6X
    TableFormationTmp2.Rows(6)("PlayerPositionX") = form10DB.PlayerPosition7X
    TableFormationTmp2.Rows(7)("PlayerPositionX") = form10DB.PlayerPosition8X
    TableFormationTmp2.Rows(8)("PlayerPositionX") = form10DB.PlayerPosition9X
    TableFormationTmp2.Rows(9)("PlayerPositionX") = form10DB.PlayerPosition10X
    TableFormationTmp2.Rows(10)("PlayerPositionX") = form10DB.PlayerPosition11X

    TableFormationTmp2.Rows(1)("PlayerPositionY") = form10DB.PlayerPosition2Y
    TableFormationTmp2.Rows(2)("PlayerPositionY") = form10DB.PlayerPosition3Y
    TableFormationTmp2.Rows(3)("PlayerPositionY") = form10DB.PlayerPosition4Y
    TableFormationTmp2.Rows(4)("PlayerPositionY") = form10DB.PlayerPosition5Y
    TableFormationTmp2.Rows(5)("PlayerPositionY") = form10DB.PlayerPosition6Y
    TableFormationTmp2.Rows(6)("PlayerPositionY") = form10DB.PlayerPosition7Y
    TableFormationTmp2.Rows(7)("PlayerPositionY") = form10DB.PlayerPosition8Y
    TableFormationTmp2.Rows(8)("PlayerPositionY") = form10DB.PlayerPosition9Y
    TableFormationTmp2.Rows(9)("PlayerPositionY") = form10DB.PlayerPosition10Y
    TableFormationTmp2.Rows(10)("PlayerPositionY") = form10DB.PlayerPosition11Y

    ' Row 0 takes its position from the PlayerPositionGK property rather than a numbered one.
    TableFormationTmp2.Rows(0)("PlayerPosition") = form10DB.PlayerPositionGK

    ' Numbered position properties are offset by one from the row index: PlayerPosition2 goes to
    ' row 1 and PlayerPosition11 goes to row 10.
    TableFormationTmp2.Rows(1)("PlayerPosition") = form10DB.PlayerPosition2
    TableFormationTmp2.Rows(2)("PlayerPosition") = form10DB.PlayerPosition3
    TableFormationTmp2.Rows(3)("PlayerPosition") = form10DB.PlayerPosition4
    TableFormationTmp2.Rows(4)("PlayerPosition") = form10DB.PlayerPosition5
    TableFormationTmp2.Rows(5)("PlayerPosition") = form10DB.PlayerPosition6
    TableFormationTmp2.Rows(6)("PlayerPosition") = form10DB.PlayerPosition7
    TableFormationTmp2.Rows(7)("PlayerPosition") = form10DB.PlayerPosition8
    TableFormationTmp2.Rows(8)("PlayerPosition") = form10DB.PlayerPosition9
    TableFormationTmp2.Rows(9)("PlayerPosition") = form10DB.PlayerPosition10
    TableFormationTmp2.Rows(10)("PlayerPosition") = form10DB.PlayerPosition11

    ' Free kick and corner values, penalties, captain and the four game plan values are per team,
    ' so they are stored once, on row 0 only.
    TableFormationTmp2.Rows(0)("FKL") = form10DB.FKL
    TableFormationTmp2.Rows(0)("FKS") = form10DB.FKS
    TableFormationTmp2.Rows(0)("FK2") = form10DB.FK2
    TableFormationTmp2.Rows(0)("CKL") = form10DB.CKL
    TableFormationTmp2.Rows(0)("CKR") = form10DB.CKR

    TableFormationTmp2.Rows(0)("Pen") = form10DB.Penalties
    TableFormationTmp2.Rows(0)("Cap") = form10DB.Capitaine
    TableFormationTmp2.Rows(0)("GamePlanB") = form10DB.ModifierPlanJeuB
    TableFormationTmp2.Rows(0)("GamePlanA") = form10DB.ModifierPlanJeuA
    TableFormationTmp2.Rows(0)("GamePlanY") = form10DB.ModifierPlanJeuY
    TableFormationTmp2.Rows(0)("GamePlanX") = form10DB.ModifierPlanJeuX


  End Sub

  ''' <summary>
  ''' Same as the DB reader, except the slice length and stride come from
  ''' Data_Formations_Lenght_2011 and the parser is form11_OF. Example: with a length of L bytes,
  ''' index 3 copies source bytes 3L to 4L - 1.
  ''' </summary>
  Private Sub Lire_Formation2_Data_OF(ByVal index As Integer)

    'Ajout copie DATA ds Formation_OF 
    ReDim formation_OF2012(index)(Data_Formations_Lenght_2011 - 1)
    ' The offset is length times index, so consecutive teams occupy back-to-back blocks of equal
    ' size in Formations_Data_2011.
    Buffer.BlockCopy(Formations_Data_2011, Data_Formations_Lenght_2011 * index, formation_OF2012(index), 0, Data_Formations_Lenght_2011)
    ' form11_OF reads all the values below from this freshly copied array.
    form11_OF.formationData = formation_OF2012(index)

    ' As in the DB reader, only rows 1 to 10 get coordinates, and the goalkeeper row 0 is left
    ' without X and Y.
    TableFormationTmp2.Rows(1)("PlayerPositionX") = form11_OF.PlayerPosition2X
    TableFormationTmp2.Rows(2)("PlayerPositionX") = form11_OF.PlayerPosition3X
    TableFormationTmp2.Rows(3)("PlayerPositionX") = form11_OF.PlayerPosition4X
    TableFormationTmp2.Rows(4)("PlayerPositionX") = form11_OF.PlayerPosition5X
    TableFormationTmp2.Rows(5)("PlayerPositionX") = form11_OF.PlayerPosition6X
    TableFormationTmp2.Rows(6)("PlayerPositionX") = form11_OF.PlayerPosition7X
    TableFormationTmp2.Rows(7)("PlayerPositionX") = form11_OF.PlayerPosition8X
    TableFormationTmp2.Rows(8)("PlayerPositionX") = form11_OF.PlayerPosition9X
    TableFormationTmp2.Rows(9)("PlayerPositionX") = form11_OF.PlayerPosition10X
    TableFormationTmp2.Rows(10)("PlayerPositionX") = form11_OF.PlayerPosition11X

    TableFormationTmp2.Rows(1)("PlayerPositionY") = form11_OF.PlayerPosition2Y
    TableFormationTmp2.Rows(2)("PlayerPositionY") = form11_OF.PlayerPosition3Y
    TableFormationTmp2.Rows(3)("PlayerPositionY") = form11_OF.PlayerPosition4Y
    TableFormationTmp2.Rows(4)("PlayerPositionY") = form11_OF.PlayerPosition5Y
    TableFormationTmp2.Rows(5)("PlayerPositionY") = form11_OF.PlayerPosition6Y
    TableFormationTmp2.Rows(6)("PlayerPositionY") = form11_OF.PlayerPosition7Y
    TableFormationTmp2.Rows(7)("PlayerPositionY") = form11_OF.PlayerPosition8Y
    TableFormationTmp2.Rows(8)("PlayerPositionY") = form11_OF.PlayerPosition9Y
    TableFormationTmp2.Rows(9)("PlayerPositionY") = form11_OF.PlayerPosition10Y
    TableFormationTmp2.Rows(10)("PlayerPositionY") = form11_OF.PlayerPosition11Y

    ' Row 0 again takes the PlayerPositionGK value, and rows 1 to 10 take PlayerPosition2 to
    ' PlayerPosition11.
    TableFormationTmp2.Rows(0)("PlayerPosition") = form11_OF.PlayerPositionGK

    TableFormationTmp2.Rows(1)("PlayerPosition") = form11_OF.PlayerPosition2
    TableFormationTmp2.Rows(2)("PlayerPosition") = form11_OF.PlayerPosition3
    TableFormationTmp2.Rows(3)("PlayerPosition") = form11_OF.PlayerPosition4
    TableFormationTmp2.Rows(4)("PlayerPosition") = form11_OF.PlayerPosition5
    TableFormationTmp2.Rows(5)("PlayerPosition") = form11_OF.PlayerPosition6
    TableFormationTmp2.Rows(6)("PlayerPosition") = form11_OF.PlayerPosition7
    TableFormationTmp2.Rows(7)("PlayerPosition") = form11_OF.PlayerPosition8
    TableFormationTmp2.Rows(8)("PlayerPosition") = form11_OF.PlayerPosition9
    TableFormationTmp2.Rows(9)("PlayerPosition") = form11_OF.PlayerPosition10
    TableFormationTmp2.Rows(10)("PlayerPosition") = form11_OF.PlayerPosition11

    ' Team-wide set piece, penalty, captain and game plan values land on row 0 alone, mirroring
    ' the DB reader so that either source fills the same cells.
    TableFormationTmp2.Rows(0)("FKL") = form11_OF.FKL
    TableFormationTmp2.Rows(0)("FKS") = form11_OF.FKS
    TableFormationTmp2.Rows(0)("FK2") = form11_OF.FK2
    TableFormationTmp2.Rows(0)("CKL") = form11_OF.CKL
    TableFormationTmp2.Rows(0)("CKR") = form11_OF.CKR

    TableFormationTmp2.Rows(0)("Pen") = form11_OF.Penalties
    TableFormationTmp2.Rows(0)("Cap") = form11_OF.Capitaine
    TableFormationTmp2.Rows(0)("GamePlanB") = form11_OF.ModifierPlanJeuB
    TableFormationTmp2.Rows(0)("GamePlanA") = form11_OF.ModifierPlanJeuA
    TableFormationTmp2.Rows(0)("GamePlanY") = form11_OF.ModifierPlanJeuY
    TableFormationTmp2.Rows(0)("GamePlanX") = form11_OF.ModifierPlanJeuX


  End Sub

#End Region

#End Region


#Region "SOUS PARTIE DATA COMPLETE / TEAM BOUCLE"

#Region "DECLARATION DE TOUTES LES THREADS"


#End Region


#End Region


#Region "Declaration Table TMP"

#End Region

End Class
