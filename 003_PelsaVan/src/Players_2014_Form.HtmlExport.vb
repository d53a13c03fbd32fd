Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    'Export de la fiche du joueur dans le presse papier
    Private Sub ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem.Click

        ' Receives the Form value and is printed on the Form line of the RESISTANCE section.
        ' Values 6, 7 and 8 are wrapped in a colour tag first; any other value is printed plain.
        Dim Endurance As String
        ' Receives OFF, BAL or DEF from the Attack_Level column, or stays empty. It is printed
        ' after the ATTACK / DEFENCE AWARENESS header, which is the very last line of the text.
        Dim Attack As String
        ' View over Table_Nationalites_2014, sorted by ID before use. The sort lets Find turn the
        ' player's Nationality value into a row position inside the view.
        Dim dv As DataView
        ' Row position inside dv that Find returns for the player's Nationality. It indexes the
        ' view, not the table underneath, because sorting by ID gives the view its own row order.
        Dim position As Integer
        ' Team column of the player's row, converted to Integer on assignment. It is the key
        ' handed to Find_IndexTeam_With_Order_Base, and a negative value skips that lookup.
        Dim Club As Integer
        ' Holds the text for the Injury Tolerance line: coloured when Injury_Resistance is 3 or 2,
        ' plain for 1, and empty for anything else.
        Dim Frequence_Blessure As String
        ' Holds L or R, taken from the Stronger_Foot column, or stays empty. It is printed between
        ' bold tags on the Foot line.
        Dim PiedFaible As String
        ' Holds L, R or B, taken from the Coteprefere column, or stays empty. It is printed
        ' between bold tags on the Side line.
        Dim PiedOptimum_ As String
        ' Mode picks which source the rows of ToolStripListPlayer are read from in the Select Case
        ' below. Only the values 0 to 12 are handled.
        Dim Mode As Integer = ToolStripComboBox1.SelectedIndex
        ' Holds the Teamname1 of the player's team, or an empty string when Club is negative. It
        ' is the value printed on the Club line, the first line of the text.
        Dim Ligue As String
        Dim Roster As Integer = ToolStripComboSelec.SelectedIndex
        ' Position of the selection in ToolStripListPlayer. It is used only as a row position in
        ' whichever source the mode picks, never as a player key.
        Dim r As Integer
        ' Receives the registered position code wrapped in the colour of its group. It opens the
        ' Positions value, ahead of the yellow asterisk and the secondary positions.
        Dim Pos As String
        ' Each of these fourteen texts ends up either empty or holding a comma, a space and one
        ' coloured position code. Concatenating any combination of them therefore yields a
        ' well-formed list with no stray separators.
        Dim gk_txt As String
        Dim sw_txt As String
        Dim cb_txt As String
        Dim lb_txt As String
        Dim rb_txt As String
        Dim dmf_txt As String
        Dim cmf_txt As String
        Dim rmf_txt As String
        Dim lmf_txt As String
        Dim amf_txt As String
        Dim lwf_txt As String
        Dim rwf_txt As String
        Dim ss_txt As String
        Dim cf_txt As String
        ' Keeps its default of 0 when the Select Case below reads no row.
        Dim indexbase As Integer

        ' SelectedIndex is -1 when no player is selected, and nothing is exported then.
        r = ToolStripListPlayer.SelectedIndex
        ' Exiting here leaves whatever the clipboard already held untouched, so a click with no
        ' selection has no visible effect.
        If r < 0 Then Exit Sub


        ' Every branch reads the Index column of the row at position r in the chosen source. That
        ' source must therefore hold at least r + 1 rows, or the read fails before anything
        ' reaches the clipboard.
        Select Case Mode
            Case 0
                ' vue_triee is read by the list position r. In modes 0 to 2, 4 to 8 and 12,
                ' ToolStripListPlayer must be filled from vue_triee in the same order, or the
                ' exported player differs from the one shown as selected.
                indexbase = vue_triee(r)("Index")
            ' Modes 1 and 2 read vue_triee exactly as mode 0 does. This method never reorders the
            ' view, so the order it holds when the click arrives decides which player is exported.
            Case 1
                indexbase = vue_triee(r)("Index")
            Case 2
                indexbase = vue_triee(r)("Index")
            Case 3
                ' Mode 3 takes the selection from TableFormationListPlayer_2014 rather than the
                ' sorted view. In that mode the list order must match that table's row order.
                indexbase = Main_Form.TableFormationListPlayer_2014.Rows(r)("Index")
            ' Modes 4 to 8 are likewise plain reads of vue_triee at position r. Only the list's
            ' contents can differ between these modes; the lookup itself is the same.
            Case 4
                indexbase = vue_triee(r)("Index")
            Case 5
                indexbase = vue_triee(r)("Index")
            Case 6
                indexbase = vue_triee(r)("Index")
            Case 7
                indexbase = vue_triee(r)("Index")
            Case 8
                indexbase = vue_triee(r)("Index")
            Case 9
                ' Modes 9, 10 and 11 each read from their own table: tableDuplicate,
                ' tableDuplicate2 and tableSearch. The list shown in each of these modes must be
                ' built from that same table, in the same order.
                indexbase = tableDuplicate.Rows(r)("Index")
            ' Mode 10 reads tableDuplicate2 the same way mode 9 reads tableDuplicate. A selection
            ' index taken from a list built on the other table would point at a different row
            ' here.
            Case 10
                indexbase = tableDuplicate2.Rows(r)("Index")
            ' Mode 11 reads tableSearch. The selection index must refer to a row of that table as
            ' it stands when the click arrives.
            Case 11
                indexbase = tableSearch.Rows(r)("Index")
            ' Mode 12 returns to vue_triee, so it shares the ordering rule of modes 0 to 2 and 4
            ' to 8.
            Case 12
                indexbase = vue_triee(r)("Index")
        End Select

        ' Rows(indexbase) looks up a row by position. The "Index" value read above must therefore
        ' equal the player's row position in Table_Players_2014, not a player ID. If Mode is
        ' outside 0 to 12, indexbase keeps its default of 0 and the first player row is exported.
        Club = Main_Form.Table_Players_2014.Rows(indexbase)("Team")


        ' Club is the team's Order_Base, looked up in Table_Teams_2014. A negative value means no
        ' club, and the Club line is then printed empty. ToString turns a null Teamname1 into an
        ' empty name rather than an error.
        If Club >= 0 Then
            ' The helper's result is used at once as a row position in Table_Teams_2014, so it
            ' must fall inside that table's rows. Club itself is never used as a row position
            ' here; it only feeds the helper.
            Ligue = Main_Form.Table_Teams_2014.Rows(Find_IndexTeam_With_Order_Base(Club))("Teamname1").ToString
        Else
            ' Example: a Team value of -1 lands here, and the exported first line reads Club:
            ' [b][/b] with nothing between the tags.
            Ligue = ""
        End If


        ' All fourteen position texts start empty. A flag that is False, or a registered position
        ' outside the cases, therefore adds nothing to the joined string.
        Pos = ""
        gk_txt = ""
        sw_txt = ""
        cb_txt = ""
        lb_txt = ""
        rb_txt = ""
        dmf_txt = ""
        cmf_txt = ""
        lmf_txt = ""
        rmf_txt = ""
        amf_txt = ""
        rwf_txt = ""
        lwf_txt = ""
        ss_txt = ""
        cf_txt = ""
        ' The registered position goes into Pos, which is printed first and followed by a yellow
        ' asterisk. Every other position whose flag is True is added after it. Each case leaves
        ' the text for its own flag empty, so the registered position is not listed twice. A
        ' Registered_Position that matches no case leaves Pos and all secondary texts empty, and
        ' the Positions line then shows only the asterisk.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position")
            ' Colours group the positions: orange for GK; blue for SW, CB, LB and RB; green for
            ' DMF, CMF, LMF, RMF and AMF; red for LWF, RWF, SS and CF. Every case repeats the same
            ' colours, so changing a group's colour means editing all fourteen cases and the Pos
            ' line of each.
            Case "GK"
                ' Registered_Position is printed as read. Inside this case it always equals the
                ' case label.
                Pos = "[color=orange]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                ' Each position holds its grade A, B or C: A and B are positions the player plays.
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    ' Left empty on purpose, because GK is already shown in Pos. The same pattern
                    ' appears in every case for its own position.
                    gk_txt = ""
                End If
                ' Like with the pattern [AB] matches a text of exactly one character that is A or
                ' B. A C grade, a two-letter text, or the empty text that ToString gives for a
                ' null cell all leave the secondary text empty.
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                ' Outfield flags are tested for a registered goalkeeper as well. Example: a GK
                ' graded A at CB is exported as the orange GK, the asterisk, then ,
                ' [color=blue]CB[/color].
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                ' A goalkeeper's secondary list may span every group. With all thirteen outfield
                ' positions graded A or B, it lists SW through CF after the asterisk, in the join
                ' order.
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If

            ' Defender cases (SW, CB, LB, RB) differ only in the colour of Pos and in which flag
            ' they leave empty.
            Case "SW"
                ' Example: a registered SW graded A at SW and B at CB gives Pos
                ' [color=blue]SW[/color] and cb_txt , [color=blue]CB[/color]. The SW grade itself
                ' adds nothing to the list.
                Pos = "[color=blue]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    ' In the defender cases, a GK grade of A or B puts the orange GK code first
                    ' after the asterisk, because gk_txt is the first text in the join.
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If

            ' Case labels are compared with the whole cell value. A value such as CB with a
            ' trailing space is not caught by this case.
            Case "CB"
                ' Example: a CB graded B at SW and A at CF gives
                ' [color=blue]CB[/color][color=yellow]*[/color], [color=blue]SW[/color],
                ' [color=red]CF[/color].
                Pos = "[color=blue]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' Reached for LB. Like the other defender cases, it prints Pos in blue and tests the
            ' grade of every one of the fourteen positions.
            Case "LB"
                ' Example: an LB graded B at RB and A at LMF gives the asterisk, then ,
                ' [color=blue]RB[/color] and , [color=green]LMF[/color], in that order.
                Pos = "[color=blue]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' RB case. Here lb_txt can still be filled, so a player registered at RB who also
            ' plays LB shows , [color=blue]LB[/color] in the list.
            Case "RB"
                Pos = "[color=blue]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' Midfield cases (DMF to AMF) print Pos in green. Otherwise they follow the defender
            ' pattern.
            Case "DMF"
                ' Example: a DMF graded A at CB and CMF gives [color=green]DMF[/color], the
                ' asterisk, , [color=blue]CB[/color] and , [color=green]CMF[/color]. CB comes
                ' first because cb_txt precedes cmf_txt in the join.
                Pos = "[color=green]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If

            ' CMF case. A central midfielder graded A at DMF and at AMF lists DMF before AMF,
            ' because dmf_txt precedes amf_txt in the join.
            Case "CMF"
                Pos = "[color=green]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' LMF case. Here lmf_txt stays empty even when its grade is A or B, while an A or B at
            ' RMF still adds its own green entry.
            Case "LMF"
                Pos = "[color=green]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' RMF case. In the printed list LMF comes before RMF, following the join, even though
            ' rmf_txt is declared before lmf_txt.
            Case "RMF"
                Pos = "[color=green]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If

            ' AMF case, the last case that colours Pos green. A player registered here who also
            ' plays SS shows a red SS after any green entries.
            Case "AMF"
                Pos = "[color=green]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' Forward cases (LWF, RWF, SS, CF) print Pos in red.
            Case "LWF"
                ' Example: an LWF graded A at RWF gives [color=red]LWF[/color], the asterisk, then
                ' , [color=red]RWF[/color].
                Pos = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If

            ' RWF case. A right winger who also plays LWF shows , [color=red]LWF[/color], since
            ' the LWF text is joined before the RWF text.
            Case "RWF"
                Pos = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' SS case. The only forward text joined after ss_txt is cf_txt, so a CF grade of A or
            ' B appears last in the list.
            Case "SS"
                Pos = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ""
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ", [color=red]CF[/color]"
                End If
            ' CF case, the last label. Because cf_txt itself is left empty here, a CF player's
            ' list ends with whichever graded position comes latest in the join order.
            Case "CF"
                Pos = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Registered_Position") & "[/color]"
                If Main_Form.Table_Players_2014.Rows(indexbase)("GK").ToString Like "[AB]" Then
                    gk_txt = ", [color=orange]GK[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SW").ToString Like "[AB]" Then
                    sw_txt = ", [color=blue]SW[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CB").ToString Like "[AB]" Then
                    cb_txt = ", [color=blue]CB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LB").ToString Like "[AB]" Then
                    lb_txt = ", [color=blue]LB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RB").ToString Like "[AB]" Then
                    rb_txt = ", [color=blue]RB[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("DMF").ToString Like "[AB]" Then
                    dmf_txt = ", [color=green]DMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CMF").ToString Like "[AB]" Then
                    cmf_txt = ", [color=green]CMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LMF").ToString Like "[AB]" Then
                    lmf_txt = ", [color=green]LMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RMF").ToString Like "[AB]" Then
                    rmf_txt = ", [color=green]RMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("AMF").ToString Like "[AB]" Then
                    amf_txt = ", [color=green]AMF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("LWF").ToString Like "[AB]" Then
                    lwf_txt = ", [color=red]LWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("RWF").ToString Like "[AB]" Then
                    rwf_txt = ", [color=red]RWF[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("SS").ToString Like "[AB]" Then
                    ss_txt = ", [color=red]SS[/color]"
                End If
                If Main_Form.Table_Players_2014.Rows(indexbase)("CF").ToString Like "[AB]" Then
                    cf_txt = ""
                End If

        End Select

        ' Holds the complete Positions value. The sheet places it between bold tags and follows it
        ' with a blank line before Nationality.
        Dim position_txt As String
        ' Each secondary text carries its own leading ", ", so the list never ends with a
        ' separator. The order is fixed here, not by the order of the flag checks. Example: a CB
        ' with the CB, LB and DMF flags set gives [color=blue]CB[/color][color=yellow]*[/color],
        ' [color=blue]LB[/color], [color=green]DMF[/color].
        position_txt = Pos & "[color=yellow]*[/color]" & gk_txt & sw_txt & cb_txt & lb_txt & rb_txt & dmf_txt & cmf_txt & lmf_txt & rmf_txt & amf_txt & lwf_txt & rwf_txt & ss_txt & cf_txt
        ' Starts empty so that an unmatched PiedFort prints nothing rather than an unset value.
        PiedFaible = ""

        ' PiedFort must read exactly "Left" or "Right". Any other value, an empty cell included,
        ' leaves the Foot line empty.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Stronger_Foot")

            ' Compares the Stronger_Foot cell with the text directly. Left gives L and Right gives
            ' R on the Foot line.
            Case "Left"
                PiedFaible = "L"
            Case "Right"
                PiedFaible = "R"
        End Select


        ' Starts empty for the same reason, for Coteprefere.
        PiedOptimum_ = ""

        ' Coteprefere maps to L, R or B. Any other value, or none (the 2014 option file has no
        ' favoured side), leaves the Side line empty.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Coteprefere").ToString

            ' The cell is turned into text first, so a null Coteprefere becomes an empty string
            ' and simply matches no case.
            Case "Left"
                PiedOptimum_ = "L"
            Case "Right"
                PiedOptimum_ = "R"
            ' Both is the only value that gives B. The Stronger_Foot match above has no such case,
            ' so the Foot line can show only L, R or nothing.
            Case "Both"
                PiedOptimum_ = "B"
        End Select
        ' A new view is built on every click, so it reflects the nationality table as it is now.
        dv = New DataView(Main_Form.Table_Nationalites_2014)
        ' DataView.Find searches only the sort key and raises an error when no sort is set.
        ' Setting Sort to "ID" here is what lets the next line look up a nationality by its ID.
        dv.Sort = "ID"

        ' Find returns -1 when no row has the given ID. Every player's Nationality must therefore
        ' exist in the ID column of Table_Nationalites_2014 for dv(position) to succeed.
        position = dv.Find(Main_Form.Table_Players_2014.Rows(indexbase)("Nationality"))
        ' Holds the text for the Nationality line, read from the row of dv that Find located.
        Dim nat_txt As String
        ' The two columns from the matched nationality row are joined with one space and printed
        ' as read.
        nat_txt = dv(position)("Nationalite_PSD") & " " & dv(position)("Flag_PSD")

        ' Receives the year printed inside the brackets of the Age line, after the raw Age value.
        Dim birth As Integer
        ' Age gives only a year, so the printed date keeps xx/xx for day and month. With Age 25
        ' the shown year is the current year minus 25. A player whose birthday has not yet come
        ' this year was born one year earlier than shown.
        birth = (Date.Now.Year) - (Main_Form.Table_Players_2014.Rows(indexbase)("Age"))

        ' Example: an Injury_Resistance of 0 or 4 leaves this empty, and the exported line reads
        ' Injury Tolerance: [b][/b].
        Frequence_Blessure = ""
        ' Only the values 1, 2 and 3 are printed: 3 in red, 2 in orange, 1 with no colour. There
        ' is no Case Else, so any other value leaves the Injury Tolerance line blank between its
        ' bold tags.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Injury_Resistance")

            Case 3
                ' The value between the colour tags is the raw column value, turned into text by
                ' concatenation.
                Frequence_Blessure = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Injury_Resistance") & "[/color]"
            ' Example: a value of 2 gives [color=orange]2[/color] between the bold tags.
            Case 2
                Frequence_Blessure = "[color=orange]" & Main_Form.Table_Players_2014.Rows(indexbase)("Injury_Resistance") & "[/color]"
            ' A value of 1 is stored without a colour tag, so it shows in the default text colour.
            Case 1
                Frequence_Blessure = Main_Form.Table_Players_2014.Rows(indexbase)("Injury_Resistance")

        End Select


        ' Every branch below assigns Endurance, Case Else included, so this empty start is never
        ' what gets printed.
        Endurance = ""
        ' Unlike the injury value, every Endurance value is printed: 8 in red, 7 in orange, 6 in
        ' yellow, anything else with no colour. The result appears on the Form line.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Form")
            ' Example: Form 8 gives [color=red]8[/color] and Form 7 gives [color=orange]7[/color].
            ' Form 5 falls to Case Else and prints 5 unchanged.
            Case 8
                Endurance = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Form") & "[/color]"
            Case 7
                Endurance = "[color=orange]" & Main_Form.Table_Players_2014.Rows(indexbase)("Form") & "[/color]"
            Case 6
                Endurance = "[color=yellow]" & Main_Form.Table_Players_2014.Rows(indexbase)("Form") & "[/color]"
            ' Catches values above 8 as well as below 6, so a 9 is printed without colour just
            ' like a 3.
            Case Else
                ' Assigning the cell to a String converts it implicitly, so a Form of 5 becomes
                ' the text 5.
                Endurance = Main_Form.Table_Players_2014.Rows(indexbase)("Form")
        End Select

        ' Receives the Weak_Foot_Accuracy value, coloured on the same scale as Form.
        Dim Pr_WeakFoot As String
        ' Receives the Weak_Foot_Usage value, coloured on the same scale as Form.
        Dim Fr_WeakFoot As String

        ' Overwritten in every branch below, because the Select Case has a Case Else.
        Pr_WeakFoot = ""
        ' Same colour scale as Endurance: 8 red, 7 orange, 6 yellow, other values with no colour.
        ' The result is printed as Weak Foot Accuracy.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Accuracy")
            ' Example: a Weak_Foot_Accuracy of 6 gives [color=yellow]6[/color], while 4 prints as
            ' 4.
            Case 8
                Pr_WeakFoot = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Accuracy") & "[/color]"
            Case 7
                Pr_WeakFoot = "[color=orange]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Accuracy") & "[/color]"
            Case 6
                Pr_WeakFoot = "[color=yellow]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Accuracy") & "[/color]"
            Case Else
                Pr_WeakFoot = Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Accuracy")
        End Select


        ' Overwritten in every branch below, as with Pr_WeakFoot.
        Fr_WeakFoot = ""
        ' Same scale again, printed as Weak Foot Frequency.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Usage")
            ' Example: a Weak_Foot_Usage of 8 gives [color=red]8[/color], while 3 prints as 3.
            Case 8
                Fr_WeakFoot = "[color=red]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Usage") & "[/color]"
            Case 7
                Fr_WeakFoot = "[color=orange]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Usage") & "[/color]"
            Case 6
                Fr_WeakFoot = "[color=yellow]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Usage") & "[/color]"
            Case Else
                Fr_WeakFoot = Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Usage")
        End Select

        Attack = ""
        ' Five levels fold into three labels: 0 and 1 give OFF, 2 gives BAL, 3 and 4 give DEF. Any
        ' other value, or none (the 2014 option file has no level), leaves Attack empty.
        Select Case Main_Form.Table_Players_2014.Rows(indexbase)("Attack_Level").ToString

            ' The cell is matched as text after ToString. A numeric 0 becomes "0" and matches
            ' here, while a null cell becomes an empty string and matches nothing.
            Case "0"
                Attack = "OFF"
            ' Levels 0 and 1 both print OFF, so the exported text does not tell them apart.
            Case "1"
                Attack = "OFF"
            Case "2"
                Attack = "BAL"
            ' Levels 3 and 4 both print DEF, mirroring the two OFF levels.
            Case "3"
                Attack = "DEF"
            Case "4"
                Attack = "DEF"
        End Select
        ' Accumulates the whole clipboard text. This one expression builds every fixed line; the
        ' card lines and the closing headers are then appended in that order. Lines are separated
        ' with vbNewLine, a carriage return followed by a line feed. Bold, underline and colour
        ' use bracketed tags, not HTML elements.
        Dim player_info_txt As String
        ' Each line pairs a printed label with a column, and the two are chosen independently. For
        ' example, "Defence" prints Ball_Control and "Header Accuracy" prints Stamina. When
        ' reordering, keep every label with its current column, or values move under other labels.
        ' Ratings pass through Color_Value. The weak-foot, injury and form lines instead use the
        ' strings built above, which already carry their own colour tags.
        player_info_txt = "Club: [b]" & Ligue & "[/b]" & vbNewLine &
        "Name: [b]" & Main_Form.Table_Players_2014.Rows(indexbase)("Name") & "[/b]" & vbNewLine &
        "Shirt Name: [b]" & Main_Form.Table_Players_2014.Rows(indexbase)("Shirt_Name") & "[/b]" & vbNewLine &
        "Number: [b]" & Main_Form.Table_Players_2014.Rows(indexbase)("NumeroClub") & "[/b]" & vbNewLine &
        "Positions: [b]" & position_txt & "[/b]" & vbNewLine & vbNewLine &
        "Nationality: [b]" & nat_txt & "[/b]" & vbNewLine &
        "Age: [b]" & (Main_Form.Table_Players_2014.Rows(indexbase)("Age")) & " (xx/xx/" & birth & ")" & "[/b]" & vbNewLine & vbNewLine &
        "Height: [b]" & Main_Form.Table_Players_2014.Rows(indexbase)("Height") & " cm" & "[/b]" & vbNewLine &
        "Weight: [b]" & Main_Form.Table_Players_2014.Rows(indexbase)("Weight") & " kg" & "[/b]" & vbNewLine & vbNewLine &
        "Foot: [b]" & PiedFaible & "[/b]" & vbNewLine &
         "Side: [b]" & PiedOptimum_ & "[/b]" & vbNewLine & vbNewLine &
        "[color=red]TECHNIQUE[/color]" & vbNewLine &
         "Attack: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Attacking_Prowess")) & vbNewLine &
         "Defence: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Ball_Control")) & vbNewLine &
         "Header Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Stamina")) & vbNewLine &
         "Dribble Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Header")) & vbNewLine &
         "Short Pass Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Ball_Winning")) & vbNewLine &
         "Short Pass Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Kicking_Power")) & vbNewLine &
         "Long Pass Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Speed")) & vbNewLine &
         "Long Pass Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Explosive_Power")) & vbNewLine &
         "Shot Accuracy: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Body_Balance")) & vbNewLine &
         "Place Kicking: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Saving")) & vbNewLine &
         "Swerve: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Tenacity")) & vbNewLine &
         "Ball Control: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Injury_Resistance")) & vbNewLine &
         "Weak Foot Accuracy: [b]" & Pr_WeakFoot & "[/b]" & vbNewLine &
         "Weak Foot Frequency: [b]" & Fr_WeakFoot & "[/b]" & vbNewLine &
         "Goal Keeping Skills: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Goalkeeping")) & vbNewLine &
         "[color=red]SPEED[/color]" & vbNewLine &
         "Response: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Place_Kicking")) & vbNewLine &
         "Explosive Power: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Controlled_Spin")) & vbNewLine &
         "Dribble Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Defensive_Prowess")) & vbNewLine &
         "Top Speed: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Lofted_Pass")) & vbNewLine &
         "[color=red]PHYSICAL[/color]" & vbNewLine &
         "Body Balance: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Dribbling")) & vbNewLine &
         "Stamina: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Low_Pass")) & vbNewLine &
         "Kicking Power: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Jump")) & vbNewLine &
         "Jump: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Form")) & vbNewLine &
         "Injury Tolerance: [b]" & Frequence_Blessure & "[/b]" & vbNewLine &
         "[color=red]RESISTANCE[/color]" & vbNewLine &
         "Atk Awareness: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Usage")) & vbNewLine &
         "Def Awareness: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Finishing")) & vbNewLine &
         "Form: [b]" & Endurance & "[/b]" & vbNewLine &
         "Tenacity: " & Color_Value(Main_Form.Table_Players_2014.Rows(indexbase)("Weak_Foot_Accuracy")) & vbNewLine & vbNewLine &
          "[b][u]PLAYER INDEX CARDS:[/b][/u]" & vbNewLine


        ' Card lines are appended in a fixed order, P02 to P18 and then S04 to S13, one line for
        ' each flag that is True. A player with no flag set gets only the header. As with the
        ' ratings, the printed card name and the column tested are paired line by line; for
        ' example, P02 "Anchor Man" tests the Trickster column. Moving or renaming a line must
        ' keep its pair.

        ' Only a True flag adds a line. A False flag adds nothing, not even an empty line.
        If Main_Form.Table_Players_2014.Rows(indexbase)("Trickster") = True Then
            ' Each card line ends with vbNewLine, so the next card, or the SPECIAL ABILITIES
            ' block, starts on its own line.
            player_info_txt = player_info_txt & "[color=orange][b]P02[/b][/color] - Anchor Man" & vbNewLine
        End If

        ' Every test reads the cell again from Table_Players_2014 at indexbase. No flag is kept in
        ' a variable, so each line reflects the row as it is at that moment.
        If Main_Form.Table_Players_2014.Rows(indexbase)("Mazing_Run") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P03[/b][/color] - Trickster" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Speeding_Bullet") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P04[/b][/color] - Darting Run" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Incisive_Run") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P05[/b][/color] - Mazing Run" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Long_Ball_Expert") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P06[/b][/color] - Pinpoint Pass" & vbNewLine
        End If

        ' Example: a player whose only True flags are Early_Cross and Captaincy gets two lines
        ' under the header: the orange P07 line, and later the green S12 line.
        If Main_Form.Table_Players_2014.Rows(indexbase)("Early_Cross") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P07[/b][/color] - Early Cross" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Long_Ranger") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P08[/b][/color] - Box To Box" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Scissors_Feint") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P09[/b][/color] - Incisive Run" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Flip_Flap") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P10[/b][/color] - Long Ranger" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Marseille_Turn") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P11[/b][/color] - Enforcer" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Sombrero") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P12[/b][/color] - Goal Poacher" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Precise_Touch") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P13[/b][/color] - Dummy Runner" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Long_Range_Drive") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P14[/b][/color] - Free Roaming" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Knuckle_Shot") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P15[/b][/color] - Talisman" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Acrobatic_Finishing") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P16[/b][/color] - Fox In The Box" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("First_Time_Shot") = True Then
            player_info_txt = player_info_txt & "[color=orange][b]P17[/b][/color] - Offensive Fullback" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("One_Touch_Pass") = True Then
            ' P18 is the last orange code. The green S-codes follow at once, with no blank line
            ' between the two groups.
            player_info_txt = player_info_txt & "[color=orange][b]P18[/b][/color] - Track Back" & vbNewLine
        End If

        ' From here on the codes are S-codes, printed in green instead of orange. Readers see only
        ' the code and the name, never the column tested.



        If Main_Form.Table_Players_2014.Rows(indexbase)("Weighted_Pass") = True Then
            ' Each S-code line has the same shape as a P-code line: the code in bold inside a
            ' colour tag, then a dash and the name.
            player_info_txt = player_info_txt & "[color=green][b]S04[/b][/color] - Super-Sub" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Pinpoint_Crossing") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S05[/b][/color] - Speed Merchant" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Outside_Curler") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S06[/b][/color] - Long Range Drive" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Low_Punt_Trajectory") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S07[/b][/color] - Shoulder Feint Skills" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Long_Throw") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S08[/b][/color] - Turning Skills" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("GK_Long_Throw") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S09[/b][/color] - Roulette Skills" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Man_Marking") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S10[/b][/color] - Flip Flap Skills" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Track_Back") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S11[/b][/color] - Flicking Skills" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Captaincy") = True Then
            player_info_txt = player_info_txt & "[color=green][b]S12[/b][/color] - Scissors Skills" & vbNewLine
        End If

        If Main_Form.Table_Players_2014.Rows(indexbase)("Super_Sub") = True Then
            ' S13 is the last card line. After it the text moves straight on to the SPECIAL
            ' ABILITIES header.
            player_info_txt = player_info_txt & "[color=green][b]S13[/b][/color] - Step On Skills" & vbNewLine
        End If












        ' The previous line already ends with vbNewLine, so this leading vbNewLine leaves one
        ' blank line before the header. The two after the header leave another blank line below
        ' it.
        player_info_txt = player_info_txt & vbNewLine & "[b][u]SPECIAL ABILITIES:[/b][/u]" & vbNewLine & vbNewLine
        ' Its leading vbNewLine follows the two that close the previous header. As a result, two
        ' blank lines stand between SPECIAL ABILITIES and MOTION STYLE.
        player_info_txt = player_info_txt & vbNewLine & "[b][u]MOTION STYLE:[/b][/u]" & vbNewLine & vbNewLine

        ' When Attack_Level is outside 0 to 4, this last line ends with an empty pair of bold
        ' tags.
        player_info_txt = player_info_txt & vbNewLine & "[b][u]ATTACK / DEFENCE AWARENESS: [/b][/u][b]" & Attack & "[/b]" & vbNewLine


        ' Passing False as the copy argument puts the text on the clipboard only while this
        ' program runs; it is not kept after the program exits. Clipboard access needs an STA
        ' thread, so this call must stay on the UI thread that raises the click.
        Clipboard.SetDataObject(player_info_txt, False)

    End Sub

End Class
