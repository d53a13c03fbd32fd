' Builds a forum-style text card for the player selected in the form's player list and puts it on
' the clipboard as plain text. The click handler first turns the list position into a row number
' in Main_Form.Table_Players_2014, using the source that matches the selection in
' ToolStripComboBox1. It then reads that row to build coloured strings for the positions, foot,
' side, nationality and several grades. These pieces are joined with values passed through
' Color_Value into one text of square-bracket tags such as [b], [u] and [color=red], followed by
' the player's card flags and motion styles. No table is written to; the clipboard content is the
' only effect outside the method.
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the menu item is clicked. Every player value is read from
    ''' Main_Form.Table_Players_2014 at the single row index worked out first, so each list source
    ''' consulted below must carry an Index column that holds row numbers of that table. The text is
    ''' built in a fixed order: identity fields, the TECHNIQUE, SPEED, PHYSICAL and RESISTANCE
    ''' blocks, the card list, then the motion styles. SetDataObject is the last statement, so an
    ''' exception thrown by any earlier lookup or conversion leaves the clipboard as it was.
    ''' </summary>
    Private Sub ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem.Click

        '////////////////////////////////////////////////
        '     COPIER JOUEUR DANS LE PRESSE-PAPIER 
        '////////////////////////////////////////////////

        Dim dtw As DataView
        ' This stays at its default of 0 when Combosaison matches none of the cases below. In that
        ' situation the export reads row 0 of Table_Players_2014.
        Dim ligne_reelle_selectionne As Integer
        ' Team value of the selected player. A negative value is treated as "no team" and gives an
        ' empty team name instead of a lookup.
        Dim NumeroEquipe As Integer
        ' Injury tolerance text. It is coloured for some values and stays empty for values the
        ' Select Case below does not list.
        Dim T As String

        ' TP01 to TP15 each hold one secondary-position fragment, either empty or ", " followed by
        ' a coloured position code. There is no TP03, so fourteen fragments exist, one per
        ' position, and they are later joined in pitch order from GK to CF.
        Dim TP01 As String
        Dim TP02 As String
        Dim TP04 As String
        Dim TP05 As String
        Dim TP06 As String
        Dim TP07 As String
        Dim TP08 As String
        Dim TP09 As String
        Dim TP10 As String
        Dim TP11 As String
        Dim TP12 As String

        ' RWF and SS fragments. They sit between LWF in TP12 and CF in TP15 in the joined
        ' Positions line.
        Dim TP13 As String
        Dim TP14 As String

        ' CF fragment, the last one appended to the Positions line.
        Dim TP15 As String
        ' TP38 and TP39 hold the coloured Weak_Foot_Accuracy and Weak_Foot_Usage grades. TP40
        ' accumulates the whole clipboard text from the identity block down to the motion styles.
        Dim TP38 As String
        Dim TP39 As String
        Dim TP40 As String
        ' Registered position wrapped in its line colour. It stays empty when Registered_Position
        ' matches none of the fourteen codes handled below.
        Dim ChaineChaine As String
        ' ChainePieds is L, R or empty, taken from Stronger_Foot. ChaineFaibles holds the Form
        ' grade, coloured for 6, 7 and 8.
        Dim ChainePieds As String
        Dim ChaineFaibles As String
        ' PieddEquipe is L, R, B or empty, taken from Coteprefere. PositionJoueur is the finished
        ' Positions value: registered position, yellow asterisk, then the secondary fragments.
        Dim PieddEquipe As String
        Dim PositionJoueur As String

        ' Combosaison decides which list source maps the list position to a player row.
        ' Comboequipes holds the selected index of ToolStripComboSelec.
        Dim Combosaison As Integer
        Dim Comboequipes As Integer
        ' Position of the chosen entry in ToolStripListPlayer, counted from 0.
        Dim ligne_select As Integer

        ' An index of -1, or one above 12, matches none of the cases below, so the row index keeps
        ' its default.
        Combosaison = Me.ToolStripComboBox1.SelectedIndex
        Comboequipes = Me.ToolStripComboSelec.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, and nothing is exported then.
        ligne_select = Me.ToolStripListPlayer.SelectedIndex
        ' This exit runs before any table is read, so with no player selected nothing is built and
        ' the clipboard keeps its content.
        If ligne_select < 0 Then
            Exit Sub
        End If

        ' In the first case, "Is = 0" is a comparison and the values after it are plain matches,
        ' so that case covers the nine indexes 0, 1, 2, 4, 5, 6, 7, 8 and 12. Each case reads
        ' position ligne_select of its own source. The result is correct only if that source lists
        ' players in the same order as ToolStripListPlayer.
        Select Case Combosaison
            Case Is = 0, 1, 2, 4, 5, 6, 7, 8, 12
                ' vue_triee is read at the list position, and its Index column gives the player's
                ' row. Example: ligne_select 4 with vue_triee(4)("Index") equal to 812 sends every
                ' later read to row 812 of Table_Players_2014.
                ligne_reelle_selectionne = vue_triee(ligne_select)("Index")
            Case Is = 3
                ' Index 3 reads the formation list table held on Main_Form rather than a table of
                ' this form. Its rows must follow the list order in the same way.
                ligne_reelle_selectionne = Main_Form.TableFormationListPlayer_2014.Rows(ligne_select)("Index")
            Case Is = 9
                ' Index 9 reads tableDuplicate by row number. The Index cell is converted to
                ' Integer when it is assigned.
                ligne_reelle_selectionne = tableDuplicate.Rows(ligne_select)("Index")
            Case Is = 10
                ' Index 10 reads tableDuplicate2 in the same way as index 9.
                ligne_reelle_selectionne = tableDuplicate2.Rows(ligne_select)("Index")
            Case Is = 11
                ' Index 11 reads tableSearch. A list position past the last row of that table
                ' throws before anything is built.
                ligne_reelle_selectionne = tableSearch.Rows(ligne_select)("Index")
        End Select

        ' Team holds the team's Order_Base, looked up in Table_Teams_2014.
        NumeroEquipe = Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Team")

        Dim EquipeFaite As String
        ' A negative Team value skips the lookup, so Find_IndexTeam_With_Order_Base is never
        ' called with a negative Order_Base. The row index it returns is used directly on
        ' Table_Teams_2014.
        If NumeroEquipe >= 0 Then
            ' The team name is taken from the Teamname1 column of the player's team.
            EquipeFaite = Main_Form.Table_Teams_2014.Rows(Find_IndexTeam_With_Order_Base(NumeroEquipe))("Teamname1").ToString()
        Else
            ' A player with no team gets an empty team name.
            EquipeFaite = ""
        End If


        ' All fragments start empty. A position not graded A or B therefore adds nothing, and a
        ' fragment blanked in the matching case below stays empty.
        ChaineChaine = ""
        TP01 = ""
        TP02 = ""
        TP04 = ""
        TP05 = ""
        TP06 = ""
        TP07 = ""
        TP08 = ""
        TP09 = ""
        TP10 = ""
        TP11 = ""
        TP12 = ""
        TP13 = ""
        TP14 = ""
        TP15 = ""

        ' Colours follow the line of the pitch: orange for GK, blue for SW, CB, LB and RB, green
        ' for DMF, CMF, LMF, RMF and AMF, and red for LWF, RWF, SS and CF. Each case writes the
        ' registered position in its colour and blanks that position's own flag, so it is not
        ' listed a second time after the asterisk. A position graded A or B is one the player plays.
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position")
            ' Only the case matching Registered_Position runs. Each case tests all fourteen grade
            ' columns and fills the matching fragment, except the registered position's own slot.
            ' Example: a GK with SW "B" and CB "C" gets TP02 = ", [color=blue]SW[/color]" while
            ' TP04 stays empty.
            Case Is = "GK"
                ' The code inside the tags is copied from the cell, not from a literal. The case
                ' test has already fixed its value to GK.
                ChaineChaine = "[color=orange]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                ' Like "[AB]" matches a string of exactly one character, either A or B. "A" and
                ' "B" count; "C", "AB" and an empty string do not.
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ""
                End If
                ' From this test on, the GK case fills the other thirteen slots with their line
                ' colours. The comma at the start of each fragment separates it from the asterisk
                ' or from the previous fragment.
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' SW case. It runs the same fourteen tests as GK, but TP02 is the blanked slot and a
            ' GK grade of A or B now adds an orange GK.
            Case Is = "SW"
                ChaineChaine = "[color=blue]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' CB case. TP04 is the blanked slot, and SW, LB and RB can still appear in blue after
            ' the asterisk.
            Case Is = "CB"
                ChaineChaine = "[color=blue]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If


            ' LB case. TP05 is the blanked slot; the other thirteen fragments follow the same
            ' tests as in every case.
            Case Is = "LB"
                ChaineChaine = "[color=blue]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' RB case, the last of the blue group. TP06 is the blanked slot.
            Case Is = "RB"
                ChaineChaine = "[color=blue]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' DMF case, the first of the green group. TP07 is the blanked slot, and any defensive
            ' grade of A or B still shows in blue.
            Case Is = "DMF"
                ChaineChaine = "[color=green]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' CMF case. TP08 is the blanked slot.
            Case Is = "CMF"
                ChaineChaine = "[color=green]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' LMF case. TP09 is the blanked slot.
            Case Is = "LMF"
                ChaineChaine = "[color=green]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' RMF case. TP10 is the blanked slot.
            Case Is = "RMF"
                ChaineChaine = "[color=green]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' AMF case, the last green one. TP11 is the blanked slot.
            Case Is = "AMF"
                ChaineChaine = "[color=green]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' LWF case, the first of the red group. TP12 is the blanked slot.
            Case Is = "LWF"
                ChaineChaine = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' RWF case. TP13 is the blanked slot.
            Case Is = "RWF"
                ChaineChaine = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If


            ' SS case. TP14 is the blanked slot, and a CF grade of A or B still adds a red CF
            ' after it.
            Case Is = "SS"
                ChaineChaine = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ""
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    TP15 = ", [color=red]CF[/color]"
                End If

            ' CF case, the last one. A Registered_Position that differs from all fourteen codes,
            ' even by case or spacing, runs no case. ChaineChaine and every fragment then stay
            ' empty, and the Positions line shows only the yellow asterisk.
            Case Is = "CF"
                ChaineChaine = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK").ToString Like "[AB]" Then
                    TP01 = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SW").ToString Like "[AB]" Then
                    TP02 = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CB").ToString Like "[AB]" Then
                    TP04 = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LB").ToString Like "[AB]" Then
                    TP05 = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RB").ToString Like "[AB]" Then
                    TP06 = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("DMF").ToString Like "[AB]" Then
                    TP07 = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CMF").ToString Like "[AB]" Then
                    TP08 = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LMF").ToString Like "[AB]" Then
                    TP09 = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RMF").ToString Like "[AB]" Then
                    TP10 = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("AMF").ToString Like "[AB]" Then
                    TP11 = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("LWF").ToString Like "[AB]" Then
                    TP12 = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("RWF").ToString Like "[AB]" Then
                    TP13 = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("SS").ToString Like "[AB]" Then
                    TP14 = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CF").ToString Like "[AB]" Then
                    ' Last blanking step. After the Select Case, every non-empty fragment holds a
                    ' position other than the registered one.
                    TP15 = ""
                End If

        End Select

        ' Example: a CF with SS "B", LWF "C" and CF "A" gives
        ' "[color=red]CF[/color][color=yellow]*[/color], [color=red]SS[/color]". LWF adds nothing,
        ' and CF is not repeated because TP15 was blanked.
        PositionJoueur = ChaineChaine & "[color=yellow]*[/color]" & TP01 & TP02 & TP04 & TP05 & TP06 & TP07 & TP08 & TP09 & TP10 & TP11 & TP12 & TP13 & TP14 & TP15

        ' Reset before the match, so a Stronger_Foot other than "Left" or "Right" leaves the Foot
        ' value empty.
        ChainePieds = ""

        ' The cell is compared with the two literals directly, without ToString. Only an exact
        ' "Left" or "Right" gives a letter.
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Stronger_Foot")
            Case Is = "Left"
                ChainePieds = "L"
            Case Is = "Right"
                ChainePieds = "R"
        End Select

        ' Reset so that an unmatched Coteprefere leaves the Side value empty.
        PieddEquipe = ""

        ' Side accepts "Left", "Right" and "Both", giving L, R or B. Any other value leaves the
        ' Side line empty, as does none (the 2014 option file has no favoured side).
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Coteprefere").ToString
            Case Is = "Left"
                PieddEquipe = "L"
            Case Is = "Right"
                PieddEquipe = "R"
            Case Is = "Both"
                PieddEquipe = "B"
        End Select

        ' combien receives the position that DataView.Find returns within the sorted view.
        Dim combien As Integer
        Dim Nationalite As String

        ' A new view over the nationality table is built on each click. It leaves the table's own
        ' row order untouched.
        dtw = New DataView(Main_Form.Table_Nationalites_2014)
        ' Find searches on the view's sort key, so the sort has to be set to ID before the call on
        ' the next line.
        dtw.Sort = "ID"
        ' DataView.Find returns -1 when no row has this ID. The index is used directly on the next
        ' line, so every Nationality value in the player table must exist in
        ' Table_Nationalites_2014.
        combien = dtw.Find(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Nationality"))
        ' The nationality text is Nationalite_PSD, a space, then Flag_PSD, both read from the same
        ' found row of the view. The position from Find is an index into the sorted view, not into
        ' Table_Nationalites_2014.
        Nationalite = dtw(combien)("Nationalite_PSD") & " " & dtw(combien)("Flag_PSD")

        ' The current date is used only for its year.
        Dim Anneedate As Date = Date.Now
        ' Estimated birth year: the current year minus the Age cell. For an age of 25 this is 25
        ' less than the current year. Day and month are unknown and shown as xx/xx, so the year
        ' can be one too high when the birthday has not yet come this year.
        Dim AnneeMoinsAge As Integer = Anneedate.Year - Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Age")

        ' Starts empty so that an Injury_Resistance outside 1 to 3 gives an empty bold Injury
        ' Tolerance value.
        T = ""

        ' The higher the value, the stronger the colour: 3 red, 2 orange, 1 uncoloured. Example: 2
        ' becomes "[color=orange]2[/color]".
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Injury_Resistance")

            Case Is = 3
                T = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Injury_Resistance") & "[/color]"

            Case Is = 2
                T = "[color=orange]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Injury_Resistance") & "[/color]"

            ' The value 1 is written without a colour tag. The cell object is converted to String
            ' by the assignment.
            Case Is = 1
                T = Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Injury_Resistance")

        End Select

        ' Starts empty. The Case Else below replaces it for every value not caught by the coloured
        ' cases.
        ChaineFaibles = ""

        ' Form 8 is red, 7 orange and 6 yellow; any other value is written plain. Example: Form 5
        ' gives "5", and Form 7 gives "[color=orange]7[/color]".
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Form")

            Case Is = 8
                ChaineFaibles = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Form") & "[/color]"

            Case Is = 7
                ChaineFaibles = "[color=orange]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Form") & "[/color]"

            Case Is = 6
                ChaineFaibles = "[color=yellow]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Form") & "[/color]"

            ' Plain value for any other Form, converted from the cell object to String.
            Case Else
                ChaineFaibles = Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Form")
        End Select


        ' Reset before the Weak_Foot_Accuracy match. Every path below assigns it again.
        TP38 = ""

        ' Same colour scale as Form: 8 red, 7 orange, 6 yellow, anything else plain.
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Accuracy")
            Case Is = 8
                TP38 = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Accuracy") & "[/color]"
            Case Is = 7
                TP38 = "[color=orange]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Accuracy") & "[/color]"
            Case Is = 6
                TP38 = "[color=yellow]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Accuracy") & "[/color]"
            ' Uncoloured Weak_Foot_Accuracy, converted to String by the assignment.
            Case Else
                TP38 = Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Accuracy")
        End Select

        ' Reset before the Weak_Foot_Usage match.
        TP39 = ""

        ' Same colour scale again: 8 red, 7 orange, 6 yellow, otherwise the plain value. The
        ' result appears as Weak Foot Frequency.
        Select Case Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Usage")
            Case Is = 8
                TP39 = "[color=red]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Usage") & "[/color]"
            Case Is = 7
                TP39 = "[color=orange]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Usage") & "[/color]"
            Case Is = 6
                TP39 = "[color=yellow]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Usage") & "[/color]"
            Case Else
                TP39 = Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Usage")
        End Select

        ' Each label comes from the literal on its line, and each value from the column read on
        ' that same line. The label text and the column name need not agree, and changing one does
        ' not change the other. Form, Weak_Foot_Usage, Weak_Foot_Accuracy and Injury_Resistance
        ' are each read twice: once through Color_Value under another label, and once through the
        ' strings prepared above. Lines are separated by vbNewLine, and the text ends with the
        ' card header followed by a line break.
        TP40 = "Name: [b]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Name") & "[/b]" _
        & vbNewLine & "Shirt Name: [b]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Shirt_Name") & "[/b]" _
        & vbNewLine & "Shirt Number: [b]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("NumeroClub") & "[/b]" _
        & vbNewLine & "Nationality: [b]" & Nationalite & "[/b]" _
        & vbNewLine & "Height: [b]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Height") & " cm" & "[/b]" _
        & vbNewLine & "Weight: [b]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weight") & " kg" & "[/b]" _
        & vbNewLine & "Age: [b]" & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Age") & " (xx/xx/" & AnneeMoinsAge & ")" & "[/b]" _
        & vbNewLine & "Foot: [b]" & ChainePieds & "[/b]" _
        & vbNewLine & "Side: [b]" & PieddEquipe & "[/b]" _
        & vbNewLine & "Positions: [b]" & PositionJoueur & "[/b]" _
        & vbNewLine & vbNewLine & "[b][u][i]TECHNIQUE[/i][/u][/b]" _
        & vbNewLine & "Attack: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Attacking_Prowess")) _
        & vbNewLine & "Defence: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Ball_Control")) _
        & vbNewLine & "Header Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Stamina")) _
        & vbNewLine & "Dribble Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Header")) _
        & vbNewLine & "Short Pass Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Ball_Winning")) _
        & vbNewLine & "Short Pass Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Kicking_Power")) _
        & vbNewLine & "Long Pass Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Speed")) _
        & vbNewLine & "Long Pass Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Explosive_Power")) _
        & vbNewLine & "Shot Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Body_Balance")) _
        & vbNewLine & "Place Kicking: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Saving")) _
        & vbNewLine & "Swerve: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Tenacity")) _
        & vbNewLine & "Ball Control: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Injury_Resistance")) _
        & vbNewLine & "Goal Keeping Skills: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Goalkeeping")) _
        & vbNewLine & "Weak Foot Accuracy: [b]" & TP38 & "[/b]" _
        & vbNewLine & "Weak Foot Frequency: [b]" & TP39 & "[/b]" _
        & vbNewLine & "[b][u][i]SPEED[/i][/u][/b]" _
        & vbNewLine & "Response: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Place_Kicking")) _
        & vbNewLine & "Explosive Power: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Controlled_Spin")) _
        & vbNewLine & "Dribble Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Defensive_Prowess")) _
        & vbNewLine & "Top Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Lofted_Pass")) _
        & vbNewLine & "[b][u][i]PHYSICAL[/i][/u][/b]" _
        & vbNewLine & "Body Balance: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Dribbling")) _
        & vbNewLine & "Stamina: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Low_Pass")) _
        & vbNewLine & "Kicking Power: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Jump")) _
        & vbNewLine & "Jump: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Form")) _
        & vbNewLine & "Injury Tolerance: [b]" & T & "[/b]" _
        & vbNewLine & "[b][u][i]RESISTANCE[/i][/u][/b]" _
        & vbNewLine & "Attack Awareness: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Usage")) _
        & vbNewLine & "Defence Awareness: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Finishing")) _
        & vbNewLine & "Form: [b]" & ChaineFaibles & "[/b]" _
        & vbNewLine & "Tenacity: " & Color_Value(Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weak_Foot_Accuracy")) _
        & vbNewLine & vbNewLine & "[b][u][i]PLAYER INDEX CARDS:[/i][/u][/b]" & vbNewLine

        ' Si le joueur a la P02
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Trickster") = True Then
            ' Each card flag set to True appends one line: an orange bold code followed by a name
            ' taken from the literal, not from the column name. Flags are appended in the fixed
            ' order of these tests, P02 to P18 first, then S04 to S13. If no flag is set, the card
            ' header is followed directly by the blank line before MOTION STYLE.
            TP40 = TP40 & "[color=orange][b]P02[/b][/color] - Anchor Man" & vbNewLine
        End If
        ' Si le joueur a la P03
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Mazing_Run") = True Then
            ' Appended after P02 when both flags are set. The line order in the text follows the
            ' order of these tests, not the order of the columns in the table.
            TP40 = TP40 & "[color=orange][b]P03[/b][/color] - Trickster" & vbNewLine
        End If
        ' Si le joueur a la P04
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Speeding_Bullet") = True Then
            TP40 = TP40 & "[color=orange][b]P04[/b][/color] - Darting Run" & vbNewLine
        End If
        ' Si le joueur a la P05
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Incisive_Run") = True Then
            TP40 = TP40 & "[color=orange][b]P05[/b][/color] - Mazing Run" & vbNewLine
        End If
        ' Si le joueur a la P06
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Long_Ball_Expert") = True Then
            TP40 = TP40 & "[color=orange][b]P06[/b][/color] - Pinpoint Pass" & vbNewLine
        End If
        ' Si le joueur a la P07
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Early_Cross") = True Then
            ' P07 is added only when the Early_Cross cell equals True. Any other value adds
            ' nothing.
            TP40 = TP40 & "[color=orange][b]P07[/b][/color] - Early Cross" & vbNewLine
        End If
        ' Si le joueur a la P08
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Long_Ranger") = True Then
            TP40 = TP40 & "[color=orange][b]P08[/b][/color] - Box To Box" & vbNewLine
        End If
        ' Si le joueur a la P09
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Scissors_Feint") = True Then
            TP40 = TP40 & "[color=orange][b]P09[/b][/color] - Incisive Run" & vbNewLine
        End If
        ' Si le joueur a la P10
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Flip_Flap") = True Then
            TP40 = TP40 & "[color=orange][b]P10[/b][/color] - Long Ranger" & vbNewLine
        End If
        ' Si le joueur a la P11
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Marseille_Turn") = True Then
            TP40 = TP40 & "[color=orange][b]P11[/b][/color] - Enforcer" & vbNewLine
        End If
        ' Si le joueur a la P12
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Sombrero") = True Then
            ' P12 follows the same rule: one line ending in vbNewLine when the Sombrero cell is
            ' True.
            TP40 = TP40 & "[color=orange][b]P12[/b][/color] - Goal Poacher" & vbNewLine
        End If

        ' Si le joueur a la P13
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Precise_Touch") = True Then
            TP40 = TP40 & "[color=orange][b]P13[/b][/color] - Dummy Runner" & vbNewLine
        End If
        ' Si le joueur a la P14
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Long_Range_Drive") = True Then
            TP40 = TP40 & "[color=orange][b]P14[/b][/color] - Free Roaming" & vbNewLine
        End If
        ' Si le joueur a la P15
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Knuckle_Shot") = True Then
            TP40 = TP40 & "[color=orange][b]P15[/b][/color] - Talisman" & vbNewLine
        End If
        ' Si le joueur a la P16
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Acrobatic_Finishing") = True Then
            TP40 = TP40 & "[color=orange][b]P16[/b][/color] - Fox In The Box" & vbNewLine
        End If
        ' Si le joueur a la P17
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("First_Time_Shot") = True Then
            ' The P lines end here at P18. The S lines below use green instead of orange.
            TP40 = TP40 & "[color=orange][b]P17[/b][/color] - Offensive Fullback" & vbNewLine
        End If

        ' Si le joueur a la P18
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("One_Touch_Pass") = True Then
            TP40 = TP40 & "[color=orange][b]P18[/b][/color] - Track Back" & vbNewLine
        End If

        ' Si le joueur a la S04
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Weighted_Pass") = True Then
            ' First of the S cards, coloured green to set them apart from the orange P cards
            ' above.
            TP40 = TP40 & "[color=green][b]S04[/b][/color] - Super-Sub" & vbNewLine
        End If
        ' Si le joueur a la S05
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Pinpoint_Crossing") = True Then
            TP40 = TP40 & "[color=green][b]S05[/b][/color] - Speed Merchant" & vbNewLine
        End If
        ' Si le joueur a la S06
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Outside_Curler") = True Then
            TP40 = TP40 & "[color=green][b]S06[/b][/color] - Long Range Drive" & vbNewLine
        End If
        ' Si le joueur a la S07
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Low_Punt_Trajectory") = True Then
            TP40 = TP40 & "[color=green][b]S07[/b][/color] - Shoulder Feint Skills" & vbNewLine
        End If
        ' Si le joueur a la S08
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Long_Throw") = True Then
            ' S08 is appended only when the Long_Throw cell is True.
            TP40 = TP40 & "[color=green][b]S08[/b][/color] - Turning Skills" & vbNewLine
        End If
        ' Si le joueur a la S09
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("GK_Long_Throw") = True Then
            TP40 = TP40 & "[color=green][b]S09[/b][/color] - Roulette Skills" & vbNewLine
        End If
        ' Si le joueur a la S10
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Man_Marking") = True Then
            TP40 = TP40 & "[color=green][b]S10[/b][/color] - Flip Flap Skills" & vbNewLine
        End If
        ' Si le joueur a la S11
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Track_Back") = True Then
            TP40 = TP40 & "[color=green][b]S11[/b][/color] - Flicking Skills" & vbNewLine
        End If

        ' Si le joueur a la S12
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Captaincy") = True Then
            TP40 = TP40 & "[color=green][b]S12[/b][/color] - Scissors Skills" & vbNewLine
        End If
        ' Si le joueur a la S13
        If Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("Super_Sub") = True Then
            ' Last card test. Whatever was appended so far is kept, and the motion style block
            ' follows below.
            TP40 = TP40 & "[color=green][b]S13[/b][/color] - Step On Skills" & vbNewLine
        End If


        ' A blank line separates the card list from the motion style header.
        TP40 = TP40 & vbNewLine & "[b][u][i]MOTION STYLE:[/i][/u][/b]" & vbNewLine
        ' Motion style values are written raw, with no colour or bold tags. Each one is converted
        ' to text by the concatenation.
        TP40 = TP40 & "Dribble Style: " & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("MouvDribble") & vbNewLine
        TP40 = TP40 & "Free Kick Style: " & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("CoupFranc") & vbNewLine
        ' The last line also ends with vbNewLine, so the copied text finishes with a line break.
        TP40 = TP40 & "Penalty Kick Style: " & Main_Form.Table_Players_2014.Rows(ligne_reelle_selectionne)("TirauBut") & vbNewLine

        ' The whole card is placed on the clipboard as a string, replacing what was there. Passing
        ' False as the second argument means the data is not kept on the clipboard after the
        ' application exits.
        Clipboard.SetDataObject(TP40, False)

    End Sub

End Class
