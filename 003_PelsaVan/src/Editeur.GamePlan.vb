' Edits a formation's tactical settings, all held in row 0 of TableFormationTmp, through the combo
' boxes and track bars of the Editeur form. The display methods AfficherInfoFormation and
' AfficherJoueursSpeciaux copy row 0 into the controls. Each SelectedIndexChanged handler copies
' its control back into row 0, so setting a control during display also fires its handler and
' rewrites the same column. Several combos use index 11 for a stored 255, and the display code
' maps values back to that index. Changing the plan combo or either name radio button redraws the
' player positions for the selected ListTeam entry through the normal, Plan A or Plan B routine.
Imports PES2014Lib
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports System.Linq
Imports System.Windows.Forms.DataVisualization.Charting
Imports FreeImageAPI

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Méthodes"

#Region "Recuperer l'information de la formation courante"

    ''' <summary>
    ''' Counts the formation rows whose IDJoueur is above zero and writes that count into Label358.
    ''' Both branches give the same number. For example, with 16 rows of which 5 hold IDJoueur 0,
    ''' the label reads "11 players_OF2011".
    ''' </summary>
    Private Sub AfficherNbJoueurListTeamFormation()
        Dim Choix = Parametres_Generaux.DB_Load_TMP

        ' Either value of the DB_Load_TMP setting produces the same count. Only the False branch
        ' also stores a sorted view in the dvOrder field.
        If Choix = True Then
            'Exécuter les actions du bloc 1
            Dim dv = New DataView(Me.TableFormationTmp)
            dv.Table = Me.TableFormationTmp
            ' Rows with an IDJoueur of zero or less are left out, so empty slots are not counted.
            dv.RowFilter = "IDJoueur > 0"
            Dim idJoueur1 = dv.Count()
            Label358.Text = CStr(idJoueur1) & " players_OF2011"



        ElseIf Choix = False Then
            ' Exécuter les actions du bloc 2
            Me.dvOrder = New DataView
            ' Assigning the field rather than a local keeps this filtered, sorted view on the form
            ' after the method returns.
            Me.dvOrder.Table = Me.TableFormationTmp
            ' The sort does not change the count. It orders the occupied rows by PlayerOrder for
            ' the player details that the formation list shows on selection.
            Me.dvOrder.Sort = "PlayerOrder ASC"
            Me.dvOrder.RowFilter = "IDJoueur > 0"
            ' The count is taken after the filter is applied, so it holds only occupied slots, in
            ' whatever order the sort gives.
            Dim idJoueur = dvOrder.Count()
            Me.Label358.Text = CStr(idJoueur) & " players_OF2011"

        End If


    End Sub

    ''' <summary>
    ''' Selects the set-piece taker, captain and attacking-player combos from row 0. A stored value
    ''' below 11 is used directly as the index. Any other value, including the 255 that the handlers
    ''' write, selects index 11. For example, FKL = 3 selects index 3, and FKL = 255 selects index
    ''' 11.
    ''' </summary>
    Private Sub AfficherJoueursSpeciaux()

        ' Both Case branches run the same code, so the setting does not change the result.
        Dim Choix = Parametres_Generaux.DB_Load_TMP

        Select Case Choix
            Case True

                Try

                    ' The comparison reads the column as a number. If the value cannot be
                    ' compared, or the table has no rows, an exception is thrown, and the Catch
                    ' below ends the method with every later combo left unchanged.
                    If Me.TableFormationTmp.Rows(0).Item("FKL") < 11 Then
                        Me.ComboBoxFKL.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("FKL")
                    Else
                        ' Each combo needs at least 12 entries. Otherwise this assignment throws,
                        ' and the remaining fields are skipped.
                        Me.ComboBoxFKL.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("FKS") < 11 Then
                        ' When the index really changes, ComboBoxFKS_SelectedIndexChanged fires
                        ' and writes the index back into row 0. A stored 20 therefore ends up as
                        ' 255 once index 11 is shown.
                        Me.ComboBoxFKS.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("FKS")
                    Else
                        Me.ComboBoxFKS.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("FK2") < 11 Then
                        Me.ComboBoxFK2.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("FK2")
                    Else
                        Me.ComboBoxFK2.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("CKL") < 11 Then
                        Me.ComboBoxCKL.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("CKL")
                    Else
                        Me.ComboBoxCKL.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("CKR") < 11 Then
                        Me.ComboBoxCKR.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("CKR")
                    Else
                        Me.ComboBoxCKR.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("Pen") < 11 Then
                        Me.ComboBoxPEN.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("Pen")
                    Else
                        ' A negative stored value also passes the "< 11" test and is used as the
                        ' index. -1 clears the selection, and anything lower throws into the
                        ' Catch.
                        Me.ComboBoxPEN.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("Cap") < 11 Then
                        Me.ComboBoxCap.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("Cap")
                    Else
                        Me.ComboBoxCap.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque") < 11 Then
                        Me.ComboBoxJoueurMontant1.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque")
                    Else
                        Me.ComboBoxJoueurMontant1.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2") < 11 Then
                        Me.ComboBoxJoueurMontant2.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2")
                    Else
                        Me.ComboBoxJoueurMontant2.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3") < 11 Then
                        Me.ComboBoxJoueurMontant3.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3")
                    Else
                        Me.ComboBoxJoueurMontant3.SelectedIndex = 11
                    End If


                Catch ex As Exception

                End Try


            ' Same mapping as the True branch. Order matters only on failure: the combos are
            ' filled from FKL down to the third attacking player, and filling stops at the first
            ' value that throws.
            Case False


                ' Each test and the value assigned both read row 0 of the table, where the combo
                ' handlers store these values.
                Try

                    If Me.TableFormationTmp.Rows(0).Item("FKL") < 11 Then
                        Me.ComboBoxFKL.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("FKL")
                    Else
                        Me.ComboBoxFKL.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("FKS") < 11 Then
                        Me.ComboBoxFKS.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("FKS")
                    Else
                        Me.ComboBoxFKS.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("FK2") < 11 Then
                        Me.ComboBoxFK2.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("FK2")
                    Else
                        Me.ComboBoxFK2.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("CKL") < 11 Then
                        Me.ComboBoxCKL.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("CKL")
                    Else
                        Me.ComboBoxCKL.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("CKR") < 11 Then
                        Me.ComboBoxCKR.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("CKR")
                    Else
                        Me.ComboBoxCKR.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("Pen") < 11 Then
                        Me.ComboBoxPEN.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("Pen")
                    Else
                        Me.ComboBoxPEN.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("Cap") < 11 Then
                        Me.ComboBoxCap.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("Cap")
                    Else
                        Me.ComboBoxCap.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque") < 11 Then
                        Me.ComboBoxJoueurMontant1.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque")
                    Else
                        Me.ComboBoxJoueurMontant1.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2") < 11 Then
                        Me.ComboBoxJoueurMontant2.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2")
                    Else
                        Me.ComboBoxJoueurMontant2.SelectedIndex = 11
                    End If

                    If Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3") < 11 Then
                        Me.ComboBoxJoueurMontant3.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3")
                    Else
                        ' Values 11 to 254 land on index 11 here, so the handler turns them into
                        ' 255 if the selection changes.
                        Me.ComboBoxJoueurMontant3.SelectedIndex = 11
                    End If

                Catch ex As Exception

                End Try

        End Select

    End Sub

    ''' <summary>
    ''' Redraws player positions when the plan combo changes. Index 0 draws the normal layout, 1
    ''' draws Plan A and 2 draws Plan B, each for the entry selected in ListTeam. Any other index,
    ''' including -1 for no selection, draws nothing.
    ''' </summary>
    Private Sub ComboBoxChangePlan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxChangePlan.SelectedIndexChanged

        Try
            Dim Choix = Me.ComboBoxChangePlan.SelectedIndex
            Dim CSF = Me.CBoxGeneForm.SelectedIndex
            ' The ListTeam index is read before CBoxGeneForm is reset, so the drawing routine
            ' receives the selection as it was when the plan changed.
            Dim SelectedListTeam = ListTeam.SelectedIndex
            ' If CBoxGeneForm was not already at index 0, this assignment raises its
            ' SelectedIndexChanged handler before any positions are drawn.
            Me.CBoxGeneForm.SelectedIndex = 0


            Select Case Choix

                Case 0
                    AfficherPositionJoueurNormal(SelectedListTeam)

                Case 1
                    AfficherPositionJoueurPlanA(SelectedListTeam)

                Case 2
                    AfficherPositionJoueurPlanB(SelectedListTeam)

            End Select

        Catch ex As Exception

        End Try


    End Sub

    Private Sub ComboBoxPosition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPosition.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Stores the Game Plan B combo index unchanged in GamePlanB, so index k becomes value k for 0
    ''' to 10. Only index 6 enables the overlap combo. An index outside 0 to 10, such as -1, matches
    ''' no case, so the column and the overlap combo's Enabled state are left unchanged.
    ''' </summary>
    Private Sub ComboBoxGPB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxGPB.SelectedIndexChanged
        Select Case ComboBoxGPB.SelectedIndex
            Case Is = 0
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 0
                Me.ComboBoxCBOverlap.Enabled = False
            Case 1
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 1
                Me.ComboBoxCBOverlap.Enabled = False
            Case 2
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 2
                Me.ComboBoxCBOverlap.Enabled = False
            Case 3
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 3
                Me.ComboBoxCBOverlap.Enabled = False
            Case 4
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 4
                Me.ComboBoxCBOverlap.Enabled = False
            Case 5
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 5
                Me.ComboBoxCBOverlap.Enabled = False
            Case 6
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 6
                ' The GPA, GPB, GPX and GPY handlers all set ComboBoxCBOverlap.Enabled, so the
                ' last one to run decides. For example, GPA at 6 followed by GPB changed to 2
                ' leaves the overlap combo disabled, even though GamePlanA still holds 6.
                Me.ComboBoxCBOverlap.Enabled = True
            Case 7
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 7
                Me.ComboBoxCBOverlap.Enabled = False
            Case 8
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 8
                Me.ComboBoxCBOverlap.Enabled = False
            Case 9
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 9
                Me.ComboBoxCBOverlap.Enabled = False
            Case 10
                Me.TableFormationTmp.Rows(0).Item("GamePlanB") = 10
                Me.ComboBoxCBOverlap.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Same index-to-value mapping as the GPB handler, written to GamePlanA. Index 6 again enables
    ''' the overlap combo, and indexes 0 to 5 and 7 to 10 disable it.
    ''' </summary>
    Private Sub ComboBoxGPA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxGPA.SelectedIndexChanged
        Select Case ComboBoxGPA.SelectedIndex
            Case Is = 0
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 0
                Me.ComboBoxCBOverlap.Enabled = False
            Case 1
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 1
                Me.ComboBoxCBOverlap.Enabled = False
            Case 2
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 2
                Me.ComboBoxCBOverlap.Enabled = False
            Case 3
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 3
                Me.ComboBoxCBOverlap.Enabled = False
            Case 4
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 4
                Me.ComboBoxCBOverlap.Enabled = False
            Case 5
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 5
                Me.ComboBoxCBOverlap.Enabled = False
            Case 6
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 6
                Me.ComboBoxCBOverlap.Enabled = True
            Case 7
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 7
                Me.ComboBoxCBOverlap.Enabled = False
            Case 8
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 8
                Me.ComboBoxCBOverlap.Enabled = False
            Case 9
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 9
                Me.ComboBoxCBOverlap.Enabled = False
            Case 10
                Me.TableFormationTmp.Rows(0).Item("GamePlanA") = 10
                Me.ComboBoxCBOverlap.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Writes the Game Plan Y index into GamePlanY with the same 0-to-10 mapping and the same
    ''' index-6 rule for the overlap combo.
    ''' </summary>
    Private Sub ComboBoxGPY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxGPY.SelectedIndexChanged
        Select Case ComboBoxGPY.SelectedIndex
            Case Is = 0
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 0
                Me.ComboBoxCBOverlap.Enabled = False
            Case 1
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 1
                Me.ComboBoxCBOverlap.Enabled = False
            Case 2
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 2
                Me.ComboBoxCBOverlap.Enabled = False
            Case 3
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 3
                Me.ComboBoxCBOverlap.Enabled = False
            Case 4
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 4
                Me.ComboBoxCBOverlap.Enabled = False
            Case 5
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 5
                Me.ComboBoxCBOverlap.Enabled = False
            Case 6
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 6
                Me.ComboBoxCBOverlap.Enabled = True
            Case 7
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 7
                Me.ComboBoxCBOverlap.Enabled = False
            Case 8
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 8
                Me.ComboBoxCBOverlap.Enabled = False
            Case 9
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 9
                Me.ComboBoxCBOverlap.Enabled = False
            Case 10
                Me.TableFormationTmp.Rows(0).Item("GamePlanY") = 10
                Me.ComboBoxCBOverlap.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Writes the Game Plan X index into GamePlanX with the same mapping. During
    ''' AfficherInfoFormation this is the last game-plan combo set, so if its selection changes, it
    ''' decides the overlap combo's Enabled state.
    ''' </summary>
    Private Sub ComboBoxGPX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxGPX.SelectedIndexChanged
        Select Case ComboBoxGPX.SelectedIndex
            Case Is = 0
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 0
                Me.ComboBoxCBOverlap.Enabled = False
            Case 1
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 1
                Me.ComboBoxCBOverlap.Enabled = False
            Case 2
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 2
                Me.ComboBoxCBOverlap.Enabled = False
            Case 3
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 3
                Me.ComboBoxCBOverlap.Enabled = False
            Case 4
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 4
                Me.ComboBoxCBOverlap.Enabled = False
            Case 5
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 5
                Me.ComboBoxCBOverlap.Enabled = False
            Case 6
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 6
                Me.ComboBoxCBOverlap.Enabled = True
            Case 7
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 7
                Me.ComboBoxCBOverlap.Enabled = False
            Case 8
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 8
                Me.ComboBoxCBOverlap.Enabled = False
            Case 9
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 9
                Me.ComboBoxCBOverlap.Enabled = False
            Case 10
                Me.TableFormationTmp.Rows(0).Item("GamePlanX") = 10
                Me.ComboBoxCBOverlap.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Index 11 is stored as 255, and indexes 0 to 10 are stored as they are. For example, index 4
    ''' stores 4 and index 11 stores 255. This is the inverse of the mapping in
    ''' AfficherJoueursSpeciaux. A cleared combo (-1) stores -1.
    ''' </summary>
    Private Sub ComboBoxCap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCap.SelectedIndexChanged
        If Me.ComboBoxCap.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("Cap") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("Cap") = Me.ComboBoxCap.SelectedIndex
        End If


    End Sub

    ''' <summary>
    ''' Same 11-to-255 mapping as the captain handler, written to the FKL column.
    ''' </summary>
    Private Sub ComboBoxFKL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFKL.SelectedIndexChanged

        If Me.ComboBoxFKL.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("FKL") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("FKL") = Me.ComboBoxFKL.SelectedIndex
        End If


    End Sub

    ''' <summary>
    ''' Same 11-to-255 mapping, written to FKS.
    ''' </summary>
    Private Sub ComboBoxFKS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFKS.SelectedIndexChanged

        If Me.ComboBoxFKS.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("FKS") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("FKS") = Me.ComboBoxFKS.SelectedIndex
        End If

    End Sub

    ''' <summary>
    ''' Same 11-to-255 mapping, written to FK2.
    ''' </summary>
    Private Sub ComboBoxFK2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFK2.SelectedIndexChanged
        If Me.ComboBoxFK2.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("FK2") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("FK2") = Me.ComboBoxFK2.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Same 11-to-255 mapping, written to CKL.
    ''' </summary>
    Private Sub ComboBoxCKL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCKL.SelectedIndexChanged
        If Me.ComboBoxCKL.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("CKL") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("CKL") = Me.ComboBoxCKL.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Same 11-to-255 mapping, written to CKR.
    ''' </summary>
    Private Sub ComboBoxCKR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCKR.SelectedIndexChanged
        If Me.ComboBoxCKR.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("CKR") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("CKR") = Me.ComboBoxCKR.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Same 11-to-255 mapping, written to the Pen column.
    ''' </summary>
    Private Sub ComboBoxPEN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPEN.SelectedIndexChanged
        If Me.ComboBoxPEN.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("Pen") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("Pen") = Me.ComboBoxPEN.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Same mapping for the first attacking player. The three JoueurMontant combos each write their
    ''' own column, so choosing the same index in two of them stores it twice.
    ''' </summary>
    Private Sub ComboBoxJoueurMontant1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxJoueurMontant1.SelectedIndexChanged
        If Me.ComboBoxJoueurMontant1.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque") = Me.ComboBoxJoueurMontant1.SelectedIndex
        End If
    End Sub

    Private Sub ComboBoxJoueurMontant2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxJoueurMontant2.SelectedIndexChanged
        If Me.ComboBoxJoueurMontant2.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2") = Me.ComboBoxJoueurMontant2.SelectedIndex
        End If
    End Sub

    Private Sub ComboBoxJoueurMontant3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxJoueurMontant3.SelectedIndexChanged
        If Me.ComboBoxJoueurMontant3.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3") = Me.ComboBoxJoueurMontant3.SelectedIndex
        End If
    End Sub


    ''' <summary>
    ''' Stores the overlap combo's index in OverlapCB, with index 11 stored as 255. The handler runs
    ''' even while the combo is disabled, for example when AfficherInfoFormation sets its selection.
    ''' </summary>
    Private Sub ComboBoxCBOverlap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCBOverlap.SelectedIndexChanged
        If Me.ComboBoxCBOverlap.SelectedIndex = 11 Then
            Me.TableFormationTmp.Rows(0).Item("OverlapCB") = 255
        Else
            Me.TableFormationTmp.Rows(0).Item("OverlapCB") = Me.ComboBoxCBOverlap.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Loads the seven slider settings and the four game plans, plus the overlap choice, from row 0
    ''' into the controls. Each combo assignment that changes a selection fires the matching handler
    ''' above, which writes the same value back to row 0 and may change whether the overlap combo is
    ''' enabled.
    ''' </summary>
    Private Sub AfficherInfoFormation()
        ' The track bar assignments sit outside the Try. A value outside a TrackBar's Minimum to
        ' Maximum, or an empty table, throws to the caller before any combo is set.
        Me.TrackBar1.Value = Me.TableFormationTmp.Rows(0).Item("PlayerSupport")
        Me.TrackBar2.Value = Me.TableFormationTmp.Rows(0).Item("SupportRange")
        Me.TrackBar3.Value = Me.TableFormationTmp.Rows(0).Item("PositionSwitch")
        Me.TrackBar4.Value = Me.TableFormationTmp.Rows(0).Item("AttackingStyle")
        Me.TrackBar5.Value = Me.TableFormationTmp.Rows(0).Item("Pressing")
        Me.TrackBar6.Value = Me.TableFormationTmp.Rows(0).Item("DefensiveLine")
        Me.TrackBar7.Value = Me.TableFormationTmp.Rows(0).Item("Compactness")

        Try
            ' The four game plan values are used directly as indexes. They are set in the order B,
            ' A, Y, X, so among the handlers that fire, GPX's sets the overlap combo's Enabled
            ' state last.
            Me.ComboBoxGPB.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("GamePlanB")
            Me.ComboBoxGPA.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("GamePlanA")
            Me.ComboBoxGPY.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("GamePlanY")
            Me.ComboBoxGPX.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("GamePlanX")

            ' A stored 255 selects the "none" entry at index 11.
            If Me.TableFormationTmp.Rows(0).Item("OverlapCB") = 255 Then
                ' Only the exact value 255 maps to index 11 here. Unlike AfficherJoueursSpeciaux,
                ' any other value, such as 12, is used directly as the index.
                Me.ComboBoxCBOverlap.SelectedIndex = 11
            Else
                ' An index the combo does not have throws, and the empty Catch leaves the previous
                ' overlap selection in place.
                Me.ComboBoxCBOverlap.SelectedIndex = Me.TableFormationTmp.Rows(0).Item("OverlapCB")
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Redraws the current plan's positions with the same 0/1/2 dispatch as the plan combo, but
    ''' leaves CBoxGeneForm untouched. CheckedChanged fires both when this button becomes checked
    ''' and when it becomes unchecked, so the redraw runs on both transitions.
    ''' </summary>
    Private Sub RadioButtonDisplayNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDisplayNames.CheckedChanged
        Try

            Dim Choix = Me.ComboBoxChangePlan.SelectedIndex
            Dim SelectedListTeam = ListTeam.SelectedIndex

            Select Case Choix

                Case 0
                    AfficherPositionJoueurNormal(SelectedListTeam)
                Case 1
                    AfficherPositionJoueurPlanA(SelectedListTeam)
                Case 2
                    AfficherPositionJoueurPlanB(SelectedListTeam)

            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same redraw as RadioButtonDisplayNames_CheckedChanged. If both buttons share a container,
    ''' one click changes both buttons, and the positions are drawn once from each handler.
    ''' </summary>
    Private Sub RadioButtonDisplayN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDisplayN.CheckedChanged
        Try

            Dim Choix = Me.ComboBoxChangePlan.SelectedIndex
            Dim SelectedListTeam = ListTeam.SelectedIndex

            Select Case Choix

                Case 0
                    AfficherPositionJoueurNormal(SelectedListTeam)
                Case 1
                    AfficherPositionJoueurPlanA(SelectedListTeam)
                Case 2
                    AfficherPositionJoueurPlanB(SelectedListTeam)

            End Select

        Catch ex As Exception

        End Try
    End Sub


#End Region

#End Region

End Class
