' Lets the user edit one team's chant slots: a count control decides how many of nine slots are
' active, and each slot has a numeric value and a combo box selection. The count handler keeps
' every slot whose index is at or above the count disabled and resets its number to 0, so only the
' first N slots stay editable. The save button finds the current team's chants row through the
' team's ID and copies all nine numbers, all nine combo positions and the count into that row of a
' table owned by Parametres_Generaux.Main_Form. OK and Cancel only set the dialog result and
' close, and neither writes anything to the table itself.
Partial Public Class Chants_Relink_DB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records OK as the result for the caller of ShowDialog and closes the form. No slot value is
    ''' written here, so edits reach the chants table only if the save button was pressed before
    ''' this.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Records Cancel and closes the form. A save already made with the save button is not undone,
    ''' because that save wrote directly into the shared table row.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Keeps the slot controls in step with the slot count. Slots with an index below the count are
    ''' enabled, and the others are disabled with their numeric value reset to 0. For example,
    ''' lowering the count from 5 to 3 zeroes and disables slots 3 to 8, while slots 0 to 2 keep
    ''' their values. Raising it back from 3 to 5 enables slots 3 and 4 again, but they come back at
    ''' 0 because nothing remembers their earlier values.
    ''' </summary>
    Private Sub NumericUpDown_Nb_Slots_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown_Nb_Slots.ValueChanged
        ' The count is a Decimal. Any value other than the whole numbers 0 to 9 matches no Case,
        ' so the slot controls are left exactly as they were.
        Select Case NumericUpDown_Nb_Slots.Value

            ' A count of 0 leaves no usable slot, so every numeric value is cleared and all
            ' eighteen slot controls are disabled.
            Case 0
                NumericUpDown_Chants_Slot_0.Value = 0
                NumericUpDown_Chants_Slot_1.Value = 0
                NumericUpDown_Chants_Slot_2.Value = 0
                NumericUpDown_Chants_Slot_3.Value = 0
                NumericUpDown_Chants_Slot_4.Value = 0
                NumericUpDown_Chants_Slot_5.Value = 0
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = False
                NumericUpDown_Chants_Slot_1.Enabled = False
                NumericUpDown_Chants_Slot_2.Enabled = False
                NumericUpDown_Chants_Slot_3.Enabled = False
                NumericUpDown_Chants_Slot_4.Enabled = False
                NumericUpDown_Chants_Slot_5.Enabled = False
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ' Combo boxes are only disabled and never reset, so a disabled slot keeps its
                ' SelectedIndex, and the save button still stores it.
                ComboBox_Chants_Slot_0.Enabled = False
                ComboBox_Chants_Slot_1.Enabled = False
                ComboBox_Chants_Slot_2.Enabled = False
                ComboBox_Chants_Slot_3.Enabled = False
                ComboBox_Chants_Slot_4.Enabled = False
                ComboBox_Chants_Slot_5.Enabled = False
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            ' From here on, each Case n zeroes the numbers of slots n to 8 only. Slots below n
            ' keep whatever the user entered.
            Case 1
                NumericUpDown_Chants_Slot_1.Value = 0
                NumericUpDown_Chants_Slot_2.Value = 0
                NumericUpDown_Chants_Slot_3.Value = 0
                NumericUpDown_Chants_Slot_4.Value = 0
                NumericUpDown_Chants_Slot_5.Value = 0
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                ' Every branch sets Enabled on all nine slots rather than only the changed ones.
                ' Because of this, the final state depends only on the new count and never on the
                ' previous one.
                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = False
                NumericUpDown_Chants_Slot_2.Enabled = False
                NumericUpDown_Chants_Slot_3.Enabled = False
                NumericUpDown_Chants_Slot_4.Enabled = False
                NumericUpDown_Chants_Slot_5.Enabled = False
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = False
                ComboBox_Chants_Slot_2.Enabled = False
                ComboBox_Chants_Slot_3.Enabled = False
                ComboBox_Chants_Slot_4.Enabled = False
                ComboBox_Chants_Slot_5.Enabled = False
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            Case 2
                NumericUpDown_Chants_Slot_2.Value = 0
                NumericUpDown_Chants_Slot_3.Value = 0
                NumericUpDown_Chants_Slot_4.Value = 0
                NumericUpDown_Chants_Slot_5.Value = 0
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = False
                NumericUpDown_Chants_Slot_3.Enabled = False
                NumericUpDown_Chants_Slot_4.Enabled = False
                NumericUpDown_Chants_Slot_5.Enabled = False
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = False
                ComboBox_Chants_Slot_3.Enabled = False
                ComboBox_Chants_Slot_4.Enabled = False
                ComboBox_Chants_Slot_5.Enabled = False
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            Case 3
                NumericUpDown_Chants_Slot_3.Value = 0
                NumericUpDown_Chants_Slot_4.Value = 0
                NumericUpDown_Chants_Slot_5.Value = 0
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = False
                NumericUpDown_Chants_Slot_4.Enabled = False
                NumericUpDown_Chants_Slot_5.Enabled = False
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = False
                ComboBox_Chants_Slot_4.Enabled = False
                ComboBox_Chants_Slot_5.Enabled = False
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            Case 4
                NumericUpDown_Chants_Slot_4.Value = 0
                NumericUpDown_Chants_Slot_5.Value = 0
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = True
                NumericUpDown_Chants_Slot_4.Enabled = False
                NumericUpDown_Chants_Slot_5.Enabled = False
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = True
                ComboBox_Chants_Slot_4.Enabled = False
                ComboBox_Chants_Slot_5.Enabled = False
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            Case 5
                NumericUpDown_Chants_Slot_5.Value = 0
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = True
                NumericUpDown_Chants_Slot_4.Enabled = True
                NumericUpDown_Chants_Slot_5.Enabled = False
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = True
                ComboBox_Chants_Slot_4.Enabled = True
                ComboBox_Chants_Slot_5.Enabled = False
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            Case 6
                NumericUpDown_Chants_Slot_6.Value = 0
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = True
                NumericUpDown_Chants_Slot_4.Enabled = True
                NumericUpDown_Chants_Slot_5.Enabled = True
                NumericUpDown_Chants_Slot_6.Enabled = False
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = True
                ComboBox_Chants_Slot_4.Enabled = True
                ComboBox_Chants_Slot_5.Enabled = True
                ComboBox_Chants_Slot_6.Enabled = False
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            Case 7
                NumericUpDown_Chants_Slot_7.Value = 0
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = True
                NumericUpDown_Chants_Slot_4.Enabled = True
                NumericUpDown_Chants_Slot_5.Enabled = True
                NumericUpDown_Chants_Slot_6.Enabled = True
                NumericUpDown_Chants_Slot_7.Enabled = False
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = True
                ComboBox_Chants_Slot_4.Enabled = True
                ComboBox_Chants_Slot_5.Enabled = True
                ComboBox_Chants_Slot_6.Enabled = True
                ComboBox_Chants_Slot_7.Enabled = False
                ComboBox_Chants_Slot_8.Enabled = False

            ' A count of 8 clears and disables slot 8 alone.
            Case 8
                NumericUpDown_Chants_Slot_8.Value = 0

                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = True
                NumericUpDown_Chants_Slot_4.Enabled = True
                NumericUpDown_Chants_Slot_5.Enabled = True
                NumericUpDown_Chants_Slot_6.Enabled = True
                NumericUpDown_Chants_Slot_7.Enabled = True
                NumericUpDown_Chants_Slot_8.Enabled = False

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = True
                ComboBox_Chants_Slot_4.Enabled = True
                ComboBox_Chants_Slot_5.Enabled = True
                ComboBox_Chants_Slot_6.Enabled = True
                ComboBox_Chants_Slot_7.Enabled = True
                ComboBox_Chants_Slot_8.Enabled = False

            ' A count of 9 enables every slot and clears none, so this branch assigns no Value at
            ' all.
            Case 9
                NumericUpDown_Chants_Slot_0.Enabled = True
                NumericUpDown_Chants_Slot_1.Enabled = True
                NumericUpDown_Chants_Slot_2.Enabled = True
                NumericUpDown_Chants_Slot_3.Enabled = True
                NumericUpDown_Chants_Slot_4.Enabled = True
                NumericUpDown_Chants_Slot_5.Enabled = True
                NumericUpDown_Chants_Slot_6.Enabled = True
                NumericUpDown_Chants_Slot_7.Enabled = True
                NumericUpDown_Chants_Slot_8.Enabled = True

                ComboBox_Chants_Slot_0.Enabled = True
                ComboBox_Chants_Slot_1.Enabled = True
                ComboBox_Chants_Slot_2.Enabled = True
                ComboBox_Chants_Slot_3.Enabled = True
                ComboBox_Chants_Slot_4.Enabled = True
                ComboBox_Chants_Slot_5.Enabled = True
                ComboBox_Chants_Slot_6.Enabled = True
                ComboBox_Chants_Slot_7.Enabled = True
                ComboBox_Chants_Slot_8.Enabled = True

        End Select
    End Sub

    ''' <summary>
    ''' All nine listen buttons have handlers with no statements, so clicking them leaves both the
    ''' form and the table unchanged.
    ''' </summary>
    Private Sub Button_Listen_Slot_0_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_0.Click
    End Sub
    Private Sub Button_Listen_Slot_1_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_1.Click
    End Sub
    Private Sub Button_Listen_Slot_2_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_2.Click
    End Sub
    Private Sub Button_Listen_Slot_3_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_3.Click
    End Sub
    Private Sub Button_Listen_Slot_4_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_4.Click
    End Sub
    Private Sub Button_Listen_Slot_5_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_5.Click
    End Sub
    Private Sub Button_Listen_Slot_6_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_6.Click
    End Sub
    Private Sub Button_Listen_Slot_7_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_7.Click
    End Sub
    Private Sub Button_Listen_Slot_8_Click(sender As Object, e As EventArgs) Handles Button_Listen_Slot_8.Click
    End Sub
    ''' <summary>
    ''' Copies the form's current state into the chants row of the current team. The write goes
    ''' straight into the table held by Parametres_Generaux.Main_Form, so it stays in place whether
    ''' the dialog later ends with OK or with Cancel.
    ''' </summary>
    Private Sub BtnSave_Chants_Click(sender As Object, e As EventArgs) Handles BtnSave_Chants.Click

        ' The team is identified by the ID column of row Current_Team_Index in Table_Teams_2013.
        ' The chants row is then looked up by that ID instead of reusing Current_Team_Index as a
        ' position in the chants table.
        Dim Team_ID As Integer = Parametres_Generaux.Main_Form.Table_Teams_2013.Rows(Current_Team_Index)("ID")

        ' Find_Index_Team_Chants returns the row index as a String, and an empty string means the
        ' team has no chants row. In that case nothing is written and the click has no effect.
        If Find_Index_Team_Chants(Team_ID) <> "" Then

            ' The lookup runs a second time here and its text is converted with CInt. Both calls
            ' must return the same index for the writes to land on the row that was just checked.
            Dim Team_Chants_Row_Index_Int As Integer = CInt(Find_Index_Team_Chants(Team_ID))

            ' All nine numeric values are stored, including those of disabled slots. After the
            ' count handler has run, those hold 0, so a team saved with a count of 3 gets zeros in
            ' Slot_3 through Slot_8.
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_0") = NumericUpDown_Chants_Slot_0.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_1") = NumericUpDown_Chants_Slot_1.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_2") = NumericUpDown_Chants_Slot_2.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_3") = NumericUpDown_Chants_Slot_3.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_4") = NumericUpDown_Chants_Slot_4.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_5") = NumericUpDown_Chants_Slot_5.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_6") = NumericUpDown_Chants_Slot_6.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_7") = NumericUpDown_Chants_Slot_7.Value
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_8") = NumericUpDown_Chants_Slot_8.Value

            ' The image columns receive each combo box's position in its list, not its text. A
            ' combo box with no selection contributes -1, and a disabled one contributes its last
            ' selection.
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_0_img") = ComboBox_Chants_Slot_0.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_1_img") = ComboBox_Chants_Slot_1.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_2_img") = ComboBox_Chants_Slot_2.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_3_img") = ComboBox_Chants_Slot_3.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_4_img") = ComboBox_Chants_Slot_4.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_5_img") = ComboBox_Chants_Slot_5.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_6_img") = ComboBox_Chants_Slot_6.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_7_img") = ComboBox_Chants_Slot_7.SelectedIndex
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Slot_8_img") = ComboBox_Chants_Slot_8.SelectedIndex

            ' The count is written together with the slot data, so the row records how many of the
            ' nine stored slots are meant to be active.
            Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(Team_Chants_Row_Index_Int)("Nb_Slots") = NumericUpDown_Nb_Slots.Value

        End If

    End Sub

End Class
