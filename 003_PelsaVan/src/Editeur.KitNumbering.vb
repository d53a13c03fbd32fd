' Fills and reacts to the away-kit controls of the editor. When the away radio button changes, the
' two slot combo boxes are rebuilt and the away-kit fields of the team row selected in ListTeam
' are copied from DtTeam into the controls. Those assignments raise the change handlers further
' down. The handlers move, show or hide the name and number preview panels on this form and on
' KitsView, and swap the collar and form-icon images. The combo lists have to be filled before
' SelectedIndex is set from the row, because an index past the item count throws. SetPanelImage is
' shared by the image swaps so that each replaced bitmap is released.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Both fonts are created once and reused by the radio button and the flag checkbox, which
    ''' switch between them, bold when checked and regular when not.
    ''' </summary>
    Private ReadOnly KitBoldFont As New Font("Trebuchet MS", 9, FontStyle.Bold)
    Private ReadOnly KitRegularFont As New Font("Trebuchet MS", 8, FontStyle.Regular)

#Region "RDIOBTNKITAWAY"

    ''' <summary>
    ''' Runs on both check and uncheck, so the lists are rebuilt and the controls reloaded whenever
    ''' the button's state flips either way.
    ''' </summary>
    Private Sub RdioBtnKitAway_CheckedChanged(sender As System.Object,
                                                   e As System.EventArgs) Handles RdioBtnKitAway.CheckedChanged
        If RdioBtnKitAway.Checked = True Then
            RdioBtnKitAway.Font = KitBoldFont
        Else
            RdioBtnKitAway.Font = KitRegularFont
        End If

        ' Item r holds slot 2*r plus the base, followed by a final N/A entry. With base 10 and
        ' NB_Kits 3 the list is 10, 12, 14, N/A, so a location value r is also its item index and
        ' N/A sits at index NB_Kits.
        ComboBox_kit_loc.Items.Clear()
        For r As Integer = 0 To NB_Kits - 1
            ComboBox_kit_loc.Items.Add(2 * r + Slots_First_Kits_Pl)
        Next
        ComboBox_kit_loc.Items.Add("N/A")
        ' The extra-slot list uses the same step of 2 from its own base, so PlAwayLoc can index it
        ' directly in the Case 1 branch.
        ComboBox_dt0f_LOC.Items.Clear()
        For r As Integer = 0 To NB_ExtraKits - 1
            ComboBox_dt0f_LOC.Items.Add(2 * r + ExtraSlots_First_Kits_Pl)
        Next
        ComboBox_dt0f_LOC.Items.Add("N/A")

        ' With no team selected (index -1), only the lists are rebuilt and the other controls keep
        ' their previous values.
        Dim index As Integer = ListTeam.SelectedIndex
        If index >= 0 Then

            ' ActivPlAway chooses which slot range PlAwayLoc refers to: 0 the normal range, 1 the
            ' extra range, 255 none. Any other value matches no case and leaves the four slot
            ' controls unchanged.
            Select Case DtTeam.Rows(index)("ActivPlAway")
                Case 0

                    ' Font and number slots advance by 4 per location, whereas kit slots advance
                    ' by 2. For example, location 3 gives kit slot base+6 and font slot base+12.
                    ComboBox_kit_loc.SelectedIndex = DtTeam.Rows(index)("PlAwayLoc")
                    TextBoxFont.Text = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 4 + Slots_First_Fonts_PlAway
                    TextBoxNumbers.Text = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 4 + Slots_First_Numbers_PlAway
                    ' Only one of the two location combos shows a slot; the other shows N/A.
                    ComboBox_dt0f_LOC.Text = "N/A"

                    ' Slot data is read only while DB_Load_TMP is True. p1 to p3 recompute the
                    ' same slot numbers that the combo and text boxes now show.
                    If DB_Load_TMP = True Then
                        Dim p1 As Integer = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 2 + Slots_First_Kits_Pl
                        Dim p2 As Integer = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 4 + Slots_First_Fonts_PlAway
                        Dim p3 As Integer = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 4 + Slots_First_Numbers_PlAway

                        ' The kit and font reads go through Parametres_Generaux.Teams_Form, while
                        ' the numbers read uses this form's own Lire_Numbers_Data.
                        Parametres_Generaux.Teams_Form.Lire_Kits_Data(p1, False)
                        Parametres_Generaux.Teams_Form.Lire_Font_Data(p2)
                        Lire_Numbers_Data(p3)

                    End If
                Case 1
                    ComboBox_kit_loc.Text = "N/A"
                    ' Same step of 4, but from the 2013 extra bases. No slot data is read in this
                    ' branch.
                    TextBoxFont.Text = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 4 + ExtraSlots_First_Fonts_PlAway_2013
                    TextBoxNumbers.Text = CInt(DtTeam.Rows(index)("PlAwayLoc")) * 4 + ExtraSlots_First_Numbers_PlAway_2013
                    ComboBox_dt0f_LOC.SelectedIndex = DtTeam.Rows(index)("PlAwayLoc")
                ' All four slot controls get placeholders because the row has no away-kit
                ' location.
                Case 255
                    ComboBox_kit_loc.Text = "N/A"
                    TextBoxFont.Text = "---"
                    TextBoxNumbers.Text = "---"
                    ComboBox_dt0f_LOC.Text = "N/A"
            End Select

            ' The fields from here down load whatever ActivPlAway is. A NumericUpDown value
            ' outside its Minimum to Maximum range, or a SelectedIndex past the item count, throws
            ' ArgumentOutOfRangeException.
            NumericUpDown_Kit_Model.Value = DtTeam.Rows(index)("PlAway3DModel")
            NumericUpDown_Collar.Value = DtTeam.Rows(index)("PlAwayCollar")
            CheckBox_Kit_Flag.Checked = DtTeam.Rows(index)("PlAwayFlag")
            ' Set before the name shape. Back-name position 1 enables the shape combo and 2 fixes
            ' the Back_font_1 image, then the shape assignment runs its own handler, which can
            ' reposition Panel9 again.
            ComboBox_Backname_Pos.SelectedIndex = DtTeam.Rows(index)("PlAwayBackNameLoc")
            ComboBox_NameShape.SelectedIndex = DtTeam.Rows(index)("PlAwayNameShape")
            ComboBox_Short_Num_Pos.SelectedIndex = DtTeam.Rows(index)("PlAwayShortNumPos")
            ComboBox_Front_Num_Pos.SelectedIndex = DtTeam.Rows(index)("PlAwayFrontNumPos")

            ComboBox_Sleeves_Badges.SelectedIndex = DtTeam.Rows(index)("PlAwaySleeve")

            AfficherColor(DtTeam.Rows(index)("PlAwayShirtColor"), PictureBoxShirtColor)
            AfficherColor(DtTeam.Rows(index)("PlAwayShortColor"), PictureBoxShortColor)
            AfficherColor(DtTeam.Rows(index)("PlAwaySocksColor"), PictureBoxSocksColor)
            NumericUpDown119.Value = DtTeam.Rows(index)("PlAwayBack_Num_Pos_LR")
            NumericUpDown120.Value = DtTeam.Rows(index)("PlAwayBack_Num_Size")
            NumericUpDown116.Value = DtTeam.Rows(index)("PlAwayFront_Num_Size")
            NumericUpDown117.Value = DtTeam.Rows(index)("PlAwayFront_Num_Pos_UD")
            NumericUpDown118.Value = DtTeam.Rows(index)("PlAwayFront_Num_Pos_LR")
            NumericUpDown113.Value = DtTeam.Rows(index)("PlAwayShort_Num_Size")
            NumericUpDown111.Value = DtTeam.Rows(index)("PlAwayShort_Num_Pos_LR")
            NumericUpDown112.Value = DtTeam.Rows(index)("PlAwayShort_Num_Pos_UD")
            ' Set after the back-name position, so the stored value replaces the 24 or 2 that
            ' ComboBox_Backname_Pos_SelectedIndexChanged writes into NumericUpDown114.
            NumericUpDown114.Value = DtTeam.Rows(index)("PlAway_Font_Pos")
            NumericUpDown115.Value = DtTeam.Rows(index)("PlAway_Font_Size")
            ComboBox_Kit_Type.SelectedIndex = DtTeam.Rows(index)("PlAway_Tecfit")
            NumericUpDown_Icon_Form.Value = DtTeam.Rows(index)("PlAway_Icon_Form")
            AfficherColor(DtTeam.Rows(index)("PlAwaySecondShirtColor"), PictureBox_Second_Shirt_Color)
            NumericUpDown184.Value = DtTeam.Rows(index)("PlAway_Long_Sleeve_Badge_Left_Pos")
            NumericUpDown185.Value = DtTeam.Rows(index)("PlAway_Short_Sleeve_Badge_Left_Pos")
            NumericUpDown183.Value = DtTeam.Rows(index)("PlAway_Long_Sleeve_Badge_Right_Pos")
            NumericUpDown186.Value = DtTeam.Rows(index)("PlAway_Short_Sleeve_Badge_Right_Pos")

        End If

    End Sub
#End Region

    ''' <summary>
    ''' Value 0 clears the collar picture, and 1 to 4 load the matching numbered PNG from the
    ''' Ressources folder beside the executable and set Label903. A value above 4 changes neither.
    ''' </summary>
    Private Sub NumericUpDown_Collar_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown_Collar.ValueChanged
        Select Case NumericUpDown_Collar.Value
            Case 0
                SetPanelImage(PictureBox_Collar, Nothing)

            Case 1
                SetPanelImage(PictureBox_Collar, Application.StartupPath & "\Ressources\Edit mode\edit_collar_001.png")
                Label903.Text = "On Round"

            Case 2
                SetPanelImage(PictureBox_Collar, Application.StartupPath & "\Ressources\Edit mode\edit_collar_002.png")
                Label903.Text = "Off Round"

            Case 3
                SetPanelImage(PictureBox_Collar, Application.StartupPath & "\Ressources\Edit mode\edit_collar_003.png")
                Label903.Text = "On V Shape"

            Case 4
                SetPanelImage(PictureBox_Collar, Application.StartupPath & "\Ressources\Edit mode\edit_collar_004.png")
                Label903.Text = "Off V Shape"

        End Select
    End Sub

    ''' <summary>
    ''' Image.FromFile keeps its file locked until the image is disposed. Copying it into a new
    ''' Bitmap inside Using releases the file at once. The previous background is disposed only
    ''' after the replacement is assigned, so the control never holds a disposed image. If loading
    ''' throws, the old image stays in place and is not disposed.
    ''' </summary>
    Private Shared Sub SetPanelImage(target As Control, path As String)
        Dim old As Image = target.BackgroundImage
        If path Is Nothing Then
            target.BackgroundImage = Nothing
        Else
            Using img As Image = System.Drawing.Image.FromFile(path)
                target.BackgroundImage = New Bitmap(img)
            End Using
        End If
        If old IsNot Nothing Then old.Dispose()
    End Sub

#Region "Kit VISUALISATION"

    ''' <summary>
    ''' Index 0 hides the name panel on both forms and disables the shape choice, 1 places it near
    ''' the top with the shape choice enabled, and 2 places it lower with the fixed Back_font_1
    ''' image. KitsView coordinates are the small preview's doubled, for example (220,12) becomes
    ''' (440,24).
    ''' </summary>
    Private Sub ComboBox_Backname_Pos_SelectedIndexChanged(sender As System.Object,
                                                           e As System.EventArgs) Handles _
        ComboBox_Backname_Pos.SelectedIndexChanged
        Select Case ComboBox_Backname_Pos.SelectedIndex
            Case 0
                ComboBox_NameShape.Enabled = False
                Panel9.Visible = False
                KitsView.Panel9.Visible = False
            Case 1
                ' This default for NumericUpDown114 holds only until the loader writes
                ' PlAway_Font_Pos over it.
                NumericUpDown114.Value = 24
                ComboBox_NameShape.Enabled = True
                Panel9.Location = New Point(220, 12)
                Panel9.Visible = True
                KitsView.Panel9.Location = New Point(440, 24)
                KitsView.Panel9.Visible = True

            Case 2
                NumericUpDown114.Value = 2
                ComboBox_NameShape.Enabled = False
                Panel9.Location = New Point(220, 100)
                SetPanelImage(Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_1 .png")

                Panel9.Visible = True
                KitsView.Panel9.Location = New Point(440, 200)
                SetPanelImage(KitsView.Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_1 .png")

                KitsView.Panel9.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Shapes 0 and 1 only swap the image and keep the position set by the back-name handler.
    ''' Shapes 2 and 3 also move the panel to y 14, which is 28 on KitsView. This also runs when the
    ''' combo is disabled, because SelectedIndex can still be set in code.
    ''' </summary>
    Private Sub ComboBox_NameShape_SelectedIndexChanged(sender As System.Object,
                                                        e As System.EventArgs) Handles _
        ComboBox_NameShape.SelectedIndexChanged
        Select Case ComboBox_NameShape.SelectedIndex
            Case 0
                SetPanelImage(Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_1 .png")
                SetPanelImage(KitsView.Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_1 .png")

            Case 1
                SetPanelImage(Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_2 .png")
                SetPanelImage(KitsView.Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_2 .png")

            Case 2

                Panel9.Location = New Point(220, 14)
                SetPanelImage(Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_3 .png")

                KitsView.Panel9.Location = New Point(440, 28)
                SetPanelImage(KitsView.Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_3 .png")

            Case 3

                Panel9.Location = New Point(220, 14)
                SetPanelImage(Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_4 .png")

                KitsView.Panel9.Location = New Point(440, 28)
                SetPanelImage(KitsView.Panel9, Application.StartupPath & "\Ressources\Kits\Back_font_4 .png")

        End Select

    End Sub

    ''' <summary>
    ''' Index 0 hides the front number panel on both forms. Otherwise KitsView gets the same point
    ''' doubled, for example (91,62) becomes (182,124).
    ''' </summary>
    Private Sub ComboBox_Front_Num_Pos_SelectedIndexChanged(sender As System.Object,
                                                            e As System.EventArgs) Handles _
        ComboBox_Front_Num_Pos.SelectedIndexChanged
        Select Case ComboBox_Front_Num_Pos.SelectedIndex
            Case 0
                Panel11.Visible = False
                KitsView.Panel11.Visible = False

            Case 1
                Panel11.Location = New Point(91, 62)
                Panel11.Visible = True
                KitsView.Panel11.Location = New Point(91 * 2, 62 * 2)
                KitsView.Panel11.Visible = True

            Case 2
                Panel11.Location = New Point(63, 40)
                Panel11.Visible = True
                KitsView.Panel11.Location = New Point(63 * 2, 40 * 2)
                KitsView.Panel11.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors the front-number handler for the shorts panel, again doubling each point for
    ''' KitsView, for example (145,227) becomes (290,454).
    ''' </summary>
    Private Sub ComboBox_Short_Num_Pos_SelectedIndexChanged(sender As System.Object,
                                                            e As System.EventArgs) Handles _
        ComboBox_Short_Num_Pos.SelectedIndexChanged
        Select Case ComboBox_Short_Num_Pos.SelectedIndex
            Case 0
                Panel10.Visible = False
                KitsView.Panel10.Visible = False

            Case 1
                Panel10.Location = New Point(145, 227)
                Panel10.Visible = True
                KitsView.Panel10.Location = New Point(145 * 2, 227 * 2)
                KitsView.Panel10.Visible = True

            Case 2
                Panel10.Location = New Point(39, 213)
                Panel10.Visible = True
                KitsView.Panel10.Location = New Point(39 * 2, 213 * 2)
                KitsView.Panel10.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same shared fonts as the away radio button to show the checked state in bold.
    ''' </summary>
    Private Sub CheckBox_Kit_FLag_CheckedChanged(sender As System.Object,
                                                 e As System.EventArgs) Handles CheckBox_Kit_Flag.CheckedChanged
        If CheckBox_Kit_Flag.Checked = True Then
            CheckBox_Kit_Flag.Font = KitBoldFont
        Else
            CheckBox_Kit_Flag.Font = KitRegularFont
        End If

    End Sub

#End Region

#Region "Kit Form Icon"

    ''' <summary>
    ''' Each value from 0 to 16 selects the resource with the same number. A value outside that
    ''' range leaves the current icon in place.
    ''' </summary>
    Private Sub NumericUpDown_Icon_Form_ValueChanged(sender As Object, e As EventArgs) _
        Handles NumericUpDown_Icon_Form.ValueChanged

        Select Case NumericUpDown_Icon_Form.Value
            Case 0
                Panel12.BackgroundImage = My.Resources.Form_icon0
            Case 1
                Panel12.BackgroundImage = My.Resources.Form_icon1
            Case 2
                Panel12.BackgroundImage = My.Resources.Form_icon2
            Case 3
                Panel12.BackgroundImage = My.Resources.Form_icon3
            Case 4
                Panel12.BackgroundImage = My.Resources.Form_icon4
            Case 5
                Panel12.BackgroundImage = My.Resources.Form_icon5
            Case 6
                Panel12.BackgroundImage = My.Resources.Form_icon6
            Case 7
                Panel12.BackgroundImage = My.Resources.Form_icon7
            Case 8
                Panel12.BackgroundImage = My.Resources.Form_icon8
            Case 9
                Panel12.BackgroundImage = My.Resources.Form_icon9
            Case 10
                Panel12.BackgroundImage = My.Resources.Form_icon10
            Case 11
                Panel12.BackgroundImage = My.Resources.Form_icon11
            Case 12
                Panel12.BackgroundImage = My.Resources.Form_icon12
            Case 13
                Panel12.BackgroundImage = My.Resources.Form_icon13
            Case 14
                Panel12.BackgroundImage = My.Resources.Form_icon14
            Case 15
                Panel12.BackgroundImage = My.Resources.Form_icon15
            Case 16
                Panel12.BackgroundImage = My.Resources.Form_icon16

        End Select
    End Sub

#End Region

End Class
