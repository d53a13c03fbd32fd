' Shows the attributes of the player picked in ListView2 in a set of read-only text boxes on the
' transfers form. The item chosen in ComboBox_Show_OF2_ListTeam2 decides which tables are read. A
' formation table turns each list position into a row position in a players table. That players
' row then fills the stat boxes and drives a nationality lookup, and in the two OF2 cases it also
' sets the face/hair slot box and the skin colour swatch. Everything is read from Main_Form's
' tables and the slot constants, so the formation table must already hold one row per list item,
' in list order, when the list raises its selection event.
Imports PES2014Lib
Imports PES2013Lib
Imports PES2011Lib
Imports PES2010Lib
Imports PES2009Lib
Imports PES2008Lib
Imports PES2012Lib
Imports Be.Windows.Forms
Imports DevExpress.Utils.Drawing


Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every selection change, including when the selection is cleared. With nothing
    ''' selected the loops below do not run, and every box keeps the previous player's values. With
    ''' several items selected, each one is written in turn and the last index enumerated is the one
    ''' left on screen.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        Dim n As Integer = ComboLST2.SelectedIndex
        ' SelectedItem is compared as a string against the three labels below. Any other item, or
        ' no item at all, matches no case and leaves the panel unchanged.
        Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem

            ' Unlike the two OF2 cases, this case never writes TextBox165, TextBox13, TextBox65 or
            ' TextBox84, so they keep whatever an earlier selection put there.
            Case "[PES 2014] OF"

                For Each i As Integer In Me.ListView2.SelectedIndices

                    ' The Index column holds a row position in Table_Players_2014, not a player
                    ' ID. For example, list item 3 reads formation row 3, and if its Index is 57,
                    ' players row 57 is shown. The formation table and the players table must
                    ' therefore stay in step with the list.
                    Dim Index_Player As Integer = Main_Form.TableFormationTmp2_2014.Rows(i)("Index")

                    ' Sorting the view on ID is what lets Find below search by nationality ID. The
                    ' view is rebuilt on every pass of the loop.
                    Dim dv3 As New DataView(Main_Form.Table_Nationalites_2014)
                    dv3.Sort = "ID"

                    TextBox172.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("ID")
                    ' This table names the column Name, while both OF2 player tables read below
                    ' use Nom.
                    TextBox171.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Name")
                    TextBox170.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Age")

                    Dim rowIndex_Nat_Player As Integer = Main_Form.Table_Players_2014.Rows(Index_Player)("Nationality")
                    ' Find returns a position in the sorted view, not in the table, which is why
                    ' the name is read through dv3.Item. When no nationality has that ID, Find
                    ' returns -1 and Item(-1) then throws.
                    Dim rowIndex3 As Integer = dv3.Find(rowIndex_Nat_Player)

                    TextBox169.Text = dv3.Item(rowIndex3)("Name_English").ToString
                    TextBox168.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Stronger_Foot")
                    ' A Height of 180 and a Weight of 75 are shown as 180 cm / 75 kg.
                    TextBox166.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Height") & " cm / " & Main_Form.Table_Players_2014.Rows(Index_Player)("Weight") & " kg"
                    TextBox174.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Registered_Position")
                    TextBox163.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Attacking_Prowess")
                    TextBox162.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Ball_Control")
                    TextBox161.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Dribbling")
                    TextBox160.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Low_Pass")
                    TextBox159.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Lofted_Pass")
                    TextBox158.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Finishing")
                    TextBox157.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Place_Kicking")
                    TextBox156.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Controlled_Spin")
                    TextBox155.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Header")
                    TextBox154.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Defensive_Prowess")
                    TextBox153.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Ball_Winning")
                    TextBox152.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Kicking_Power")
                    TextBox151.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Speed")
                    TextBox150.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Explosive_Power")
                    TextBox149.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Body_Balance")
                    TextBox148.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Jump")
                    TextBox147.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Goalkeeping")
                    TextBox146.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Saving")
                    TextBox145.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Tenacity")
                    TextBox144.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Stamina")
                    TextBox143.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Form")
                    TextBox142.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Injury_Resistance")
                    TextBox141.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Weak_Foot_Usage")
                    TextBox140.Text = Main_Form.Table_Players_2014.Rows(Index_Player)("Weak_Foot_Accuracy")
                    ' N° is read from formation row i, not from the players row, so it is the
                    ' value stored for this list position.
                    TextBox_Nb_Player_2.Text = Main_Form.TableFormationTmp2_2014.Rows(i)("N°")

                    ' Called only after every attribute box and the number box hold this player's
                    ' values.
                    AffichageCouleurTextboxPlayer2()

                Next

            ' Despite the 2014 label, this case reads the 2013 formation, nationality and OF2
            ' player tables, and the 2013 face and hair constants.
            Case "[PES 2014] OF2"

                For Each i As Integer In Me.ListView2.SelectedIndices

                    ' This is the same formation table the PES 2013 case uses, so both OF2 cases
                    ' map list positions through the same Index values.
                    Dim Index_Player As Integer = Main_Form.TableFormationTmp_OF2_2013.Rows(i)("Index")

                    Dim dv3 As New DataView(Main_Form.Table_Nationalites_2013)
                    dv3.Sort = "ID"

                    TextBox172.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("ID")
                    TextBox171.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Nom")
                    TextBox170.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Age")

                    Dim rowIndex_Nat_Player As Integer = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Nationality")
                    Dim rowIndex3 As Integer = dv3.Find(rowIndex_Nat_Player)

                    TextBox169.Text = dv3.Item(rowIndex3)("Name_English").ToString
                    ' The stronger foot and CotePrefere are joined into one box as first / second.
                    TextBox168.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Stronger_Foot") & " / " & Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("CotePrefere")
                    TextBox166.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Height") & " cm / " & Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Weight") & " kg"
                    TextBox174.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Registered_Position")
                    TextBox163.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Attacking_Prowess")
                    TextBox162.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Ball_Control")
                    TextBox161.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Dribbling")
                    TextBox160.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Low_Pass")
                    TextBox159.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Lofted_Pass")
                    TextBox158.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Finishing")
                    TextBox157.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Place_Kicking")
                    TextBox156.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Controlled_Spin")
                    TextBox155.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Header")
                    TextBox154.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Defensive_Prowess")
                    TextBox153.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Ball_Winning")
                    TextBox152.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Kicking_Power")
                    TextBox151.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Speed")
                    TextBox150.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Explosive_Power")
                    TextBox149.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Body_Balance")
                    TextBox148.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Jump")
                    TextBox147.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Goalkeeping")
                    TextBox146.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Saving")
                    TextBox145.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Tenacity")
                    TextBox144.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Stamina")
                    TextBox143.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Form")
                    TextBox142.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Injury_Resistance")
                    TextBox141.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Weak_Foot_Usage")
                    TextBox140.Text = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("Weak_Foot_Accuracy")

                    ' Every branch below assigns both variables before they are joined into
                    ' TextBox165.
                    Dim FaceSlot_WE, HairSlot_WE As Integer

                    ' Only a FaceMode of exactly Special enables TextBox165 and applies the
                    ' linked-slot offsets. Any other mode shows the raw stored slots in a disabled
                    ' box.
                    If Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceMode").ToString = "Special" Then
                        TextBox165.Enabled = True

                        ' A linked slot is 1-based and is moved into the game's range. Below
                        ' NB_Faces_2013 it starts at First_Face_Slot_2013, otherwise at
                        ' First_ExtraFace_Slot_2013. For example, FaceSlot 5 with a first slot of
                        ' 100 gives 104. An unlinked slot is shown as stored.
                        If Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("LinkingFace") = True Then
                            ' A FaceSlot equal to NB_Faces_2013 already falls in the extra range.
                            ' For example, with NB_Faces_2013 at 50 and First_ExtraFace_Slot_2013
                            ' at 1000, FaceSlot 50 gives 1049, while FaceSlot 49 would use
                            ' First_Face_Slot_2013.
                            If CInt(Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceSlot")) < NB_Faces_2013 Then
                                FaceSlot_WE = CInt(Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceSlot")) + First_Face_Slot_2013 - 1
                            Else
                                FaceSlot_WE = CInt(Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceSlot")) + First_ExtraFace_Slot_2013 - 1
                            End If
                        Else
                            FaceSlot_WE = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceSlot")
                        End If

                        If Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("LinkingHair") = True Then
                            ' The hair base is chosen by comparing FaceSlot, not HairSlot, with
                            ' NB_Faces_2013, so hair moves to the extra range whenever the face does.
                            If CInt(Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceSlot")) < NB_Faces_2013 Then
                                ' Worked case: FaceSlot 5 is below NB_Faces_2013, so with HairSlot
                                ' 3 and a First_Hair_Slot_2013 of 200 the hair shown is 3 + 200 -
                                ' 1 = 202.
                                HairSlot_WE = CInt(Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("HairSlot")) + First_Hair_Slot_2013 - 1
                            Else
                                HairSlot_WE = CInt(Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("HairSlot")) + First_ExtraHair_Slot_2013 - 1
                            End If
                        Else
                            HairSlot_WE = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("HairSlot")
                        End If

                    Else
                        TextBox165.Enabled = False
                        FaceSlot_WE = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("FaceSlot")
                        HairSlot_WE = Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("HairSlot")
                    End If

                    ' Shown as face/hair. With the numbers worked above this gives 104/202, and an
                    ' unlinked or non-special player shows the two stored values unchanged.
                    TextBox165.Text = FaceSlot_WE.ToString & "/" & HairSlot_WE.ToString

                    ' SkinColor values 1 to 6 each pick a fixed swatch colour. Any other value,
                    ' including 0, resets the box to the system Control colour.
                    Select Case Main_Form.Table_Players_2013_OF2.Rows(Index_Player)("SkinColor")
                        Case 1
                            TextBox13.BackColor = Color.MistyRose
                        Case 2
                            TextBox13.BackColor = Color.Khaki
                        Case 3
                            TextBox13.BackColor = Color.HotPink
                        Case 4
                            TextBox13.BackColor = Color.Chocolate
                        Case 5
                            TextBox13.BackColor = Color.SaddleBrown
                        Case 6
                            TextBox13.BackColor = Color.Black
                        Case Else
                            TextBox13.BackColor = Color.FromName("Control")
                    End Select

                    ' As in the first case, the number comes from the formation row rather than
                    ' from the players table.
                    TextBox_Nb_Player_2.Text = Main_Form.TableFormationTmp_OF2_2013.Rows(i)("N°")

                    AffichageCouleurTextboxPlayer2()

                    ' These captions are rewritten on every pass because the PES 2013 case sets
                    ' different captions on the same two boxes.
                    TextBox65.Text = "DEF Awareness"
                    TextBox84.Text = "ATK Awareness"
                Next

            ' Player rows come from Table_Players_2011, while list positions still come from
            ' TableFormationTmp_OF2_2013 and nationality names from Table_Nationalites_2013. The
            ' Index values in that formation table must therefore be valid row positions in
            ' Table_Players_2011 when this case is chosen.
            Case "[PES 2013] OF2"

                For Each i As Integer In Me.ListView2.SelectedIndices

                    Dim Index_Player As Integer = Main_Form.TableFormationTmp_OF2_2013.Rows(i)("Index")

                    Dim dv3 As New DataView(Main_Form.Table_Nationalites_2013)
                    dv3.Sort = "ID"

                    TextBox172.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("ID")
                    TextBox171.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Nom")
                    TextBox170.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Age")

                    Dim rowIndex_Nat_Player As Integer = Main_Form.Table_Players_2011.Rows(Index_Player)("Nationality")
                    Dim rowIndex3 As Integer = dv3.Find(rowIndex_Nat_Player)

                    TextBox169.Text = dv3.Item(rowIndex3)("Name_English").ToString
                    TextBox168.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Stronger_Foot") & " / " & Main_Form.Table_Players_2011.Rows(Index_Player)("CotePrefere")
                    TextBox166.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Height") & " cm / " & Main_Form.Table_Players_2011.Rows(Index_Player)("Weight") & " kg"
                    TextBox174.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Registered_Position")

                    TextBox163.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Attacking_Prowess")
                    TextBox162.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Ball_Control")
                    TextBox161.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Dribbling")
                    TextBox160.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Low_Pass")
                    TextBox159.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Lofted_Pass")
                    TextBox158.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Finishing")
                    TextBox157.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Place_Kicking")
                    TextBox156.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Controlled_Spin")
                    TextBox155.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Header")
                    TextBox154.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Defensive_Prowess")
                    TextBox153.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Ball_Winning")
                    TextBox152.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Kicking_Power")
                    TextBox151.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Speed")
                    TextBox150.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Explosive_Power")
                    TextBox149.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Body_Balance")
                    TextBox148.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Jump")
                    TextBox147.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Goalkeeping")
                    TextBox146.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Saving")
                    TextBox145.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Tenacity")
                    TextBox144.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Stamina")
                    TextBox143.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Form")
                    TextBox142.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Injury_Resistance")
                    TextBox141.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Weak_Foot_Usage")
                    TextBox140.Text = Main_Form.Table_Players_2011.Rows(Index_Player)("Weak_Foot_Accuracy")

                    Dim FaceSlot_WE, HairSlot_WE As Integer

                    If Main_Form.Table_Players_2011.Rows(Index_Player)("FaceMode").ToString = "Special" Then
                        TextBox165.Enabled = True

                        ' This is the same offset rule as the case above, but it uses the
                        ' unsuffixed constants NB_Faces, First_Face_Slot and First_ExtraFace_Slot.
                        ' A linked FaceSlot below NB_Faces lands at First_Face_Slot + FaceSlot -
                        ' 1, and any other linked FaceSlot lands at First_ExtraFace_Slot +
                        ' FaceSlot - 1.
                        If Main_Form.Table_Players_2011.Rows(Index_Player)("LinkingFace") = True Then
                            If CInt(Main_Form.Table_Players_2011.Rows(Index_Player)("FaceSlot")) < NB_Faces Then
                                FaceSlot_WE = CInt(Main_Form.Table_Players_2011.Rows(Index_Player)("FaceSlot")) + First_Face_Slot - 1
                            Else
                                FaceSlot_WE = CInt(Main_Form.Table_Players_2011.Rows(Index_Player)("FaceSlot")) + First_ExtraFace_Slot - 1
                            End If
                        Else
                            FaceSlot_WE = Main_Form.Table_Players_2011.Rows(Index_Player)("FaceSlot")
                        End If

                        ' Here too the hair range is chosen by comparing FaceSlot, not HairSlot,
                        ' with NB_Faces. A face at or above NB_Faces therefore sends the linked
                        ' hair to First_ExtraHair_Slot, whatever the hair number is.
                        If Main_Form.Table_Players_2011.Rows(Index_Player)("LinkingHair") = True Then
                            If CInt(Main_Form.Table_Players_2011.Rows(Index_Player)("FaceSlot")) < NB_Faces Then
                                HairSlot_WE = CInt(Main_Form.Table_Players_2011.Rows(Index_Player)("HairSlot")) + First_Hair_Slot - 1
                            Else
                                HairSlot_WE = CInt(Main_Form.Table_Players_2011.Rows(Index_Player)("HairSlot")) + First_ExtraHair_Slot - 1
                            End If
                        Else
                            HairSlot_WE = Main_Form.Table_Players_2011.Rows(Index_Player)("HairSlot")
                        End If

                    Else
                        ' A disabled box still receives the raw slot text below, so non-special
                        ' players show their stored face and hair numbers.
                        TextBox165.Enabled = False
                        FaceSlot_WE = Main_Form.Table_Players_2011.Rows(Index_Player)("FaceSlot")
                        HairSlot_WE = Main_Form.Table_Players_2011.Rows(Index_Player)("HairSlot")
                    End If

                    TextBox165.Text = FaceSlot_WE.ToString & "/" & HairSlot_WE.ToString

                    ' This uses the same swatch mapping as the 2014 OF2 case, so values outside 1
                    ' to 6 fall back to the Control colour.
                    Select Case Main_Form.Table_Players_2011.Rows(Index_Player)("SkinColor")
                        Case 1
                            TextBox13.BackColor = Color.MistyRose
                        Case 2
                            TextBox13.BackColor = Color.Khaki
                        Case 3
                            TextBox13.BackColor = Color.HotPink
                        Case 4
                            TextBox13.BackColor = Color.Chocolate
                        Case 5
                            TextBox13.BackColor = Color.SaddleBrown
                        Case 6
                            TextBox13.BackColor = Color.Black
                        Case Else
                            TextBox13.BackColor = Color.FromName("Control")
                    End Select

                    ' List position i is looked up again in the OF2 formation table, the same
                    ' table that supplied Index above.
                    TextBox_Nb_Player_2.Text = Main_Form.TableFormationTmp_OF2_2013.Rows(i)("N°")

                    AffichageCouleurTextboxPlayer2()

                    ' In this case each caption names two attributes per box, unlike the single
                    ' captions set in the 2014 OF2 case. Whichever case ran last decides the
                    ' captions that stay on screen.
                    TextBox65.Text = "DEF Aw./Accelerat."
                    TextBox84.Text = "ATK Aw./Aggress."

                Next

        End Select
    End Sub

End Class
