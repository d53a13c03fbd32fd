' Loads the goalkeeper-away or home kit of the team selected in ListTeam into one shared set of
' kit-editing controls whenever the matching radio button changes state. Both handlers take the
' same path: restyle their radio button, rebuild the two slot combo boxes from Parametres_2011
' counts and base slots, then branch on the team row's activation flag to show a standard slot, an
' extra slot or no slot. Slot data is read through Lire_Kits_Data, Lire_Font_Data and
' Lire_Numbers_Data only in the standard-slot branch, and only while
' Parametres_Generaux.DB_Load_TMP is True. Both handlers then copy the same set of per-kit DtTeam
' columns into the same controls, so the controls show whichever handler ran last.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "PLAYING HOME & GK AWAY KIT"
    ''' <summary>
    ''' Runs on both checking and unchecking. Only the font depends on the new state; everything
    ''' after it reloads the GK away kit either way.
    ''' </summary>
    Private Sub RdioBtnKitGKAway_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdioBtnKitGKAway.CheckedChanged
        ' Constant True used as the second Case label below, so Select Case sends a True
        ' DB_Load_TMP to the data read.
        Dim DB_Load_WasActive As Boolean = True
        If RdioBtnKitGKAway.Checked = True Then
            RdioBtnKitGKAway.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
        Else
            RdioBtnKitGKAway.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
        End If

        ' NUMBER OF KIT POSITION
        ComboBox_kit_loc.Items.Clear()
        Dim I As Integer
        ' One item per standard slot, stepping by 2 from Slots_First_Kits_GK. The item index
        ' equals the location stored in GKAwayLoc: location 3 shows Slots_First_Kits_GK + 6, the
        ' same value add1 computes later.
        For I = 0 To Parametres_2011.NB_Kits - 1
            ComboBox_kit_loc.Items.Add(2 * I + Parametres_2011.Slots_First_Kits_GK)
        Next I
        ' N/A sits at index NB_Kits, after every slot. It is the entry set through Text when the
        ' kit is not in a standard slot.
        ComboBox_kit_loc.Items.Add("N/A")

        ' NUMBER OF KIT EXTRA POSITION
        ComboBox_dt0f_LOC.Items.Clear()
        Dim A As Integer
        ' Extra slots follow the same 2-step scheme from ExtraSlots_First_Kits_GK. Here the item
        ' index equals GKAwayLoc when ActivGKAway is 1.
        For A = 0 To Parametres_2011.NB_ExtraKits - 1
            ComboBox_dt0f_LOC.Items.Add(2 * A + Parametres_2011.ExtraSlots_First_Kits_GK)
        Next A
        ComboBox_dt0f_LOC.Items.Add("N/A")

        ' Is -1 when no team is selected. The combos then stay freshly rebuilt with no selection,
        ' and every other control keeps its previous value.
        Dim T As Integer = ListTeam.SelectedIndex
        If (T >= 0) Then
            ' GK AWAY LOCATION 
            Select Case DtTeam.Rows(T)("ActivGKAway")
                Case 0
                    ' The list holds NB_Kits slots plus N/A, so a location above NB_Kits makes
                    ' this assignment throw ArgumentOutOfRangeException.
                    ComboBox_kit_loc.SelectedIndex = DtTeam.Rows(T)("GKAwayLoc")
                    ' Fonts and numbers take 4 slots per location: location 3 gives
                    ' Slots_First_Fonts_GKAway + 12.
                    TextBoxFont.Text = CStr(CInt(DtTeam.Rows(T)("GKAwayLoc")) * 4 + Parametres_2011.Slots_First_Fonts_GKAway)
                    TextBoxNumbers.Text = CStr(CInt(DtTeam.Rows(T)("GKAwayLoc")) * 4 + Parametres_2011.Slots_First_Numbers_GKAway)
                    ComboBox_dt0f_LOC.Text = "N/A"

                    ' READ DT:00 DATA                    
                    Select Case Parametres_Generaux.DB_Load_TMP
                        Case False
                        Case DB_Load_WasActive

                            ' These are the same addresses already on screen: add1 equals the
                            ' selected combo item, and add2 and add3 equal the TextBoxFont and
                            ' TextBoxNumbers values.
                            Dim add1 As Integer = CInt(DtTeam.Rows(T)("GKAwayLoc")) * 2 + Parametres_2011.Slots_First_Kits_GK
                            Dim add2 As Integer = CInt(DtTeam.Rows(T)("GKAwayLoc")) * 4 + Parametres_2011.Slots_First_Fonts_GKAway
                            Dim add3 As Integer = CInt(DtTeam.Rows(T)("GKAwayLoc")) * 4 + Parametres_2011.Slots_First_Numbers_GKAway

                            ' The kit and font readers are called on
                            ' Parametres_Generaux.Teams_Form, while the numbers reader is called
                            ' on this form. The GK handler passes False where the home handler
                            ' passes True.
                            Parametres_Generaux.Teams_Form.Lire_Kits_Data(add1, False)
                            Parametres_Generaux.Teams_Form.Lire_Font_Data(add2)
                            Lire_Numbers_Data(add3)

                    End Select

                ' Extra-slot kits use the ExtraSlots bases with the same 4-per-location step.
                ' Nothing is read from slot data in this branch.
                Case 1
                    ComboBox_kit_loc.Text = "N/A"
                    TextBoxFont.Text = CStr(CInt(DtTeam.Rows(T)("GKAwayLoc")) * 4 + Parametres_2011.ExtraSlots_First_Fonts_GKAway)
                    TextBoxNumbers.Text = CStr(CInt(DtTeam.Rows(T)("GKAwayLoc")) * 4 + Parametres_2011.ExtraSlots_First_Numbers_GKAway)
                    ' Needs GKAwayLoc to be at most NB_ExtraKits, the index of the extra list's
                    ' N/A item.
                    ComboBox_dt0f_LOC.SelectedIndex = DtTeam.Rows(T)("GKAwayLoc")

                ' Placeholders only; no slot address exists to show.
                Case 255
                    ComboBox_kit_loc.Text = "N/A"
                    TextBoxFont.Text = "---"
                    TextBoxNumbers.Text = "---"
                    ComboBox_dt0f_LOC.Text = "N/A"
            End Select

            ' Each row value is converted from Object on assignment. A NumericUpDown throws
            ' ArgumentOutOfRangeException for a value outside its Minimum to Maximum range, and a
            ' SelectedIndex past the combo's items throws the same.
            NumericUpDown_Kit_Model.Value = DtTeam.Rows(T)("GKAway3DModel")
            NumericUpDown_Collar.Value = DtTeam.Rows(T)("GKAwayCollar")
            CheckBox_Kit_Flag.Checked = DtTeam.Rows(T)("GKAwayFlag")
            ComboBox_Backname_Pos.SelectedIndex = DtTeam.Rows(T)("GKAwayBackNameLoc")
            ComboBox_NameShape.SelectedIndex = DtTeam.Rows(T)("GKAwayNameShape")
            ComboBox_Short_Num_Pos.SelectedIndex = DtTeam.Rows(T)("GKAwayShortNumPos")
            ComboBox_Front_Num_Pos.SelectedIndex = DtTeam.Rows(T)("GKAwayFrontNumPos")
            ComboBox_Sleeves_Badges.SelectedIndex = DtTeam.Rows(T)("GKAwaySleeve")
            AfficherColor(DtTeam.Rows(T)("GKAwayShirtColor"), PictureBoxShirtColor)
            AfficherColor(DtTeam.Rows(T)("GKAwayShortColor"), PictureBoxShortColor)
            AfficherColor(DtTeam.Rows(T)("GKAwaySocksColor"), PictureBoxSocksColor)
            ' The numbered controls map as follows: 119 and 120 hold the back number, 116 to 118
            ' the front number, 111 to 113 the shorts number, and 114 and 115 the font. The home
            ' handler fills the same controls in the same order.
            NumericUpDown119.Value = DtTeam.Rows(T)("GKAwayBack_Num_Pos_LR")
            NumericUpDown120.Value = DtTeam.Rows(T)("GKAwayBack_Num_Size")
            NumericUpDown116.Value = DtTeam.Rows(T)("GKAwayFront_Num_Size")
            NumericUpDown117.Value = DtTeam.Rows(T)("GKAwayFront_Num_Pos_UD")
            NumericUpDown118.Value = DtTeam.Rows(T)("GKAwayFront_Num_Pos_LR")
            NumericUpDown113.Value = DtTeam.Rows(T)("GKAwayShort_Num_Size")
            NumericUpDown111.Value = DtTeam.Rows(T)("GKAwayShort_Num_Pos_LR")
            NumericUpDown112.Value = DtTeam.Rows(T)("GKAwayShort_Num_Pos_UD")
            NumericUpDown114.Value = DtTeam.Rows(T)("GKAway_Font_Pos")
            NumericUpDown115.Value = DtTeam.Rows(T)("GKAway_Font_Size")
            ComboBox_Kit_Type.SelectedIndex = DtTeam.Rows(T)("GKAway_Tecfit")
            NumericUpDown_Icon_Form.Value = DtTeam.Rows(T)("GKAway_Icon_Form")
            AfficherColor(DtTeam.Rows(T)("GKAwaySecondShirtColor"), PictureBox_Second_Shirt_Color)
            ' Sleeve badge positions: 184 and 185 hold the left long and short sleeve, 183 and 186
            ' the right long and short sleeve.
            NumericUpDown184.Value = DtTeam.Rows(T)("GKAway_Long_Sleeve_Badge_Left_Pos")
            NumericUpDown185.Value = DtTeam.Rows(T)("GKAway_Short_Sleeve_Badge_Left_Pos")
            NumericUpDown183.Value = DtTeam.Rows(T)("GKAway_Long_Sleeve_Badge_Right_Pos")
            NumericUpDown186.Value = DtTeam.Rows(T)("GKAway_Short_Sleeve_Badge_Right_Pos")

        End If

    End Sub


    ''' <summary>
    ''' Mirror of the GK away handler, using PlHome columns, the _Pl and _PlHome slot bases and
    ''' ActivPlHome; the two need to stay in step. This handler also runs on both checking and
    ''' unchecking.
    ''' </summary>
    Private Sub RdioBtnKitHome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdioBtnKitHome.CheckedChanged
        Dim DB_Load_WasActive As Boolean = True
        If RdioBtnKitHome.Checked = True Then
            RdioBtnKitHome.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
        Else
            RdioBtnKitHome.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
        End If

        ' NUMBER OF KIT POSITION
        ComboBox_kit_loc.Items.Clear()
        Dim I As Integer
        ' Same item-index rule as the GK list: location 3 shows Slots_First_Kits_Pl + 6.
        For I = 0 To Parametres_2011.NB_Kits - 1
            ComboBox_kit_loc.Items.Add(2 * I + Parametres_2011.Slots_First_Kits_Pl)
        Next I
        ComboBox_kit_loc.Items.Add("N/A")

        ' NUMBER OF KIT EXTRA POSITION
        ComboBox_dt0f_LOC.Items.Clear()
        Dim A As Integer
        For A = 0 To Parametres_2011.NB_ExtraKits - 1
            ComboBox_dt0f_LOC.Items.Add(2 * A + Parametres_2011.ExtraSlots_First_Kits_Pl)
        Next A
        ComboBox_dt0f_LOC.Items.Add("N/A")

        Dim T As Integer = ListTeam.SelectedIndex
        If (T >= 0) Then
            ' HOME LOCATION 
            Select Case DtTeam.Rows(T)("ActivPlHome")
                Case 0
                    ComboBox_kit_loc.SelectedIndex = DtTeam.Rows(T)("PlHomeLoc")
                    ' Location 3 gives Slots_First_Fonts_PlHome + 12 here, and
                    ' Slots_First_Numbers_PlHome + 12 below.
                    TextBoxFont.Text = CStr(CInt(DtTeam.Rows(T)("PlHomeLoc")) * 4 + Parametres_2011.Slots_First_Fonts_PlHome)
                    TextBoxNumbers.Text = CStr(CInt(DtTeam.Rows(T)("PlHomeLoc")) * 4 + Parametres_2011.Slots_First_Numbers_PlHome)
                    ComboBox_dt0f_LOC.Text = "N/A"

                    ' READ DT:00 DATA                    
                    Select Case Parametres_Generaux.DB_Load_TMP
                        Case False
                        Case DB_Load_WasActive

                            Dim add1 As Integer = CInt(DtTeam.Rows(T)("PlHomeLoc")) * 2 + Parametres_2011.Slots_First_Kits_Pl
                            Dim add2 As Integer = CInt(DtTeam.Rows(T)("PlHomeLoc")) * 4 + Parametres_2011.Slots_First_Fonts_PlHome
                            Dim add3 As Integer = CInt(DtTeam.Rows(T)("PlHomeLoc")) * 4 + Parametres_2011.Slots_First_Numbers_PlHome

                            ' Passes True as the second argument, where the GK away handler passes
                            ' False.
                            Parametres_Generaux.Teams_Form.Lire_Kits_Data(add1, True)
                            Parametres_Generaux.Teams_Form.Lire_Font_Data(add2)
                            Lire_Numbers_Data(add3)

                    End Select

                Case 1
                    ComboBox_kit_loc.Text = "N/A"
                    ' Extra-slot font and number slots use the ExtraSlots PlHome bases, and no
                    ' slot data is read.
                    TextBoxFont.Text = CStr(CInt(DtTeam.Rows(T)("PlHomeLoc")) * 4 + Parametres_2011.ExtraSlots_First_Fonts_PlHome)
                    TextBoxNumbers.Text = CStr(CInt(DtTeam.Rows(T)("PlHomeLoc")) * 4 + Parametres_2011.ExtraSlots_First_Numbers_PlHome)
                    ComboBox_dt0f_LOC.SelectedIndex = DtTeam.Rows(T)("PlHomeLoc")

                Case 255
                    ComboBox_kit_loc.Text = "N/A"
                    TextBoxFont.Text = "---"
                    TextBoxNumbers.Text = "---"
                    ComboBox_dt0f_LOC.Text = "N/A"
            End Select

            ' Fills the same controls as the GK away handler from the PlHome columns, with the
            ' same range rules for NumericUpDown values and combo indices.
            NumericUpDown_Kit_Model.Value = DtTeam.Rows(T)("PlHome3DModel")
            NumericUpDown_Collar.Value = DtTeam.Rows(T)("PlHomeCollar")
            CheckBox_Kit_Flag.Checked = DtTeam.Rows(T)("PlHomeFlag")
            ComboBox_Backname_Pos.SelectedIndex = DtTeam.Rows(T)("PlHomeBackNameLoc")
            ComboBox_NameShape.SelectedIndex = DtTeam.Rows(T)("PlHomeNameShape")
            ComboBox_Short_Num_Pos.SelectedIndex = DtTeam.Rows(T)("PlHomeShortNumPos")
            ComboBox_Front_Num_Pos.SelectedIndex = DtTeam.Rows(T)("PlHomeFrontNumPos")
            ComboBox_Sleeves_Badges.SelectedIndex = DtTeam.Rows(T)("PlHomeSleeve")
            AfficherColor(DtTeam.Rows(T)("PlHomeShirtColor"), PictureBoxShirtColor)
            AfficherColor(DtTeam.Rows(T)("PlHomeShortColor"), PictureBoxShortColor)
            AfficherColor(DtTeam.Rows(T)("PlHomeSocksColor"), PictureBoxSocksColor)
            NumericUpDown119.Value = DtTeam.Rows(T)("PlHomeBack_Num_Pos_LR")
            NumericUpDown120.Value = DtTeam.Rows(T)("PlHomeBack_Num_Size")
            NumericUpDown116.Value = DtTeam.Rows(T)("PlHomeFront_Num_Size")
            NumericUpDown117.Value = DtTeam.Rows(T)("PlHomeFront_Num_Pos_UD")
            NumericUpDown118.Value = DtTeam.Rows(T)("PlHomeFront_Num_Pos_LR")
            NumericUpDown113.Value = DtTeam.Rows(T)("PlHomeShort_Num_Size")
            NumericUpDown111.Value = DtTeam.Rows(T)("PlHomeShort_Num_Pos_LR")
            NumericUpDown112.Value = DtTeam.Rows(T)("PlHomeShort_Num_Pos_UD")
            NumericUpDown114.Value = DtTeam.Rows(T)("PlHome_Font_Pos")
            NumericUpDown115.Value = DtTeam.Rows(T)("PlHome_Font_Size")
            ComboBox_Kit_Type.SelectedIndex = DtTeam.Rows(T)("PlHome_Tecfit")
            NumericUpDown_Icon_Form.Value = DtTeam.Rows(T)("PlHome_Icon_Form")
            AfficherColor(DtTeam.Rows(T)("PlHomeSecondShirtColor"), PictureBox_Second_Shirt_Color)
            NumericUpDown184.Value = DtTeam.Rows(T)("PlHome_Long_Sleeve_Badge_Left_Pos")
            NumericUpDown185.Value = DtTeam.Rows(T)("PlHome_Short_Sleeve_Badge_Left_Pos")
            NumericUpDown183.Value = DtTeam.Rows(T)("PlHome_Long_Sleeve_Badge_Right_Pos")
            NumericUpDown186.Value = DtTeam.Rows(T)("PlHome_Short_Sleeve_Badge_Right_Pos")

        End If
    End Sub

#End Region

End Class
