' Keeps two groups of form controls in step with their check boxes. The WBR and WBL check boxes
' each switch a paired combo box on or off and colour a paired text box by the combo's selected
' index. Each CheckEdit_P and CheckEdit_S handler moves the shared Count_Cards counter up or down
' by one as its box is ticked or cleared and restyles its own caption. It then calls
' Remaining_Cards, which rewrites Label1034 as the cards left out of 11. The handlers never
' recount, so Count_Cards matches the ticked boxes only if it started in step with their initial
' states.
Imports PelsaVan.PES2013Lib_New.PES2013Lib
Imports PelsaVan.Functions
Imports Be.Windows.Forms
Imports FreeImageAPI
Imports FreeImageAPI.Plugins
Imports System.Drawing.Imaging
Imports Bass.Net


Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "File_Menu"


    ''' <summary>
    ''' Runs when CheckBoxWBR is ticked or cleared. Ticking enables ComboBoxCWBR and colours
    ''' TextBoxCWBR from the combo's current index. Clearing disables the combo and returns the text
    ''' box to the system Control colour. The colour is set only here, so changing the combo while
    ''' the box stays ticked does not recolour the text box through this method.
    ''' </summary>
    Private Sub CheckBoxWBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWBR.CheckedChanged
        ' The index is read before branching; with no item selected it is -1, which falls to Case
        ' Else.
        Dim z As Integer = ComboBoxCWBR.SelectedIndex
        If CheckBoxWBR.Checked = True Then
            ' Arial 9 bold marks the option as active; the cleared branch restores the form's own
            ' font rather than a fixed one.
            CheckBoxWBR.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCWBR.Enabled = True
            ' Indices 0 to 7 map to fixed colours, e.g. index 3 gives Blue and index 7 gives Cyan.
            Select Case z
                Case 0
                    TextBoxCWBR.BackColor() = Color.White
                Case 1
                    TextBoxCWBR.BackColor() = Color.Black
                Case 2
                    TextBoxCWBR.BackColor() = Color.Red
                Case 3
                    TextBoxCWBR.BackColor() = Color.Blue
                Case 4
                    TextBoxCWBR.BackColor() = Color.Yellow
                Case 5
                    TextBoxCWBR.BackColor() = Color.Green
                Case 6
                    TextBoxCWBR.BackColor() = Color.Purple
                Case 7
                    TextBoxCWBR.BackColor() = Color.Cyan
                ' Any other index, including -1, gives the same Control colour as the cleared
                ' state.
                Case Else
                    TextBoxCWBR.BackColor() = Color.FromName("Control")
            End Select
        Else
            ' Clearing undoes all three effects of ticking: font, combo enablement and text box
            ' colour.
            CheckBoxWBR.Font = Me.Font
            ComboBoxCWBR.Enabled = False
            TextBoxCWBR.BackColor() = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the WBR handler for CheckBoxWBL, ComboBoxCWBL and TextBoxCWBL with an identical
    ''' index-to-colour table, so a change to one table has to be repeated in the other to keep the
    ''' two text boxes consistent.
    ''' </summary>
    Private Sub CheckBoxWBL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWBL.CheckedChanged
        ' With no selection the index is -1, so the text box takes the Case Else colour.
        Dim z As Integer = ComboBoxCWBL.SelectedIndex
        If CheckBoxWBL.Checked = True Then
            CheckBoxWBL.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCWBL.Enabled = True
            ' Worked case: index 5 gives Green, index 6 gives Purple, and 8 or above falls to
            ' Control.
            Select Case z
                Case 0
                    TextBoxCWBL.BackColor() = Color.White
                Case 1
                    TextBoxCWBL.BackColor() = Color.Black
                Case 2
                    TextBoxCWBL.BackColor() = Color.Red
                Case 3
                    TextBoxCWBL.BackColor() = Color.Blue
                Case 4
                    TextBoxCWBL.BackColor() = Color.Yellow
                Case 5
                    TextBoxCWBL.BackColor() = Color.Green
                Case 6
                    TextBoxCWBL.BackColor() = Color.Purple
                Case 7
                    TextBoxCWBL.BackColor() = Color.Cyan
                Case Else
                    TextBoxCWBL.BackColor() = Color.FromName("Control")
            End Select
        Else
            ' Clearing greys the text box regardless of which index the combo still holds.
            CheckBoxWBL.Font = Me.Font
            ComboBoxCWBL.Enabled = False
            TextBoxCWBL.BackColor() = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Sets Label1034 to 11 minus Count_Cards, followed by "/11". It takes no arguments and reads
    ''' only the shared counter, so callers must update Count_Cards before calling it.
    ''' </summary>
    Private Sub Remaining_Cards()
        Dim _cards As Integer
        _cards = Count_Cards - 11
        ' A negative count shows the full "11/11"; without this branch a count of -2 would read
        ' "13/11".
        If Count_Cards < 0 Then
            Label1034.Text = "11/11"
            Exit Sub
        End If
        ' Counts above 11 still use 11 minus the count, so 13 ticked boxes read "-2/11"; nothing
        ' here stops further ticks.
        If Count_Cards > 11 Then
            Label1034.Text = CStr(11 - Count_Cards) + "/11"
            Exit Sub
        End If

        ' Covers 0 to 11, e.g. 3 ticked boxes give "8/11" and 11 give "0/11".
        Label1034.Text = CStr(11 - Count_Cards) + "/11"
    End Sub


    ''' <summary>
    ''' Clearing CheckEdit_P01 sets its caption to Tahoma 8 regular and takes one from Count_Cards.
    ''' Ticking sets it to Tahoma 9 bold and adds one. The label is then refreshed. Every later
    ''' CheckEdit handler repeats this pattern for its own box.
    ''' </summary>
    Private Sub CheckEdit_P01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P01.CheckedChanged
        ' x is fixed at True, so the ElseIf below is just a test that the box is ticked; the two
        ' branches cover both states.
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P01.Checked
        If y = False Then
            CheckEdit_P01.Font = New Font("Tahoma", 8, FontStyle.Regular)
            ' The counter moves exactly one step per event, so it stays right only while each tick
            ' and each untick raises this event once.
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P01.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        ' The refresh comes after the counter change; calling it earlier would show the value from
        ' before this change.
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' With Count_Cards at 4, ticking CheckEdit_P02 makes it 5 and the label reads "6/11".
    ''' </summary>
    Private Sub CheckEdit_P02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P02.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P02.Checked
        If y = False Then
            CheckEdit_P02.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P02.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Unticking CheckEdit_P03 at a count of 5 drops it to 4, shown as "7/11".
    ''' </summary>
    Private Sub CheckEdit_P03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P03.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P03.Checked
        If y = False Then
            CheckEdit_P03.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P03.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P04 adds to the same total as every P and S box here, so the 11-card allowance is
    ''' shared across both groups.
    ''' </summary>
    Private Sub CheckEdit_P04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P04.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P04.Checked
        If y = False Then
            CheckEdit_P04.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P04.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' For CheckEdit_P05, bold 9 point marks a counted card and regular 8 point an uncounted one.
    ''' </summary>
    Private Sub CheckEdit_P05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P05.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P05.Checked
        If y = False Then
            CheckEdit_P05.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P05.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P06 reacts to any change of Checked, not only clicks, so a value set from code
    ''' that raises CheckedChanged also shifts Count_Cards.
    ''' </summary>
    Private Sub CheckEdit_P06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P06.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P06.Checked
        If y = False Then
            CheckEdit_P06.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P06.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P07 builds a new Font on each change and assigns it in place of the previous one.
    ''' </summary>
    Private Sub CheckEdit_P07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P07.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P07.Checked
        If y = False Then
            CheckEdit_P07.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P07.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' If ticking CheckEdit_P08 brings the count to 11, the label reads "0/11".
    ''' </summary>
    Private Sub CheckEdit_P08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P08.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P08.Checked
        If y = False Then
            CheckEdit_P08.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P08.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Ticking CheckEdit_P09 as the twelfth box lifts Count_Cards to 12, shown as "-1/11".
    ''' </summary>
    Private Sub CheckEdit_P09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P09.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P09.Checked
        If y = False Then
            CheckEdit_P09.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P09.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Unticking CheckEdit_P10 subtracts one on the assumption that its tick was counted; otherwise
    ''' the counter falls below the real number of ticked boxes.
    ''' </summary>
    Private Sub CheckEdit_P10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P10.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P10.Checked
        If y = False Then
            CheckEdit_P10.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P10.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P11 changes only its own caption font, the shared counter and, through
    ''' Remaining_Cards, Label1034.
    ''' </summary>
    Private Sub CheckEdit_P11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P11.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P11.Checked
        If y = False Then
            CheckEdit_P11.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P11.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Ticking and then unticking CheckEdit_P12 restores the starting count, e.g. 7 to 8 and back
    ''' to 7.
    ''' </summary>
    Private Sub CheckEdit_P12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P12.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P12.Checked
        If y = False Then
            CheckEdit_P12.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P12.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' sender is not used; the handler reads CheckEdit_P13 by name, so it cannot serve another
    ''' control unchanged.
    ''' </summary>
    Private Sub CheckEdit_P13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P13.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P13.Checked
        If y = False Then
            CheckEdit_P13.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P13.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' If Count_Cards is negative, the label reads "11/11" until ticks such as CheckEdit_P14's
    ''' bring the count back to zero or above.
    ''' </summary>
    Private Sub CheckEdit_P14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P14.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P14.Checked
        If y = False Then
            CheckEdit_P14.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P14.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P15 uses the same Tahoma pair as the other boxes, so a style change must be made
    ''' in every handler to keep captions uniform.
    ''' </summary>
    Private Sub CheckEdit_P15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P15.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P15.Checked
        If y = False Then
            CheckEdit_P15.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P15.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' With ten boxes ticked, ticking CheckEdit_P16 gives 11 and "0/11".
    ''' </summary>
    Private Sub CheckEdit_P16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P16.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P16.Checked
        If y = False Then
            CheckEdit_P16.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P16.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P17 is bound through its Handles clause, which ties this method to that control
    ''' field by name.
    ''' </summary>
    Private Sub CheckEdit_P17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P17.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P17.Checked
        If y = False Then
            CheckEdit_P17.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P17.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_P18 feeds the same counter as the S boxes below.
    ''' </summary>
    Private Sub CheckEdit_P18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_P18.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_P18.Checked
        If y = False Then
            CheckEdit_P18.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_P18.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_S01 uses the same one-step rule as the P boxes, e.g. a count going from 2 to 3
    ''' shows "8/11".
    ''' </summary>
    Private Sub CheckEdit_S01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S01.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S01.Checked
        If y = False Then
            CheckEdit_S01.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S01.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Unticking CheckEdit_S02 when the count is 0 leaves -1, which Remaining_Cards shows as
    ''' "11/11".
    ''' </summary>
    Private Sub CheckEdit_S02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S02.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S02.Checked
        If y = False Then
            CheckEdit_S02.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S02.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' For CheckEdit_S03, the font swap and the counter step both come before the refresh, so one
    ''' event changes both the caption and the label.
    ''' </summary>
    Private Sub CheckEdit_S03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S03.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S03.Checked
        If y = False Then
            CheckEdit_S03.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S03.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Remaining_Cards rebuilds the label text on each call, so after CheckEdit_S04 changes it
    ''' shows the current count, not an earlier one.
    ''' </summary>
    Private Sub CheckEdit_S04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S04.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S04.Checked
        If y = False Then
            CheckEdit_S04.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S04.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' With six boxes ticked, ticking CheckEdit_S05 shows "4/11".
    ''' </summary>
    Private Sub CheckEdit_S05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S05.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S05.Checked
        If y = False Then
            CheckEdit_S05.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S05.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' For CheckEdit_S06, since the ElseIf compares against a True constant, False takes the first
    ''' branch and True the second.
    ''' </summary>
    Private Sub CheckEdit_S06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S06.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S06.Checked
        If y = False Then
            CheckEdit_S06.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S06.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' If ticking CheckEdit_S07 raised the count to 14, the label would read "-3/11", because
    ''' values over 11 are not clamped.
    ''' </summary>
    Private Sub CheckEdit_S07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S07.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S07.Checked
        If y = False Then
            CheckEdit_S07.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S07.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_S08 adjusts a shared sum, so the order of events across boxes does not matter;
    ''' only the net ticks and unticks do.
    ''' </summary>
    Private Sub CheckEdit_S08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S08.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S08.Checked
        If y = False Then
            CheckEdit_S08.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S08.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Unticking CheckEdit_S09 at a count of 1 gives 0 and "11/11" through the normal path.
    ''' </summary>
    Private Sub CheckEdit_S09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S09.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S09.Checked
        If y = False Then
            CheckEdit_S09.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S09.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' For CheckEdit_S10, the regular 8 point font marks the box as uncounted, in line with the
    ''' decrement applied beside it.
    ''' </summary>
    Private Sub CheckEdit_S10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S10.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S10.Checked
        If y = False Then
            CheckEdit_S10.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S10.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' With nine ticked before CheckEdit_S11, ticking it makes ten, shown as "1/11".
    ''' </summary>
    Private Sub CheckEdit_S11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S11.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S11.Checked
        If y = False Then
            CheckEdit_S11.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S11.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Nothing in the CheckEdit_S12 handler refuses a tick once the count reaches 11.
    ''' </summary>
    Private Sub CheckEdit_S12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S12.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S12.Checked
        If y = False Then
            CheckEdit_S12.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S12.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Each change of CheckEdit_S13 allocates a fresh Font, one per event.
    ''' </summary>
    Private Sub CheckEdit_S13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S13.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S13.Checked
        If y = False Then
            CheckEdit_S13.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S13.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_S14 adjusts the same field that Remaining_Cards reads, which is why the refresh
    ''' takes no argument.
    ''' </summary>
    Private Sub CheckEdit_S14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S14.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S14.Checked
        If y = False Then
            CheckEdit_S14.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S14.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_S16 comes before S15 in the file; that order has no effect, since each method is
    ''' bound by its Handles clause.
    ''' </summary>
    Private Sub CheckEdit_S16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S16.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S16.Checked
        If y = False Then
            CheckEdit_S16.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S16.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' With the count at 8, unticking CheckEdit_S17 gives 7 and "4/11".
    ''' </summary>
    Private Sub CheckEdit_S17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S17.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S17.Checked
        If y = False Then
            CheckEdit_S17.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S17.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_S18 restyles only its own caption and leaves the other boxes' fonts alone.
    ''' </summary>
    Private Sub CheckEdit_S18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S18.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S18.Checked
        If y = False Then
            CheckEdit_S18.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S18.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckEdit_S15 uses the identical one-step rule through its own Handles clause.
    ''' </summary>
    Private Sub CheckEdit_S15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S15.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S15.Checked
        If y = False Then
            CheckEdit_S15.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S15.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Ticking CheckEdit_S22 at a count of 11 makes 12, shown as "-1/11".
    ''' </summary>
    Private Sub CheckEdit_S22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S22.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S22.Checked
        If y = False Then
            CheckEdit_S22.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S22.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' With nothing ticked, ticking CheckEdit_S23 gives "10/11".
    ''' </summary>
    Private Sub CheckEdit_S23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S23.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S23.Checked
        If y = False Then
            CheckEdit_S23.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S23.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Unticking CheckEdit_S19 from 3 gives 2, shown as "9/11".
    ''' </summary>
    Private Sub CheckEdit_S19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S19.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S19.Checked
        If y = False Then
            CheckEdit_S19.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S19.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' For a new box to count, it needs a handler of this shape, as CheckEdit_S20 has, that adjusts
    ''' Count_Cards and then calls Remaining_Cards.
    ''' </summary>
    Private Sub CheckEdit_S20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S20.CheckedChanged
        Dim x As Boolean = True
        Dim y As Boolean = CheckEdit_S20.Checked
        If y = False Then
            CheckEdit_S20.Font = New Font("Tahoma", 8, FontStyle.Regular)
            Count_Cards = Count_Cards - 1
        ElseIf y = x Then
            CheckEdit_S20.Font = New Font("Tahoma", 9, FontStyle.Bold)
            Count_Cards = Count_Cards + 1
        End If
        Call Remaining_Cards()
    End Sub

#End Region

End Class
