' Handles card selection and formation loading on the Editeur form. Each card check box, when
' toggled, bolds itself, shows or clears an icon on a paired label, enables or disables a second
' label, and moves the shared Count_Cards tally before calling Remaining_Cards. Master check boxes
' set whole groups of boxes at once and keep no count themselves, so any change to the tally comes
' from the per-box handlers. Radio buttons restyle themselves and either choose which of four
' panels is visible or select entry 3 in two combo boxes. ChargerTeamdansTableFormationTMP fills
' 32 rows of TableFormationTmp for one team: a formation reader chosen by DB_Load_TMP writes the
' tactical columns, shirt numbers and player IDs come from per-team arrays, and each ID is looked
' up in table to add Index and Nom.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Each card box follows the same pattern. Checking it bolds it in 9 pt Arial, shows image 13
    ''' on one label and enables a second label. Unchecking reverts both labels and the tally. Here
    ''' the icon label is Label885 and the enabled label is Label928.
    ''' </summary>
    Private Sub CheckBox92_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox92.Checked = True Then
            CheckBox92.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label885.ImageIndex = 13
            Label928.Enabled = True
            ' Count_Cards moves by exactly one per transition, so it equals the number of checked
            ' card boxes only if it started in step with them. For example, with three boxes
            ' checked it is 3, and unchecking one leaves 2.
            Count_Cards += 1
        Else
            ' Font here is the form's own Font property, so an unchecked box returns to the form's
            ' default face rather than to a fixed font.
            CheckBox92.Font = Font
            ' An ImageIndex of -1 makes the label show no image from its ImageList. This undoes
            ' the 13 set on check.
            Label885.ImageIndex = -1
            Label928.Enabled = False
            Count_Cards -= 1
        End If
        ' Remaining_Cards runs after both the check and the uncheck branch, so whatever it derives
        ' from Count_Cards is refreshed on every toggle of this box.
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox92, with Label883 as the icon label and Label926 as the label that
    ''' is enabled while the box is checked.
    ''' </summary>
    Private Sub CheckBox90_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox90.Checked = True Then
            CheckBox90.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label883.ImageIndex = 13
            Label926.Enabled = True
            Count_Cards += 1
        Else
            CheckBox90.Font = Font
            Label883.ImageIndex = -1
            Label926.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox88 with Label849 for the icon and Label925 for enabling.
    ''' </summary>
    Private Sub CheckBox88_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox88.Checked = True Then
            CheckBox88.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label849.ImageIndex = 13
            Label925.Enabled = True
            Count_Cards += 1
        Else
            CheckBox88.Font = Font
            Label849.ImageIndex = -1
            Label925.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox86 with Label847 and Label927. The label numbers are not in
    ''' the same order as the box numbers, so each pairing must be read from its own handler.
    ''' </summary>
    Private Sub CheckBox86_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox86.Checked = True Then
            CheckBox86.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label847.ImageIndex = 13
            Label927.Enabled = True
            Count_Cards += 1
        Else
            CheckBox86.Font = Font
            Label847.ImageIndex = -1
            Label927.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox84 with Label845 and Label924.
    ''' </summary>
    Private Sub CheckBox84_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox84.Checked = True Then
            CheckBox84.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label845.ImageIndex = 13
            Label924.Enabled = True
            Count_Cards += 1
        Else
            CheckBox84.Font = Font
            Label845.ImageIndex = -1
            Label924.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox80 with Label884 and Label921.
    ''' </summary>
    Private Sub CheckBox80_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox80.Checked = True Then
            CheckBox80.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label884.ImageIndex = 13
            Label921.Enabled = True
            Count_Cards += 1
        Else
            CheckBox80.Font = Font
            Label884.ImageIndex = -1
            Label921.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox79 with Label848 and Label920.
    ''' </summary>
    Private Sub CheckBox79_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox79.Checked = True Then
            CheckBox79.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label848.ImageIndex = 13
            Label920.Enabled = True
            Count_Cards += 1
        Else
            CheckBox79.Font = Font
            Label848.ImageIndex = -1
            Label920.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox78 with Label846 and Label916.
    ''' </summary>
    Private Sub CheckBox78_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox78.Checked = True Then
            CheckBox78.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label846.ImageIndex = 13
            Label916.Enabled = True
            Count_Cards += 1
        Else
            CheckBox78.Font = Font
            Label846.ImageIndex = -1
            Label916.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox81 with Label844 and Label915.
    ''' </summary>
    Private Sub CheckBox81_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox81.Checked = True Then
            CheckBox81.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label844.ImageIndex = 13
            Label915.Enabled = True
            Count_Cards += 1
        Else
            CheckBox81.Font = Font
            Label844.ImageIndex = -1
            Label915.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox82 with Label832 and Label913.
    ''' </summary>
    Private Sub CheckBox82_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox82.Checked = True Then
            CheckBox82.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label832.ImageIndex = 13
            Label913.Enabled = True
            Count_Cards += 1
        Else
            CheckBox82.Font = Font
            Label832.ImageIndex = -1
            Label913.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox77 with Label831 and Label912.
    ''' </summary>
    Private Sub CheckBox77_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox77.Checked = True Then
            CheckBox77.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label831.ImageIndex = 13
            Label912.Enabled = True
            Count_Cards += 1
        Else
            CheckBox77.Font = Font
            Label831.ImageIndex = -1
            Label912.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern, pairing CheckBox76 with Label830 and Label914.
    ''' </summary>
    Private Sub CheckBox76_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox76.Checked = True Then
            CheckBox76.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label830.ImageIndex = 13
            Label914.Enabled = True
            Count_Cards += 1
        Else
            CheckBox76.Font = Font
            Label830.ImageIndex = -1
            Label914.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' This card handler carries a Handles clause, so it runs whenever CheckBox74 changes,
    ''' including when CheckBox75 sets it from code. It pairs CheckBox74 with Label829 and Label911.
    ''' </summary>
    Private Sub CheckBox74_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox74.CheckedChanged
        If CheckBox74.Checked = True Then
            CheckBox74.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Label829.ImageIndex = 13
            Label911.Enabled = True
            Count_Cards += 1
        Else
            CheckBox74.Font = Font
            Label829.ImageIndex = -1
            Label911.Enabled = False
            Count_Cards -= 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Checking the master sets all 21 listed boxes, and unchecking clears all 21, including boxes
    ''' the user had ticked one by one before. Assigning Checked raises CheckedChanged only when the
    ''' value actually changes, so boxes already in the target state do nothing.
    ''' </summary>
    Private Sub CheckBoxCheckAll_S_Cards_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCheckAll_S_Cards.CheckedChanged
        If CheckBoxCheckAll_S_Cards.Checked = True Then
            CheckBoxCheckAll_S_Cards.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            CheckBoxReflexe.Checked = True
            CheckBoxPasseur.Checked = True
            CheckBoxBut1vs1.Checked = True
            CheckBoxTirPenalty.Checked = True
            CheckBoxPasseSSCont.Checked = True
            CheckBoxExt.Checked = True
            CheckBoxMarquage.Checked = True
            CheckBoxTacleGlis.Checked = True
            CheckBoxCouv.Checked = True
            CheckBoxDefenLigne.Checked = True
            CheckBoxGBTab.Checked = True
            CheckBoxGB1vs1.Checked = True
            CheckBoxToucheLg.Checked = True
            CheckBoxS14.Checked = True
            CheckBoxS16.Checked = True
            CheckBoxS15.Checked = True
            CheckBoxS17.Checked = True
            CheckBoxS18.Checked = True
            CheckBoxS19.Checked = True
            CheckBoxS20.Checked = True
            CheckBox_S23.Checked = True
        Else
            ' On uncheck the master only reverts its own font and clears the group. It does not
            ' call Remaining_Cards itself.
            CheckBoxCheckAll_S_Cards.Font = Font
            CheckBoxReflexe.Checked = False
            CheckBoxPasseur.Checked = False
            CheckBoxBut1vs1.Checked = False
            CheckBoxTirPenalty.Checked = False
            CheckBoxPasseSSCont.Checked = False
            CheckBoxExt.Checked = False
            CheckBoxMarquage.Checked = False
            CheckBoxTacleGlis.Checked = False
            CheckBoxCouv.Checked = False
            CheckBoxDefenLigne.Checked = False
            CheckBoxGBTab.Checked = False
            CheckBoxGB1vs1.Checked = False
            CheckBoxToucheLg.Checked = False
            CheckBoxS14.Checked = False
            CheckBoxS16.Checked = False
            CheckBoxS15.Checked = False
            CheckBoxS17.Checked = False
            CheckBoxS18.Checked = False
            CheckBoxS19.Checked = False
            CheckBoxS20.Checked = False
            CheckBox_S23.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This master works the same way over 11 boxes. Checking sets all of them, and unchecking
    ''' clears all of them regardless of their earlier individual state.
    ''' </summary>
    Private Sub CheckBox_All_Hiden_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_All_Hiden.CheckedChanged
        If CheckBox_All_Hiden.Checked = True Then
            CheckBox_All_Hiden.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            CheckBoxDribble.Checked = True
            CheckBoxGarderBalDrib.Checked = True
            CheckBoxPlacement.Checked = True
            CheckBoxLeader.Checked = True
            CheckBoxButeur.Checked = True
            CheckBoxJoueurPointe.Checked = True
            CheckBoxLignes.Checked = True
            CheckBoxTirCentre.Checked = True
            CheckBoxCote.Checked = True
            CheckBoxCentre.Checked = True
            CheckBoxSpecialCurling.Checked = True
        Else
            CheckBox_All_Hiden.Font = Font
            CheckBoxDribble.Checked = False
            CheckBoxGarderBalDrib.Checked = False
            CheckBoxPlacement.Checked = False
            CheckBoxLeader.Checked = False
            CheckBoxButeur.Checked = False
            CheckBoxJoueurPointe.Checked = False
            CheckBoxLignes.Checked = False
            CheckBoxTirCentre.Checked = False
            CheckBoxCote.Checked = False
            CheckBoxCentre.Checked = False
            CheckBoxSpecialCurling.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This master covers 21 boxes, including all 13 card boxes handled above. For each attached
    ''' card handler, Count_Cards moves by one per box whose state actually flips, so re-checking
    ''' the master while some are already checked adds only for the rest.
    ''' </summary>
    Private Sub CheckBox75_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox75.CheckedChanged
        If CheckBox75.Checked = True Then
            CheckBox75.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            CheckBox_Overlapping_Run.Checked = True
            CheckBox_Deep_cover.Checked = True
            CheckBox87.Checked = True
            CheckBox89.Checked = True
            CheckBox91.Checked = True
            CheckBox93.Checked = True
            CheckBox95.Checked = True
            CheckBox94.Checked = True
            CheckBox92.Checked = True
            CheckBox90.Checked = True
            CheckBox88.Checked = True
            CheckBox86.Checked = True
            CheckBox84.Checked = True
            CheckBox80.Checked = True
            CheckBox79.Checked = True
            CheckBox78.Checked = True
            CheckBox81.Checked = True
            CheckBox82.Checked = True
            CheckBox77.Checked = True
            CheckBox76.Checked = True
            CheckBox74.Checked = True
        Else
            ' Unchecking clears all 21 boxes, so each attached card handler decrements Count_Cards
            ' once for a box that was checked. A box that was already clear does not decrement it
            ' again.
            CheckBox75.Font = Font
            CheckBox_Overlapping_Run.Checked = False
            CheckBox_Deep_cover.Checked = False
            CheckBox87.Checked = False
            CheckBox89.Checked = False
            CheckBox91.Checked = False
            CheckBox93.Checked = False
            CheckBox95.Checked = False
            CheckBox94.Checked = False
            CheckBox92.Checked = False
            CheckBox90.Checked = False
            CheckBox88.Checked = False
            CheckBox86.Checked = False
            CheckBox84.Checked = False
            CheckBox80.Checked = False
            CheckBox79.Checked = False
            CheckBox78.Checked = False
            CheckBox81.Checked = False
            CheckBox82.Checked = False
            CheckBox77.Checked = False
            CheckBox76.Checked = False
            CheckBox74.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' These three action buttons only restyle themselves, using 10 pt bold rather than the 9 pt
    ''' used by the other check and radio boxes in this file.
    ''' </summary>
    Private Sub RBtnEchange_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnEchange.CheckedChanged
        If RBtnEchange.Checked = True Then
            RBtnEchange.Font = New Font("Arial", 10.0!, FontStyle.Bold)
        Else
            ' Reverts to the form's Font when another button takes the selection.
            RBtnEchange.Font = Font
        End If
    End Sub
    Private Sub RBtnRemplace_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnRemplace.CheckedChanged
        If RBtnRemplace.Checked = True Then
            RBtnRemplace.Font = New Font("Arial", 10.0!, FontStyle.Bold)
        Else
            RBtnRemplace.Font = Font
        End If
    End Sub
    Private Sub RbtnAjout_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnAjout.CheckedChanged
        If RBtnAjout.Checked = True Then
            RBtnAjout.Font = New Font("Arial", 10.0!, FontStyle.Bold)
        Else
            RBtnAjout.Font = Font
        End If
    End Sub

    ''' <summary>
    ''' When one of these four buttons is selected, it fixes the visibility of Panel2, Panel3,
    ''' Panel4 and Panel6 together. RadioButton4 hides all four panels.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            RadioButton4.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            Panel6.Visible = False
        Else
            ' The deselect branch only resets the font and leaves the panels to whichever button
            ' is checked next.
            RadioButton4.Font = Font
        End If
    End Sub
    ''' <summary>
    ''' RadioButton5 shows Panel3 and Panel4 together and hides the other two.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            RadioButton5.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Panel2.Visible = False
            Panel3.Visible = True
            Panel4.Visible = True
            Panel6.Visible = False
        Else
            RadioButton5.Font = Font
        End If
    End Sub
    ''' <summary>
    ''' RadioButton6 shows only Panel2.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            RadioButton6.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Panel2.Visible = True
            Panel3.Visible = False
            Panel4.Visible = False
            Panel6.Visible = False
        Else
            RadioButton6.Font = Font
        End If
    End Sub
    ''' <summary>
    ''' RadioButton9 shows only Panel6. Every panel state is therefore set by a single selected
    ''' button, never by combining two.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked = True Then
            RadioButton9.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            Panel6.Visible = True
        Else
            RadioButton9.Font = Font
        End If
    End Sub

    ''' <summary>
    ''' RadioButton28 and RadioButton29 both put entry 3 into ComboBox1 and ComboBox1_OF2010. Each
    ''' combo needs at least four items, or setting SelectedIndex throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub RadioButton28_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton28.CheckedChanged
        If RadioButton28.Checked = True Then
            RadioButton28.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            ' SelectedIndexChanged fires only if the combo was not already at index 3, so
            ' reselecting either button may raise nothing.
            ComboBox1.SelectedIndex = 3
            ComboBox1_OF2010.SelectedIndex = 3
        Else
            RadioButton28.Font = Font
        End If
    End Sub
    Private Sub RadioButton29_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton29.CheckedChanged
        If RadioButton29.Checked = True Then
            RadioButton29.Font = New Font("Arial", 9.0!, FontStyle.Bold)
            ComboBox1.SelectedIndex = 3
            ComboBox1_OF2010.SelectedIndex = 3
        Else
            RadioButton29.Font = Font
        End If
    End Sub

    ''' <summary>
    ''' Loads one team's formation, numbers, player IDs, indexes and names into TableFormationTmp,
    ''' overwriting the relevant cells of its first 32 rows.
    ''' </summary>
    Public Sub ChargerTeamdansTableFormationTMP(ByVal index As Integer)

        Dim LireFile_OK_ As Boolean = True

        ' Indexes outside 0 to NB_Max_Teams_OF_2011 - 1 return silently and leave the table as it
        ' was. For example, with 100 teams, 100 returns but 99 loads.
        If index < 0 OrElse index > NB_Max_Teams_OF_2011 - 1 Then Exit Sub

        Dim i, j As Integer
        Dim Num, Name_Player As String

        '---------------------------------------------------------------------------
        ' Définition de la table-----------------
        Select Case DB_Load_TMP
            ' DB_Load_TMP is compared against each case in turn. False reads through the OF
            ' reader, while the second case tests against LireFile_OK_, which is always True here,
            ' so True takes the database path.
            Case False
                Lire_FormationTmp_Data_OF(index)

            Case LireFile_OK_
                Lire_FormationTmp_Data_DB(index)

        End Select


        '----------------------------------------------------------------------------------
        '=============================2011===============================================
        ' Enregistre Players ID Squad + Formation dans tables 
        '---------------------------------------------------------------------------------
        rost11.RosterData = rosters_OF2011(index)
        ' The line above loads rost11 from rosters_OF2011, and this line loads numb11 from
        ' numbers_OF2012 for the same index. Rows pair number k with player ID k, so both arrays
        ' must describe the same team slot.
        numb11.NumberData = numbers_OF2012(index)




        '-----------------------------------
        '  charger les  N° dans tableFormation 
        '-----------------------------------
        TableFormationTmp.Rows(0).Item("N°") = numb11.NPl1
        ' Row k receives NPl(k+1), so row 0 holds the first squad slot and row 31 the
        ' thirty-second. The table must already contain at least 32 rows, because Rows(31) is
        ' indexed without a check.
        TableFormationTmp.Rows(1).Item("N°") = numb11.NPl2
        TableFormationTmp.Rows(2).Item("N°") = numb11.NPl3
        TableFormationTmp.Rows(3).Item("N°") = numb11.NPl4
        TableFormationTmp.Rows(4).Item("N°") = numb11.NPl5
        TableFormationTmp.Rows(5).Item("N°") = numb11.NPl6
        TableFormationTmp.Rows(6).Item("N°") = numb11.NPl7
        TableFormationTmp.Rows(7).Item("N°") = numb11.NPl8
        TableFormationTmp.Rows(8).Item("N°") = numb11.NPl9
        TableFormationTmp.Rows(9).Item("N°") = numb11.NPl10
        TableFormationTmp.Rows(10).Item("N°") = numb11.NPl11
        TableFormationTmp.Rows(11).Item("N°") = numb11.NPl12
        TableFormationTmp.Rows(12).Item("N°") = numb11.NPl13
        TableFormationTmp.Rows(13).Item("N°") = numb11.NPl14
        TableFormationTmp.Rows(14).Item("N°") = numb11.NPl15
        TableFormationTmp.Rows(15).Item("N°") = numb11.NPl16
        TableFormationTmp.Rows(16).Item("N°") = numb11.NPl17
        TableFormationTmp.Rows(17).Item("N°") = numb11.NPl18
        TableFormationTmp.Rows(18).Item("N°") = numb11.NPl19
        TableFormationTmp.Rows(19).Item("N°") = numb11.NPl20
        TableFormationTmp.Rows(20).Item("N°") = numb11.NPl21
        TableFormationTmp.Rows(21).Item("N°") = numb11.NPl22
        TableFormationTmp.Rows(22).Item("N°") = numb11.NPl23
        TableFormationTmp.Rows(23).Item("N°") = numb11.NPl24
        TableFormationTmp.Rows(24).Item("N°") = numb11.NPl25
        TableFormationTmp.Rows(25).Item("N°") = numb11.NPl26
        TableFormationTmp.Rows(26).Item("N°") = numb11.NPl27
        TableFormationTmp.Rows(27).Item("N°") = numb11.NPl28
        TableFormationTmp.Rows(28).Item("N°") = numb11.NPl29
        TableFormationTmp.Rows(29).Item("N°") = numb11.NPl30
        TableFormationTmp.Rows(30).Item("N°") = numb11.NPl31
        TableFormationTmp.Rows(31).Item("N°") = numb11.NPl32


        '-------------------------------------------------------------------------
        '   Charger les IDjoueurs de l'équipe dans  TableFormationTmp
        '-------------------------------------------------------------------------
        TableFormationTmp.Rows(0).Item("IDJoueur") = rost11.Pl1
        ' IDs follow the same slot order as the numbers, so row 5, for example, pairs shirt number
        ' NPl6 with player ID Pl6.
        TableFormationTmp.Rows(1).Item("IDJoueur") = rost11.Pl2
        TableFormationTmp.Rows(2).Item("IDJoueur") = rost11.Pl3
        TableFormationTmp.Rows(3).Item("IDJoueur") = rost11.Pl4
        TableFormationTmp.Rows(4).Item("IDJoueur") = rost11.Pl5
        TableFormationTmp.Rows(5).Item("IDJoueur") = rost11.Pl6
        TableFormationTmp.Rows(6).Item("IDJoueur") = rost11.Pl7
        TableFormationTmp.Rows(7).Item("IDJoueur") = rost11.Pl8
        TableFormationTmp.Rows(8).Item("IDJoueur") = rost11.Pl9
        TableFormationTmp.Rows(9).Item("IDJoueur") = rost11.Pl10
        TableFormationTmp.Rows(10).Item("IDJoueur") = rost11.Pl11
        TableFormationTmp.Rows(11).Item("IDJoueur") = rost11.Pl12
        TableFormationTmp.Rows(12).Item("IDJoueur") = rost11.Pl13
        TableFormationTmp.Rows(13).Item("IDJoueur") = rost11.Pl14
        TableFormationTmp.Rows(14).Item("IDJoueur") = rost11.Pl15
        TableFormationTmp.Rows(15).Item("IDJoueur") = rost11.Pl16
        TableFormationTmp.Rows(16).Item("IDJoueur") = rost11.Pl17
        TableFormationTmp.Rows(17).Item("IDJoueur") = rost11.Pl18
        TableFormationTmp.Rows(18).Item("IDJoueur") = rost11.Pl19
        TableFormationTmp.Rows(19).Item("IDJoueur") = rost11.Pl20
        TableFormationTmp.Rows(20).Item("IDJoueur") = rost11.Pl21
        TableFormationTmp.Rows(21).Item("IDJoueur") = rost11.Pl22
        TableFormationTmp.Rows(22).Item("IDJoueur") = rost11.Pl23
        TableFormationTmp.Rows(23).Item("IDJoueur") = rost11.Pl24
        TableFormationTmp.Rows(24).Item("IDJoueur") = rost11.Pl25
        TableFormationTmp.Rows(25).Item("IDJoueur") = rost11.Pl26
        TableFormationTmp.Rows(26).Item("IDJoueur") = rost11.Pl27
        TableFormationTmp.Rows(27).Item("IDJoueur") = rost11.Pl28
        TableFormationTmp.Rows(28).Item("IDJoueur") = rost11.Pl29
        TableFormationTmp.Rows(29).Item("IDJoueur") = rost11.Pl30
        TableFormationTmp.Rows(30).Item("IDJoueur") = rost11.Pl31
        TableFormationTmp.Rows(31).Item("IDJoueur") = rost11.Pl32


        '----------------------------
        '   Charger les index-joueurs et noms dans la table 
        '----------------------------------------------------------------------

        Dim DView1 As New DataView()
        ' A new view over table is built on each call. Its sort changes only this view, not the
        ' underlying table or other views of it.
        DView1.Table = table

        ' The loop covers exactly the 32 rows filled with IDs above, so its bound has to match
        ' that count.
        For i = 0 To 31

            DView1.Sort = "PlayerID"
            ' Find searches on the current Sort key, so Sort must name PlayerID before this call.
            ' It returns -1 when the ID is not in table, and that row then gets Index 0 and an
            ' empty Nom. If an ID appears more than once, only one match is used.
            j = DView1.Find(TableFormationTmp.Rows(i).Item("IDJoueur"))

            If j >= 0 Then


                ' j indexes the sorted view, not table's own row order, so the fields must be read
                ' through DView1(j) rather than table.Rows(j).
                Num = DView1(j)("Index").ToString()
                Name_Player = DView1(j)("Nom").ToString

                ' Index is written as the text form of the looked-up value, the same string form
                ' used for the "0" fallback below.
                TableFormationTmp.Rows(i).Item("Index") = Num
                TableFormationTmp.Rows(i).Item("Nom") = Name_Player

            Else
                TableFormationTmp.Rows(i).Item("Index") = "0"
                TableFormationTmp.Rows(i).Item("Nom") = ""
            End If

        Next


    End Sub

    ''' <summary>
    ''' Fills the tactical columns of TableFormationTmp for one team from a 132-byte record cut out
    ''' of Formations_Data_2011. Row 0 takes the team-wide values and rows 1 to 10 take the outfield
    ''' positions.
    ''' </summary>
    Private Sub Lire_FormationTmp_Data_DB(index As Integer)

        '----------------------------------------------------------------------------------------------
        '    Créer une copie de formation from New_Tactics.edb
        '----------------------------------------------------------------------------------------------
        ReDim formation_OF2012(index)(131)
        ' The ReDim above gives this slot a fresh array with bounds 0 to 131, that is 132 bytes.
        ' The copy takes the record at offset index times 132, so index 3, for example, reads
        ' bytes 396 through 527. Formations_Data_2011 must hold at least (index + 1) times 132
        ' bytes, or BlockCopy throws.
        Buffer.BlockCopy(Formations_Data_2011, index * 132, formation_OF2012(index), 0, 132)
        ' form11_DB is pointed at the freshly filled slot, and every field read below comes from
        ' that record.
        form11_DB.formationData = formation_OF2012(index)


        '----------------------------------------------------------------------------------------------
        '    Charger Formation from dbname source basededonnées New_Tactics.edb
        '----------------------------------------------------------------------------------------------

        '-------------------------
        ' TeamdID et Activ
        '-------------------------
        TableFormationTmp.Rows(0).Item("RelinkID") = form11_DB.TeamID
        ' Team-wide values all go into row 0. Rows 1 to 31 keep whatever these columns held before
        ' the call.
        TableFormationTmp.Rows(0).Item("ActivCL") = form11_DB.IDActiv
        '-------------------------
        '  PlayerPositionX= 1 a 11 
        '--------------------------
        TableFormationTmp.Rows(1).Item("PlayerPositionX") = form11_DB.PlayerPosition2X
        ' Rows 1 to 10 take X from PlayerPosition2X through PlayerPosition11X, one slot ahead of
        ' the row index. Row 0 gets no X or Y here.
        TableFormationTmp.Rows(2).Item("PlayerPositionX") = form11_DB.PlayerPosition3X
        TableFormationTmp.Rows(3).Item("PlayerPositionX") = form11_DB.PlayerPosition4X
        TableFormationTmp.Rows(4).Item("PlayerPositionX") = form11_DB.PlayerPosition5X
        TableFormationTmp.Rows(5).Item("PlayerPositionX") = form11_DB.PlayerPosition6X
        TableFormationTmp.Rows(6).Item("PlayerPositionX") = form11_DB.PlayerPosition7X
        TableFormationTmp.Rows(7).Item("PlayerPositionX") = form11_DB.PlayerPosition8X
        TableFormationTmp.Rows(8).Item("PlayerPositionX") = form11_DB.PlayerPosition9X
        TableFormationTmp.Rows(9).Item("PlayerPositionX") = form11_DB.PlayerPosition10X
        TableFormationTmp.Rows(10).Item("PlayerPositionX") = form11_DB.PlayerPosition11X

        '-------------------------
        '  PlayerPositionY= 1 a 11 
        '--------------------------
        TableFormationTmp.Rows(1).Item("PlayerPositionY") = form11_DB.PlayerPosition2Y
        ' Y follows the same mapping as X: row k takes PlayerPosition(k+1)Y for k from 1 to 10.
        TableFormationTmp.Rows(2).Item("PlayerPositionY") = form11_DB.PlayerPosition3Y
        TableFormationTmp.Rows(3).Item("PlayerPositionY") = form11_DB.PlayerPosition4Y
        TableFormationTmp.Rows(4).Item("PlayerPositionY") = form11_DB.PlayerPosition5Y
        TableFormationTmp.Rows(5).Item("PlayerPositionY") = form11_DB.PlayerPosition6Y
        TableFormationTmp.Rows(6).Item("PlayerPositionY") = form11_DB.PlayerPosition7Y
        TableFormationTmp.Rows(7).Item("PlayerPositionY") = form11_DB.PlayerPosition8Y
        TableFormationTmp.Rows(8).Item("PlayerPositionY") = form11_DB.PlayerPosition9Y
        TableFormationTmp.Rows(9).Item("PlayerPositionY") = form11_DB.PlayerPosition10Y
        TableFormationTmp.Rows(10).Item("PlayerPositionY") = form11_DB.PlayerPosition11Y

        '-------------------------
        '  PlayerPosition= 1 a 11 
        '--------------------------
        TableFormationTmp.Rows(0).Item("PlayerPosition") = form11_DB.PlayerPositionGK
        ' Row 0 takes the goalkeeper entry and rows 1 to 10 take positions 2 to 11. Rows 11 to 31
        ' get no position from this reader.
        TableFormationTmp.Rows(1).Item("PlayerPosition") = form11_DB.PlayerPosition2
        TableFormationTmp.Rows(2).Item("PlayerPosition") = form11_DB.PlayerPosition3
        TableFormationTmp.Rows(3).Item("PlayerPosition") = form11_DB.PlayerPosition4
        TableFormationTmp.Rows(4).Item("PlayerPosition") = form11_DB.PlayerPosition5
        TableFormationTmp.Rows(5).Item("PlayerPosition") = form11_DB.PlayerPosition6
        TableFormationTmp.Rows(6).Item("PlayerPosition") = form11_DB.PlayerPosition7
        TableFormationTmp.Rows(7).Item("PlayerPosition") = form11_DB.PlayerPosition8
        TableFormationTmp.Rows(8).Item("PlayerPosition") = form11_DB.PlayerPosition9
        TableFormationTmp.Rows(9).Item("PlayerPosition") = form11_DB.PlayerPosition10
        TableFormationTmp.Rows(10).Item("PlayerPosition") = form11_DB.PlayerPosition11

        '-------------------------
        '  Skill Tirs(Penalties..)
        '--------------------------

        TableFormationTmp.Rows(0).Item("FKL") = form11_DB.FKL
        ' The set-piece takers, penalty taker and captain are stored once, in row 0, together with
        ' the other team-wide values.
        TableFormationTmp.Rows(0).Item("FKS") = form11_DB.FKS
        TableFormationTmp.Rows(0).Item("FK2") = form11_DB.FK2
        TableFormationTmp.Rows(0).Item("CKL") = form11_DB.CKL
        TableFormationTmp.Rows(0).Item("CKR") = form11_DB.CKR
        TableFormationTmp.Rows(0).Item("Pen") = form11_DB.Penalties
        TableFormationTmp.Rows(0).Item("Cap") = form11_DB.Capitaine

        '-------------------------
        '  Modfier Planjeu 2011
        '--------------------------
        TableFormationTmp.Rows(0).Item("GamePlanB") = form11_DB.ModifierPlanJeuB
        ' The four game-plan modifiers are copied straight from the record into row 0.
        TableFormationTmp.Rows(0).Item("GamePlanA") = form11_DB.ModifierPlanJeuA
        TableFormationTmp.Rows(0).Item("GamePlanY") = form11_DB.ModifierPlanJeuY
        TableFormationTmp.Rows(0).Item("GamePlanX") = form11_DB.ModifierPlanJeuX

        ' Ancien tab donc OF 2012
        '-------------------------
        '  Modfier Planjeu 2012  Not Available
        '-------------------------
        TableFormationTmp.Rows(0).Item("OverlapCB") = 255


        '-------------------------
        '  Overlap Run 2012  Not Available
        '-------------------------
        TableFormationTmp.Rows(0).Item("JoueurMontantAttaque") = 255
        ' The three JoueurMontantAttaque columns, like OverlapCB above, are filled with the
        ' constant 255 rather than from the record. Whatever they held before is therefore
        ' replaced on every database load.
        TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2") = 255
        TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3") = 255
        ' The remaining tactical settings, from player support through defensive strategy, are
        ' copied directly from the record into row 0.
        TableFormationTmp.Rows(0).Item("PlayerSupport") = form11_DB.Player_Support
        TableFormationTmp.Rows(0).Item("SupportRange") = form11_DB.Support_Range
        TableFormationTmp.Rows(0).Item("PositionSwitch") = form11_DB.Position_Switch
        TableFormationTmp.Rows(0).Item("AttackingStyle") = form11_DB.Attacking_Style
        TableFormationTmp.Rows(0).Item("Pressing") = form11_DB.Pressing
        TableFormationTmp.Rows(0).Item("DefensiveLine") = form11_DB.Defensive_Line
        TableFormationTmp.Rows(0).Item("Compactness") = form11_DB.Compactness
        TableFormationTmp.Rows(0).Item("DefensiveStrategy") = form11_DB.Defensive_Strategy


    End Sub


End Class
