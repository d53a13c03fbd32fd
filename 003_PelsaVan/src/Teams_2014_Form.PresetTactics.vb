' Edits the three preset tactics of the current team's formation, using the PES 2014 tables held
' by Main_Form. Picking a preset in ComboBox_Change_Preset_Tactics loads that preset's player
' positions, its strategy and eight slider values. Picking a player in ListViewForm shows that
' slot's role. Changing the role combo then writes the role into TableFormationTmp_2014 and
' form14_OF, and block-copies it into the combined Formations_Data_OF2014 buffer.
' Current_Team_Index and Current_Player_Formation_Index carry the selection between handlers, so a
' list selection must come before a role edit for it to reach the right row.
Imports PES2014Lib
Imports System.Media
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports FreeImageNET
Imports DevExpress.XtraEditors
Imports Be.Windows.Forms
Imports DevExpress.Utils
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stores the chosen role for the selected slot in the active preset (PT1, PT2 or PT3), then
    ''' refreshes the team's formation list.
    ''' </summary>
    Private Sub ComboBox_Player_Role_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Player_Role.SelectedIndexChanged
        ' Only user changes count. When code sets SelectedIndex during a refresh, the combo is not
        ' focused, so nothing is written back.
        If ComboBox_Player_Role.Focused = True Then

            ' The team's ID comes from the row at Current_Team_Index. Find_Index_Formation turns
            ' that ID into a formation index, returned as a string, and an empty string means no
            ' formation was found.
            Dim team_id As Integer = Main_Form.Table_Teams_2014.Rows(Current_Team_Index).Item("ID")
            Dim current_formation_index As String = Find_Index_Formation(team_id)
            If current_formation_index <> "" Then

                ' The string index is converted implicitly to Integer. The same index selects both
                ' the entry in formation_OF2014 and the offset in the combined buffer below.
                Dim formation_index As Integer = Find_Index_Formation(team_id)
                ' Points form14_OF at this formation's data before any of the position properties
                ' are assigned.
                form14_OF.formationData = formation_OF2014(formation_index)

                ' The preset combo decides which column and which set of form14_OF properties
                ' receive the role. An index outside 0 to 2 writes nothing, but the block copy
                ' still runs.
                Select Case ComboBox_Change_Preset_Tactics.SelectedIndex

                    Case 0
                        ' The role is saved as the combo's SelectedIndex, so the order of roles in
                        ' the combo must match the stored numbering.
                        Main_Form.TableFormationTmp_2014.Rows(Current_Player_Formation_Index).Item("PlayerPosition_PT1") = ComboBox_Player_Role.SelectedIndex

                        ' Rows 0 to 10 are the eleven on-pitch slots, with row 0 as the
                        ' goalkeeper. A larger index updates only the table row. The list handler
                        ' disables this combo for such rows, so the handler is not normally
                        ' reached with one.
                        Select Case Current_Player_Formation_Index
                            Case 0
                                form14_OF.PlayerPositionGK = Main_Form.TableFormationTmp_2014.Rows(0).Item("PlayerPosition_PT1")
                            Case 1
                                form14_OF.PlayerPosition2 = Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPosition_PT1")
                            Case 2
                                form14_OF.PlayerPosition3 = Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPosition_PT1")
                            Case 3
                                form14_OF.PlayerPosition4 = Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPosition_PT1")
                            Case 4
                                form14_OF.PlayerPosition5 = Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPosition_PT1")
                            Case 5
                                form14_OF.PlayerPosition6 = Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPosition_PT1")
                            Case 6
                                form14_OF.PlayerPosition7 = Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPosition_PT1")
                            Case 7
                                form14_OF.PlayerPosition8 = Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPosition_PT1")
                            Case 8
                                form14_OF.PlayerPosition9 = Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPosition_PT1")
                            Case 9
                                form14_OF.PlayerPosition10 = Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPosition_PT1")
                            Case 10
                                form14_OF.PlayerPosition11 = Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPosition_PT1")
                        End Select

                    ' Same pattern as preset 1, using the PT2 column and the _PT2 properties.
                    Case 1
                        Main_Form.TableFormationTmp_2014.Rows(Current_Player_Formation_Index).Item("PlayerPosition_PT2") = ComboBox_Player_Role.SelectedIndex

                        Select Case Current_Player_Formation_Index
                            Case 0
                                form14_OF.PlayerPositionGK_PT2 = Main_Form.TableFormationTmp_2014.Rows(0).Item("PlayerPosition_PT2")
                            Case 1
                                form14_OF.PlayerPosition2_PT2 = Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPosition_PT2")
                            Case 2
                                form14_OF.PlayerPosition3_PT2 = Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPosition_PT2")
                            Case 3
                                form14_OF.PlayerPosition4_PT2 = Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPosition_PT2")
                            Case 4
                                form14_OF.PlayerPosition5_PT2 = Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPosition_PT2")
                            Case 5
                                form14_OF.PlayerPosition6_PT2 = Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPosition_PT2")
                            Case 6
                                form14_OF.PlayerPosition7_PT2 = Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPosition_PT2")
                            Case 7
                                form14_OF.PlayerPosition8_PT2 = Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPosition_PT2")
                            Case 8
                                form14_OF.PlayerPosition9_PT2 = Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPosition_PT2")
                            Case 9
                                form14_OF.PlayerPosition10_PT2 = Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPosition_PT2")
                            Case 10
                                form14_OF.PlayerPosition11_PT2 = Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPosition_PT2")
                        End Select
                    ' Same pattern again, using the PT3 column and the _PT3 properties.
                    Case 2
                        Main_Form.TableFormationTmp_2014.Rows(Current_Player_Formation_Index).Item("PlayerPosition_PT3") = ComboBox_Player_Role.SelectedIndex

                        Select Case Current_Player_Formation_Index
                            Case 0
                                form14_OF.PlayerPositionGK_PT3 = Main_Form.TableFormationTmp_2014.Rows(0).Item("PlayerPosition_PT3")
                            Case 1
                                form14_OF.PlayerPosition2_PT3 = Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPosition_PT3")
                            Case 2
                                form14_OF.PlayerPosition3_PT3 = Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPosition_PT3")
                            Case 3
                                form14_OF.PlayerPosition4_PT3 = Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPosition_PT3")
                            Case 4
                                form14_OF.PlayerPosition5_PT3 = Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPosition_PT3")
                            Case 5
                                form14_OF.PlayerPosition6_PT3 = Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPosition_PT3")
                            Case 6
                                form14_OF.PlayerPosition7_PT3 = Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPosition_PT3")
                            Case 7
                                form14_OF.PlayerPosition8_PT3 = Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPosition_PT3")
                            Case 8
                                form14_OF.PlayerPosition9_PT3 = Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPosition_PT3")
                            Case 9
                                form14_OF.PlayerPosition10_PT3 = Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPosition_PT3")
                            Case 10
                                form14_OF.PlayerPosition11_PT3 = Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPosition_PT3")
                        End Select
                End Select

            ' Copies the formation's array, in its state after the assignments above, into the
            ' shared buffer. Each formation has a fixed-size block there, so formation_index 2
            ' lands at byte 2 × Data_Formations_Lenght_2014 and spans one block length.
            Buffer.BlockCopy(formation_OF2014(formation_index), 0, Formations_Data_OF2014, (Data_Formations_Lenght_2014 * formation_index), Data_Formations_Lenght_2014)
            End If
            ' This refresh runs even when the team has no formation, so the list is redrawn either
            ' way.
            AfficherListTeamFormation(Current_Team_Index)
        End If
    End Sub


    ''' <summary>
    ''' Loads the selected list entry into the player editors. This only happens in the OF modes;
    ''' DB_MODE and KITSERVER_MODE leave the controls unchanged.
    ''' </summary>
    Private Sub ListViewForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewForm.SelectedIndexChanged
        Dim CurrentIndexListTeamPlayer, CurrentIndexPlayer As Integer
        Select Case EDIT_MODE
            Case "DB_MODE"

            Case "KITSERVER_MODE"

            Case "OF_MODE", "OF_KITSERVER_MODE"
                Try
                    CurrentIndexListTeamPlayer = Current_Team_Index
                    Dim index As Integer = ComboBox_Change_Preset_Tactics.SelectedIndex
                    Dim IDlistPlayerFormation As ListView.SelectedIndexCollection = ListViewForm.SelectedIndices
                    ' If several entries are selected, each one overwrites the controls in turn,
                    ' so the last one processed decides what is shown.
                    For Each Pindex As Integer In IDlistPlayerFormation
                        Dim CIPI As Integer = dvOrder(Pindex)("Index")
                        ' The list position, not the player's table index, becomes the formation
                        ' slot. The role handler uses it as the row number in
                        ' TableFormationTmp_2014.
                        Current_Player_Formation_Index = Pindex

                        NumericUpDown_Number_Player.Value = dvOrder(Pindex)("N°")
                        TextBoxPlayerIDForm.Text = dvOrder(Pindex)("IDJoueur")

                        ' Positions 0 to 10 are the starting slots, which carry a role in the
                        ' active preset. Later positions only move the position panel and lock the
                        ' role combo, which keeps role edits within rows 0 to 10.
                        Select Case index
                            Case 0
                                If Pindex < 11 Then
                                    ComboBox_Player_Role.Enabled = True
                                    AfficherPlayerPosition(Main_Form.TableFormationTmp_2014.Rows(Pindex).Item("PlayerPosition_PT1"))
                                    AfficherPanelPositionJoueur(Pindex)
                                Else
                                    ComboBox_Player_Role.Enabled = False
                                    AfficherPanelPositionJoueur(Pindex)
                                End If
                            Case 1
                                If Pindex < 11 Then
                                    ComboBox_Player_Role.Enabled = True
                                    AfficherPlayerPosition(Main_Form.TableFormationTmp_2014.Rows(Pindex).Item("PlayerPosition_PT2"))
                                    AfficherPanelPositionJoueur(Pindex)
                                Else
                                    ComboBox_Player_Role.Enabled = False
                                    AfficherPanelPositionJoueur(Pindex)
                                End If
                            Case 2
                                If Pindex < 11 Then
                                    ComboBox_Player_Role.Enabled = True
                                    AfficherPlayerPosition(Main_Form.TableFormationTmp_2014.Rows(Pindex).Item("PlayerPosition_PT3"))
                                    AfficherPanelPositionJoueur(Pindex)
                                Else
                                    ComboBox_Player_Role.Enabled = False
                                    AfficherPanelPositionJoueur(Pindex)
                                End If
                        End Select

                        ' The "Index" column of dvOrder maps the list entry back to its row in
                        ' Table_Players_2014, where the registered position is read.
                        Dim CurrentIndexPlayer2 As Integer = dvOrder(Pindex)("Index")
                        TextBoxRegPos.Text = Main_Form.Table_Players_2014.Rows(CurrentIndexPlayer2).Item("Registered_Position")
                    Next

                Catch ex As Exception
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Fills the four tactical-assistance combos from the team's formation row. It does nothing
    ''' when Find_Index_Formation returns an empty string.
    ''' </summary>
    Private Sub Afficher_Tactical_Assistance(SI4 As Integer)
        Dim input_array_pos As Integer = Main_Form.Table_Teams_2014.Rows(SI4).Item("ID")

        If Find_Index_Formation(input_array_pos) <> "" Then

            Dim index_array_pos As Integer = Find_Index_Formation(input_array_pos)
            ' Table_Formations_2014 is indexed by the same formation index as formation_OF2014.
            ' Each stored value is used directly as a combo SelectedIndex, so it must be within
            ' that combo's item range.
            ComboBox_Tactical_Assistance_Offside_Trap.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Tactical_Assistance_Offside_Trap"))
            ComboBox_Tactical_Assistance_Substitutions.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Tactical_Assistance_Substitutions"))
            ComboBox_Tactical_Assistance_Change_Preset_Tactics.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Tactical_Assistance_Change_Preset_Tactics"))
            ComboBox_Tactical_Assistance_Change_Combination_Play.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Tactical_Assistance_Change_Combination_Play"))

        End If

    End Sub

    ''' <summary>
    ''' Switches the editor to another preset by swapping the header and picture images, then
    ''' loading that preset's data.
    ''' </summary>
    Private Sub ComboBox_Change_Preset_Tactics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Change_Preset_Tactics.SelectedIndexChanged
        Try
            ' Showing_Tactics stays True while controls are being filled programmatically. The
            ' Finally block clears it even when loading throws.
            Showing_Tactics = True
            Dim index As Integer = ComboBox_Change_Preset_Tactics.SelectedIndex
            Dim index2 As Integer = ComboBox_GeneForm.SelectedIndex
            ' Puts ComboBox_GeneForm back on its first entry before the preset's data is loaded.
            ComboBox_GeneForm.SelectedIndex = 0
            Select Case index
                Case 0
                    GroupControl_Preset_Tactics.CaptionImage = My.Resources.Preset_Tactic_1
                    PictureBox_Preset_Tactics.BackgroundImage = My.Resources.Preset_Tactic_1
                    Afficher_Preset_Tactics_1(Current_Team_Index)
                Case 1
                    GroupControl_Preset_Tactics.CaptionImage = My.Resources.Preset_Tactic_2
                    PictureBox_Preset_Tactics.BackgroundImage = My.Resources.Preset_Tactic_2
                    Afficher_Preset_Tactics_2(Current_Team_Index)
                Case 2
                    GroupControl_Preset_Tactics.CaptionImage = My.Resources.Preset_Tactic_3
                    PictureBox_Preset_Tactics.BackgroundImage = My.Resources.Preset_Tactic_3
                    Afficher_Preset_Tactics_3(Current_Team_Index)
            End Select
        Catch ex As Exception
        Finally
            Showing_Tactics = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads preset 1. Player positions are drawn first, then the strategy and eight sliders are
    ''' read from the PT1 columns of the formation row.
    ''' </summary>
    Private Sub Afficher_Preset_Tactics_1(SI4 As Integer)

        ' Runs before the formation lookup, so positions are shown even when the team has no
        ' formation and the sliders keep their previous values.
        AfficherPositionJoueur_PT1(SI4)

        Dim input_array_pos As Integer = Main_Form.Table_Teams_2014.Rows(SI4).Item("ID")
        If Find_Index_Formation(input_array_pos) <> "" Then

            Dim index_array_pos As Integer = Find_Index_Formation(input_array_pos)
            ' Setting the strategy index also fires ComboBox_Tactics_SelectedIndexChanged, which
            ' copies the item text to the preset label.
            ComboBox_Strategy.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Preset_Tactics_1_Strategy"))
            ' TrackBar.Value throws if the stored number is outside the bar's Minimum to Maximum
            ' range. When the call comes from the preset combo handler, its Catch swallows the
            ' exception, leaving the remaining bars unchanged.
            TrackBar_Player_Support.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Player_Support_PT1"))
            TrackBar_Support_Range.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Support_Range_PT1"))
            TrackBar_Position_Switch.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Position_Switch_PT1"))
            TrackBar_Front_Line_Pressure.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Front_Line_Pressure_PT1"))
            TrackBar_Defensive_Line.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Defensive_Line_PT1"))
            TrackBar_Defensive_Compactness.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Defensive_Compactness_PT1"))
            TrackBar_Shifting_To_Attack.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Shifting_To_Attack_PT1"))
            TrackBar_Attack_Defence_Level.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Attack_Defence_Level_PT1"))

        End If
    End Sub

    ''' <summary>
    ''' Same as preset 1, using the PT2 positions and columns.
    ''' </summary>
    Private Sub Afficher_Preset_Tactics_2(SI4 As Integer)
        AfficherPositionJoueur_PT2(SI4)
        Dim input_array_pos As Integer = Main_Form.Table_Teams_2014.Rows(SI4).Item("ID")
        If Find_Index_Formation(input_array_pos) <> "" Then

            Dim index_array_pos As Integer = Find_Index_Formation(input_array_pos)
            ComboBox_Strategy.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Preset_Tactics_2_Strategy"))
            TrackBar_Player_Support.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Player_Support_PT2"))
            TrackBar_Support_Range.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Support_Range_PT2"))
            TrackBar_Position_Switch.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Position_Switch_PT2"))
            TrackBar_Front_Line_Pressure.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Front_Line_Pressure_PT2"))
            TrackBar_Defensive_Line.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Defensive_Line_PT2"))
            TrackBar_Defensive_Compactness.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Defensive_Compactness_PT2"))
            TrackBar_Shifting_To_Attack.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Shifting_To_Attack_PT2"))
            TrackBar_Attack_Defence_Level.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Attack_Defence_Level_PT2"))

        End If


    End Sub

    ''' <summary>
    ''' Same as preset 1, using the PT3 positions and columns.
    ''' </summary>
    Private Sub Afficher_Preset_Tactics_3(SI4 As Integer)
        AfficherPositionJoueur_PT3(SI4)
        Dim input_array_pos As Integer = Main_Form.Table_Teams_2014.Rows(SI4).Item("ID")
        If Find_Index_Formation(input_array_pos) <> "" Then
            Dim index_array_pos As Integer = Find_Index_Formation(input_array_pos)
            ComboBox_Strategy.SelectedIndex = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Preset_Tactics_3_Strategy"))
            TrackBar_Player_Support.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Player_Support_PT3"))
            TrackBar_Support_Range.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Support_Range_PT3"))
            TrackBar_Position_Switch.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Position_Switch_PT3"))
            TrackBar_Front_Line_Pressure.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Front_Line_Pressure_PT3"))
            TrackBar_Defensive_Line.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Defensive_Line_PT3"))
            TrackBar_Defensive_Compactness.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Defensive_Compactness_PT3"))
            TrackBar_Shifting_To_Attack.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Shifting_To_Attack_PT3"))
            TrackBar_Attack_Defence_Level.Value = CInt(Main_Form.Table_Formations_2014.Rows(index_array_pos).Item("Attack_Defence_Level_PT3"))
        End If

    End Sub


    ''' <summary>
    ''' Mirrors the chosen strategy text into the preset label. SelectedItem is converted implicitly
    ''' to a String.
    ''' </summary>
    Private Sub ComboBox_Tactics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Strategy.SelectedIndexChanged
        LabelControl_Preset_Tactics.Text = ComboBox_Strategy.SelectedItem
    End Sub

    ''' <summary>
    ''' Recolors the goalkeeper label icon: pixels exactly equal to RGB 215,215,215 become RGB
    ''' 123,16,16.
    ''' </summary>
    Private Sub essai()
        LabelControl_GK.Appearance.Image = Replace_Colors(My.Resources.Form_icon0, Color.FromArgb(215, 215, 215), Color.FromArgb(123, 16, 16))
    End Sub

    ''' <summary>
    ''' Changes the bitmap in place and returns the same instance, so the caller's bitmap is altered
    ''' too. The ByRef parameters are never reassigned.
    ''' </summary>
    Public Shared Function Replace_Colors(ByRef bmp As Bitmap, ByRef cSource As Color, ByRef cDest As Color) As Bitmap
        ' Visits every pixel with GetPixel and SetPixel, so the cost grows with width × height and
        ' is slow on large images.
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                Dim c As Color = bmp.GetPixel(x, y)
                ' Only red, green and blue are compared. A half-transparent 215,215,215 pixel also
                ' matches and is replaced with cDest, including cDest's alpha.
                If c.R = cSource.R And c.G = cSource.G And c.B = cSource.B Then
                    bmp.SetPixel(x, y, cDest)
                End If
            Next
        Next
        ' The returned reference is the same object as the bmp argument.
        Return bmp
    End Function


End Class
