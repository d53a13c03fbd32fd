' Populates the team form's kit editor from two in-memory tables. One method shows the away player
' kit fields of a team's CL kit record in Table_CL_Kits_2013. The other shows the home goalkeeper
' kit fields from the team's own row in Table_Teams_2014. Both take the same path: rebuild the two
' slot combo boxes, turn the selected row into a team ID, resolve that ID to a row index, then
' branch on an activation flag to decide whether the kit sits in a standard slot, an extra slot or
' none. In DB_MODE the computed slot numbers go to the Lire_ reader methods, while the remaining
' fields are copied straight into the shared form controls, so whichever method ran last decides
' what the form shows.
Imports PelsaVan.Fonctions_Teams
Imports PelsaVan.Parametres_2013
Imports PelsaVan.Parametres_2014
Imports PelsaVan.ModuleBase
Imports System.Drawing
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.Gestion_Options
Imports PelsaVan.Language_module

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SI4 is a row index into Main_Form.Table_Teams_2014. The guard below tests the toolbar list
    ''' selection rather than SI4, so the caller must pass an index that exists in that table. The
    ''' kit record itself is read from Table_CL_Kits_2013, located through the team's ID.
    ''' </summary>
    Private Sub Afficher_CL_Kits_Player_Away(ByVal SI4 As Integer)

        Dim counter As Integer
        Dim counter2 As Integer


        Dim ID_CL_Team As Integer
        Dim Index_CL_Team As Integer

        Dim Index_Slots_Kit_Home_Cl_PL As Integer
        Dim Index_Slots_Font_Home_Cl_PL As Integer
        Dim Index_Slots_Number_Home_Cl_PL As Integer

        Dim Index_Slots_dt0f_Kit_Home_Cl_PL As Integer
        Dim Index_Slots_dt0f_Font_Home_Cl_PL As Integer
        Dim Index_Slots_dt0f_Number_Home_Cl_PL As Integer

        ' Items.Clear also drops the current selection, so the combo stays unselected until a
        ' branch below picks an entry. Item i holds slot 2*i + Slots_First_Kits_Pl_2013; if that
        ' base were 100, the items would read 100, 102, 104 and so on.
        ComboBox_kit_loc.Items.Clear()

        For counter = 0 To NB_Kits_2013 - 1

            ComboBox_kit_loc.Items.Add(2 * counter + Slots_First_Kits_Pl_2013)

        Next

        ' N/A is appended after the NB_Kits_2013 slot numbers, so it sits at index NB_Kits_2013;
        ' branches select it through Text when the kit is not in this slot range.
        ComboBox_kit_loc.Items.Add("N/A")

        ' The extra (dt0f) list is built the same way, spaced by two from
        ' ExtraSlots_First_Kits_Pl_2013, with its own trailing N/A.
        ComboBox_dt0f_LOC.Items.Clear()

        For counter2 = 0 To NB_ExtraKits_2013 - 1

            ComboBox_dt0f_LOC.Items.Add(2 * counter2 + ExtraSlots_First_Kits_Pl_2013)

        Next

        ComboBox_dt0f_LOC.Items.Add("N/A")

        If ToolStripListTeam.SelectedIndex >= 0 Then
            ID_CL_Team = Main_Form.Table_Teams_2014.Rows(SI4).Item("ID")

            ' An empty string from Find_Index_CL_Kits means no CL kit record exists. Nothing after
            ' this point then runs, so the rebuilt combos stay unselected and every other control
            ' keeps the previous team's values.
            If Find_Index_CL_Kits(ID_CL_Team) <> "" Then


                ' The lookup runs a second time and its result is implicitly converted to Integer;
                ' it indexes Table_CL_Kits_2013, not the team table.
                Index_CL_Team = Find_Index_CL_Kits(ID_CL_Team)

                ' The ActivPlHome flag picks where the kit is stored: 0 a standard slot, 1 an
                ' extra slot, 255 no kit. Any other value matches no case and leaves the slot
                ' controls as the rebuild left them, while the fields after End Select still load.
                ' In both slot cases the position comes from PlHomeLoc.
                Select Case Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("ActivPlHome")
                    Case 0

                        ' Because item i is 2*i + first slot, selecting index PlHomeLoc displays
                        ' the same kit slot computed for DB_MODE below. A PlHomeLoc above
                        ' NB_Kits_2013 makes SelectedIndex throw.
                        ComboBox_kit_loc.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")

                        ' Fonts and numbers step by four per location while kits step by two: for
                        ' PlHomeLoc = 3 the kit slot is 6 past Slots_First_Kits_Pl_2013, and the
                        ' font and number slots are 12 past their own bases. The Integer reaches
                        ' Text by implicit conversion to String.
                        TextBoxFont.Text = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + Slots_First_Fonts_PlAway_2013

                        TextBoxNumbers.Text = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + Slots_First_Numbers_PlAway_2013

                        ' The kit is not in the extra range, so the extra combo shows its trailing
                        ' N/A item.
                        ComboBox_dt0f_LOC.Text = "N/A"

                        ' Only DB_MODE reads slot data; the other three modes are empty cases, so
                        ' no reader runs for them.
                        Select Case EDIT_MODE
                            Case "DB_MODE"

                                ' The same arithmetic as the displayed values, so the slots read
                                ' match what the combo and text boxes show.
                                Index_Slots_Kit_Home_Cl_PL = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 2 + Slots_First_Kits_Pl_2013

                                Index_Slots_Font_Home_Cl_PL = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + Slots_First_Fonts_PlAway_2013

                                Index_Slots_Number_Home_Cl_PL = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + Slots_First_Numbers_PlAway_2013

                                ' False is passed here, where the goalkeeper method passes True
                                ' for the same parameter.
                                Lire_Kits_Data(Index_Slots_Kit_Home_Cl_PL, False)

                                Lire_Font_Data(Index_Slots_Font_Home_Cl_PL)

                                Lire_Numbers_Data(Index_Slots_Number_Home_Cl_PL)


                            Case "KITSERVER_MODE"

                            Case "OF_KITSERVER_MODE"

                            Case "OF_MODE"

                        End Select

                    ' Extra-slot branch: the same PlHomeLoc arithmetic is applied to the
                    ' ExtraSlots_ bases, and reading goes through the _DLC reader variants.
                    Case 1

                        ComboBox_kit_loc.Text = "N/A"

                        TextBoxFont.Text = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Fonts_PlAway_2013

                        TextBoxNumbers.Text = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Numbers_PlAway_2013

                        ' Item i of the extra combo is 2*i + ExtraSlots_First_Kits_Pl_2013; a
                        ' PlHomeLoc above NB_ExtraKits_2013 throws.
                        ComboBox_dt0f_LOC.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")

                        Select Case EDIT_MODE
                            Case "DB_MODE"

                                Index_Slots_dt0f_Kit_Home_Cl_PL = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 2 + ExtraSlots_First_Kits_Pl_2013

                                Index_Slots_dt0f_Font_Home_Cl_PL = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Fonts_PlAway_2013

                                Index_Slots_dt0f_Number_Home_Cl_PL = CInt(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Numbers_PlAway_2013

                                Lire_Kits_Data_DLC(Index_Slots_dt0f_Kit_Home_Cl_PL, False)

                                Lire_Font_Data_DLC(Index_Slots_dt0f_Font_Home_Cl_PL)

                                Lire_Numbers_Data_DLC(Index_Slots_dt0f_Number_Home_Cl_PL)


                            Case "KITSERVER_MODE"

                            Case "OF_KITSERVER_MODE"

                            Case "OF_MODE"

                        End Select

                    ' No kit: both combos show N/A, the font and number boxes show placeholders,
                    ' and the preview panel falls back to the base kit image.
                    Case 255

                        ComboBox_kit_loc.Text = "N/A"

                        TextBoxFont.Text = "---"

                        TextBoxNumbers.Text = "---"

                        ComboBox_dt0f_LOC.Text = "N/A"

                        ' The current image is set aside and disposed only after the new one is
                        ' assigned, so the panel never holds a disposed image, and the replaced
                        ' image's resources are released.
                        Dim Old_Kit_Image As Image = Panel_Kit.BackgroundImage
                        Panel_Kit.BackgroundImage = Image.FromFile(Path_Kit_Base)
                        If Old_Kit_Image IsNot Nothing Then Old_Kit_Image.Dispose()

                End Select

                ' These fields load for every flag value, including 255 and unmatched ones.
                ' NumericUpDown.Value and ComboBox.SelectedIndex throw when a stored value is
                ' outside the control's range or item count, which stops the remaining fields from
                ' loading.
                NumericUpDown_Kit_Model.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway3DModel")
                NumericUpDown_Collar.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayCollar")

                CheckBox_Kit_Flag.Checked = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayFlag")

                ComboBox_Backname_Pos.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayBackNameLoc")

                ComboBox_NameShape.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayNameShape")

                ComboBox_Short_Num_Pos.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayShortNumPos")

                ComboBox_Front_Num_Pos.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayFrontNumPos")

                ComboBox_Sleeves_Badges.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwaySleeve")

                ' AfficherColor receives the raw column value together with the picture box it
                ' paints.
                AfficherColor(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayShirtColor"), PictureBoxShirtColor)

                AfficherColor(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayShortColor"), PictureBoxShortColor)

                AfficherColor(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwaySocksColor"), PictureBoxSocksColor)


                ' The numbered NumericUpDown controls take back, front and short number placement,
                ' font placement and sleeve badge positions, one column each as the column names
                ' show.
                NumericUpDown119.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayBack_Num_Pos_LR")
                NumericUpDown120.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayBack_Num_Size")

                NumericUpDown116.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayFront_Num_Size")
                NumericUpDown117.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayFront_Num_Pos_UD")
                NumericUpDown118.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayFront_Num_Pos_LR")

                NumericUpDown113.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayShort_Num_Size")
                NumericUpDown111.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayShort_Num_Pos_LR")
                NumericUpDown112.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwayShort_Num_Pos_UD")


                NumericUpDown114.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Font_Pos")
                NumericUpDown115.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Font_Size")

                ' The Tecfit value is used directly as an item index of ComboBox_Kit_Type.
                ComboBox_Kit_Type.SelectedIndex = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Tecfit")

                NumericUpDown_Icon_Form.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Icon_Form")

                AfficherColor(Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAwaySecondShirtColor"), PictureBox_Second_Shirt_Color)


                NumericUpDown184.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Long_Sleeve_Badge_Left_Pos")

                NumericUpDown185.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Short_Sleeve_Badge_Left_Pos")

                NumericUpDown183.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Long_Sleeve_Badge_Right_Pos")

                NumericUpDown186.Value = Main_Form.Table_CL_Kits_2013.Rows(Index_CL_Team).Item("PlAway_Short_Sleeve_Badge_Right_Pos")

            End If

        End If


    End Sub

    ''' <summary>
    ''' Same flow as the CL method, but against Table_Teams_2014 alone. SI4 gives the team ID,
    ''' Find_Index_Team turns it into a row index in that same table, and kit slots use the GK
    ''' bases. Slot selection still reads ActivPlHome and PlHomeLoc, while the detail fields come
    ''' from GKHome columns.
    ''' </summary>
    Private Sub Afficher_Kits_GK_Home(ByVal SI4 As Integer)


        Dim counter As Integer
        Dim counter2 As Integer


        Dim ID_Team As Integer
        Dim Index_Team As Integer

        Dim Index_Slots_Kit_Home As Integer
        Dim Index_Slots_Font_Home As Integer
        Dim Index_Slots_Number_Home As Integer

        Dim Index_Slots_dt0f_Kit_Home As Integer
        Dim Index_Slots_dt0f_Font_Home As Integer
        Dim Index_Slots_dt0f_Number_Home As Integer

        ComboBox_kit_loc.Items.Clear()

        For counter = 0 To NB_Kits_2013 - 1

            ' Goalkeeper kit slots use their own first-slot base, again spaced by two, with N/A
            ' appended after them.
            ComboBox_kit_loc.Items.Add(2 * counter + Slots_First_Kits_GK_2013)

        Next

        ComboBox_kit_loc.Items.Add("N/A")

        ComboBox_dt0f_LOC.Items.Clear()

        For counter2 = 0 To NB_ExtraKits_2013 - 1

            ' Extra goalkeeper slots follow the same two-step spacing from
            ' ExtraSlots_First_Kits_GK_2013.
            ComboBox_dt0f_LOC.Items.Add(2 * counter2 + ExtraSlots_First_Kits_GK_2013)

        Next

        ComboBox_dt0f_LOC.Items.Add("N/A")

        If ToolStripListTeam.SelectedIndex >= 0 Then
            ID_Team = Main_Form.Table_Teams_2014.Rows(SI4).Item("ID")

            ' An empty string means the ID was not found, and the rest of the method is skipped.
            If Find_Index_Team(ID_Team) <> "" Then


                ' The resolved row index need not equal SI4; every read below uses it rather than
                ' SI4.
                Index_Team = Find_Index_Team(ID_Team)

                ' Same flag meanings as in the player method: 0 standard slot, 1 extra slot, 255
                ' no kit.
                Select Case Main_Form.Table_Teams_2014.Rows(Index_Team).Item("ActivPlHome")
                    Case 0

                        ComboBox_kit_loc.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")

                        ' With the GKHome bases and the four-per-location step, PlHomeLoc = 2
                        ' gives 8 past each font and number base, and a kit slot 4 past
                        ' Slots_First_Kits_GK_2013.
                        TextBoxFont.Text = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + Slots_First_Fonts_GKHome_2013

                        TextBoxNumbers.Text = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + Slots_First_Numbers_GKHome_2013

                        ComboBox_dt0f_LOC.Text = "N/A"

                        Select Case EDIT_MODE
                            Case "DB_MODE"

                                Index_Slots_Kit_Home = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 2 + Slots_First_Kits_GK_2013

                                Index_Slots_Font_Home = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + Slots_First_Fonts_GKHome_2013

                                Index_Slots_Number_Home = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + Slots_First_Numbers_GKHome_2013

                                ' True here versus False in the player method is the only
                                ' difference in this call to Lire_Kits_Data.
                                Lire_Kits_Data(Index_Slots_Kit_Home, True)

                                Lire_Font_Data(Index_Slots_Font_Home)

                                Lire_Numbers_Data(Index_Slots_Number_Home)


                            Case "KITSERVER_MODE"

                            Case "OF_KITSERVER_MODE"

                            Case "OF_MODE"

                        End Select

                    Case 1

                        ComboBox_kit_loc.Text = "N/A"

                        ' Extra-slot fonts and numbers use the ExtraSlots GKHome bases with the
                        ' same four-per-location step.
                        TextBoxFont.Text = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Fonts_GKHome_2013

                        TextBoxNumbers.Text = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Numbers_GKHome_2013

                        ComboBox_dt0f_LOC.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")

                        Select Case EDIT_MODE
                            Case "DB_MODE"

                                Index_Slots_dt0f_Kit_Home = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 2 + ExtraSlots_First_Kits_GK_2013

                                Index_Slots_dt0f_Font_Home = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Fonts_GKHome_2013

                                Index_Slots_dt0f_Number_Home = CInt(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("PlHomeLoc")) * 4 + ExtraSlots_First_Numbers_GKHome_2013

                                ' The DLC readers receive the GK extra-slot numbers, with the same
                                ' True flag as the standard-slot call.
                                Lire_Kits_Data_DLC(Index_Slots_dt0f_Kit_Home, True)

                                Lire_Font_Data_DLC(Index_Slots_dt0f_Font_Home)

                                Lire_Numbers_Data_DLC(Index_Slots_dt0f_Number_Home)


                            Case "KITSERVER_MODE"

                            Case "OF_KITSERVER_MODE"

                            Case "OF_MODE"

                        End Select

                    Case 255

                        ComboBox_kit_loc.Text = "N/A"

                        TextBoxFont.Text = "---"

                        TextBoxNumbers.Text = "---"

                        ComboBox_dt0f_LOC.Text = "N/A"

                        ' Same replace-then-dispose order as in the player method.
                        Dim Old_Kit_Image As Image = Panel_Kit.BackgroundImage
                        Panel_Kit.BackgroundImage = Image.FromFile(Path_Kit_Base)
                        If Old_Kit_Image IsNot Nothing Then Old_Kit_Image.Dispose()

                End Select

                ' The detail fields mirror the player method field for field, reading GKHome
                ' columns into the same controls.
                NumericUpDown_Kit_Model.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome3DModel")
                NumericUpDown_Collar.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeCollar")

                ' Checked receives the column value through implicit Boolean conversion.
                CheckBox_Kit_Flag.Checked = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeFlag")

                ComboBox_Backname_Pos.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeBackNameLoc")

                ComboBox_NameShape.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeNameShape")

                ComboBox_Short_Num_Pos.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeShortNumPos")

                ComboBox_Front_Num_Pos.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeFrontNumPos")

                ComboBox_Sleeves_Badges.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeSleeve")

                AfficherColor(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeShirtColor"), PictureBoxShirtColor)

                AfficherColor(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeShortColor"), PictureBoxShortColor)

                AfficherColor(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeSocksColor"), PictureBoxSocksColor)

                NumericUpDown119.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeBack_Num_Pos_LR")
                NumericUpDown120.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeBack_Num_Size")

                NumericUpDown116.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeFront_Num_Size")
                NumericUpDown117.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeFront_Num_Pos_UD")
                NumericUpDown118.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeFront_Num_Pos_LR")

                NumericUpDown113.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeShort_Num_Size")
                NumericUpDown111.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeShort_Num_Pos_LR")
                NumericUpDown112.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeShort_Num_Pos_UD")

                NumericUpDown114.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Font_Pos")
                NumericUpDown115.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Font_Size")

                ComboBox_Kit_Type.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Tecfit")

                NumericUpDown_Icon_Form.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Icon_Form")

                AfficherColor(Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHomeSecondShirtColor"), PictureBox_Second_Shirt_Color)

                ' The four badge controls are filled in the order 184, 185, 183, 186, pairing long
                ' and short sleeve positions for the left side and then the right.
                NumericUpDown184.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Long_Sleeve_Badge_Left_Pos")

                NumericUpDown185.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Short_Sleeve_Badge_Left_Pos")

                NumericUpDown183.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Long_Sleeve_Badge_Right_Pos")

                NumericUpDown186.Value = Main_Form.Table_Teams_2014.Rows(Index_Team).Item("GKHome_Short_Sleeve_Badge_Right_Pos")

            End If

        End If


    End Sub

End Class
