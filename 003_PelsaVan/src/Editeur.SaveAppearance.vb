' Copies the player and team edits made on the form into the in-memory data. Save_Players_6 writes
' a player's face, hair, body and colour fields into one row of `table`, and Save_Players_8 writes
' that player's kit and accessory fields into a row of the same table. Button_Save8_Click works
' out which row of `table` the selected ListPlayer entry stands for, saves it through
' Save_Players_8, redisplays the list and restores the selection. ButtonSaveForm_Click saves the
' selected team's temporary formation data through one of two routines chosen by DB_Load_TMP. It
' then reads 32 rows of TableFormationTmp into numb11 and rost11, copies that team's roster and
' number bytes into Rosters_Numbers_Data_2011, and reloads and redisplays the team.
Imports System.Math
Imports System.Drawing.Imaging
Imports ComponentFactory.Krypton.Toolkit
Imports Bass
Imports PES2014Lib.PES2014_Structures

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' SI is a row position in `table`, not a list position, so it must already be resolved and in
    ''' range or Rows(SI) throws. Values are stored exactly as the controls give them: NumericUpDown
    ''' values as Decimal, combo text as a string, combo positions as Integer.
    ''' </summary>
    Private Sub Save_Players_6(ByVal SI As Integer)
        table.Rows(SI)("FaceMode") = ComboBoxFaceMode.SelectedItem
        table.Rows(SI)("HairMode") = ComboBoxHairMode.SelectedItem

        ' The face mode decides what FaceSlot holds. Modes 0 and 2 store the combo's text and mode
        ' 3 stores its 0-based position, all three with LinkingFace False. Mode 1 stores the
        ' 1-based position (SelectedIndex 4 gives 5) and sets LinkingFace True. Any other index,
        ' such as -1 when nothing is selected, leaves both columns as they were.
        Select Case ComboBoxFaceMode.SelectedIndex
            Case 0
                table.Rows(SI)("FaceSlot") = ComboBoxSpecialFace.Text
                table.Rows(SI)("LinkingFace") = False
            Case 1
                table.Rows(SI)("FaceSlot") = ComboBoxSpecialFace.SelectedIndex + 1
                table.Rows(SI)("LinkingFace") = True
            Case 2
                table.Rows(SI)("FaceSlot") = ComboBoxSpecialFace.Text
                table.Rows(SI)("LinkingFace") = False
            Case 3
                table.Rows(SI)("FaceSlot") = ComboBoxSpecialFace.SelectedIndex
                table.Rows(SI)("LinkingFace") = False
        End Select


        ' Hair follows the face rules for modes 0 to 2, but there is no mode 3 case. A hair mode
        ' of 3, or -1, therefore leaves Hairslot and LinkingHair unchanged in the row.
        Select Case ComboBoxHairMode.SelectedIndex
            Case 0
                table.Rows(SI)("Hairslot") = ComboBoxSpecialHair.Text
                table.Rows(SI)("LinkingHair") = False
            Case 1
                table.Rows(SI)("Hairslot") = ComboBoxSpecialHair.SelectedIndex + 1
                table.Rows(SI)("LinkingHair") = True
            Case 2
                table.Rows(SI)("Hairslot") = ComboBoxSpecialHair.Text
                table.Rows(SI)("LinkingHair") = False
        End Select

        table.Rows(SI)("NeckLength") = NUDNeckL.Value
        table.Rows(SI)("NeckWidth") = NUDNeckW.Value
        table.Rows(SI)("ShoulderHeight") = NUDShoulderH.Value
        table.Rows(SI)("ShoulderWidth") = NUDShoulderW.Value
        table.Rows(SI)("Chest") = NUDChest.Value
        table.Rows(SI)("Waist") = NUDWaist.Value
        table.Rows(SI)("Arm") = NUDArm.Value
        table.Rows(SI)("LegCirc") = NUDLegC.Value
        table.Rows(SI)("Calf") = NUDCalf.Value
        table.Rows(SI)("LegLength") = NUDLegL.Value
        table.Rows(SI)("SkinColor") = NUDSkinColor.Value
        table.Rows(SI)("SkinTexture") = NUDSkinTexture.Value

        table.Rows(SI)("Wrinkles") = NumericUpDown126.Value
        table.Rows(SI)("Facial_Build") = NumericUpDown140.Value
        table.Rows(SI)("Jaw_Width_Height") = NumericUpDown139.Value
        table.Rows(SI)("Jaw_Width_Width") = NumericUpDown138.Value
        table.Rows(SI)("Cheekbone_Size") = NumericUpDown137.Value
        table.Rows(SI)("Cheek_Size") = NumericUpDown136.Value
        table.Rows(SI)("Face_Size") = NumericUpDown135.Value
        table.Rows(SI)("Face_Position") = NumericUpDown134.Value
        table.Rows(SI)("Forehead") = NumericUpDown133.Value
        table.Rows(SI)("HeadLength") = NUDHeadL.Value
        table.Rows(SI)("HeadWidth") = NUDHeadW.Value
        table.Rows(SI)("HeadDepth") = NUDHeadD.Value

        table.Rows(SI)("Eyebrow_Shape") = NumericUpDown127.Value
        table.Rows(SI)("Eyebrow_Thickness") = NumericUpDown128.Value
        table.Rows(SI)("Eyebrow_Type") = NumericUpDown129.Value
        table.Rows(SI)("Brows_Angle") = NumericUpDown145.Value
        table.Rows(SI)("Brows_Height") = NumericUpDown144.Value
        table.Rows(SI)("Eyebrow_Spacing") = NumericUpDown143.Value
        table.Rows(SI)("Brow_Lenght") = NumericUpDown142.Value
        table.Rows(SI)("Brows_Depth_Forehead") = NumericUpDown141.Value
        table.Rows(SI)("Brows_Darkness") = NumericUpDown130.Value

        ' Each colour channel is stored at a quarter of the 0–255 scale through integer division:
        ' 255 becomes 63 and 130 becomes 32. Colours that differ only in their lowest two bits
        ' therefore save the same value. The beard, hair and accessory hair colours below use the
        ' same scaling.
        table.Rows(SI)("Eyebrow_Color1_R") = PictureBox39.BackColor.R \ 4

        table.Rows(SI)("Eyebrow_Color2_G") = PictureBox39.BackColor.G \ 4

        table.Rows(SI)("Eyebrow_Color3_B") = PictureBox39.BackColor.B \ 4

        table.Rows(SI)("Eyes") = NumericUpDown110.Value
        table.Rows(SI)("Bottom_Eyelid") = NumericUpDown109.Value
        table.Rows(SI)("Eye_Shape") = NumericUpDown158.Value
        table.Rows(SI)("Eye_Size_Upper") = NumericUpDown157.Value
        table.Rows(SI)("Eye_Size_Lower") = NumericUpDown156.Value
        table.Rows(SI)("Eye_Width") = NumericUpDown155.Value
        table.Rows(SI)("Eye_Position_Height") = NumericUpDown154.Value
        table.Rows(SI)("Eye_Position_Distance") = NumericUpDown153.Value
        table.Rows(SI)("Inner_Eye_Corner") = NumericUpDown132.Value
        table.Rows(SI)("Eye_Corner") = NumericUpDown152.Value
        table.Rows(SI)("Eyes_Depth") = NumericUpDown151.Value
        table.Rows(SI)("Eyes_Pupil_Size") = NumericUpDown150.Value
        table.Rows(SI)("Eyes_Pupil_Position_Vertical") = NumericUpDown149.Value
        table.Rows(SI)("Eyes_Pupil_Position_Horizontal") = NumericUpDown159.Value

        ' Eye colour 1 is saved as the combo's 0-based position, which is -1 when nothing is
        ' selected, while eye colour 2 comes from a numeric box.
        table.Rows(SI)("Eyes_Color1") = ComboBox40.SelectedIndex
        table.Rows(SI)("Eyes_Color2") = NumericUpDown_EyesColor2.Value

        table.Rows(SI)("Ear_Shape") = NumericUpDown162.Value
        table.Rows(SI)("Ears_Size_Lenght") = NumericUpDown161.Value
        table.Rows(SI)("Ears_Size_Width") = NumericUpDown160.Value

        table.Rows(SI)("Nose_Depth_Size1") = NumericUpDown176.Value
        table.Rows(SI)("Nose_Depth_Size2") = NumericUpDown175.Value
        table.Rows(SI)("Nasal_Bridge_Width_Lenght") = NumericUpDown174.Value
        table.Rows(SI)("Nasal_Bridge_Width_Width") = NumericUpDown173.Value
        table.Rows(SI)("Nasal_Bridge") = NumericUpDown172.Value
        table.Rows(SI)("Nose_Angle") = NumericUpDown180.Value
        table.Rows(SI)("Nostril_Shape_Angle") = NumericUpDown179.Value
        table.Rows(SI)("Nostril_Shape_Thickness") = NumericUpDown178.Value
        table.Rows(SI)("Nostril_Size") = NumericUpDown177.Value

        table.Rows(SI)("Mouth_Type") = NumericUpDown131.Value
        table.Rows(SI)("Mouth_Width") = NumericUpDown170.Value
        table.Rows(SI)("Mouth_Position") = NumericUpDown169.Value
        table.Rows(SI)("Mouth_Depth_Lip_Protusion") = NumericUpDown168.Value
        table.Rows(SI)("Mouth_Depth") = NumericUpDown171.Value
        table.Rows(SI)("Mouth_Upper_Lip_Thickness") = NumericUpDown167.Value
        table.Rows(SI)("Mouth_Upper_Lip_Shape") = NumericUpDown166.Value
        table.Rows(SI)("Mouth_Lower_Lip_Thickness") = NumericUpDown165.Value
        table.Rows(SI)("Mouth_Lower_Lip_Shape") = NumericUpDown164.Value
        table.Rows(SI)("Mouth_Shape") = NumericUpDown163.Value

        table.Rows(SI)("Jaw_Lenght") = NumericUpDown148.Value
        table.Rows(SI)("Jaw_Width") = NumericUpDown147.Value
        table.Rows(SI)("Jaw_Depth") = NumericUpDown146.Value

        ' With beard type 0, only the type is written, so the darkness and beard colour already in
        ' the row are kept. Any other index, including -1, goes to Case Else. That case also
        ' writes the darkness as ComboBox42's text and the scaled PictureBox4 colour.
        Select Case ComboBox_Beard_Type.SelectedIndex

            Case 0

                table.Rows(SI)("Beard_Type") = ComboBox_Beard_Type.SelectedIndex

            Case Else

                table.Rows(SI)("Beard_Type") = ComboBox_Beard_Type.SelectedIndex
                table.Rows(SI)("Beard_Darkness") = ComboBox42.Text

                table.Rows(SI)("Beard_Color1_R") = PictureBox4.BackColor.R \ 4

                table.Rows(SI)("Beard_Color2_G") = PictureBox4.BackColor.G \ 4

                table.Rows(SI)("Beard_Color3_B") = PictureBox4.BackColor.B \ 4

        End Select

        table.Rows(SI)("Hair_Color1_R") = PictureBox37.BackColor.R \ 4

        table.Rows(SI)("Hair_Color2_G") = PictureBox37.BackColor.G \ 4

        table.Rows(SI)("Hair_Color3_B") = PictureBox37.BackColor.B \ 4

        table.Rows(SI)("Accessory_Hair_Color1_R") = PictureBox38.BackColor.R \ 4

        table.Rows(SI)("Accessory_Hair_Color2_G") = PictureBox38.BackColor.G \ 4


        table.Rows(SI)("Accessory_Hair_Color3_B") = PictureBox38.BackColor.B \ 4

    End Sub


    ''' <summary>
    ''' Saves the kit fields of the player selected in ListPlayer. ListPlayer positions are not
    ''' `table` rows, so the row comes from the "Index" column of whichever source the ComboBox1
    ''' mode displays.
    ''' </summary>
    Private Sub Button_Save8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Save8.Click
        Dim RTB As Integer
        RTB = ComboBox1.SelectedIndex
        Dim SI As Integer
        Dim i As Integer
        i = ListPlayer.SelectedIndex
        SI = ComboSelec.SelectedIndex

        ' Modes 0–2, 4–8 and 12 read the index through vuetriee, mode 3 through
        ' TableFormationListPlayer, and modes 9, 10 and 11 through tableDuplicate, tableDuplicate2
        ' and tableSearch. With no player selected (i = -1), or a mode outside these values,
        ' nothing is saved, but the list is still redisplayed and reselected below.
        Select Case RTB

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If i >= 0 Then
                    Dim SIP As Integer
                    SIP = vuetriee(i).Item("Index")
                    Save_Players_8(SIP)
                End If

            Case 3
                If i >= 0 Then
                    Dim SIP As Integer
                    SIP = TableFormationListPlayer.Rows(i).Item("Index")
                    Save_Players_8(SIP)
                End If
            Case 9
                If i >= 0 Then
                    Dim SIP As Integer
                    SIP = tableDuplicate.Rows(i).Item("Index")
                    Save_Players_8(SIP)
                End If
            Case 10
                If i >= 0 Then
                    Dim SIP As Integer
                    SIP = tableDuplicate2.Rows(i).Item("Index")
                    Save_Players_8(SIP)
                End If
            Case 11
                If i >= 0 Then
                    Dim SIP As Integer
                    SIP = tableSearch.Rows(i).Item("Index")
                    Save_Players_8(SIP)
                End If
        End Select
        ' The list is redisplayed after the save so the edit is shown.
        AfficherListPlayer()

        ' In mode 1 the selection is restored by looking PlayerName up through vuetriee.Find
        ' rather than by position. Every other mode reselects the stored ListIndex.
        If ComboBox1.SelectedIndex = 1 Then
            Dim PP As Integer
            PP = vuetriee.Find(PlayerName)
            ListPlayer.SelectedIndex = PP
        Else
            ListPlayer.SelectedIndex = ListIndex
        End If
    End Sub

    ''' <summary>
    ''' Writes the kit and accessory columns and the four move values into row SI of `table`. As in
    ''' Save_Players_6, SI must be a valid row position. Check boxes are stored as Boolean and combo
    ''' choices as 0-based positions, which are -1 when nothing is selected.
    ''' </summary>
    Private Sub Save_Players_8(ByVal SI As Integer)
        table.Rows(SI)("Boots") = ComboBoxBoots.SelectedIndex
        table.Rows(SI)("Gloves") = CheckBoxGloves.Checked
        table.Rows(SI)("FBR") = CheckBoxFBR.Checked
        table.Rows(SI)("CFBR") = ComboBoxCFBR.SelectedIndex
        table.Rows(SI)("FBL") = CheckBoxFBL.Checked
        table.Rows(SI)("CFBL") = ComboBoxCFBL.SelectedIndex
        table.Rows(SI)("WBR") = CheckBoxWBR.Checked
        table.Rows(SI)("CWBR") = ComboBoxCWBR.SelectedIndex
        table.Rows(SI)("WBL") = CheckBoxWBL.Checked
        table.Rows(SI)("CWBL") = ComboBoxCWBL.SelectedIndex
        table.Rows(SI)("UnderShort") = CheckBoxUndershort.Checked
        table.Rows(SI)("ColorUnderShort") = ComboBoxCUS.SelectedIndex
        table.Rows(SI)("Tape") = CheckBoxTape.Checked
        table.Rows(SI)("UniformSocks") = ComboBoxUniSocks.SelectedIndex
        table.Rows(SI)("UniformSleeves") = ComboBoxUniSleeves.SelectedIndex
        table.Rows(SI)("Untucked") = CheckBox_Untucked.Checked
        table.Rows(SI)("Tight_kit") = CheckBox_tight_kit.Checked
        table.Rows(SI)("Inners") = CheckBox85.Checked
        table.Rows(SI)("MouvDribble") = NUDDribble.Value
        table.Rows(SI)("CoupFranc") = NUDCF.Value
        table.Rows(SI)("TirauBut") = NUDTAB.Value
        table.Rows(SI)("Degagement") = NUDDeg.Value
        ' The two Danseapresbut columns take the controls' Text, a string, unlike the Decimal
        ' Value used for the four columns just above.
        table.Rows(SI)("Danseapresbut1") = NUDDAB1.Text
        table.Rows(SI)("Danseapresbut2") = NUDDAB2.Text
    End Sub

    ''' <summary>
    ''' Saves the formation of the team selected in ListTeam. The steps run in order: save the
    ''' temporary formation, read it back into numb11 and rost11, copy the team's byte blocks, then
    ''' reload and redisplay.
    ''' </summary>
    Private Sub ButtonSaveForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaveForm.Click


        ' PES2014 is a constant True, used only for comparison in the ElseIf. The two branches
        ' therefore cover both values of DB_Load_TMP, and exactly one save routine runs.
        Dim PES2014 As Boolean = True

        ' Any exception here ends the save. With no team selected (SI = -1) the message is
        ' "Select a Team to save", otherwise the exception's own message is shown. Any copy not
        ' yet done is skipped.
        Try

            Dim SI As Integer
            SI = ListTeam.SelectedIndex

            ' Both routines receive the team position SI, which is -1 when no team is selected.
            If DB_Load_TMP = False Then

                Save_FormationTmp_Data_OF(SI)

            ElseIf DB_Load_TMP = PES2014 Then

                Save_FormationTmp_Data_DB(SI)

            End If


            ' TableFormationTmp must hold at least 32 rows, read in order: row 0 gives NPl1 and
            ' row 31 gives NPl32. A shorter table throws at the first missing row. The Catch then
            ' shows that message, and the rost11 reads and the byte copies are skipped.
            numb11.NPl1 = TableFormationTmp.Rows(0)("N°")
            numb11.NPl2 = TableFormationTmp.Rows(1)("N°")
            numb11.NPl3 = TableFormationTmp.Rows(2)("N°")
            numb11.NPl4 = TableFormationTmp.Rows(3)("N°")
            numb11.NPl5 = TableFormationTmp.Rows(4)("N°")
            numb11.NPl6 = TableFormationTmp.Rows(5)("N°")
            numb11.NPl7 = TableFormationTmp.Rows(6)("N°")
            numb11.NPl8 = TableFormationTmp.Rows(7)("N°")
            numb11.NPl9 = TableFormationTmp.Rows(8)("N°")
            numb11.NPl10 = TableFormationTmp.Rows(9)("N°")
            numb11.NPl11 = TableFormationTmp.Rows(10)("N°")
            numb11.NPl12 = TableFormationTmp.Rows(11)("N°")
            numb11.NPl13 = TableFormationTmp.Rows(12)("N°")
            numb11.NPl14 = TableFormationTmp.Rows(13)("N°")
            numb11.NPl15 = TableFormationTmp.Rows(14)("N°")
            numb11.NPl16 = TableFormationTmp.Rows(15)("N°")
            numb11.NPl17 = TableFormationTmp.Rows(16)("N°")
            numb11.NPl18 = TableFormationTmp.Rows(17)("N°")
            numb11.NPl19 = TableFormationTmp.Rows(18)("N°")
            numb11.NPl20 = TableFormationTmp.Rows(19)("N°")
            numb11.NPl21 = TableFormationTmp.Rows(20)("N°")
            numb11.NPl22 = TableFormationTmp.Rows(21)("N°")
            numb11.NPl23 = TableFormationTmp.Rows(22)("N°")
            numb11.NPl24 = TableFormationTmp.Rows(23)("N°")
            numb11.NPl25 = TableFormationTmp.Rows(24)("N°")
            numb11.NPl26 = TableFormationTmp.Rows(25)("N°")
            numb11.NPl27 = TableFormationTmp.Rows(26)("N°")
            numb11.NPl28 = TableFormationTmp.Rows(27)("N°")
            numb11.NPl29 = TableFormationTmp.Rows(28)("N°")
            numb11.NPl30 = TableFormationTmp.Rows(29)("N°")
            numb11.NPl31 = TableFormationTmp.Rows(30)("N°")
            numb11.NPl32 = TableFormationTmp.Rows(31)("N°")


            ' The same 32 rows, in the same order, supply the IDJoueur values, so Pl(k) and NPl(k)
            ' always come from one row.
            rost11.Pl1 = TableFormationTmp.Rows(0)("IDJoueur")
            rost11.Pl2 = TableFormationTmp.Rows(1)("IDJoueur")
            rost11.Pl3 = TableFormationTmp.Rows(2)("IDJoueur")
            rost11.Pl4 = TableFormationTmp.Rows(3)("IDJoueur")
            rost11.Pl5 = TableFormationTmp.Rows(4)("IDJoueur")
            rost11.Pl6 = TableFormationTmp.Rows(5)("IDJoueur")
            rost11.Pl7 = TableFormationTmp.Rows(6)("IDJoueur")
            rost11.Pl8 = TableFormationTmp.Rows(7)("IDJoueur")
            rost11.Pl9 = TableFormationTmp.Rows(8)("IDJoueur")
            rost11.Pl10 = TableFormationTmp.Rows(9)("IDJoueur")
            rost11.Pl11 = TableFormationTmp.Rows(10)("IDJoueur")
            rost11.Pl12 = TableFormationTmp.Rows(11)("IDJoueur")
            rost11.Pl13 = TableFormationTmp.Rows(12)("IDJoueur")
            rost11.Pl14 = TableFormationTmp.Rows(13)("IDJoueur")
            rost11.Pl15 = TableFormationTmp.Rows(14)("IDJoueur")
            rost11.Pl16 = TableFormationTmp.Rows(15)("IDJoueur")
            rost11.Pl17 = TableFormationTmp.Rows(16)("IDJoueur")
            rost11.Pl18 = TableFormationTmp.Rows(17)("IDJoueur")
            rost11.Pl19 = TableFormationTmp.Rows(18)("IDJoueur")
            rost11.Pl20 = TableFormationTmp.Rows(19)("IDJoueur")
            rost11.Pl21 = TableFormationTmp.Rows(20)("IDJoueur")
            rost11.Pl22 = TableFormationTmp.Rows(21)("IDJoueur")
            rost11.Pl23 = TableFormationTmp.Rows(22)("IDJoueur")
            rost11.Pl24 = TableFormationTmp.Rows(23)("IDJoueur")
            rost11.Pl25 = TableFormationTmp.Rows(24)("IDJoueur")
            rost11.Pl26 = TableFormationTmp.Rows(25)("IDJoueur")
            rost11.Pl27 = TableFormationTmp.Rows(26)("IDJoueur")
            rost11.Pl28 = TableFormationTmp.Rows(27)("IDJoueur")
            rost11.Pl29 = TableFormationTmp.Rows(28)("IDJoueur")
            rost11.Pl30 = TableFormationTmp.Rows(29)("IDJoueur")
            rost11.Pl31 = TableFormationTmp.Rows(30)("IDJoueur")
            rost11.Pl32 = TableFormationTmp.Rows(31)("IDJoueur")

            ' In Rosters_Numbers_Data_2011, each team occupies a 164-byte stride after 4 leading
            ' bytes. The first 128 bytes of the stride come from rosters_OF2011(SI), and the next
            ' 32 bytes, at offset 128 within it, come from numbers_OF2012(SI). For SI = 2, the
            ' roster lands at bytes 332–459 and the numbers at 460–491, while the stride's last 4
            ' bytes are not written here. BlockCopy throws if a source holds fewer bytes than the
            ' count or the destination is too short.
            Buffer.BlockCopy(rosters_OF2011(SI), 0, Rosters_Numbers_Data_2011, 4 + 164 * SI, 128)
            Buffer.BlockCopy(numbers_OF2012(SI), 0, Rosters_Numbers_Data_2011, 132 + 164 * SI, 32)
            ' All reads of TableFormationTmp above finish before ChargerTeamdansTableFormationTMP
            ' is called for the same team position. After that, the Teams_Form formation list is
            ' redisplayed for that team.
            ChargerTeamdansTableFormationTMP(ListTeam.SelectedIndex)
            Parametres_Generaux.Teams_Form.AfficherListTeamFormation(ListTeam.SelectedIndex)

        Catch ex As Exception
            If ListTeam.SelectedIndex < 0 Then
                MsgBox("Select a Team to save !")
            Else
                MsgBox(ex.Message)
            End If
        End Try

    End Sub


End Class
