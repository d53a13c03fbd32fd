' Keeps the player editor's check boxes and their linked labels in step with each box's checked
' state. Checking a box sets a bold Arial 9 font, and unchecking it restores the form's own font.
' Many handlers also set an ImageIndex on a paired label (-1 clears it) and enable or disable a
' second label. One set of handlers also raises or lowers the shared Count_Cards counter and then
' calls Remaining_Cards, so the counter changes before that method runs. Other handlers change
' caption text, background colours or colour swatches taken from a combo box, which the swatch
' handlers read as the event fires.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' The first of the counted handlers. Checking shows image 12 on Label769, enables Label907 and
    ''' adds one to Count_Cards. Unchecking reverses each of these steps, so a check followed by an
    ''' uncheck leaves the font, both labels and the counter as they were.
    ''' </summary>
    Private Sub CheckBoxS17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS17.CheckedChanged
        ' CheckedChanged fires once for each actual change of state. The +1 and -1 branches
        ' therefore stay balanced, and Count_Cards moves by exactly one for each toggle of this
        ' box.
        If CheckBoxS17.Checked = True Then
            CheckBoxS17.Font = New Font("Arial", 9, FontStyle.Bold)
            Label769.ImageIndex = 12
            Label907.Enabled = True
            ' Count_Cards is shared with every other counted handler in this file. Its value is
            ' the running total of the counted boxes that are checked, measured from whatever
            ' value it held before they were first toggled.
            Count_Cards += 1
        Else
            ' Me.Font restores the form's font, not a font saved from this box. Any custom font
            ' the designer gave the box is lost after the first uncheck.
            CheckBoxS17.Font = Me.Font
            ' An ImageIndex of -1 shows no image, so the label goes blank instead of falling back
            ' to another icon.
            Label769.ImageIndex = -1
            Label907.Enabled = False
            Count_Cards -= 1
        End If
        ' Called in both branches and only after the counter has changed, so Remaining_Cards
        ' always sees the updated total.
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBoxS17, but it drives Label768 (image 12) and Label905 and also counts
    ''' toward Count_Cards.
    ''' </summary>
    Private Sub CheckBoxS18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS18.CheckedChanged
        If CheckBoxS18.Checked = True Then
            CheckBoxS18.Font = New Font("Arial", 9, FontStyle.Bold)
            Label768.ImageIndex = 12
            Label905.Enabled = True
            Count_Cards += 1
        Else
            CheckBoxS18.Font = Me.Font
            Label768.ImageIndex = -1
            Label905.Enabled = False
            Count_Cards -= 1
        End If
        ' Counted boxes must all end with this call, or the remaining display would fall behind
        ' the counter.
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted handler that pairs with Label767 for the image and Label904 for the enable state.
    ''' </summary>
    Private Sub CheckBoxS19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS19.CheckedChanged
        If CheckBoxS19.Checked = True Then
            CheckBoxS19.Font = New Font("Arial", 9, FontStyle.Bold)
            Label767.ImageIndex = 12
            Label904.Enabled = True
            Count_Cards += 1
        Else
            CheckBoxS19.Font = Me.Font
            Label767.ImageIndex = -1
            Label904.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted handler for Label766 and Label906. The label numbers do not run in the same order as
    ''' the box numbers, so check each pairing before copying a handler.
    ''' </summary>
    Private Sub CheckBoxS20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS20.CheckedChanged
        If CheckBoxS20.Checked = True Then
            CheckBoxS20.Font = New Font("Arial", 9, FontStyle.Bold)
            Label766.ImageIndex = 12
            Label906.Enabled = True
            Count_Cards += 1
        Else
            CheckBoxS20.Font = Me.Font
            Label766.ImageIndex = -1
            Label906.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted handler that pairs with Label1285 and Label902.
    ''' </summary>
    Private Sub CheckBoxS21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS21.CheckedChanged
        If CheckBoxS21.Checked = True Then
            CheckBoxS21.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1285.ImageIndex = 12
            Label902.Enabled = True
            Count_Cards += 1
        Else
            CheckBoxS21.Font = Me.Font
            Label1285.ImageIndex = -1
            Label902.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted handler that pairs with Label1284 and Label962.
    ''' </summary>
    Private Sub CheckBoxS22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS22.CheckedChanged
        If CheckBoxS22.Checked = True Then
            CheckBoxS22.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1284.ImageIndex = 12
            Label962.Enabled = True
            Count_Cards += 1
        Else
            CheckBoxS22.Font = Me.Font
            Label1284.ImageIndex = -1
            Label962.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' The box name has an extra underscore, but the handler follows the counted pattern with
    ''' Label828 (image 12) and Label898.
    ''' </summary>
    Private Sub CheckBox_S23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_S23.CheckedChanged
        If CheckBox_S23.Checked = True Then
            CheckBox_S23.Font = New Font("Arial", 9, FontStyle.Bold)
            Label828.ImageIndex = 12
            Label898.Enabled = True
            Count_Cards += 1
        Else
            CheckBox_S23.Font = Me.Font
            Label828.ImageIndex = -1
            Label898.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Sets the images on Label177 and Label178 from the positions of ComboLST1 and ComboLST2 when
    ''' the box is checked. The first branch that matches wins. Label177 gets 9 in every branch, and
    ''' Label178 gets 10 except in one range.
    ''' </summary>
    Private Sub CheckBoxSM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSM.CheckedChanged
        If CheckBoxSM.Checked = True Then
            CheckBoxSM.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Equal positions come first, so two identical selections, including both at -1 with
            ' nothing chosen, always give Label178 the value 10.
            If ComboLST1.SelectedIndex = ComboLST2.SelectedIndex Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 10
            ElseIf ComboLST1.SelectedIndex < 57 And ComboLST2.SelectedIndex < 57 Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 10
            ElseIf ComboLST1.SelectedIndex < 57 And ComboLST2.SelectedIndex < 212 Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 10
            ElseIf ComboLST1.SelectedIndex < 57 And ComboLST2.SelectedIndex > 212 Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 10
            ElseIf ComboLST1.SelectedIndex > 57 And ComboLST2.SelectedIndex < 57 Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 10
            ElseIf ComboLST1.SelectedIndex > 57 And ComboLST2.SelectedIndex < 212 Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 9
            ElseIf ComboLST1.SelectedIndex > 57 And ComboLST2.SelectedIndex > 212 Then
                Label177.ImageIndex = 9
                Label178.ImageIndex = 10
            End If
        Else
            ' Unchecking sets both labels to image 9 no matter what either combo box holds, and it
            ' does not touch Count_Cards.
            CheckBoxSM.Font = Me.Font
            Label177.ImageIndex = 9
            Label178.ImageIndex = 9
        End If
    End Sub

    ''' <summary>
    ''' Changes only the font. No label or counter depends on this box.
    ''' </summary>
    Private Sub CheckBoxAS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAS.CheckedChanged
        If CheckBoxAS.Checked = True Then
            CheckBoxAS.Font = New Font("Arial", 9, FontStyle.Bold)
        Else
            CheckBoxAS.Font = Me.Font
        End If
    End Sub

    ''' <summary>
    ''' The first of a group that shows image 8 on one label and enables a second label. Unlike the
    ''' card handlers, this group never changes Count_Cards.
    ''' </summary>
    Private Sub CheckBoxDribble_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDribble.CheckedChanged
        If CheckBoxDribble.Checked = True Then
            CheckBoxDribble.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Index 8 refers to the label's own ImageList, so the image shown depends on that
            ' list's order.
            Label61.ImageIndex = 8
            Label595.Enabled = True
        Else
            CheckBoxDribble.Font = Me.Font
            Label61.ImageIndex = -1
            Label595.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label65 and Label594.
    ''' </summary>
    Private Sub CheckBoxGarderBalDrib_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGarderBalDrib.CheckedChanged
        If CheckBoxGarderBalDrib.Checked = True Then
            CheckBoxGarderBalDrib.Font = New Font("Arial", 9, FontStyle.Bold)
            Label65.ImageIndex = 8
            Label594.Enabled = True
        Else
            CheckBoxGarderBalDrib.Font = Me.Font
            Label65.ImageIndex = -1
            Label594.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label70 and Label593.
    ''' </summary>
    Private Sub CheckBoxPlacement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPlacement.CheckedChanged
        If CheckBoxPlacement.Checked = True Then
            CheckBoxPlacement.Font = New Font("Arial", 9, FontStyle.Bold)
            Label70.ImageIndex = 8
            Label593.Enabled = True
        Else
            CheckBoxPlacement.Font = Me.Font
            Label70.ImageIndex = -1
            Label593.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label74 and Label591.
    ''' </summary>
    Private Sub CheckBoxLeader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLeader.CheckedChanged
        If CheckBoxLeader.Checked = True Then
            CheckBoxLeader.Font = New Font("Arial", 9, FontStyle.Bold)
            Label74.ImageIndex = 8
            Label591.Enabled = True
        Else
            CheckBoxLeader.Font = Me.Font
            Label74.ImageIndex = -1
            Label591.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label72 and Label588.
    ''' </summary>
    Private Sub CheckBoxButeur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxButeur.CheckedChanged
        If CheckBoxButeur.Checked = True Then
            CheckBoxButeur.Font = New Font("Arial", 9, FontStyle.Bold)
            Label72.ImageIndex = 8
            Label588.Enabled = True
        Else
            CheckBoxButeur.Font = Me.Font
            Label72.ImageIndex = -1
            Label588.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label169 and Label586.
    ''' </summary>
    Private Sub CheckBoxJoueurPointe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxJoueurPointe.CheckedChanged
        If CheckBoxJoueurPointe.Checked = True Then
            CheckBoxJoueurPointe.Font = New Font("Arial", 9, FontStyle.Bold)
            Label169.ImageIndex = 8
            Label586.Enabled = True
        Else
            CheckBoxJoueurPointe.Font = Me.Font
            Label169.ImageIndex = -1
            Label586.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label168 and Label585.
    ''' </summary>
    Private Sub CheckBoxLignes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLignes.CheckedChanged
        If CheckBoxLignes.Checked = True Then
            CheckBoxLignes.Font = New Font("Arial", 9, FontStyle.Bold)
            Label168.ImageIndex = 8
            Label585.Enabled = True
        Else
            CheckBoxLignes.Font = Me.Font
            Label168.ImageIndex = -1
            Label585.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label167 and Label584.
    ''' </summary>
    Private Sub CheckBoxTirCentre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTirCentre.CheckedChanged
        If CheckBoxTirCentre.Checked = True Then
            CheckBoxTirCentre.Font = New Font("Arial", 9, FontStyle.Bold)
            Label167.ImageIndex = 8
            Label584.Enabled = True
        Else
            CheckBoxTirCentre.Font = Me.Font
            Label167.ImageIndex = -1
            Label584.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label166 and Label583.
    ''' </summary>
    Private Sub CheckBoxCote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCote.CheckedChanged
        If CheckBoxCote.Checked = True Then
            CheckBoxCote.Font = New Font("Arial", 9, FontStyle.Bold)
            Label166.ImageIndex = 8
            Label583.Enabled = True
        Else
            CheckBoxCote.Font = Me.Font
            Label166.ImageIndex = -1
            Label583.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-8 handler for Label78 and Label582. It is the last of the image-8 group.
    ''' </summary>
    Private Sub CheckBoxCentre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCentre.CheckedChanged
        If CheckBoxCentre.Checked = True Then
            CheckBoxCentre.Font = New Font("Arial", 9, FontStyle.Bold)
            Label78.ImageIndex = 8
            Label582.Enabled = True
        Else
            CheckBoxCentre.Font = Me.Font
            Label78.ImageIndex = -1
            Label582.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses image 7 and has no second label to enable. The only linked effect is Label772's image.
    ''' </summary>
    Private Sub CheckBoxSpecialCurling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSpecialCurling.CheckedChanged
        If CheckBoxSpecialCurling.Checked = True Then
            CheckBoxSpecialCurling.Font = New Font("Arial", 9, FontStyle.Bold)
            Label772.ImageIndex = 7
        Else
            CheckBoxSpecialCurling.Font = Me.Font
            Label772.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Image 13 with an enable pairing (Label893 and Label943). It has no counter, unlike the
    ''' image-13 handlers near the end of the file, which do count.
    ''' </summary>
    Private Sub CheckBox_Overlapping_Run_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Overlapping_Run.CheckedChanged
        If CheckBox_Overlapping_Run.Checked = True Then
            CheckBox_Overlapping_Run.Font = New Font("Arial", 9, FontStyle.Bold)
            Label893.ImageIndex = 13
            Label943.Enabled = True
        Else
            CheckBox_Overlapping_Run.Font = Me.Font
            Label893.ImageIndex = -1
            Label943.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image-13 handler for Label892 and Label942, without a counter.
    ''' </summary>
    Private Sub CheckBox_Deep_cover_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Deep_cover.CheckedChanged
        If CheckBox_Deep_cover.Checked = True Then
            CheckBox_Deep_cover.Font = New Font("Arial", 9, FontStyle.Bold)
            Label892.ImageIndex = 13
            Label942.Enabled = True
        Else
            CheckBox_Deep_cover.Font = Me.Font
            Label892.ImageIndex = -1
            Label942.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Image 12 on a single label, with no enabled label and no counter. It shares the image index
    ''' with the counted S17–S23 boxes but not their bookkeeping.
    ''' </summary>
    Private Sub CheckBox109_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox109.CheckedChanged
        If CheckBox109.Checked = True Then
            CheckBox109.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1380.ImageIndex = 12
        Else
            CheckBox109.Font = Me.Font
            Label1380.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Image-12-only handler for Label1381.
    ''' </summary>
    Private Sub CheckBox116_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox116.CheckedChanged
        If CheckBox116.Checked = True Then
            CheckBox116.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1381.ImageIndex = 12
        Else
            CheckBox116.Font = Me.Font
            Label1381.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Image-12-only handler for Label1382.
    ''' </summary>
    Private Sub CheckBox122_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox122.CheckedChanged
        If CheckBox122.Checked = True Then
            CheckBox122.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1382.ImageIndex = 12
        Else
            CheckBox122.Font = Me.Font
            Label1382.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Image-12-only handler for Label1383.
    ''' </summary>
    Private Sub CheckBox129_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox129.CheckedChanged
        If CheckBox129.Checked = True Then
            CheckBox129.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1383.ImageIndex = 12
        Else
            CheckBox129.Font = Me.Font
            Label1383.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' CheckBox187 maps to Label1386 and CheckBox186 maps to Label1385 below. The box order here
    ''' does not follow the label order.
    ''' </summary>
    Private Sub CheckBox187_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox187.CheckedChanged
        If CheckBox187.Checked = True Then
            CheckBox187.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1386.ImageIndex = 12
        Else
            CheckBox187.Font = Me.Font
            Label1386.ImageIndex = -1
        End If
    End Sub

    Private Sub CheckBox186_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox186.CheckedChanged
        If CheckBox186.Checked = True Then
            CheckBox186.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1385.ImageIndex = 12
        Else
            CheckBox186.Font = Me.Font
            Label1385.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' CheckBox134 maps to Label1384.
    ''' </summary>
    Private Sub CheckBox134_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox134.CheckedChanged
        If CheckBox134.Checked = True Then
            CheckBox134.Font = New Font("Arial", 9, FontStyle.Bold)
            Label1384.ImageIndex = 12
        Else
            CheckBox134.Font = Me.Font
            Label1384.ImageIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Shows the state as caption text. Checked reads AUTO and unchecked reads OFF, so the caption
    ''' changes as well as the font.
    ''' </summary>
    Private Sub CheckBoxGloves_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGloves.CheckedChanged
        If CheckBoxGloves.Checked = True Then
            CheckBoxGloves.Font = New Font("Arial", 9, FontStyle.Bold)
            ' The caption is set on every change, so text set at design time only lasts until the
            ' first toggle.
            CheckBoxGloves.Text = "AUTO"
        Else
            CheckBoxGloves.Font = Me.Font
            CheckBoxGloves.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Sets the caption to ON or OFF along with the font.
    ''' </summary>
    Private Sub CheckBoxTape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTape.CheckedChanged
        If CheckBoxTape.Checked = True Then
            CheckBoxTape.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBoxTape.Text = "ON"
        Else
            CheckBoxTape.Font = Me.Font
            CheckBoxTape.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' The two states read Tight and Baggy in the caption.
    ''' </summary>
    Private Sub CheckBox_tight_kit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_tight_kit.CheckedChanged
        If CheckBox_tight_kit.Checked = True Then
            CheckBox_tight_kit.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox_tight_kit.Text = "Tight"
        Else
            CheckBox_tight_kit.Font = Me.Font
            CheckBox_tight_kit.Text = "Baggy"
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause binds this method, so it runs only if it is attached with AddHandler or
    ''' called directly. Without that, toggling CheckBox_Untucked leaves its caption unchanged.
    ''' </summary>
    Private Sub CheckBox_Untucked_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox_Untucked.Checked = True Then
            CheckBox_Untucked.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox_Untucked.Text = "Untucked"
        Else
            CheckBox_Untucked.Font = Me.Font
            CheckBox_Untucked.Text = "Tucked In"
        End If
    End Sub

    ''' <summary>
    ''' Sets the caption to ON or OFF, the same as CheckBoxTape.
    ''' </summary>
    Private Sub CheckBox85_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox85.CheckedChanged
        If CheckBox85.Checked = True Then
            CheckBox85.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox85.Text = "ON"
        Else
            CheckBox85.Font = Me.Font
            CheckBox85.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Colours the swatch TextBoxCUS from the colour chosen in ComboBoxCUS, and the combo box is
    ''' usable only while the box is checked.
    ''' </summary>
    Private Sub CheckBoxUndershort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUndershort.CheckedChanged
        ' The combo position is read before the branch, so the swatch shows whatever was selected
        ' when the box was toggled. Changing the combo box later does not recolour the swatch
        ' here.
        Dim indexCouleur As Integer = ComboBoxCUS.SelectedIndex
        If CheckBoxUndershort.Checked = True Then
            CheckBoxUndershort.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCUS.Enabled = True
            Select Case indexCouleur
                Case 0
                    TextBoxCUS.BackColor = Color.White
                Case 1
                    TextBoxCUS.BackColor = Color.Black
                Case 2
                    TextBoxCUS.BackColor = Color.Red
                Case 3
                    TextBoxCUS.BackColor = Color.Blue
                Case 4
                    TextBoxCUS.BackColor = Color.Yellow
                Case 5
                    TextBoxCUS.BackColor = Color.Green
                Case 6
                    TextBoxCUS.BackColor = Color.Purple
                Case 7
                    ' Index 7 maps to the system Control colour, which makes the swatch look
                    ' empty.
                    TextBoxCUS.BackColor = Color.FromName("Control")
            End Select
        Else
            ' Unchecking disables the combo box and resets the swatch to the Control colour,
            ' whatever the index is.
            CheckBoxUndershort.Font = Me.Font
            ComboBoxCUS.Enabled = False
            TextBoxCUS.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Same swatch logic as the undershort box, but index 7 is Cyan here and a Case Else is
    ''' present.
    ''' </summary>
    Private Sub CheckBoxFBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFBR.CheckedChanged
        Dim indexCouleur As Integer = ComboBoxCFBR.SelectedIndex
        If CheckBoxFBR.Checked = True Then
            CheckBoxFBR.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCFBR.Enabled = True
            Select Case indexCouleur
                Case 0
                    TextBoxCFBR.BackColor = Color.White
                Case 1
                    TextBoxCFBR.BackColor = Color.Black
                Case 2
                    TextBoxCFBR.BackColor = Color.Red
                Case 3
                    TextBoxCFBR.BackColor = Color.Blue
                Case 4
                    TextBoxCFBR.BackColor = Color.Yellow
                Case 5
                    TextBoxCFBR.BackColor = Color.Green
                Case 6
                    TextBoxCFBR.BackColor = Color.Purple
                Case 7
                    TextBoxCFBR.BackColor = Color.Cyan
                ' The fallback covers -1 (no selection) and any index above 7, so the swatch is
                ' always reset to Control instead of keeping an old colour.
                Case Else
                    TextBoxCFBR.BackColor = Color.FromName("Control")
            End Select
        Else
            CheckBoxFBR.Font = Me.Font
            ComboBoxCFBR.Enabled = False
            TextBoxCFBR.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Swatch handler for ComboBoxCFBL and TextBoxCFBL. The index-to-colour table is the same as in
    ''' the CheckBoxFBR handler, including Cyan at 7.
    ''' </summary>
    Private Sub CheckBoxFBL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFBL.CheckedChanged
        Dim indexCouleur As Integer = ComboBoxCFBL.SelectedIndex
        If CheckBoxFBL.Checked = True Then
            CheckBoxFBL.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCFBL.Enabled = True
            Select Case indexCouleur
                Case 0
                    TextBoxCFBL.BackColor = Color.White
                Case 1
                    TextBoxCFBL.BackColor = Color.Black
                Case 2
                    TextBoxCFBL.BackColor = Color.Red
                Case 3
                    TextBoxCFBL.BackColor = Color.Blue
                Case 4
                    TextBoxCFBL.BackColor = Color.Yellow
                Case 5
                    TextBoxCFBL.BackColor = Color.Green
                Case 6
                    TextBoxCFBL.BackColor = Color.Purple
                Case 7
                    TextBoxCFBL.BackColor = Color.Cyan
                Case Else
                    TextBoxCFBL.BackColor = Color.FromName("Control")
            End Select
        Else
            CheckBoxFBL.Font = Me.Font
            ComboBoxCFBL.Enabled = False
            TextBoxCFBL.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Swatch handler for ComboBoxCWBR and TextBoxCWBR, with the same table and fallback as the FBR
    ''' and FBL handlers.
    ''' </summary>
    Private Sub CheckBoxWBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWBR.CheckedChanged
        Dim indexCouleur As Integer = ComboBoxCWBR.SelectedIndex
        If CheckBoxWBR.Checked = True Then
            CheckBoxWBR.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCWBR.Enabled = True
            Select Case indexCouleur
                Case 0
                    TextBoxCWBR.BackColor = Color.White
                Case 1
                    TextBoxCWBR.BackColor = Color.Black
                Case 2
                    TextBoxCWBR.BackColor = Color.Red
                Case 3
                    TextBoxCWBR.BackColor = Color.Blue
                Case 4
                    TextBoxCWBR.BackColor = Color.Yellow
                Case 5
                    TextBoxCWBR.BackColor = Color.Green
                Case 6
                    TextBoxCWBR.BackColor = Color.Purple
                Case 7
                    TextBoxCWBR.BackColor = Color.Cyan
                Case Else
                    TextBoxCWBR.BackColor = Color.FromName("Control")
            End Select
        Else
            CheckBoxWBR.Font = Me.Font
            ComboBoxCWBR.Enabled = False
            TextBoxCWBR.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Swatch handler for ComboBoxCWBL and TextBoxCWBL. A change to the colour order must be made
    ''' in all four Cyan-at-7 handlers and in the undershort handler, which maps 7 differently.
    ''' </summary>
    Private Sub CheckBoxWBL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWBL.CheckedChanged
        Dim indexCouleur As Integer = ComboBoxCWBL.SelectedIndex
        If CheckBoxWBL.Checked = True Then
            CheckBoxWBL.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCWBL.Enabled = True
            Select Case indexCouleur
                Case 0
                    TextBoxCWBL.BackColor = Color.White
                Case 1
                    TextBoxCWBL.BackColor = Color.Black
                Case 2
                    TextBoxCWBL.BackColor = Color.Red
                Case 3
                    TextBoxCWBL.BackColor = Color.Blue
                Case 4
                    TextBoxCWBL.BackColor = Color.Yellow
                Case 5
                    TextBoxCWBL.BackColor = Color.Green
                Case 6
                    TextBoxCWBL.BackColor = Color.Purple
                Case 7
                    TextBoxCWBL.BackColor = Color.Cyan
                Case Else
                    TextBoxCWBL.BackColor = Color.FromName("Control")
            End Select
        Else
            CheckBoxWBL.Font = Me.Font
            ComboBoxCWBL.Enabled = False
            TextBoxCWBL.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Starts a set of boxes marked by background colour instead of font. CF, SS and WF turn red,
    ''' AMF, SMF, CMF, WB and DMF turn green, SB, CB and CWP turn blue, and GK turns yellow.
    ''' </summary>
    Private Sub CheckBoxCF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCF.CheckedChanged
        If CheckBoxCF.Checked = True Then
            CheckBoxCF.BackColor = Color.Red
        Else
            ' Transparent lets the parent's background show through, so an unchecked box takes on
            ' its container's colour.
            CheckBoxCF.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxSS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSS.CheckedChanged
        If CheckBoxSS.Checked = True Then
            CheckBoxSS.BackColor = Color.Red
        Else
            CheckBoxSS.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxWF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWF.CheckedChanged
        If CheckBoxWF.Checked = True Then
            CheckBoxWF.BackColor = Color.Red
        Else
            CheckBoxWF.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' The first of the green group.
    ''' </summary>
    Private Sub CheckBoxAMF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAMF.CheckedChanged
        If CheckBoxAMF.Checked = True Then
            CheckBoxAMF.BackColor = Color.Green
        Else
            CheckBoxAMF.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxSMF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSMF.CheckedChanged
        If CheckBoxSMF.Checked = True Then
            CheckBoxSMF.BackColor = Color.Green
        Else
            CheckBoxSMF.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxCMF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCMF.CheckedChanged
        If CheckBoxCMF.Checked = True Then
            CheckBoxCMF.BackColor = Color.Green
        Else
            CheckBoxCMF.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxWB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWB.CheckedChanged
        If CheckBoxWB.Checked = True Then
            CheckBoxWB.BackColor = Color.Green
        Else
            CheckBoxWB.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxDMF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDMF.CheckedChanged
        If CheckBoxDMF.Checked = True Then
            CheckBoxDMF.BackColor = Color.Green
        Else
            CheckBoxDMF.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' The first of the blue group.
    ''' </summary>
    Private Sub CheckBoxSB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSB.CheckedChanged
        If CheckBoxSB.Checked = True Then
            CheckBoxSB.BackColor = Color.Blue
        Else
            CheckBoxSB.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCB.CheckedChanged
        If CheckBoxCB.Checked = True Then
            CheckBoxCB.BackColor = Color.Blue
        Else
            CheckBoxCB.BackColor = Color.Transparent
        End If
    End Sub
    Private Sub CheckBoxCWP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCWP.CheckedChanged
        If CheckBoxCWP.Checked = True Then
            CheckBoxCWP.BackColor = Color.Blue
        Else
            CheckBoxCWP.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' GK is the only box in this set that turns yellow.
    ''' </summary>
    Private Sub CheckBoxGK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGK.CheckedChanged
        If CheckBoxGK.Checked = True Then
            CheckBoxGK.BackColor = Color.Yellow
        Else
            CheckBoxGK.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Counted handler with image 13 for Label891 and Label941. It has no Handles clause, so
    ''' neither Count_Cards nor Remaining_Cards reacts to this box unless the method is attached to
    ''' the event with AddHandler.
    ''' </summary>
    Private Sub CheckBox87_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox87.Checked = True Then
            CheckBox87.Font = New Font("Arial", 9, FontStyle.Bold)
            Label891.ImageIndex = 13
            Label941.Enabled = True
            ' If the method is attached, it shares Count_Cards with the S17–S23 handlers, so these
            ' boxes and those boxes add to the same total.
            Count_Cards += 1
        Else
            CheckBox87.Font = Me.Font
            Label891.ImageIndex = -1
            Label941.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted image-13 handler for Label890 and Label940, with no Handles clause.
    ''' </summary>
    Private Sub CheckBox89_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox89.Checked = True Then
            CheckBox89.Font = New Font("Arial", 9, FontStyle.Bold)
            Label890.ImageIndex = 13
            Label940.Enabled = True
            Count_Cards += 1
        Else
            CheckBox89.Font = Me.Font
            Label890.ImageIndex = -1
            Label940.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted image-13 handler for Label889 and Label939, with no Handles clause.
    ''' </summary>
    Private Sub CheckBox91_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox91.Checked = True Then
            CheckBox91.Font = New Font("Arial", 9, FontStyle.Bold)
            Label889.ImageIndex = 13
            Label939.Enabled = True
            Count_Cards += 1
        Else
            CheckBox91.Font = Me.Font
            Label889.ImageIndex = -1
            Label939.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted image-13 handler for Label888 and Label938, with no Handles clause.
    ''' </summary>
    Private Sub CheckBox93_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox93.Checked = True Then
            CheckBox93.Font = New Font("Arial", 9, FontStyle.Bold)
            Label888.ImageIndex = 13
            Label938.Enabled = True
            Count_Cards += 1
        Else
            CheckBox93.Font = Me.Font
            Label888.ImageIndex = -1
            Label938.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted image-13 handler for Label887 and Label937, with no Handles clause.
    ''' </summary>
    Private Sub CheckBox95_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox95.Checked = True Then
            CheckBox95.Font = New Font("Arial", 9, FontStyle.Bold)
            Label887.ImageIndex = 13
            Label937.Enabled = True
            Count_Cards += 1
        Else
            CheckBox95.Font = Me.Font
            Label887.ImageIndex = -1
            Label937.Enabled = False
            Count_Cards -= 1
        End If
        Call Remaining_Cards()
    End Sub

    ''' <summary>
    ''' CheckBox94 comes after CheckBox95 and maps to Label886 and Label936. It is counted and has
    ''' no Handles clause, like the handlers above it.
    ''' </summary>
    Private Sub CheckBox94_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox94.Checked = True Then
            CheckBox94.Font = New Font("Arial", 9, FontStyle.Bold)
            Label886.ImageIndex = 13
            Label936.Enabled = True
            Count_Cards += 1
        Else
            CheckBox94.Font = Me.Font
            Label886.ImageIndex = -1
            Label936.Enabled = False
            Count_Cards -= 1
        End If
        ' Called last in both branches, as in every counted handler, so the display follows the
        ' latest counter value.
        Call Remaining_Cards()
    End Sub
End Class
