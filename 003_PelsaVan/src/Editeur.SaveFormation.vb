' Writes the formation and tactics edited in TableFormationTmp into the editor's team formation
' data. Row 0 of the table carries the goalkeeper's position code and the team-wide values:
' set-piece takers, captain, game plan and tactics. Rows 1 to 10 carry the position code and X/Y
' coordinates of slots 2 to 11. Each save method assigns those cells to either form11_DB or
' form11_OF, then copies the block formation_OF2012(index) into Formations_Data_2011 at the team's
' slot. The click handler picks the tactics writer from Parametres_Generaux.DB_Load_TMP, then
' reloads the table and refreshes the team list so the screen shows the stored values.
Imports nQuant
Imports System
Imports System.Data
Imports System.Security.Cryptography

Imports FOOTBALL

Imports PESLib.Player
Imports PESLib.Club
Imports PESLib.Common
Imports PESLib.Team
Imports PESLib.Coach
Imports System.Windows.Forms
Imports PESLib.File
Imports PESLib.Stadium
Imports PESLib.Team.I.Text
Imports PESLib.ScriptsCsv
Imports PESLib.Team.HatKit
Imports MasterInterface

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Needs at least 11 rows in TableFormationTmp. Fewer rows, or a cell that CInt cannot convert
    ''' such as DBNull, raises an exception before the final copy, and the fields assigned before it
    ''' keep their new values.
    ''' </summary>
    Private Sub Save_FormationTmp_Data_DB(ByVal index As Integer)


        ' Rows 1 to 10 map to slots 2 to 11. The goalkeeper in row 0 gets no X or Y here, only its
        ' position code further down.
        form11_DB.PlayerPosition2X = CInt(TableFormationTmp.Rows(1)("PlayerPositionX"))
        form11_DB.PlayerPosition3X = CInt(TableFormationTmp.Rows(2)("PlayerPositionX"))
        form11_DB.PlayerPosition4X = CInt(TableFormationTmp.Rows(3)("PlayerPositionX"))
        form11_DB.PlayerPosition5X = CInt(TableFormationTmp.Rows(4)("PlayerPositionX"))
        form11_DB.PlayerPosition6X = CInt(TableFormationTmp.Rows(5)("PlayerPositionX"))
        form11_DB.PlayerPosition7X = CInt(TableFormationTmp.Rows(6)("PlayerPositionX"))
        form11_DB.PlayerPosition8X = CInt(TableFormationTmp.Rows(7)("PlayerPositionX"))
        form11_DB.PlayerPosition9X = CInt(TableFormationTmp.Rows(8)("PlayerPositionX"))
        form11_DB.PlayerPosition10X = CInt(TableFormationTmp.Rows(9)("PlayerPositionX"))
        form11_DB.PlayerPosition11X = CInt(TableFormationTmp.Rows(10)("PlayerPositionX"))

        form11_DB.PlayerPosition2Y = CInt(TableFormationTmp.Rows(1)("PlayerPositionY"))
        form11_DB.PlayerPosition3Y = CInt(TableFormationTmp.Rows(2)("PlayerPositionY"))
        form11_DB.PlayerPosition4Y = CInt(TableFormationTmp.Rows(3)("PlayerPositionY"))
        form11_DB.PlayerPosition5Y = CInt(TableFormationTmp.Rows(4)("PlayerPositionY"))
        form11_DB.PlayerPosition6Y = CInt(TableFormationTmp.Rows(5)("PlayerPositionY"))
        form11_DB.PlayerPosition7Y = CInt(TableFormationTmp.Rows(6)("PlayerPositionY"))
        form11_DB.PlayerPosition8Y = CInt(TableFormationTmp.Rows(7)("PlayerPositionY"))
        form11_DB.PlayerPosition9Y = CInt(TableFormationTmp.Rows(8)("PlayerPositionY"))
        form11_DB.PlayerPosition10Y = CInt(TableFormationTmp.Rows(9)("PlayerPositionY"))
        form11_DB.PlayerPosition11Y = CInt(TableFormationTmp.Rows(10)("PlayerPositionY"))


        form11_DB.PlayerPositionGK = CInt(TableFormationTmp.Rows(0)("PlayerPosition"))
        form11_DB.PlayerPosition2 = CInt(TableFormationTmp.Rows(1)("PlayerPosition"))
        form11_DB.PlayerPosition3 = CInt(TableFormationTmp.Rows(2)("PlayerPosition"))
        form11_DB.PlayerPosition4 = CInt(TableFormationTmp.Rows(3)("PlayerPosition"))
        form11_DB.PlayerPosition5 = CInt(TableFormationTmp.Rows(4)("PlayerPosition"))
        form11_DB.PlayerPosition6 = CInt(TableFormationTmp.Rows(5)("PlayerPosition"))
        form11_DB.PlayerPosition7 = CInt(TableFormationTmp.Rows(6)("PlayerPosition"))
        form11_DB.PlayerPosition8 = CInt(TableFormationTmp.Rows(7)("PlayerPosition"))
        form11_DB.PlayerPosition9 = CInt(TableFormationTmp.Rows(8)("PlayerPosition"))
        form11_DB.PlayerPosition10 = CInt(TableFormationTmp.Rows(9)("PlayerPosition"))
        form11_DB.PlayerPosition11 = CInt(TableFormationTmp.Rows(10)("PlayerPosition"))
        ' Set-piece takers, captain and game plan are team-wide, so they are read from row 0 only;
        ' the same columns in other rows are ignored.
        form11_DB.FKL = CInt(TableFormationTmp.Rows(0)("FKL"))
        form11_DB.FKS = CInt(TableFormationTmp.Rows(0)("FKS"))
        form11_DB.FK2 = CInt(TableFormationTmp.Rows(0)("FK2"))
        form11_DB.CKL = CInt(TableFormationTmp.Rows(0)("CKL"))
        form11_DB.CKR = CInt(TableFormationTmp.Rows(0)("CKR"))
        form11_DB.Penalties = CInt(TableFormationTmp.Rows(0)("Pen"))
        form11_DB.Capitaine = CInt(TableFormationTmp.Rows(0)("Cap"))
        form11_DB.ModifierPlanJeuB = CInt(TableFormationTmp.Rows(0)("GamePlanB"))
        form11_DB.ModifierPlanJeuA = CInt(TableFormationTmp.Rows(0)("GamePlanA"))
        form11_DB.ModifierPlanJeuY = CInt(TableFormationTmp.Rows(0)("GamePlanY"))
        form11_DB.ModifierPlanJeuX = CInt(TableFormationTmp.Rows(0)("GamePlanX"))


        ' Copies a fixed 132-byte record into the flat array at offset 132 * index, so team 3
        ' occupies bytes 396 to 527. The copy runs after all the assignments above.
        Buffer.BlockCopy(formation_OF2012(index), 0, Formations_Data_2011, (132 * index), 132)

    End Sub


    ''' <summary>
    ''' Same row-to-field mapping as the DB variant, but it targets form11_OF and sizes the copy
    ''' from Data_Formations_Lenght_2011 instead of the literal 132.
    ''' </summary>
    Private Sub Save_FormationTmp_Data_OF(ByVal index As Integer)

        form11_OF.PlayerPosition2X = CInt(TableFormationTmp.Rows(1)("PlayerPositionX"))
        form11_OF.PlayerPosition3X = CInt(TableFormationTmp.Rows(2)("PlayerPositionX"))
        form11_OF.PlayerPosition4X = CInt(TableFormationTmp.Rows(3)("PlayerPositionX"))
        form11_OF.PlayerPosition5X = CInt(TableFormationTmp.Rows(4)("PlayerPositionX"))
        form11_OF.PlayerPosition6X = CInt(TableFormationTmp.Rows(5)("PlayerPositionX"))
        form11_OF.PlayerPosition7X = CInt(TableFormationTmp.Rows(6)("PlayerPositionX"))
        form11_OF.PlayerPosition8X = CInt(TableFormationTmp.Rows(7)("PlayerPositionX"))
        form11_OF.PlayerPosition9X = CInt(TableFormationTmp.Rows(8)("PlayerPositionX"))
        form11_OF.PlayerPosition10X = CInt(TableFormationTmp.Rows(9)("PlayerPositionX"))
        form11_OF.PlayerPosition11X = CInt(TableFormationTmp.Rows(10)("PlayerPositionX"))

        form11_OF.PlayerPosition2Y = CInt(TableFormationTmp.Rows(1)("PlayerPositionY"))
        form11_OF.PlayerPosition3Y = CInt(TableFormationTmp.Rows(2)("PlayerPositionY"))
        form11_OF.PlayerPosition4Y = CInt(TableFormationTmp.Rows(3)("PlayerPositionY"))
        form11_OF.PlayerPosition5Y = CInt(TableFormationTmp.Rows(4)("PlayerPositionY"))
        form11_OF.PlayerPosition6Y = CInt(TableFormationTmp.Rows(5)("PlayerPositionY"))
        form11_OF.PlayerPosition7Y = CInt(TableFormationTmp.Rows(6)("PlayerPositionY"))
        form11_OF.PlayerPosition8Y = CInt(TableFormationTmp.Rows(7)("PlayerPositionY"))
        form11_OF.PlayerPosition9Y = CInt(TableFormationTmp.Rows(8)("PlayerPositionY"))
        form11_OF.PlayerPosition10Y = CInt(TableFormationTmp.Rows(9)("PlayerPositionY"))
        form11_OF.PlayerPosition11Y = CInt(TableFormationTmp.Rows(10)("PlayerPositionY"))


        form11_OF.PlayerPositionGK = CInt(TableFormationTmp.Rows(0)("PlayerPosition"))
        form11_OF.PlayerPosition2 = CInt(TableFormationTmp.Rows(1)("PlayerPosition"))
        form11_OF.PlayerPosition3 = CInt(TableFormationTmp.Rows(2)("PlayerPosition"))
        form11_OF.PlayerPosition4 = CInt(TableFormationTmp.Rows(3)("PlayerPosition"))
        form11_OF.PlayerPosition5 = CInt(TableFormationTmp.Rows(4)("PlayerPosition"))
        form11_OF.PlayerPosition6 = CInt(TableFormationTmp.Rows(5)("PlayerPosition"))
        form11_OF.PlayerPosition7 = CInt(TableFormationTmp.Rows(6)("PlayerPosition"))
        form11_OF.PlayerPosition8 = CInt(TableFormationTmp.Rows(7)("PlayerPosition"))
        form11_OF.PlayerPosition9 = CInt(TableFormationTmp.Rows(8)("PlayerPosition"))
        form11_OF.PlayerPosition10 = CInt(TableFormationTmp.Rows(9)("PlayerPosition"))
        form11_OF.PlayerPosition11 = CInt(TableFormationTmp.Rows(10)("PlayerPosition"))
        form11_OF.FKL = CInt(TableFormationTmp.Rows(0)("FKL"))
        form11_OF.FKS = CInt(TableFormationTmp.Rows(0)("FKS"))
        form11_OF.FK2 = CInt(TableFormationTmp.Rows(0)("FK2"))
        form11_OF.CKL = CInt(TableFormationTmp.Rows(0)("CKL"))
        form11_OF.CKR = CInt(TableFormationTmp.Rows(0)("CKR"))
        form11_OF.Penalties = CInt(TableFormationTmp.Rows(0)("Pen"))
        form11_OF.Capitaine = CInt(TableFormationTmp.Rows(0)("Cap"))
        form11_OF.ModifierPlanJeuB = CInt(TableFormationTmp.Rows(0)("GamePlanB"))
        form11_OF.ModifierPlanJeuA = CInt(TableFormationTmp.Rows(0)("GamePlanA"))
        form11_OF.ModifierPlanJeuY = CInt(TableFormationTmp.Rows(0)("GamePlanY"))
        form11_OF.ModifierPlanJeuX = CInt(TableFormationTmp.Rows(0)("GamePlanX"))


        ' Record length and stride are both Data_Formations_Lenght_2011, so the slot for index n
        ' starts at n times that length. An index whose slot runs past the end of
        ' Formations_Data_2011 makes BlockCopy throw.
        Buffer.BlockCopy(formation_OF2012(index), 0, Formations_Data_2011, (Data_Formations_Lenght_2011 * index), Data_Formations_Lenght_2011)

    End Sub


    Private Sub ButtonSaveTactics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveTactics.Click
        Dim bTraitement As Boolean = True

        Try
            ' Read once so both branches use the same index. It is -1 when no team is selected, a
            ' case the handler below reports if the save throws.
            Dim idx As Integer = ListTeam.SelectedIndex
            ' Case bTraitement matches True because bTraitement is never changed. A temporary
            ' database load therefore goes to the DB writer, and False goes to the OF writer.
            Select Case Parametres_Generaux.DB_Load_TMP
                Case False
                    Save_Tactics_Data_OF(idx)


                Case bTraitement
                    Save_Tactics_Data_DB(idx)

            End Select
            ' Reloading after the write puts the stored values back into TableFormationTmp, then
            ' the team list is refreshed at the same selection. Both steps run only if the save
            ' did not throw.
            ChargerTeamdansTableFormationTMP(ListTeam.SelectedIndex)
            Parametres_Generaux.Teams_Form.AfficherListTeamFormation(ListTeam.SelectedIndex)

        Catch ex As Exception
            ' Any exception in the save or the refresh lands here, including a bad cell value. The
            ' underlying error is shown unless no team is selected.
            If ListTeam.SelectedIndex < 0 Then
                MsgBox("Select a Team to save !")
            Else
                MsgBox(ex.Message)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Writes only the tactics columns, all from row 0, and leaves positions and set pieces in
    ''' form11_DB as they are. It ends with the same 132-byte copy as the formation save.
    ''' </summary>
    Private Sub Save_Tactics_Data_DB(ByVal index As Integer)

        form11_DB.Player_Support = CInt(TableFormationTmp.Rows(0)("PlayerSupport"))
        form11_DB.Support_Range = CInt(TableFormationTmp.Rows(0)("SupportRange"))
        form11_DB.Position_Switch = CInt(TableFormationTmp.Rows(0)("PositionSwitch"))
        form11_DB.Attacking_Style = CInt(TableFormationTmp.Rows(0)("AttackingStyle"))
        form11_DB.Pressing = CInt(TableFormationTmp.Rows(0)("Pressing"))
        form11_DB.Defensive_Line = CInt(TableFormationTmp.Rows(0)("DefensiveLine"))
        form11_DB.Compactness = CInt(TableFormationTmp.Rows(0)("Compactness"))
        form11_DB.Defensive_Strategy = CInt(TableFormationTmp.Rows(0)("DefensiveStrategy"))

        Buffer.BlockCopy(formation_OF2012(index), 0, Formations_Data_2011, (132 * index), 132)

    End Sub

    Private Sub Save_Tactics_Data_OF(ByVal index As Integer)

        form11_OF.Player_Support = CInt(TableFormationTmp.Rows(0)("PlayerSupport"))
        form11_OF.Support_Range = CInt(TableFormationTmp.Rows(0)("SupportRange"))
        form11_OF.Position_Switch = CInt(TableFormationTmp.Rows(0)("PositionSwitch"))
        form11_OF.Attacking_Style = CInt(TableFormationTmp.Rows(0)("AttackingStyle"))
        form11_OF.Pressing = CInt(TableFormationTmp.Rows(0)("Pressing"))
        form11_OF.Defensive_Line = CInt(TableFormationTmp.Rows(0)("DefensiveLine"))
        form11_OF.Compactness = CInt(TableFormationTmp.Rows(0)("Compactness"))
        ' The DefensiveStrategy column goes to Preset_Tactics_1_Strategy in the OF structure,
        ' whereas the DB writer stores it in Defensive_Strategy.
        form11_OF.Preset_Tactics_1_Strategy = CInt(TableFormationTmp.Rows(0)("DefensiveStrategy"))

       
        ' Uses the same length-based offset as Save_FormationTmp_Data_OF, so both OF saves write
        ' the same slot of Formations_Data_2011 for a given index.
        Buffer.BlockCopy(formation_OF2012(index), 0, Formations_Data_2011, (Data_Formations_Lenght_2011 * index), Data_Formations_Lenght_2011)


    End Sub

End Class
