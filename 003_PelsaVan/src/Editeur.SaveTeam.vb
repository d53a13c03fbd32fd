' Copies the edits made on the team and player pages of the Editeur form back into its data
' tables, and updates the lists that show them. The team save takes the selected ListTeam position
' and uses it both as the DtTeam row and as the item position in every team list, so all of these
' must keep the same order. Before storing, it turns the stadium, chant and logo combo positions
' into stored codes. The name shown in the lists comes from the box for the language in
' Parametres_Generaux.Language_OF. The player save looks up the ListPlayer position in whichever
' table or view the ComboBox1 mode fills the list from, passes the player Index it finds to
' Save_Players_6, calls AfficherListPlayer and then selects a player again.
Imports PESLib
Imports PESInfo.Lineup

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    'Integer Pour retenir l'index du joueur selectionner dans la listbox
    Public ListIndex As Integer
    'String pour retenir le nom du joueur selectionner dans la listbox

    Public tableDuplicate2 As DataTable
    ''' <summary>
    ''' Together with tableDuplicate2 above, holds the rows shown in ListPlayer in ComboBox1 modes
    ''' 10 and 11. BtnSave6 reads row n for list item n, so row order must match the list order.
    ''' </summary>
    Public tableSearch As DataTable

    ''' <summary>
    ''' Kept in step with ListTeam: BtnSave3 overwrites its item at the selected team position, so
    ''' it must list teams in the same order as the DtTeam rows.
    ''' </summary>
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Each language name box feeds one TeamName_ column. The one that matches Language_OF also
    ''' becomes the name shown in the team lists.
    ''' </summary>
    Friend WithEvents TextBox_SWE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_GRE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_KOR As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RUS As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MEX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_POR As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CHI As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_USA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_POL As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Writes the selected team's fields back into its DtTeam row and renames that team in the
    ''' other lists. Only DtTeam and the controls are changed here.
    ''' </summary>
    Private Sub BtnSave3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave3.Click
        ' -1 when no team is picked. The same number is used as the DtTeam row and as the item
        ' position in every team list below.
        Dim iTeam As Integer = ListTeam.SelectedIndex
        ' With no team selected nothing is saved. The four ID boxes must each hold text that CInt
        ' accepts. If any box fails, nothing in the row is changed.
        If iTeam >= 0 Then
            Dim idTeam, idForm, idKits, id22 As Integer
            Try
                ' CInt rounds rather than truncates: "3.6" gives 4 and "2.5" gives 2. Text such as
                ' "12a", or an empty box, throws and goes to the Catch.
                idTeam = CInt(Me.TextBoxIDTeam.Text)
                idForm = CInt(Me.TextBoxIDForm.Text)
                idKits = CInt(Me.TextBoxIDKits.Text)
                id22 = CInt(Me.TextBoxID22.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return
            End Try
            'Sauvegarde des valeurs de quelques controles dans le table Team
            Me.DtTeam.Rows(iTeam).Item("ID") = idTeam
            ' All four IDs were converted above, before any column was written.
            Me.DtTeam.Rows(iTeam).Item("ID_Formation") = idForm
            Me.DtTeam.Rows(iTeam).Item("ID_Kits") = idKits
            Me.DtTeam.Rows(iTeam).Item("ID_Rosters") = id22

            ' All nineteen name columns are written from their boxes on every save, whatever the
            ' display language. An empty box stores an empty string.
            Me.DtTeam.Rows(iTeam).Item("TeamName1") = Me.TextBox_ENG.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_French") = Me.TextBox_FRE.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_German") = Me.TextBox_GER.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Italian") = Me.TextBox_ITA.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Spanish") = Me.TextBox_SPA.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Japanese") = Me.TextBox_JAP.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Korean") = Me.TextBox_KOR.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Chinese") = Me.TextBox_CHI.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_USA") = Me.TextBox_USA.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Polish") = Me.TextBox_POL.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Portugues") = Me.TextBox_POR.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Mexican") = Me.TextBox_MEX.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Russian") = Me.TextBox_RUS.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Greek") = Me.TextBox_GRE.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Swedish") = Me.TextBox_SWE.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Dutch") = Me.TextBox_DUT.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Brasilian") = Me.TextBox_BRA.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Turkish") = Me.TextBox_TUR.Text
            Me.DtTeam.Rows(iTeam).Item("TeamName_Unk") = Me.TextBox_UNK.Text


            Me.DtTeam.Rows(iTeam).Item("TeamAbrev") = Me.TextAbrev.Text
            Me.DtTeam.Rows(iTeam).Item("Stadium") = Me.ComboStade.SelectedIndex

            ' Stadium code from the combo position: positions 0 to 26 are stored as they are, and
            ' higher positions get 128 added, so position 27 is stored as 155 and position 30 as
            ' 158. This Select replaces the value written just above in every case.
            Select Case Me.ComboStade.SelectedIndex
                Case 0 To 26
                    Me.DtTeam.Rows(iTeam).Item("Stadium") = Me.ComboStade.SelectedIndex
                Case Else
                    Me.DtTeam.Rows(iTeam).Item("Stadium") = Me.ComboStade.SelectedIndex + 128
            End Select

            '*************************************************************************************************
            Dim ilC As Integer
            Dim ilD As Integer
            ' When the default radio button is checked, ActivChant is set to False and the combo
            ' position is read against the built-in patterns; otherwise the branch below sets
            ' ActivChant to True and reads the custom patterns.
            If Me.RadioButtonDefaultChant.Checked = True Then
                Me.DtTeam.Rows(iTeam).Item("ActivChant") = False 'Pattern de Chant par defaut
                ilC = Me.ComboBoxPatternChants.SelectedIndex
                Select Case ilC
                    ' Positions 0 to NB_Chants - 1 are stored as they are. The next position,
                    ' NB_Chants, means a team without chant and is stored as 255. Any other
                    ' position, such as -1, leaves Chants unchanged, while ActivChant is still
                    ' written.
                    Case 0 To Parametres_2011.NB_Chants - 1
                        Me.DtTeam.Rows(iTeam).Item("Chants") = Me.ComboBoxPatternChants.SelectedIndex
                    Case Parametres_2011.NB_Chants 'Equipe sans chant
                        Me.DtTeam.Rows(iTeam).Item("Chants") = 255
                End Select
            Else
                '****************************************************
                Me.DtTeam.Rows(iTeam).Item("ActivChant") = True 'Pattern Custom de Chant  custom
                ilD = Me.ComboBoxPatternChants.SelectedIndex
                Select Case ilD
                    ' In the custom branch the limits are fixed: positions 0 to 15 are stored as
                    ' they are and position 16 is stored as 255. Any other position leaves Chants
                    ' unchanged.
                    Case 0 To 15
                        Me.DtTeam.Rows(iTeam).Item("Chants") = Me.ComboBoxPatternChants.SelectedIndex
                    Case 16
                        Me.DtTeam.Rows(iTeam).Item("Chants") = 255
                End Select

            End If
            '*************************************************************************************************
            Dim LogoIndex As Integer = Me.ComboBoxLogo.SelectedIndex
            ' Choosing the last logo entry leaves IDLogo as it was; every other position is looked
            ' up in TableLogos.
            If LogoIndex <> Me.ComboBoxLogo.Items.Count - 1 Then
                ' Combo positions line up with TableLogos rows, and the stored value is that row's
                ' ID, not the position: choosing position 2 stores whatever ID row 2 holds.
                Me.DtTeam.Rows(iTeam).Item("IDLogo") = Me.TableLogos.Rows(Me.ComboBoxLogo.SelectedIndex).Item("ID")
            End If
            '*************************************************************************************************
            Select Case Parametres_Generaux.Language_OF
                Case "English"
                    ' The same position iTeam is overwritten in seven lists. Each list must hold
                    ' one item per DtTeam row in the same order, or another team's entry is
                    ' renamed.
                    Me.ListTeam.Items(iTeam) = Me.TextBox_ENG.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_ENG.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_ENG.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_ENG.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_ENG.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_ENG.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_ENG.Text
                    ' ComboSelec is renamed only while ComboBox1 is at position 3; in every other
                    ' mode its items are left alone.
                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_ENG.Text
                    End Select
                ' Each following Case repeats the English steps with its own language box.
                Case "French"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_FRE.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_FRE.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_FRE.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_FRE.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_FRE.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_FRE.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_FRE.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_FRE.Text
                    End Select
                Case "German"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_GER.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_GER.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_GER.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_GER.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_GER.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_GER.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_GER.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_GER.Text
                    End Select
                Case "Italian"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_ITA.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_ITA.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_ITA.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_ITA.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_ITA.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_ITA.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_ITA.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_ITA.Text
                    End Select
                Case "Spanish"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_SPA.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_SPA.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_SPA.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_SPA.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_SPA.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_SPA.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_SPA.Text
                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_SPA.Text
                    End Select
                Case "Japanese"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_JAP.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_JAP.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_JAP.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_JAP.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_JAP.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_JAP.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_JAP.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_JAP.Text
                    End Select
                Case "Korean"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_KOR.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_KOR.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_KOR.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_KOR.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_KOR.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_KOR.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_KOR.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_KOR.Text
                    End Select
                Case "Chinese"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_CHI.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_CHI.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_CHI.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_CHI.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_CHI.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_CHI.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_CHI.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_CHI.Text
                    End Select
                Case "USA"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_USA.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_USA.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_USA.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_USA.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_USA.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_USA.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_USA.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_USA.Text
                    End Select
                Case "Polish"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_POL.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_POL.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_POL.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_POL.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_POL.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_POL.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_POL.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_POL.Text
                    End Select
                Case "Portugues"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_POR.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_POR.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_POR.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_POR.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_POR.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_POR.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_POR.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_POR.Text
                    End Select
                Case "Mexican"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_MEX.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_MEX.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_MEX.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_MEX.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_MEX.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_MEX.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_MEX.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_MEX.Text
                    End Select
                Case "Russian"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_RUS.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_RUS.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_RUS.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_RUS.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_RUS.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_RUS.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_RUS.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_RUS.Text
                    End Select
                Case "Greek"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_GRE.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_GRE.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_GRE.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_GRE.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_GRE.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_GRE.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_GRE.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_GRE.Text
                    End Select
                Case "Swedish"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_SWE.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_SWE.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_SWE.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_SWE.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_SWE.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_SWE.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_SWE.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_SWE.Text
                    End Select
                Case "Dutch"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_DUT.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_DUT.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_DUT.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_DUT.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_DUT.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_DUT.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_DUT.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_DUT.Text
                    End Select
                Case "Brasilian"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_BRA.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_BRA.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_BRA.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_BRA.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_BRA.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_BRA.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_BRA.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_BRA.Text
                    End Select
                Case "Turkish"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_TUR.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_TUR.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_TUR.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_TUR.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_TUR.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_TUR.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_TUR.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_TUR.Text
                    End Select
                ' "Unknown" shows the same text that was stored in TeamName_Unk above.
                Case "Unknown"
                    Me.ListTeam.Items(iTeam) = Me.TextBox_UNK.Text
                    Me.ListBoxTeamStadium.Items(iTeam) = Me.TextBox_UNK.Text
                    Me.ListBoxTeamBalls.Items(iTeam) = Me.TextBox_UNK.Text
                    Me.CBoxStatTeam.Items(iTeam) = Me.TextBox_UNK.Text
                    Me.ToolStripComboBox1.Items(iTeam) = Me.TextBox_UNK.Text
                    Me.ComboLST1.Items(iTeam) = Me.TextBox_UNK.Text
                    Me.ComboLST2.Items(iTeam) = Me.TextBox_UNK.Text

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(iTeam) = Me.TextBox_UNK.Text
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Saves the player selected in ListPlayer through Save_Players_6, then calls
    ''' AfficherListPlayer and selects a player again.
    ''' </summary>
    Private Sub BtnSave6_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave6.Click

        ' The ComboBox1 position decides which source filled ListPlayer, and therefore where list
        ' position Selindex must be looked up.
        Dim Selindex1 As Integer = Me.ComboBox1.SelectedIndex
        Dim Selindex As Integer = Me.ListPlayer.SelectedIndex
        Dim Selindex2 As Integer = Me.ComboSelec.SelectedIndex
        Select Case Selindex1
            ' These modes fill the list from the vuetriee view, so Selindex counts rows in the
            ' view's sorted and filtered order, not in the underlying table's order.
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                ' -1 means no player is selected: nothing is saved, but the refresh below still
                ' runs.
                If Selindex >= 0 Then
                    ' The Index column, not the list position, identifies the player for
                    ' Save_Players_6: list item 5 may carry Index 812.
                    Save_Players_6(CInt(Me.vuetriee.Item(Selindex).Item("Index")))
                End If
            Case 3
                If Selindex >= 0 Then
                    ' Mode 3 reads TableFormationListPlayer, whose row order must match the order
                    ' of the list items.
                    Save_Players_6(CInt(Me.TableFormationListPlayer.Rows(Selindex).Item("Index")))
                End If
            Case 9
                If Selindex >= 0 Then
                    ' Mode 9 reads tableDuplicate in the same way, row n for list item n.
                    Save_Players_6(CInt(Me.tableDuplicate.Rows(Selindex).Item("Index")))
                End If
            Case 10
                If Selindex >= 0 Then
                    ' Mode 10 reads tableDuplicate2, and mode 11 below reads tableSearch.
                    Save_Players_6(CInt(Me.tableDuplicate2.Rows(Selindex).Item("Index")))
                End If
            Case 11
                If Selindex >= 0 Then
                    Save_Players_6(CInt(Me.tableSearch.Rows(Selindex).Item("Index")))
                End If
        End Select
        ' Runs in every mode, including positions no Case above handles, such as -1, before the
        ' selection is restored.
        AfficherListPlayer()
        If Me.ComboBox1.SelectedIndex = 1 Then
            ' In mode 1 the player is found again by value: DataView.Find compares PlayerName with
            ' the view's sort column and returns -1 when no row matches, which leaves nothing
            ' selected.
            Dim index As Integer = Me.vuetriee.Find(Me.PlayerName)
            Me.ListPlayer.SelectedIndex = index
        Else
            ' Every other mode goes back to the stored position ListIndex. If the refresh changed
            ' the list order, the item now at that position is selected.
            Me.ListPlayer.SelectedIndex = Me.ListIndex
        End If
    End Sub
End Class
