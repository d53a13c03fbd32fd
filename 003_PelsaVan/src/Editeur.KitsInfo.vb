' Loads one kit's settings for the team selected in ListTeam from the DTTeam table into a single
' shared set of editor controls. The checked radio button (home, away, goalkeeper home or
' goalkeeper away) picks which group of prefixed columns is read: PlHome, PlAway, GKHome or
' GKAway. Every branch writes the same controls, so the panel shows one kit at a time. Each branch
' rebuilds the kit slot list first. It then uses the kit's activation field to choose between a
' kit slot with derived font and number slots, a ComboBox_dt0f_LOC index, or no location, and
' finally copies the model, layout, badge and colour fields.
#Region "Imports"

Imports Microsoft.Win32
Imports System.Resources
Imports PES2014Lib.FreeImage
Imports PES2014Lib.PesTransfers
Imports PES2014Lib.PesMatchReferee
Imports PES2014Lib.PesTrophy
Imports PES2014Lib.PesRatings
Imports PES2014Lib.PesPlayers
Imports Microsoft.Office.Interop
Imports PES2014Lib.PesTeams
Imports PES2014Lib.PesClubManagers
Imports PES2014Lib.PesBoots
Imports PES2014Lib.PesOption_File
Imports PES2014Lib.PesReplay_Data

#End Region

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Only reads DTTeam and never writes back to it. The controls change only when this runs, so
    ''' they keep the previous team's or kit's values until it is called again.
    ''' </summary>
    Private Sub Afficher_kits_info()

        ' The list position doubles as the DTTeam row index, so ListTeam must list teams in the
        ' same order as the table's rows; SelectedIndex is -1 when nothing is selected.
        Dim Choix_Equipe As Integer = ListTeam.SelectedIndex
        ' Declared as Object because the activation field comes straight from the DataRow; the
        ' comparisons with 0, 1 and 255 below are then resolved at run time by late binding.
        Dim ActivPl As Object

        ' Guards against the -1 of an empty selection, which DTTeam.Rows would reject.
        If Not Choix_Equipe < 0 Then
            If RdioBtnKitHome.Checked = True Then

                ' Clearing also resets SelectedIndex to -1, so the selection made further down
                ' starts from a fresh list rather than one built for another kit type.
                Me.ComboBox_kit_loc.Items.Clear()
                For i As Integer = 0 To (Parametres_2011.NB_Kits - 1)
                    ' Entries are every second slot from the first outfield kit slot: with a
                    ' hypothetical NB_Kits of 3 and Slots_First_Kits_Pl of 10 the list would be
                    ' 10, 12, 14. The away branch builds the identical list, so home and away pick
                    ' from the same slots.
                    Me.ComboBox_kit_loc.Items.Add((2 * i) + Parametres_2011.Slots_First_Kits_Pl)
                Next
                ' The trailing N/A sits at index NB_Kits, so a stored location equal to NB_Kits
                ' selects it instead of a slot number.
                Me.ComboBox_kit_loc.Items.Add("N/A")

                ' The activation value decides how PlHomeLoc is read: 0 treats it as a kit slot
                ' index, 1 as an index into ComboBox_dt0f_LOC, and 255 as no location at all.
                ActivPl = DTTeam.Rows(Choix_Equipe)("ActivPlHome") ' field activation PlHome

                ' Any value other than 0, 1 or 255 matches no branch, leaving the four location
                ' controls with whatever the previous call put in them.
                If ActivPl = 0 Then
                    ' PlHomeLoc is a position in the list just built, not a slot number: a value
                    ' of 2 selects the third entry, 2 * 2 + Slots_First_Kits_Pl. A value outside 0
                    ' to NB_Kits makes SelectedIndex throw ArgumentOutOfRangeException.
                    Me.ComboBox_kit_loc.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeLoc") ' Maillots
                    ' Each location owns four font slots, so the font slot is four times the
                    ' location past the first PlHome font slot; location 2 gives
                    ' Slots_First_Fonts_PlHome + 8. The number slot on the next line is derived
                    ' the same way from its own base.
                    Me.TextBoxFont.Text = (CInt(DTTeam.Rows(Choix_Equipe)("PlHomeLoc")) * 4) + Parametres_2011.Slots_First_Fonts_PlHome ' Font
                    Me.TextBoxNumbers.Text = (CInt(DTTeam.Rows(Choix_Equipe)("PlHomeLoc")) * 4) + Parametres_2011.Slots_First_Numbers_PlHome ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                ElseIf ActivPl = 1 Then
                    ' With no kit slot in use, the slot combo and the font and number boxes get
                    ' placeholders, so no slot from the previously shown kit stays visible.
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    ' The same PlHomeLoc value is reused here as an index into ComboBox_dt0f_LOC,
                    ' whose items this method does not rebuild, so the index is checked against
                    ' whatever that list already holds.
                    Me.ComboBox_dt0f_LOC.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeLoc") ' Coulisse
                ElseIf ActivPl = 255 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                End If

                ' NumericUpDown.Value converts the field to Decimal and throws
                ' ArgumentOutOfRangeException outside the control's Minimum and Maximum, so the
                ' designer ranges must cover every value the table can hold; the same holds for
                ' each numeric control below.
                Me.NumericUpDown_Kit_Model.Value = DTTeam.Rows(Choix_Equipe)("PlHome3DModel")
                Me.NumericUpDown_Collar.Value = DTTeam.Rows(Choix_Equipe)("PlHomeCollar")

                ' The stored value is converted to Boolean, so any non-zero flag shows as checked.
                Me.CheckBox_Kit_Flag.Checked = DTTeam.Rows(Choix_Equipe)("PlHomeFlag")
                ' These fields are used directly as list positions, so each combo must already
                ' hold more items than the largest value stored in its field.
                Me.ComboBox_Backname_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeBackNameLoc")
                Me.ComboBox_NameShape.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeNameShape")
                Me.ComboBox_Short_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeShortNumPos")
                Me.ComboBox_Front_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeFrontNumPos")
                Me.ComboBox_Sleeves_Badges.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHomeSleeve")

                ' Shirt, short and socks colours each go to their own preview box through
                ' AfficherColor, with the column value passed unchanged.
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlHomeShirtColor"), PictureBoxShirtColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlHomeShortColor"), PictureBoxShortColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlHomeSocksColor"), PictureBoxSocksColor)

                ' The numbered controls are tied to fields only by these assignments, and all four
                ' branches map each control to the same column suffix; for example
                ' NumericUpDown119 receives the Back_Num_Pos_LR field of whichever kit is chosen.
                Me.NumericUpDown119.Value = DTTeam.Rows(Choix_Equipe)("PlHomeBack_Num_Pos_LR")
                Me.NumericUpDown120.Value = DTTeam.Rows(Choix_Equipe)("PlHomeBack_Num_Size")
                Me.NumericUpDown116.Value = DTTeam.Rows(Choix_Equipe)("PlHomeFront_Num_Size")
                Me.NumericUpDown117.Value = DTTeam.Rows(Choix_Equipe)("PlHomeFront_Num_Pos_UD")
                Me.NumericUpDown118.Value = DTTeam.Rows(Choix_Equipe)("PlHomeFront_Num_Pos_LR")
                Me.NumericUpDown113.Value = DTTeam.Rows(Choix_Equipe)("PlHomeShort_Num_Size")
                Me.NumericUpDown111.Value = DTTeam.Rows(Choix_Equipe)("PlHomeShort_Num_Pos_LR")
                Me.NumericUpDown112.Value = DTTeam.Rows(Choix_Equipe)("PlHomeShort_Num_Pos_UD")
                Me.NumericUpDown114.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Font_Pos")
                Me.NumericUpDown115.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Font_Size")
                ' The Tecfit field is a position in ComboBox_Kit_Type, not a numeric value.
                Me.ComboBox_Kit_Type.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlHome_Tecfit")
                Me.NumericUpDown_Icon_Form.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Icon_Form")
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlHomeSecondShirtColor"), PictureBox_Second_Shirt_Color)

                ' Sleeve badge positions are filled as long-then-short pairs for the left side,
                ' then for the right; the control numbers do not follow that order, so the column
                ' names are the only guide to which box shows which position.
                Me.NumericUpDown184.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Long_Sleeve_Badge_Left_Pos")
                Me.NumericUpDown185.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Short_Sleeve_Badge_Left_Pos")

                Me.NumericUpDown183.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Long_Sleeve_Badge_Right_Pos")
                Me.NumericUpDown186.Value = DTTeam.Rows(Choix_Equipe)("PlHome_Short_Sleeve_Badge_Right_Pos")

            ElseIf RdioBtnKitAway.Checked = True Then

                ' Away kits draw from the same Slots_First_Kits_Pl list as home kits; only the
                ' activation, location, font and number fields differ.
                Me.ComboBox_kit_loc.Items.Clear()
                For i As Integer = 0 To (Parametres_2011.NB_Kits - 1)
                    Me.ComboBox_kit_loc.Items.Add((2 * i) + Parametres_2011.Slots_First_Kits_Pl)
                Next
                Me.ComboBox_kit_loc.Items.Add("N/A")

                ' Same 0, 1, 255 activation rule as for the home kit, applied to ActivPlAway and
                ' PlAwayLoc.
                ActivPl = DTTeam.Rows(Choix_Equipe)("ActivPlAway") ' field activation PlAway

                If ActivPl = 0 Then
                    Me.ComboBox_kit_loc.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwayLoc") ' Maillots
                    ' Away fonts and numbers have their own bases, so the same location gives a
                    ' different font slot than for the home kit: location 1 gives
                    ' Slots_First_Fonts_PlAway + 4.
                    Me.TextBoxFont.Text = (CInt(DTTeam.Rows(Choix_Equipe)("PlAwayLoc")) * 4) + Parametres_2011.Slots_First_Fonts_PlAway ' Font
                    Me.TextBoxNumbers.Text = (CInt(DTTeam.Rows(Choix_Equipe)("PlAwayLoc")) * 4) + Parametres_2011.Slots_First_Numbers_PlAway ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                ElseIf ActivPl = 1 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    Me.ComboBox_dt0f_LOC.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwayLoc") ' Coulisse
                ElseIf ActivPl = 255 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                End If

                Me.NumericUpDown_Kit_Model.Value = DTTeam.Rows(Choix_Equipe)("PlAway3DModel")
                Me.NumericUpDown_Collar.Value = DTTeam.Rows(Choix_Equipe)("PlAwayCollar")

                Me.CheckBox_Kit_Flag.Checked = DTTeam.Rows(Choix_Equipe)("PlAwayFlag")
                Me.ComboBox_Backname_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwayBackNameLoc")
                Me.ComboBox_NameShape.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwayNameShape")
                Me.ComboBox_Short_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwayShortNumPos")
                Me.ComboBox_Front_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwayFrontNumPos")
                Me.ComboBox_Sleeves_Badges.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAwaySleeve")

                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlAwayShirtColor"), PictureBoxShirtColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlAwayShortColor"), PictureBoxShortColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlAwaySocksColor"), PictureBoxSocksColor)

                Me.NumericUpDown119.Value = DTTeam.Rows(Choix_Equipe)("PlAwayBack_Num_Pos_LR")
                Me.NumericUpDown120.Value = DTTeam.Rows(Choix_Equipe)("PlAwayBack_Num_Size")
                Me.NumericUpDown116.Value = DTTeam.Rows(Choix_Equipe)("PlAwayFront_Num_Size")
                Me.NumericUpDown117.Value = DTTeam.Rows(Choix_Equipe)("PlAwayFront_Num_Pos_UD")
                Me.NumericUpDown118.Value = DTTeam.Rows(Choix_Equipe)("PlAwayFront_Num_Pos_LR")
                Me.NumericUpDown113.Value = DTTeam.Rows(Choix_Equipe)("PlAwayShort_Num_Size")
                Me.NumericUpDown111.Value = DTTeam.Rows(Choix_Equipe)("PlAwayShort_Num_Pos_LR")
                Me.NumericUpDown112.Value = DTTeam.Rows(Choix_Equipe)("PlAwayShort_Num_Pos_UD")
                Me.NumericUpDown114.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Font_Pos")
                Me.NumericUpDown115.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Font_Size")
                Me.ComboBox_Kit_Type.SelectedIndex = DTTeam.Rows(Choix_Equipe)("PlAway_Tecfit")
                Me.NumericUpDown_Icon_Form.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Icon_Form")
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("PlAwaySecondShirtColor"), PictureBox_Second_Shirt_Color)

                Me.NumericUpDown184.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Long_Sleeve_Badge_Left_Pos")
                Me.NumericUpDown185.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Short_Sleeve_Badge_Left_Pos")

                Me.NumericUpDown183.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Long_Sleeve_Badge_Right_Pos")
                Me.NumericUpDown186.Value = DTTeam.Rows(Choix_Equipe)("PlAway_Short_Sleeve_Badge_Right_Pos")

            ElseIf RdioBtnKitGKHome.Checked = True Then

                Me.ComboBox_kit_loc.Items.Clear()
                For i As Integer = 0 To (Parametres_2011.NB_Kits - 1)
                    ' Goalkeeper kits switch the base to Slots_First_Kits_GK; the step of 2 and
                    ' the trailing N/A at index NB_Kits stay the same, and both goalkeeper
                    ' branches share this base.
                    Me.ComboBox_kit_loc.Items.Add((2 * i) + Parametres_2011.Slots_First_Kits_GK)
                Next
                Me.ComboBox_kit_loc.Items.Add("N/A")

                ' ActivGKHome follows the same 0, 1, 255 rule over GKHomeLoc.
                ActivPl = DTTeam.Rows(Choix_Equipe)("ActivGKHome") ' field activation GKHome

                If ActivPl = 0 Then
                    Me.ComboBox_kit_loc.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeLoc") ' Maillots
                    ' Font and number slots come from the goalkeeper home bases, again four slots
                    ' per location.
                    Me.TextBoxFont.Text = (CInt(DTTeam.Rows(Choix_Equipe)("GKHomeLoc")) * 4) + Parametres_2011.Slots_First_Fonts_GKHome ' Font
                    Me.TextBoxNumbers.Text = (CInt(DTTeam.Rows(Choix_Equipe)("GKHomeLoc")) * 4) + Parametres_2011.Slots_First_Numbers_GKHome ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                ElseIf ActivPl = 1 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    ' As for outfield kits, activation 1 reuses the location as a
                    ' ComboBox_dt0f_LOC index, against the same list the other kits use.
                    Me.ComboBox_dt0f_LOC.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeLoc") ' Coulisse
                ElseIf ActivPl = 255 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                End If

                Me.NumericUpDown_Kit_Model.Value = DTTeam.Rows(Choix_Equipe)("GKHome3DModel")
                Me.NumericUpDown_Collar.Value = DTTeam.Rows(Choix_Equipe)("GKHomeCollar")

                Me.CheckBox_Kit_Flag.Checked = DTTeam.Rows(Choix_Equipe)("GKHomeFlag")
                Me.ComboBox_Backname_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeBackNameLoc")
                Me.ComboBox_NameShape.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeNameShape")
                Me.ComboBox_Short_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeShortNumPos")
                Me.ComboBox_Front_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeFrontNumPos")
                Me.ComboBox_Sleeves_Badges.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHomeSleeve")

                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKHomeShirtColor"), PictureBoxShirtColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKHomeShortColor"), PictureBoxShortColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKHomeSocksColor"), PictureBoxSocksColor)

                Me.NumericUpDown119.Value = DTTeam.Rows(Choix_Equipe)("GKHomeBack_Num_Pos_LR")
                Me.NumericUpDown120.Value = DTTeam.Rows(Choix_Equipe)("GKHomeBack_Num_Size")
                Me.NumericUpDown116.Value = DTTeam.Rows(Choix_Equipe)("GKHomeFront_Num_Size")
                Me.NumericUpDown117.Value = DTTeam.Rows(Choix_Equipe)("GKHomeFront_Num_Pos_UD")
                Me.NumericUpDown118.Value = DTTeam.Rows(Choix_Equipe)("GKHomeFront_Num_Pos_LR")
                Me.NumericUpDown113.Value = DTTeam.Rows(Choix_Equipe)("GKHomeShort_Num_Size")
                Me.NumericUpDown111.Value = DTTeam.Rows(Choix_Equipe)("GKHomeShort_Num_Pos_LR")
                Me.NumericUpDown112.Value = DTTeam.Rows(Choix_Equipe)("GKHomeShort_Num_Pos_UD")
                Me.NumericUpDown114.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Font_Pos")
                Me.NumericUpDown115.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Font_Size")
                Me.ComboBox_Kit_Type.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKHome_Tecfit")
                Me.NumericUpDown_Icon_Form.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Icon_Form")

                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKHomeSecondShirtColor"), PictureBox_Second_Shirt_Color)

                Me.NumericUpDown184.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Long_Sleeve_Badge_Left_Pos")
                Me.NumericUpDown185.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Short_Sleeve_Badge_Left_Pos")

                Me.NumericUpDown183.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Long_Sleeve_Badge_Right_Pos")
                Me.NumericUpDown186.Value = DTTeam.Rows(Choix_Equipe)("GKHome_Short_Sleeve_Badge_Right_Pos")

            ElseIf RdioBtnKitGKAway.Checked = True Then

                Me.ComboBox_kit_loc.Items.Clear()
                For i As Integer = 0 To (Parametres_2011.NB_Kits - 1)
                    ' Same goalkeeper slot list as the goalkeeper home branch.
                    Me.ComboBox_kit_loc.Items.Add((2 * i) + Parametres_2011.Slots_First_Kits_GK)
                Next
                Me.ComboBox_kit_loc.Items.Add("N/A")

                ' Last activation check; when none of the four radio buttons is checked, no branch
                ' runs and every control keeps its previous value.
                ActivPl = DTTeam.Rows(Choix_Equipe)("ActivGKAway") ' field activation GKAway

                If ActivPl = 0 Then
                    Me.ComboBox_kit_loc.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwayLoc") ' Maillots
                    ' The goalkeeper away bases give the font slot; location 0 maps straight to
                    ' Slots_First_Fonts_GKAway.
                    Me.TextBoxFont.Text = (CInt(DTTeam.Rows(Choix_Equipe)("GKAwayLoc")) * 4) + Parametres_2011.Slots_First_Fonts_GKAway ' Font
                    Me.TextBoxNumbers.Text = (CInt(DTTeam.Rows(Choix_Equipe)("GKAwayLoc")) * 4) + Parametres_2011.Slots_First_Numbers_GKAway ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                ElseIf ActivPl = 1 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    Me.ComboBox_dt0f_LOC.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwayLoc") ' Coulisse
                ElseIf ActivPl = 255 Then
                    Me.ComboBox_kit_loc.Text = "N/A" ' Maillots
                    Me.TextBoxFont.Text = "---" ' Font
                    Me.TextBoxNumbers.Text = "---" ' Numbers
                    Me.ComboBox_dt0f_LOC.Text = "N/A" ' Coulisse
                End If

                ' The remaining goalkeeper away fields land in exactly the controls the other
                ' three branches fill, so the panel reads the same whichever kit is shown.
                Me.NumericUpDown_Kit_Model.Value = DTTeam.Rows(Choix_Equipe)("GKAway3DModel")
                Me.NumericUpDown_Collar.Value = DTTeam.Rows(Choix_Equipe)("GKAwayCollar")

                Me.CheckBox_Kit_Flag.Checked = DTTeam.Rows(Choix_Equipe)("GKAwayFlag")
                Me.ComboBox_Backname_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwayBackNameLoc")
                Me.ComboBox_NameShape.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwayNameShape")
                Me.ComboBox_Short_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwayShortNumPos")
                Me.ComboBox_Front_Num_Pos.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwayFrontNumPos")
                Me.ComboBox_Sleeves_Badges.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAwaySleeve")

                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKAwayShirtColor"), PictureBoxShirtColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKAwayShortColor"), PictureBoxShortColor)
                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKAwaySocksColor"), PictureBoxSocksColor)

                Me.NumericUpDown119.Value = DTTeam.Rows(Choix_Equipe)("GKAwayBack_Num_Pos_LR")
                Me.NumericUpDown120.Value = DTTeam.Rows(Choix_Equipe)("GKAwayBack_Num_Size")
                Me.NumericUpDown116.Value = DTTeam.Rows(Choix_Equipe)("GKAwayFront_Num_Size")
                Me.NumericUpDown117.Value = DTTeam.Rows(Choix_Equipe)("GKAwayFront_Num_Pos_UD")
                Me.NumericUpDown118.Value = DTTeam.Rows(Choix_Equipe)("GKAwayFront_Num_Pos_LR")
                Me.NumericUpDown113.Value = DTTeam.Rows(Choix_Equipe)("GKAwayShort_Num_Size")
                Me.NumericUpDown111.Value = DTTeam.Rows(Choix_Equipe)("GKAwayShort_Num_Pos_LR")
                Me.NumericUpDown112.Value = DTTeam.Rows(Choix_Equipe)("GKAwayShort_Num_Pos_UD")
                Me.NumericUpDown114.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Font_Pos")
                Me.NumericUpDown115.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Font_Size")
                Me.ComboBox_Kit_Type.SelectedIndex = DTTeam.Rows(Choix_Equipe)("GKAway_Tecfit")
                Me.NumericUpDown_Icon_Form.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Icon_Form")

                Me.AfficherColor(DTTeam.Rows(Choix_Equipe)("GKAwaySecondShirtColor"), PictureBox_Second_Shirt_Color)

                Me.NumericUpDown184.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Long_Sleeve_Badge_Left_Pos")
                Me.NumericUpDown185.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Short_Sleeve_Badge_Left_Pos")

                Me.NumericUpDown183.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Long_Sleeve_Badge_Right_Pos")
                ' The right short-sleeve badge position is the last value copied; nothing after it
                ' checks the controls against each other or stores them back.
                Me.NumericUpDown186.Value = DTTeam.Rows(Choix_Equipe)("GKAway_Short_Sleeve_Badge_Right_Pos")

            End If

        End If
    End Sub 'Afficher_kits_info

End Class 'Editeur
