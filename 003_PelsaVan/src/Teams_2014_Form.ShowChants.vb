' Shows the chant setting of one team row on this form, choosing what to show by the current
' EDIT_MODE string. The team's ActivChant flag and Chants code from Main_Form.Table_Teams_2014 are
' mapped onto ComboBox_Teams_Chants. In DB_MODE and OF_KITSERVER_MODE, a team with chants switched
' off may also have a linked row in Main_Form.Table_Chants_2013, found through
' Find_Index_Team_Chants. The slot names of that row are then written into TextBox_Chants. The
' combo box must already hold at least 18 items, since indexes up to 17 are assigned.
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Chants"

    ''' <summary>
    ''' SI4 is the row index in Table_Teams_2014 whose ActivChant and Chants values are shown. The
    ''' linked chant row is looked up from Current_Team_Index instead, so that index must already
    ''' point at the team being displayed.
    ''' </summary>
    Private Sub Afficher_Chants(ByVal SI4 As Integer)

        ' Each mode is matched as an exact string. An EDIT_MODE not listed here leaves the combo
        ' box, text box and button untouched.
        Select Case EDIT_MODE
            Case "DB_MODE"
                ' With ActivChant False, the combo box shows index 16 and the Chants code is not
                ' read. Only the True branch maps the stored code.
                If Main_Form.Table_Teams_2014.Rows(SI4).Item("ActivChant") = False Then
                    ComboBox_Teams_Chants.SelectedIndex = 16

                    ' The linked chant row is looked for only while the team list has a selection.
                    ' With no selection, only the combo box changes.
                    If ToolStripListTeam.SelectedIndex >= 0 Then
                        Dim Team_ID As Integer = CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index).Item("ID"))
                        ' Find_Index_Team_Chants returns its result as a string, and an empty
                        ' string means no linked row. In that case the button and TextBox_Chants
                        ' keep whatever state the previous team left them in. The function is
                        ' called a second time on the next line to get the index.
                        If Find_Index_Team_Chants(Team_ID) <> "" Then
                            Dim ST_index_val As Integer = CInt(Find_Index_Team_Chants(Team_ID))
                            ' The relink button is only ever enabled in this method, never
                            ' disabled. Its state after showing a team with no link therefore
                            ' depends on earlier calls.
                            Button_Relink_Chants.Enabled = True
                            Dim chants_list As String
                            chants_list = ""
                            ' Nb_Slots decides how many of the columns Slot_0 to Slot_8 are read,
                            ' in order. Each slot name gets ".adx" appended, and names are
                            ' separated by " | ". For example, Nb_Slots 3 with slots a, b, c gives
                            ' "a.adx | b.adx | c.adx". A count outside 0 to 9 matches no case, so
                            ' chants_list stays empty.
                            Select Case Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Nb_Slots")
                                ' A zero count shows the fixed text "No slots" instead of an empty
                                ' list. Slot columns are then not read at all.
                                Case 0
                                    chants_list = "No slots"
                                Case 1
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx")
                                Case 2
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx")
                                Case 3
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx")
                                Case 4
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx")
                                Case 5
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx")
                                Case 6
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx")
                                Case 7
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_6") & ".adx")
                                Case 8
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_7") & ".adx")
                                Case 9
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_7") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_8") & ".adx")
                            End Select
                            ' The displayed text puts the raw slot count first, then "| ", then
                            ' the list. For example, 2 slots named x and y give "2| x.adx |
                            ' y.adx". An unmatched count such as 12 gives just "12| ".
                            TextBox_Chants.Text = Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Nb_Slots") & "| " & chants_list
                        End If


                    End If

                Else
                    ' When chants are active, stored codes 0 to 15 map one-to-one onto combo
                    ' indexes, and code 255 maps to index 17. Index 16 is reserved for the
                    ' inactive case above. Any other code leaves the combo box on its previous
                    ' selection.
                    Select Case Main_Form.Table_Teams_2014.Rows(SI4).Item("Chants")
                        Case 0 To 15
                            ComboBox_Teams_Chants.SelectedIndex = Main_Form.Table_Teams_2014.Rows(SI4).Item("Chants")
                        Case 255
                            ComboBox_Teams_Chants.SelectedIndex = 17
                    End Select
                End If
            ' In this mode, only the relink button is enabled. The combo box and TextBox_Chants
            ' are not updated from the team row.
            Case "KITSERVER_MODE"
                Button_Relink_Chants.Enabled = True
            ' This mode repeats the DB_MODE logic step for step. Any change to the slot listing or
            ' the code mapping has to be made in both branches to keep them in step.
            Case "OF_KITSERVER_MODE"
                If Main_Form.Table_Teams_2014.Rows(SI4).Item("ActivChant") = False Then
                    ComboBox_Teams_Chants.SelectedIndex = 16

                    ' The selection check and the Current_Team_Index lookup work as in the DB_MODE
                    ' branch.
                    If ToolStripListTeam.SelectedIndex >= 0 Then
                        Dim Team_ID As Integer = CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index).Item("ID"))
                        If Find_Index_Team_Chants(Team_ID) <> "" Then
                            Dim ST_index_val As Integer = CInt(Find_Index_Team_Chants(Team_ID))
                            Button_Relink_Chants.Enabled = True
                            Dim chants_list As String
                            chants_list = ""
                            ' The same slot-count switch as above applies: 0 gives "No slots", 1
                            ' to 9 lists that many slots, and other counts leave the list empty.
                            Select Case Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Nb_Slots")
                                Case 0
                                    chants_list = "No slots"
                                Case 1
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx")
                                Case 2
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx")
                                Case 3
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx")
                                Case 4
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx")
                                Case 5
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx")
                                Case 6
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx")
                                Case 7
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_6") & ".adx")
                                Case 8
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_7") & ".adx")
                                Case 9
                                    chants_list = CStr(Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_7") & ".adx | " & Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Slot_8") & ".adx")
                            End Select
                            ' The text is built the same way as in DB_MODE: the count, then "| ",
                            ' then the joined slot file names.
                            TextBox_Chants.Text = Main_Form.Table_Chants_2013.Rows(ST_index_val).Item("Nb_Slots") & "| " & chants_list
                        End If


                    End If

                Else
                    ' The active-chant mapping is the same as in DB_MODE: 0 to 15 map directly,
                    ' 255 maps to 17, and other codes change nothing.
                    Select Case Main_Form.Table_Teams_2014.Rows(SI4).Item("Chants")
                        Case 0 To 15
                            ComboBox_Teams_Chants.SelectedIndex = Main_Form.Table_Teams_2014.Rows(SI4).Item("Chants")
                        Case 255
                            ComboBox_Teams_Chants.SelectedIndex = 17
                    End Select
                End If
            ' This mode only sets the combo box. It never looks up Table_Chants_2013, writes
            ' TextBox_Chants or touches the relink button.
            Case "OF_MODE"
                If Main_Form.Table_Teams_2014.Rows(SI4).Item("ActivChant") = False Then
                    ComboBox_Teams_Chants.SelectedIndex = 16
                Else
                    ' Codes 0 to 15 select the matching index, and 255 selects 17. Unlisted codes
                    ' keep the current selection.
                    Select Case Main_Form.Table_Teams_2014.Rows(SI4).Item("Chants")
                        Case 0 To 15
                            ComboBox_Teams_Chants.SelectedIndex = Main_Form.Table_Teams_2014.Rows(SI4).Item("Chants")
                        Case 255
                            ComboBox_Teams_Chants.SelectedIndex = 17
                    End Select
                End If

        End Select



    End Sub


#End Region


End Class
