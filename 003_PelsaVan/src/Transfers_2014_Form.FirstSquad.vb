' Loads the team chosen in the first transfer list into a 32-row working table and then calls the
' display routines AfficherListTeam1 and AfficherNbJoueurListTeam1. A change of selection in
' ComboLST1 updates two indicator images. It then maps the combo position to a row of
' Table_Teams_2014 through the sorted view and, depending on Parametres_Generaux.EDIT_MODE, fills
' TableFormationTmp1_2014 from the shared roster and shirt-number buffers. The fill looks up each
' player ID in Table_Players_2014 to copy that player's index, registered position and position
' columns. A separate routine copies one formation record out of a flat byte buffer and spreads
' its fields over TableFormationTmp_2013.
Imports PES2014Lib.PESDB_2014
Imports PES2014Lib.FILE_2014
Imports Be.Windows.Forms
Imports System.Drawing.Imaging

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    'Créateur de vue tri


    Private Sub ComboLST1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboLST1.SelectedIndexChanged

        ' Position selected in ComboLST1. It is -1 when nothing is selected, and then the whole
        ' load further down is skipped.
        Dim IDTeamIndex1 As Integer


        ' Both lists accept drops again on every selection change, whatever the mode or the
        ' selection.
        ListView1.AllowDrop = True
        ListView2.AllowDrop = True

        ' Both images are reset to 9 on every call, so a 10 left by an earlier selection does not
        ' survive when CheckBoxSM is unchecked.
        Label177.ImageIndex = 9
        Label178.ImageIndex = 9


        ' Label178 is set to 9 in every branch, so only Label177 can change. It shows 10 except in
        ' these cases: ComboLST2 above 57 with ComboLST1 from 63 to 211, or either index exactly
        ' on a bound (ComboLST2 = 57, or ComboLST1 = 212 with unequal indices). Those cases match
        ' no branch and keep the 9 set above. Example: 100 and 150 give 9, while 100 and 20 give
        ' 10.
        If CheckBoxSM.Checked Then

            If ComboLST1.SelectedIndex = ComboLST2.SelectedIndex Then

                Label177.ImageIndex = 10
                Label178.ImageIndex = 9

            ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex < 63 Then

                Label177.ImageIndex = 10
                Label178.ImageIndex = 9

            ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex < 212 Then

                Label177.ImageIndex = 10
                Label178.ImageIndex = 9

            ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex > 212 Then

                Label177.ImageIndex = 10
                Label178.ImageIndex = 9

            ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex < 63 Then

                Label177.ImageIndex = 10
                Label178.ImageIndex = 9

            ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex < 212 Then

                Label177.ImageIndex = 9
                Label178.ImageIndex = 9

            ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex > 212 Then

                Label177.ImageIndex = 10
                Label178.ImageIndex = 9

            End If

        End If

        Dim Index_Filter_1 As Integer
        ' The filter is read before the team load so that, when the lists are locked, the second
        ' side can be given the same filter as the first.
        Index_Filter_1 = ComboBox_Filter_1.SelectedIndex

        ' This value is used twice: as a position in the sorted view, and as the position copied
        ' to ComboLST2 when the lists are locked.
        IDTeamIndex1 = ComboLST1.SelectedIndex


        If IDTeamIndex1 >= 0 Then


            Dim SI4_1 As Integer 'Sur base index
            ' A position in the sorted view is not a table row. The view's Index column holds the
            ' Table_Teams_2014 row number, which the loader then uses through Rows(SI4). For
            ' example, if position 5 of the view shows the team stored in row 40, SI4_1 becomes
            ' 40.
            SI4_1 = CInt(vue_triee_Teams_1.Item(IDTeamIndex1)("Index"))
            ' The row is kept on the form so other code knows which table row the first side
            ' shows. It is updated even when EDIT_MODE matches none of the cases below and nothing
            ' is loaded.
            Index_Team1_Transfer_Tab = SI4_1

            ' The DB and kitserver cases run the same three steps, and only the OF modes add list
            ' locking. An EDIT_MODE string matching no case loads nothing.
            Select Case Parametres_Generaux.EDIT_MODE
                Case "DB_MODE"
                    ChargerTeamdansTableFormationTMP1(SI4_1)
                    AfficherListTeam1()
                    AfficherNbJoueurListTeam1()

                Case "KITSERVER_MODE"
                    ChargerTeamdansTableFormationTMP1(SI4_1)
                    AfficherListTeam1()
                    AfficherNbJoueurListTeam1()

                Case "OF_MODE", "OF_KITSERVER_MODE"
                    ' When the box is unchecked nothing happens here, and the second side keeps
                    ' its own filter and selection.
                    Select Case CheckEdit_Lock_Lists.Checked

                        Case False

                        Case True
                            ' The filter is copied before the position, so ComboLST2 is filtered
                            ' like ComboLST1 when its index is set. The same position names the
                            ' same team only if both lists hold the same entries in the same
                            ' order.
                            ComboBox_Filter_2.SelectedIndex = Index_Filter_1
                            ' Setting SelectedIndex raises ComboLST2's SelectedIndexChanged
                            ' whenever the value differs, so the second side is handled before the
                            ' first side loads below. A position past the second list's item count
                            ' makes WinForms throw ArgumentOutOfRangeException.
                            ComboLST2.SelectedIndex = IDTeamIndex1

                    End Select

                    ' The load runs after any mirroring, so in the OF modes the first side's table
                    ' is filled last.
                    ChargerTeamdansTableFormationTMP1(SI4_1)
                    AfficherListTeam1()
                    AfficherNbJoueurListTeam1()
            End Select


        End If

    End Sub

    ''' <summary>
    ''' Fills rows 0 to 31 of TableFormationTmp1_2014 for the team at row SI4 of Table_Teams_2014:
    ''' slot numbers, shirt numbers and player IDs from the roster buffers, then per-player details
    ''' from Table_Players_2014. Rows are only written, never added, so the table must already hold
    ''' at least 32 rows.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMP1(ByVal SI4 As Integer)

        ' SI4 must be a valid row of Table_Teams_2014, and its ID column must convert to an
        ' integer, or CInt throws.
        Dim ID As Integer = CInt(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(SI4)("ID"))


        ' Find_Index_Rosters returns the entry position as a string, which is empty when the ID
        ' has no roster. In that case the table keeps whichever team was loaded before.
        If Find_Index_Rosters(ID) <> "" Then

            ' The lookup runs a second time to get the value. The same index selects the matching
            ' entries in both rosters_OF2014 and numbers_OF2014.
            Dim index As Integer = CInt(Find_Index_Rosters(ID))
            Dim i, Sur_Index As Integer

            Select Case Parametres_Generaux.EDIT_MODE

                Case "DB_MODE"


                Case "KITSERVER_MODE", "OF_KITSERVER_MODE"

                Case "OF_MODE"


            End Select

            ' rost14 and numb14 are shared decoders: assigning their data makes Pl1 to Pl32 and
            ' NPl1 to NPl32 read this team's record. These two assignments must therefore come
            ' before every copy below.
            rost14.RosterData = rosters_OF2014(index)
            numb14.NumberData = numbers_OF2014(index)

            'Efface la table
            For i = 0 To 31
                ' Each row's IDLigne is set to its own slot number, 0 to 31, before any data is
                ' written. The shirt-number copies that follow map row n to NPl(n+1); for example,
                ' row 0 takes NPl1 and row 31 takes NPl32.
                Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("IDLigne") = i   'Joueur vide par defaut
            Next i


            'Charge la table
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(0)("N°") = numb14.NPl1 'Joueur 1
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(1)("N°") = numb14.NPl2 'Joueur 2
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(2)("N°") = numb14.NPl3 'Joueur 3
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(3)("N°") = numb14.NPl4 'Joueur 4
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(4)("N°") = numb14.NPl5 'Joueur 5
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(5)("N°") = numb14.NPl6 'Joueur 6
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(6)("N°") = numb14.NPl7 'Joueur 7
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(7)("N°") = numb14.NPl8 'Joueur 8
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(8)("N°") = numb14.NPl9 'Joueur 9
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(9)("N°") = numb14.NPl10 'Joueur 10
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(10)("N°") = numb14.NPl11 'Joueur 11
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(11)("N°") = numb14.NPl12 'Joueur 12
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(12)("N°") = numb14.NPl13 'Joueur 13
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(13)("N°") = numb14.NPl14 'Joueur 14
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(14)("N°") = numb14.NPl15 'Joueur 15
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(15)("N°") = numb14.NPl16 'Joueur 16
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(16)("N°") = numb14.NPl17 'Joueur 17
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(17)("N°") = numb14.NPl18 'Joueur 18
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(18)("N°") = numb14.NPl19 'Joueur 19
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(19)("N°") = numb14.NPl20 'Joueur 20
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(20)("N°") = numb14.NPl21 'Joueur 21
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(21)("N°") = numb14.NPl22 'Joueur 22
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(22)("N°") = numb14.NPl23 'Joueur 23
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(23)("N°") = numb14.NPl24 'Joueur 24
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(24)("N°") = numb14.NPl25 'Joueur 25
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(25)("N°") = numb14.NPl26 'Joueur 26
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(26)("N°") = numb14.NPl27 'Joueur 27
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(27)("N°") = numb14.NPl28 'Joueur 28
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(28)("N°") = numb14.NPl29 'Joueur 29
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(29)("N°") = numb14.NPl30 'Joueur 30
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(30)("N°") = numb14.NPl31 'Joueur 31
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(31)("N°") = numb14.NPl32 'Joueur 32

            ' Player IDs use the same slot mapping as the shirt numbers, with row n taking
            ' Pl(n+1). These IDs are the keys for the lookup loop below.
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(0)("IDJoueur") = rost14.Pl1 'Joueur 1
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(1)("IDJoueur") = rost14.Pl2 'Joueur 2
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(2)("IDJoueur") = rost14.Pl3 'Joueur 3
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(3)("IDJoueur") = rost14.Pl4 'Joueur 4
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(4)("IDJoueur") = rost14.Pl5 'Joueur 5
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(5)("IDJoueur") = rost14.Pl6 'Joueur 6
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(6)("IDJoueur") = rost14.Pl7 'Joueur 7
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(7)("IDJoueur") = rost14.Pl8 'Joueur 8
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(8)("IDJoueur") = rost14.Pl9 'Joueur 9
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(9)("IDJoueur") = rost14.Pl10 'Joueur 10
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(10)("IDJoueur") = rost14.Pl11 'Joueur 11
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(11)("IDJoueur") = rost14.Pl12 'Joueur 12
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(12)("IDJoueur") = rost14.Pl13 'Joueur 13
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(13)("IDJoueur") = rost14.Pl14 'Joueur 14
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(14)("IDJoueur") = rost14.Pl15 'Joueur 15
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(15)("IDJoueur") = rost14.Pl16 'Joueur 16
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(16)("IDJoueur") = rost14.Pl17 'Joueur 17
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(17)("IDJoueur") = rost14.Pl18 'Joueur 18
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(18)("IDJoueur") = rost14.Pl19 'Joueur 19
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(19)("IDJoueur") = rost14.Pl20 'Joueur 20
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(20)("IDJoueur") = rost14.Pl21 'Joueur 21
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(21)("IDJoueur") = rost14.Pl22 'Joueur 22
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(22)("IDJoueur") = rost14.Pl23 'Joueur 23
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(23)("IDJoueur") = rost14.Pl24 'Joueur 24
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(24)("IDJoueur") = rost14.Pl25 'Joueur 25
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(25)("IDJoueur") = rost14.Pl26 'Joueur 26
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(26)("IDJoueur") = rost14.Pl27 'Joueur 27
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(27)("IDJoueur") = rost14.Pl28 'Joueur 28
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(28)("IDJoueur") = rost14.Pl29 'Joueur 29
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(29)("IDJoueur") = rost14.Pl30 'Joueur 30
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(30)("IDJoueur") = rost14.Pl31 'Joueur 31
            Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(31)("IDJoueur") = rost14.Pl32 'Joueur 32


            'Charge le tableau TableFormationTmp1 Joueur ID
            Dim Vue_triee_Players As New DataView
            ' The view wraps Table_Players_2014 itself rather than a copy, so each lookup sees the
            ' table's current rows.
            Vue_triee_Players.Table = Parametres_Generaux.Main_Form.Table_Players_2014

            'Charge la table
            For i = 0 To 31
                ' Find searches on the sort key, so the view must be sorted on ID before it is
                ' called. Ascending ID order lets Find match the IDJoueur value exactly.
                Vue_triee_Players.Sort = "ID ASC"
                ' Find returns a position within the sorted view, not a row of the players table,
                ' or -1 when no player carries that ID.
                Sur_Index = Vue_triee_Players.Find(Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("IDJoueur"))
                If Sur_Index >= 0 Then
                    ' Each value is copied as text through ToString: the player's Index, the
                    ' registered position and the thirteen position columns from GK to CF.
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("Index") = Vue_triee_Players(Sur_Index)("Index").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("PositionEnre") = Vue_triee_Players(Sur_Index)("Registered_Position").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("GK") = Vue_triee_Players(Sur_Index)("GK").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("CB") = Vue_triee_Players(Sur_Index)("CB").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("LB") = Vue_triee_Players(Sur_Index)("LB").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("RB") = Vue_triee_Players(Sur_Index)("RB").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("DMF") = Vue_triee_Players(Sur_Index)("DMF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("CMF") = Vue_triee_Players(Sur_Index)("CMF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("LMF") = Vue_triee_Players(Sur_Index)("LMF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("RMF") = Vue_triee_Players(Sur_Index)("RMF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("AMF") = Vue_triee_Players(Sur_Index)("AMF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("LWF") = Vue_triee_Players(Sur_Index)("LWF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("RWF") = Vue_triee_Players(Sur_Index)("RWF").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("SS") = Vue_triee_Players(Sur_Index)("SS").ToString
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("CF") = Vue_triee_Players(Sur_Index)("CF").ToString

                Else 'efface si index =0
                    ' Only Index is reset for an ID that is not found. The position columns keep
                    ' whatever the previous team left in this row.
                    Parametres_Generaux.Main_Form.TableFormationTmp1_2014.Rows(i)("Index") = 0
                End If
            Next i

        End If

    End Sub

    ''' <summary>
    ''' Copies one team's formation record out of Formations_Data_OF2013 and writes its fields into
    ''' TableFormationTmp_2013. SI4 is a Table_Teams_2014 row, as in the roster loader. Nothing
    ''' changes when the team has no formation entry.
    ''' </summary>
    Private Sub Lire_Formation1_Data_DB(ByVal SI4 As Integer)
        Dim ID As Integer = CInt(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(SI4)("ID"))

        ' This uses the same empty-string convention as Find_Index_Rosters, and the lookup again
        ' runs twice.
        If Find_Index_Formation(ID) <> "" Then
            Dim index As Integer = CInt(Find_Index_Formation(ID))
            ' ReDim with an upper bound of the length minus one gives exactly
            ' Data_DB_Formations_Lenght_2013 elements. It replaces whatever array that slot of
            ' formation_OF2013 held before.
            ReDim formation_OF2013(index)(Data_DB_Formations_Lenght_2013 - 1)
            ' Records lie back to back, so entry index starts at length times index. With index 3
            ' and a record length L, the copy takes bytes 3L through 4L-1. BlockCopy throws if the
            ' buffer is shorter than that range.
            System.Buffer.BlockCopy(Formations_Data_OF2013, Data_DB_Formations_Lenght_2013 * index, formation_OF2013(index), 0, Data_DB_Formations_Lenght_2013)
            ' form13_DB decodes every field below from this array. Row 0 of TableFormationTmp_2013
            ' takes the team-wide values and the goalkeeper's position code, while rows 1 to 10
            ' take the ten outfield players. X and Y coordinates therefore start at row 1, with
            ' row n taking the properties numbered n+1.
            form13_DB.formationData = formation_OF2013(index)

            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("RelinkID") = form13_DB.TeamID 'Traitement en hexa

            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("ActivCL") = form13_DB.IDActiv 'Traitement en hexa

            'Position joueur Form X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(1)("PlayerPositionX") = form13_DB.PlayerPosition2X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(2)("PlayerPositionX") = form13_DB.PlayerPosition3X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(3)("PlayerPositionX") = form13_DB.PlayerPosition4X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(4)("PlayerPositionX") = form13_DB.PlayerPosition5X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(5)("PlayerPositionX") = form13_DB.PlayerPosition6X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(6)("PlayerPositionX") = form13_DB.PlayerPosition7X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(7)("PlayerPositionX") = form13_DB.PlayerPosition8X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(8)("PlayerPositionX") = form13_DB.PlayerPosition9X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(9)("PlayerPositionX") = form13_DB.PlayerPosition10X
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(10)("PlayerPositionX") = form13_DB.PlayerPosition11X

            'Position joueur Form Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(1)("PlayerPositionY") = form13_DB.PlayerPosition2Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(2)("PlayerPositionY") = form13_DB.PlayerPosition3Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(3)("PlayerPositionY") = form13_DB.PlayerPosition4Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(4)("PlayerPositionY") = form13_DB.PlayerPosition5Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(5)("PlayerPositionY") = form13_DB.PlayerPosition6Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(6)("PlayerPositionY") = form13_DB.PlayerPosition7Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(7)("PlayerPositionY") = form13_DB.PlayerPosition8Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(8)("PlayerPositionY") = form13_DB.PlayerPosition9Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(9)("PlayerPositionY") = form13_DB.PlayerPosition10Y
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(10)("PlayerPositionY") = form13_DB.PlayerPosition11Y


            'Position joueur
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("PlayerPosition") = form13_DB.PlayerPositionGK
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(1)("PlayerPosition") = form13_DB.PlayerPosition2
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(2)("PlayerPosition") = form13_DB.PlayerPosition3
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(3)("PlayerPosition") = form13_DB.PlayerPosition4
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(4)("PlayerPosition") = form13_DB.PlayerPosition5
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(5)("PlayerPosition") = form13_DB.PlayerPosition6
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(6)("PlayerPosition") = form13_DB.PlayerPosition7
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(7)("PlayerPosition") = form13_DB.PlayerPosition8
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(8)("PlayerPosition") = form13_DB.PlayerPosition9
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(9)("PlayerPosition") = form13_DB.PlayerPosition10
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(10)("PlayerPosition") = form13_DB.PlayerPosition11


            'CK_FK
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("FKL") = form13_DB.FKL
            ' The free-kick, corner, penalty and captain fields are single team values, so only
            ' row 0 receives them. Rows 1 to 10 keep whatever these columns already held.
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("FKS") = form13_DB.FKS
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("FK2") = form13_DB.FK2
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("CKL") = form13_DB.CKL
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("CKR") = form13_DB.CKR
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("Pen") = form13_DB.Penalties
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("Cap") = form13_DB.Capitaine

            'Plan Jeu
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("GamePlanB") = form13_DB.ModifierPlanJeuB
            ' The four game-plan values also go only to row 0, each from the ModifierPlanJeu
            ' property with the matching letter.
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("GamePlanA") = form13_DB.ModifierPlanJeuA
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("GamePlanY") = form13_DB.ModifierPlanJeuY
            Parametres_Generaux.Main_Form.TableFormationTmp_2013.Rows(0)("GamePlanX") = form13_DB.ModifierPlanJeuX


        End If

    End Sub

End Class
