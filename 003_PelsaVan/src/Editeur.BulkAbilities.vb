' Adds bulk editing of special-ability flags to the Editeur form. A check box chooses the Boolean
' value, a combo box chooses which flag column to change (or all of them), and a button writes
' that value into every row of tableStats. The check box handler only changes how the box looks;
' its Checked state is read later, when the button is clicked. The click handler writes row by row
' and advances the status-strip progress bar once per row. It then assigns tableStats to
' DataGridView10 again and shows a completion message.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Bold font for the checked state. It stays Nothing until the box is first checked, then is
    ''' built once and reused, so toggling the box many times does not create a new Font on every
    ''' check.
    ''' </summary>
    Private boldSpecAbilityFont As Drawing.Font

    '#####################################################################################################BTN
    Private Sub CheckBoxSpecAbility_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSpecAbility.CheckedChanged
        ' The checked and unchecked states differ in both font and caption, so the box reads True
        ' or False. The caption is display only, because the click handler reads Checked, not
        ' Text.
        If CheckBoxSpecAbility.Checked = True Then
            ' Lazy creation means only the first check allocates the Arial 10 bold font; every
            ' later check takes the cached instance.
            If boldSpecAbilityFont Is Nothing Then boldSpecAbilityFont = New Drawing.Font("Arial", 10, FontStyle.Bold)
            CheckBoxSpecAbility.Font = boldSpecAbilityFont
            CheckBoxSpecAbility.Text = "True"
        Else
            ' Unchecking goes back to the form's own font, Me.Font, rather than to a saved copy of
            ' the box's earlier font.
            CheckBoxSpecAbility.Font = Me.Font
            CheckBoxSpecAbility.Text = "False"
        End If
    End Sub
    ''' <summary>
    ''' Applies the check box value to tableStats. Index 0 writes all 53 flag columns of each row,
    ''' and each index k from 1 to 53 writes only the column listed k-th in the index 0 branch. Any
    ''' other index, such as -1 when nothing is selected, matches no Case. In that case no row
    ''' changes, but the progress bar is still reset and the message still appears.
    ''' </summary>
    Private Sub BtnStats2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStats2.Click
        ' The index is read once. The mapping from combo position to column name exists only in
        ' the Case list below, so inserting or reordering combo items shifts which column each
        ' position writes.
        Dim index As Integer = CBoxSpecAbility.SelectedIndex
        ' Progress restarts at zero on each click. Maximum keeps whatever the previous run set
        ' until the first loop pass updates it.
        ToolStripProgressBar1.Value = 0
        Select Case index
            Case 0
                ' n is taken once before the loop. For an empty table the range 0 To -1 runs no
                ' passes, so nothing is written and Maximum is left unchanged, but the grid is
                ' still rebound.
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    ' Every assignment in this branch writes the same Boolean, so after a pass all
                    ' 53 flags of row i are True or all are False. The order of these columns
                    ' defines which single column indices 1 through 53 target.
                    tableStats(i)("Reflexe") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Passeur") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Buteur1contre1") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Penalty") = CheckBoxSpecAbility.Checked
                    tableStats(i)("PassesansControle") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Exterieur") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Marquage") = CheckBoxSpecAbility.Checked
                    tableStats(i)("TacleGlisse") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Couverture") = CheckBoxSpecAbility.Checked
                    tableStats(i)("DefenseenLigne") = CheckBoxSpecAbility.Checked
                    tableStats(i)("GardiensurPenalty") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Gardien1contre1") = CheckBoxSpecAbility.Checked
                    tableStats(i)("ToucheLongue") = CheckBoxSpecAbility.Checked
                    tableStats(i)("CruyffTurn") = CheckBoxSpecAbility.Checked
                    tableStats(i)("ClassicalRoulette") = CheckBoxSpecAbility.Checked
                    tableStats(i)("OneFootedRoulette") = CheckBoxSpecAbility.Checked
                    tableStats(i)("FlipFlapDribble") = CheckBoxSpecAbility.Checked
                    tableStats(i)("CRonaldoDribble") = CheckBoxSpecAbility.Checked
                    tableStats(i)("SpecialStepOver") = CheckBoxSpecAbility.Checked
                    tableStats(i)("ChipBall") = CheckBoxSpecAbility.Checked
                    ' S21 sits 21st, between the named skills and the P-numbered run, which is why
                    ' Case 21 writes it alone.
                    tableStats(i)("S21") = CheckBoxSpecAbility.Checked
                    ' P01 through P21 are written in numeric order and map one to one onto indices
                    ' 22 through 42.
                    tableStats(i)("P01") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P02") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P03") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P04") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P05") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P06") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P07") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P08") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P09") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P10") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P11") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P12") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P13") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P14") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P15") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P16") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P17") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P18") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P19") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P20") = CheckBoxSpecAbility.Checked
                    tableStats(i)("P21") = CheckBoxSpecAbility.Checked
                    ' The last eleven columns, Dribble through SpecialCurling, correspond to
                    ' indices 43 through 53 in this same order.
                    tableStats(i)("Dribble") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Garderleballonendribble") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Placement") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Leader") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Buteur") = CheckBoxSpecAbility.Checked
                    tableStats(i)("JoueurdePointe") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Lignes") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Tiraucentre") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Cote") = CheckBoxSpecAbility.Checked
                    tableStats(i)("Centre") = CheckBoxSpecAbility.Checked
                    tableStats(i)("SpecialCurling") = CheckBoxSpecAbility.Checked
                    ' Maximum is rewritten with the same n - 1 on each pass. Increment runs n
                    ' times and the bar clamps Value at Maximum: n = 3 gives Maximum 2 and Values
                    ' 1, 2, 2. With n = 1, Maximum is 0 and Value stays 0.
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                ' Once all rows are written, the grid's DataSource is assigned tableStats again.
                ' Every branch ends with this step, so the grid is bound to the edited data
                ' whichever column was chosen.
                DataGridView10.DataSource = tableStats
            ' Indices 1 to 53 each repeat the index 0 loop for one column only, with the same
            ' progress bar and rebinding steps. Index 1 is the first column of the full list.
            Case 1
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Reflexe") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 2 is second in the full list. Only this column changes in each row, and the
            ' other 52 flags keep their values.
            Case 2
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Passeur") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 3 is third in the list. Rows are visited in order from 0 to n - 1, and each
            ' visit advances the progress bar by one step.
            Case 3
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Buteur1contre1") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 4: a click with the box unchecked clears this flag in every row rather than
            ' leaving the rows alone.
            Case 4
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Penalty") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 5: the written value is read from CheckBoxSpecAbility on each pass rather than
            ' stored before the loop, but nothing in the loop changes it.
            Case 5
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("PassesansControle") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 6 targets the sixth column of the full list.
            Case 6
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Exterieur") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 7: repeated clicks with the same check state write the same value again and
            ' leave the table as it was.
            Case 7
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Marquage") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 8 is eighth in the full list.
            Case 8
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("TacleGlisse") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 9 maps to the ninth column written by index 0.
            Case 9
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Couverture") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 10 writes one Boolean per row, so n rows take n writes in total.
            Case 10
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("DefenseenLigne") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 11 is eleventh in the full list.
            Case 11
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("GardiensurPenalty") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 12 follows index 11 in the same order as the index 0 branch.
            Case 12
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Gardien1contre1") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 13 is the thirteenth column of the full list.
            Case 13
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("ToucheLongue") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 14 starts the run of indices 14 to 20, which index 0 writes right after
            ' ToucheLongue.
            Case 14
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("CruyffTurn") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 15 is fifteenth in the full list.
            Case 15
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("ClassicalRoulette") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 16 is the sixteenth column of the index 0 branch.
            Case 16
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("OneFootedRoulette") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 17 is seventeenth in the full list.
            Case 17
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("FlipFlapDribble") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 18 maps to the eighteenth column.
            Case 18
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("CRonaldoDribble") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 19 is nineteenth in the full list.
            Case 19
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("SpecialStepOver") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 20 ends the run that began at index 14.
            Case 20
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("ChipBall") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 21 writes S21 alone, the single column between the named skills and the
            ' P-numbered run.
            Case 21
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("S21") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 22 begins the P-numbered run. Each index k from 22 to 42 writes column P
            ' followed by k - 21 as two digits, so 22 gives P01 and 42 gives P21.
            Case 22
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P01") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 23: 23 - 21 = 2, which gives P02.
            Case 23
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P02") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 24 gives P03 by the same k - 21 rule.
            Case 24
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P03") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 25: 25 - 21 = 4, which gives P04.
            Case 25
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P04") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 26: 26 - 21 = 5, which gives P05.
            Case 26
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P05") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 27 gives P06.
            Case 27
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P06") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 28 gives P07.
            Case 28
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P07") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 29: 29 - 21 = 8, which gives P08.
            Case 29
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P08") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 30 gives P09, the last single-digit number, padded with a leading zero like
            ' the ones before it.
            Case 30
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P09") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 31: 31 - 21 = 10, the first two-digit number, which gives P10.
            Case 31
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P10") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 32 gives P11.
            Case 32
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P11") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 33: 33 - 21 = 12, which gives P12.
            Case 33
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P12") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 34 gives P13.
            Case 34
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P13") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 35 gives P14.
            Case 35
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P14") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 36: 36 - 21 = 15, which gives P15.
            Case 36
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P15") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 37 gives P16.
            Case 37
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P16") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 38 gives P17.
            Case 38
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P17") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 39: 39 - 21 = 18, which gives P18.
            Case 39
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P18") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 40 gives P19.
            Case 40
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P19") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 41 gives P20.
            Case 41
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P20") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 42 closes the run with P21; the next index switches back to named columns.
            Case 42
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("P21") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 43 starts the last eleven columns, which follow the same order as the end of
            ' the index 0 branch.
            Case 43
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Dribble") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 44 is the second of those last eleven columns.
            Case 44
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Garderleballonendribble") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 45 is the third of the last eleven.
            Case 45
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Placement") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 46 is the fourth of the last eleven.
            Case 46
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Leader") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 47 is the fifth of the last eleven, separate from Buteur1contre1 at index 3.
            Case 47
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Buteur") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 48 is the sixth of the last eleven.
            Case 48
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("JoueurdePointe") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 49 is the seventh of the last eleven.
            Case 49
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Lignes") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 50 is the eighth of the last eleven.
            Case 50
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Tiraucentre") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 51 is the ninth of the last eleven.
            Case 51
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Cote") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 52 is the tenth of the last eleven.
            Case 52
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("Centre") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
            ' Index 53 is the highest index with a Case. A larger index, like -1, writes nothing
            ' but still reaches the message below.
            Case 53
                Dim n As Integer = tableStats.Count
                Dim i As Integer
                For i = 0 To n - 1
                    tableStats(i)("SpecialCurling") = CheckBoxSpecAbility.Checked
                    ToolStripProgressBar1.Maximum = n - 1
                    ToolStripProgressBar1.Increment(1)
                Next i
                DataGridView10.DataSource = tableStats
        End Select
        ' The message appears after every click, even when no Case matched and no row changed, so
        ' it does not confirm that anything was written.
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
