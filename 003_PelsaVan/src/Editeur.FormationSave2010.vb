' Moves edited formation and name data from the second set of in-memory tables into the structures
' and tables the editor saves. The formation routine reads one temporary formation table and fills
' the fields of Parametres_2011.form11_OF, then copies one slot of
' Parametres_2012.formation_OF2012 into the shared 2011 formation byte buffer at the position
' chosen by the caller's index. The two button handlers copy stadium and league names row by row
' from the second tables into the main ones. Each step indexes rows directly, so every table
' involved must already hold at least the rows read.
Imports System.Security.Cryptography
Imports FreeImageAPI
Imports Microsoft.Office.Interop
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Fx
Imports PESLib.Player
Imports PESLib
Imports PES2014Lib
Imports PES2013Lib
Imports PES2012Lib
Imports PES2011Lib
Imports PES2010Lib
Imports PES2009Lib
Imports PES2008Lib
Imports Nokovision
Imports ProOLE



Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Row 0 of TableFormationTmp_OF2 is the goalkeeper and also carries every team-wide setting,
    ''' while rows 1 to 10 map to players 2 to 11, so the table needs at least 11 rows. The index
    ''' argument is used only by the final buffer copy.
    ''' </summary>
    Private Sub Save_FormationTmp_Data_OF2_2010(ByVal index As Integer)
        ' Only outfield players get X and Y coordinates here; no coordinate is read for the
        ' goalkeeper in row 0.
        Parametres_2011.form11_OF.PlayerPosition2X = Me.TableFormationTmp_OF2.Rows(1).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition3X = Me.TableFormationTmp_OF2.Rows(2).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition4X = Me.TableFormationTmp_OF2.Rows(3).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition5X = Me.TableFormationTmp_OF2.Rows(4).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition6X = Me.TableFormationTmp_OF2.Rows(5).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition7X = Me.TableFormationTmp_OF2.Rows(6).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition8X = Me.TableFormationTmp_OF2.Rows(7).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition9X = Me.TableFormationTmp_OF2.Rows(8).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition10X = Me.TableFormationTmp_OF2.Rows(9).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition11X = Me.TableFormationTmp_OF2.Rows(10).Item("PlayerPositionX")
        Parametres_2011.form11_OF.PlayerPosition2Y = Me.TableFormationTmp_OF2.Rows(1).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition3Y = Me.TableFormationTmp_OF2.Rows(2).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition4Y = Me.TableFormationTmp_OF2.Rows(3).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition5Y = Me.TableFormationTmp_OF2.Rows(4).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition6Y = Me.TableFormationTmp_OF2.Rows(5).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition7Y = Me.TableFormationTmp_OF2.Rows(6).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition8Y = Me.TableFormationTmp_OF2.Rows(7).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition9Y = Me.TableFormationTmp_OF2.Rows(8).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition10Y = Me.TableFormationTmp_OF2.Rows(9).Item("PlayerPositionY")
        Parametres_2011.form11_OF.PlayerPosition11Y = Me.TableFormationTmp_OF2.Rows(10).Item("PlayerPositionY")
        ' The role codes come from the PlayerPosition column, with row 0 feeding the goalkeeper
        ' field and rows 1 to 10 feeding players 2 to 11.
        Parametres_2011.form11_OF.PlayerPositionGK = Me.TableFormationTmp_OF2.Rows(0).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition2 = Me.TableFormationTmp_OF2.Rows(1).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition3 = Me.TableFormationTmp_OF2.Rows(2).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition4 = Me.TableFormationTmp_OF2.Rows(3).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition5 = Me.TableFormationTmp_OF2.Rows(4).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition6 = Me.TableFormationTmp_OF2.Rows(5).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition7 = Me.TableFormationTmp_OF2.Rows(6).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition8 = Me.TableFormationTmp_OF2.Rows(7).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition9 = Me.TableFormationTmp_OF2.Rows(8).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition10 = Me.TableFormationTmp_OF2.Rows(9).Item("PlayerPosition")
        Parametres_2011.form11_OF.PlayerPosition11 = Me.TableFormationTmp_OF2.Rows(10).Item("PlayerPosition")
        ' Set-piece takers, captain, game plan and attacking-run choices are all read from row 0
        ' and copied without conversion.
        Parametres_2011.form11_OF.FKL = Me.TableFormationTmp_OF2.Rows(0).Item("FKL")
        Parametres_2011.form11_OF.FKS = Me.TableFormationTmp_OF2.Rows(0).Item("FKS")
        Parametres_2011.form11_OF.FK2 = Me.TableFormationTmp_OF2.Rows(0).Item("FK2")
        Parametres_2011.form11_OF.CKL = Me.TableFormationTmp_OF2.Rows(0).Item("CKL")
        Parametres_2011.form11_OF.CKR = Me.TableFormationTmp_OF2.Rows(0).Item("CKR")
        Parametres_2011.form11_OF.Penalties = Me.TableFormationTmp_OF2.Rows(0).Item("Pen")
        Parametres_2011.form11_OF.Capitaine = Me.TableFormationTmp_OF2.Rows(0).Item("Cap")
        Parametres_2011.form11_OF.ModifierPlanJeuB = Me.TableFormationTmp_OF2.Rows(0).Item("GamePlanB")
        Parametres_2011.form11_OF.ModifierPlanJeuA = Me.TableFormationTmp_OF2.Rows(0).Item("GamePlanA")
        Parametres_2011.form11_OF.ModifierPlanJeuY = Me.TableFormationTmp_OF2.Rows(0).Item("GamePlanY")
        Parametres_2011.form11_OF.ModifierPlanJeuX = Me.TableFormationTmp_OF2.Rows(0).Item("GamePlanX")
        Parametres_2011.form11_OF.DebordAC = Me.TableFormationTmp_OF2.Rows(0).Item("OverlapCB")
        Parametres_2011.form11_OF.JoueurMontantAtt1 = Me.TableFormationTmp_OF2.Rows(0).Item("JoueurMontantAttaque")
        Parametres_2011.form11_OF.JoueurMontantAtt2 = Me.TableFormationTmp_OF2.Rows(0).Item("JoueurMontantAttaque2")
        Parametres_2011.form11_OF.JoueurMontantAtt3 = Me.TableFormationTmp_OF2.Rows(0).Item("JoueurMontantAttaque3")
        ' The table holds these tactic sliders on a scale five times finer than the target fields,
        ' so integer division scales them down and drops the remainder. For example, a stored 47
        ' becomes 9, and 45 also becomes 9.
        Parametres_2011.form11_OF.Player_Support = Me.TableFormationTmp_OF2.Rows(0).Item("PlayerSupport") \ 5
        Parametres_2011.form11_OF.Support_Range = Me.TableFormationTmp_OF2.Rows(0).Item("SupportRange") \ 5
        Parametres_2011.form11_OF.Position_Switch = Me.TableFormationTmp_OF2.Rows(0).Item("PositionSwitch") \ 5
        Parametres_2011.form11_OF.Attacking_Style = Me.TableFormationTmp_OF2.Rows(0).Item("AttackingStyle") \ 5
        Parametres_2011.form11_OF.Pressing = Me.TableFormationTmp_OF2.Rows(0).Item("Pressing") \ 5
        Parametres_2011.form11_OF.Defensive_Line = Me.TableFormationTmp_OF2.Rows(0).Item("DefensiveLine") \ 5
        Parametres_2011.form11_OF.Compactness = Me.TableFormationTmp_OF2.Rows(0).Item("Compactness") \ 5
        Parametres_2011.form11_OF.Preset_Tactics_1_Strategy = Me.TableFormationTmp_OF2.Rows(0).Item("DefensiveStrategy")
        ' The copy moves Data_Formations_Lenght_2011 bytes into the destination at offset length
        ' times index. With index 3, writing starts right after the first three slots. An index
        ' whose slot runs past either array makes BlockCopy throw an ArgumentException.
        Buffer.BlockCopy(Parametres_2012.formation_OF2012(index), 0, Parametres_2011.Formations_Data_2011, (Parametres_2011.Data_Formations_Lenght_2011 * index), Parametres_2011.Data_Formations_Lenght_2011)
    End Sub
    ''' <summary>
    ''' Rows 0 to 20 give 21 stadium names, and both tables must have at least that many rows, or
    ''' Rows throws an IndexOutOfRangeException partway through. Names already copied before that
    ''' point stay copied.
    ''' </summary>
    Private Sub ButtonImportStadiumsNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Compteur As Integer
        For Compteur = 0 To 20
            Me.DtStadiums.Rows(Compteur)("Nom") = Me.DtstadiumsOF2.Rows(Compteur)("Nom")
            If Me.DtStadiums.Rows(Compteur)("Nom") = "" Then

            End If
        Next
        MessageBox.Show("Done !")
    End Sub
    ''' <summary>
    ''' League rows 0 to 21 (22 entries) are copied, both the name and the Activation flag, so the
    ''' source and target tables need at least 22 rows.
    ''' </summary>
    Private Sub ButtonImportLeaguesNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Compteur As Integer
        For Compteur = 0 To 21
            Me.DtLeagues.Rows(Compteur)("Nom") = Me.DtLeaguesOF2.Rows(Compteur)("Nom")
            Me.DtLeagues.Rows(Compteur)("Activation") = DtLeaguesOF2.Rows(Compteur)("Activation")
            ' The test reads the flag just copied into DtLeagues, so it follows the imported value
            ' from DtLeaguesOF2.
            If Me.DtLeagues.Rows(Compteur)("Activation") = False Then

            Else

                ' Only active leagues have their list entry refreshed, by matching position, so
                ' ListLigues must hold at least as many items as the highest active row index plus
                ' one. Inactive leagues keep whatever text the list already showed.
                Me.ListLigues.Items(Compteur) = Me.DtLeagues.Rows(Compteur)("Nom")
            End If
        Next
        ' The confirmation appears only after all 22 rows have been copied without an exception.
        MessageBox.Show("Done !")
    End Sub
End Class
