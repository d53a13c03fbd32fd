' Loads one player row from Main_Form.Table_Players_2013 into the player-editing controls of the
' import form, with the row chosen by its position SI. Stored IDs for callname and nationality
' become combo positions through DataViews sorted on ID, using each matched row's Index column.
' The growth-type label is read with LireINI from Path_Growth_Types_2013_cfg. The position
' checkboxes are set first, and the registered-position combo is then rebuilt from them. Face and
' hair modes decide how their slot numbers are shown, and stored colour components are scaled by 4
' before display.
Imports PelsaVan.ModuleBase
Imports System.Math
Imports System.Data.OleDb
Imports Be.Windows.Forms

Partial Public Class PES2013_Import_OF2_Form
   Inherits System.Windows.Forms.Form

#Region "Affichage"
#Region "Joueur"
   ''' <summary>
   ''' SI is a row position in Table_Players_2013, not a PlayerID, and every line reads that same
   ''' row again. Cells are assigned straight to Value, Checked or SelectedIndex properties. A
   ''' NumericUpDown value outside the control's Minimum/Maximum throws ArgumentOutOfRangeException.
   ''' A SelectedIndex below -1 or past the last item also throws. So the stored data must already
   ''' fit the ranges of the controls.
   ''' </summary>
   Private Sub Afficher_Player(ByVal SI As Integer)

      ' DataView.Find needs the view to be sorted on the column it searches, so sorting on ID lets
      ' Find take a nationality ID and return that row's position in the view.
      Dim dv As New DataView(Main_Form.Table_Nationalites_2013)
      dv.Sort = "ID"

      ' Sorted on ID for the same reason, so the player's stored callname ID can be found with
      ' Find below.
      Dim dv_callname As New DataView(Main_Form.Table_Callnames_2013)
      dv_callname.Sort = "ID"


      ' The player's name is also shown as the caption of a group control on the Face_List_2013
      ' form, so that form's title follows the row loaded here.
      Face_List_2013.GroupControl1.Text = Main_Form.Table_Players_2013.Rows(SI)("Nom").ToString()
      TextBoxIndex.Text = Main_Form.Table_Players_2013.Rows(SI)("Index").ToString()
      TextBoxID.Text = Main_Form.Table_Players_2013.Rows(SI)("PlayerID").ToString()
      ' PlayerID is passed to DecToHex_Player_ID, and the result is shown behind the "&H " prefix,
      ' which has a space, as a hexadecimal display next to the decimal one.
      TextBox_ID_Hex.Text = "&H " & DecToHex_Player_ID(Main_Form.Table_Players_2013.Rows(SI)("PlayerID"))
      ' First_ID is assigned without ToString, so it goes through implicit conversion to String.
      TextBox_Real_Player_ID.Text = Main_Form.Table_Players_2013.Rows(SI)("First_ID")
      TextBoxPlayerType.Text = Main_Form.Table_Players_2013.Rows(SI)("PlayerType").ToString()
      TextNom.Text = Main_Form.Table_Players_2013.Rows(SI)("Nom").ToString()
      TextBox_Japanese_Name.Text = Main_Form.Table_Players_2013.Rows(SI)("Japanese_Name").ToString()
      TextNomDos.Text = Main_Form.Table_Players_2013.Rows(SI)("NomDos").ToString()

      ' Find returns the position of the match inside the sorted view, not a combo position; the
      ' combo position is read afterwards from that row's Index column.
      Dim Index_callname As Integer = dv_callname.Find(Main_Form.Table_Players_2013.Rows(SI)("Commentaire"))

      ' A result of -1 (no match) selects the last item of
      ' ComboBoxCommentaire.
      If Index_callname < 0 Then
         ComboBoxCommentaire.SelectedIndex = ComboBoxCommentaire.Items.Count - 1
      Else
         ' Example: callname ID 500 found at view position 3 whose Index cell is 120 gives
         ' SelectedIndex 120, so the combo order must match the Index column.
         ComboBoxCommentaire.SelectedIndex = dv_callname.Item(Index_callname)("Index")
      End If


      ' Letter spacing is a numeric column that goes into a NumericUpDown, so its range rule
      ' applies.
      NUDSpacing.Value = Main_Form.Table_Players_2013.Rows(SI)("EspacementLettre")

      ' The nationality ID is turned into a combo position the same way as the callname: Find
      ' gives the view position, and Index gives the combo entry.
      Dim Index_Natio As Integer = dv.Find(Main_Form.Table_Players_2013.Rows(SI)("Nationalite"))

      ImageComboBox_Nationality_Player.SelectedIndex = dv.Item(Index_Natio)("Index")
      NumericUpDownReputation.Value = Main_Form.Table_Players_2013.Rows(SI)("Reputation")
      NUDAge.Value = Main_Form.Table_Players_2013.Rows(SI)("Age")
      ' Height is set through Text rather than Value, so the string form of the cell is shown as
      ' it stands.
      NUDTaille.Text = Main_Form.Table_Players_2013.Rows(SI)("Taille")
      NUDPoids.Value = Main_Form.Table_Players_2013.Rows(SI)("Poids")
      ComboPiedFort.Text = Main_Form.Table_Players_2013.Rows(SI)("PiedFort").ToString()
      NumericUpDown_Injury.Value = Main_Form.Table_Players_2013.Rows(SI)("FrequenceBlessure")
      TextProgres.Text = Main_Form.Table_Players_2013.Rows(SI)("TypedeProgression").ToString()
      ' The raw growth code is shown in TextProgres above; here the same code is the key passed to
      ' LireINI under section "GROWTH TYPE", and the returned text becomes the growth-type combo
      ' text.
      ComboBoxGrowthType.Text = LireINI("GROWTH TYPE", Main_Form.Table_Players_2013.Rows(SI)("TypedeProgression").ToString(), Path_Growth_Types_2013_cfg)
      NUDDribble.Value = Main_Form.Table_Players_2013.Rows(SI)("MouvDribble")
      NUDCF.Value = Main_Form.Table_Players_2013.Rows(SI)("CoupFranc")
      NUDTAB.Value = Main_Form.Table_Players_2013.Rows(SI)("TirauBut")
      NUDDeg.Value = Main_Form.Table_Players_2013.Rows(SI)("Degagement")
      ' Both goal-celebration values are set through Text, so each shows the string form of its
      ' cell.
      NUDDAB1.Text = Main_Form.Table_Players_2013.Rows(SI)("Danseapresbut1")
      NUDDAB2.Text = Main_Form.Table_Players_2013.Rows(SI)("Danseapresbut2")


      ' Each position column is a boolean flag copied to its checkbox; several can be true at
      ' once.
      CheckBox_GK.Checked = Main_Form.Table_Players_2013.Rows(SI)("GK")
      CheckBox_RB.Checked = Main_Form.Table_Players_2013.Rows(SI)("RB")
      CheckBox_CB.Checked = Main_Form.Table_Players_2013.Rows(SI)("CB")
      CheckBox_SW.Checked = Main_Form.Table_Players_2013.Rows(SI)("SW")
      CheckBox_LB.Checked = Main_Form.Table_Players_2013.Rows(SI)("LB")
      CheckBox_RMF.Checked = Main_Form.Table_Players_2013.Rows(SI)("RMF")
      CheckBox_AMF.Checked = Main_Form.Table_Players_2013.Rows(SI)("AMF")
      CheckBox_CMF.Checked = Main_Form.Table_Players_2013.Rows(SI)("CMF")
      CheckBox_DMF.Checked = Main_Form.Table_Players_2013.Rows(SI)("DMF")
      CheckBox_LMF.Checked = Main_Form.Table_Players_2013.Rows(SI)("LMF")
      CheckBox_RWF.Checked = Main_Form.Table_Players_2013.Rows(SI)("RWF")
      CheckBox_SS.Checked = Main_Form.Table_Players_2013.Rows(SI)("SS")
      CheckBox_CF.Checked = Main_Form.Table_Players_2013.Rows(SI)("CF")
      CheckBox_LWF.Checked = Main_Form.Table_Players_2013.Rows(SI)("LWF")

      ' Clearing first means the list holds only this player's positions; after the clear, every
      ' Remove below has nothing to find, and ObjectCollection.Remove does nothing when the item
      ' is absent.
      ComboPosEnreg.Items.Clear()

      ' The tests read the checkboxes just assigned, not the row, so this block must stay after
      ' them. Items are added in the order GK, SW, CB, LB, RB, DMF, CMF, LMF, RMF, AMF, LWF, RWF,
      ' SS, CF, which differs from the checkbox order above. Example: CB and GK checked gives the
      ' list "GK", "CB".
      If CheckBox_GK.Checked = True Then
         ComboPosEnreg.Items.Add("GK")
      Else
         ComboPosEnreg.Items.Remove("GK")
      End If
      If CheckBox_SW.Checked = True Then
         ComboPosEnreg.Items.Add("SW")
      Else
         ComboPosEnreg.Items.Remove("SW")
      End If
      If CheckBox_CB.Checked = True Then
         ComboPosEnreg.Items.Add("CB")
      Else
         ComboPosEnreg.Items.Remove("CB")
      End If
      If CheckBox_LB.Checked = True Then
         ComboPosEnreg.Items.Add("LB")
      Else
         ComboPosEnreg.Items.Remove("LB")
      End If
      If CheckBox_RB.Checked = True Then
         ComboPosEnreg.Items.Add("RB")
      Else
         ComboPosEnreg.Items.Remove("RB")
      End If
      If CheckBox_DMF.Checked = True Then
         ComboPosEnreg.Items.Add("DMF")
      Else
         ComboPosEnreg.Items.Remove("DMF")
      End If
      If CheckBox_CMF.Checked = True Then
         ComboPosEnreg.Items.Add("CMF")
      Else
         ComboPosEnreg.Items.Remove("CMF")
      End If
      If CheckBox_LMF.Checked = True Then
         ComboPosEnreg.Items.Add("LMF")
      Else
         ComboPosEnreg.Items.Remove("LMF")
      End If
      If CheckBox_RMF.Checked = True Then
         ComboPosEnreg.Items.Add("RMF")
      Else
         ComboPosEnreg.Items.Remove("RMF")
      End If
      If CheckBox_AMF.Checked = True Then
         ComboPosEnreg.Items.Add("AMF")
      Else
         ComboPosEnreg.Items.Remove("AMF")
      End If
      If CheckBox_LWF.Checked = True Then
         ComboPosEnreg.Items.Add("LWF")
      Else
         ComboPosEnreg.Items.Remove("LWF")
      End If
      If CheckBox_RWF.Checked = True Then
         ComboPosEnreg.Items.Add("RWF")
      Else
         ComboPosEnreg.Items.Remove("RWF")
      End If
      If CheckBox_SS.Checked = True Then
         ComboPosEnreg.Items.Add("SS")
      Else
         ComboPosEnreg.Items.Remove("SS")
      End If
      If CheckBox_CF.Checked = True Then
         ComboPosEnreg.Items.Add("CF")
      Else
         ComboPosEnreg.Items.Remove("CF")
      End If

      ComboCotePref.Text = Main_Form.Table_Players_2013.Rows(SI)("Coteprefere").ToString()
      ' Set only after the list rebuild above, because clearing Items would otherwise discard this
      ' choice.
      ComboPosEnreg.Text = Main_Form.Table_Players_2013.Rows(SI)("Positionenregistree").ToString()
      NUDAttaque.Value = Main_Form.Table_Players_2013.Rows(SI)("Attaque")
      NUDDefense.Value = Main_Form.Table_Players_2013.Rows(SI)("Defense")
      NUDEquilibre.Value = Main_Form.Table_Players_2013.Rows(SI)("Equilibre")
      NUDConditionPhysique.Value = Main_Form.Table_Players_2013.Rows(SI)("ConditionPhysique")
      NUDVitesseMaximum.Value = Main_Form.Table_Players_2013.Rows(SI)("VitesseMaximum")
      ' The Acceleration column is shown in NUD_Defence_Resistance; the control is chosen by
      ' column, whatever its name says.
      NUD_Defence_Resistance.Value = Main_Form.Table_Players_2013.Rows(SI)("Acceleration")
      NUDReaction.Value = Main_Form.Table_Players_2013.Rows(SI)("Reaction")
      NUDAgilite.Value = Main_Form.Table_Players_2013.Rows(SI)("Agilite")
      NUDPrDribble.Value = Main_Form.Table_Players_2013.Rows(SI)("PrDribble")
      NUDVtDribble.Value = Main_Form.Table_Players_2013.Rows(SI)("VtDribble")
      NUDPrPasseCourte.Value = Main_Form.Table_Players_2013.Rows(SI)("PrPasseCourte")
      NUDVtPasseCourte.Value = Main_Form.Table_Players_2013.Rows(SI)("VtPasseCourte")
      NUDPrPasseLongue.Value = Main_Form.Table_Players_2013.Rows(SI)("PrPasseLongue")
      NUDVtPasseLongue.Value = Main_Form.Table_Players_2013.Rows(SI)("VtPasseLongue")
      NUDPrecisionTir.Value = Main_Form.Table_Players_2013.Rows(SI)("PrecisionTir")
      NUDPuissanceTir.Value = Main_Form.Table_Players_2013.Rows(SI)("PuissanceTir")
      NUDPrecisionCF.Value = Main_Form.Table_Players_2013.Rows(SI)("PrecisionCF")
      NUDEffet.Value = Main_Form.Table_Players_2013.Rows(SI)("Effet")
      NUDTete.Value = Main_Form.Table_Players_2013.Rows(SI)("Tete")
      NUDDetente.Value = Main_Form.Table_Players_2013.Rows(SI)("Detente")
      NUDTechnique.Value = Main_Form.Table_Players_2013.Rows(SI)("Technique")
      ' Likewise, the Agressivite column feeds NUD_Attack_Resistance.
      NUD_Attack_Resistance.Value = Main_Form.Table_Players_2013.Rows(SI)("Agressivite")
      NUDMental.Value = Main_Form.Table_Players_2013.Rows(SI)("Mental")
      NUDTechniqueGardien.Value = Main_Form.Table_Players_2013.Rows(SI)("TechniqueGardien")
      NUDJeuEquipe.Value = Main_Form.Table_Players_2013.Rows(SI)("Jeud'equipe")
      NUDEndu.Value = Main_Form.Table_Players_2013.Rows(SI)("Endurance")

      ' The two weak-foot values, accuracy and frequency, come from separate columns.
      NUDPrecPiedFai.Value = Main_Form.Table_Players_2013.Rows(SI)("PrPiedFaible")
      NUDFrPiedFai.Value = Main_Form.Table_Players_2013.Rows(SI)("FrPiedFaible")

      ' P01 to P18 map one-to-one, by matching number, to CheckEdit_P01 through CheckEdit_P18.
      CheckEdit_P01.Checked = Main_Form.Table_Players_2013.Rows(SI)("P01")
      CheckEdit_P02.Checked = Main_Form.Table_Players_2013.Rows(SI)("P02")
      CheckEdit_P03.Checked = Main_Form.Table_Players_2013.Rows(SI)("P03")
      CheckEdit_P04.Checked = Main_Form.Table_Players_2013.Rows(SI)("P04")
      CheckEdit_P05.Checked = Main_Form.Table_Players_2013.Rows(SI)("P05")
      CheckEdit_P06.Checked = Main_Form.Table_Players_2013.Rows(SI)("P06")
      CheckEdit_P07.Checked = Main_Form.Table_Players_2013.Rows(SI)("P07")
      CheckEdit_P08.Checked = Main_Form.Table_Players_2013.Rows(SI)("P08")
      CheckEdit_P09.Checked = Main_Form.Table_Players_2013.Rows(SI)("P09")
      CheckEdit_P10.Checked = Main_Form.Table_Players_2013.Rows(SI)("P10")
      CheckEdit_P11.Checked = Main_Form.Table_Players_2013.Rows(SI)("P11")
      CheckEdit_P12.Checked = Main_Form.Table_Players_2013.Rows(SI)("P12")
      CheckEdit_P13.Checked = Main_Form.Table_Players_2013.Rows(SI)("P13")
      CheckEdit_P14.Checked = Main_Form.Table_Players_2013.Rows(SI)("P14")
      CheckEdit_P15.Checked = Main_Form.Table_Players_2013.Rows(SI)("P15")
      CheckEdit_P16.Checked = Main_Form.Table_Players_2013.Rows(SI)("P16")
      CheckEdit_P17.Checked = Main_Form.Table_Players_2013.Rows(SI)("P17")
      CheckEdit_P18.Checked = Main_Form.Table_Players_2013.Rows(SI)("P18")

      ' The first three S checkboxes take named columns (PasseSansControle, Exterieur,
      ' ToucheLongue); S04 to S26 take the columns with matching names.
      CheckEdit_S01.Checked = Main_Form.Table_Players_2013.Rows(SI)("PasseSansControle")
      CheckEdit_S02.Checked = Main_Form.Table_Players_2013.Rows(SI)("Exterieur")
      CheckEdit_S03.Checked = Main_Form.Table_Players_2013.Rows(SI)("ToucheLongue")
      CheckEdit_S04.Checked = Main_Form.Table_Players_2013.Rows(SI)("S04")
      CheckEdit_S05.Checked = Main_Form.Table_Players_2013.Rows(SI)("S05")
      CheckEdit_S06.Checked = Main_Form.Table_Players_2013.Rows(SI)("S06")
      CheckEdit_S07.Checked = Main_Form.Table_Players_2013.Rows(SI)("S07")
      CheckEdit_S08.Checked = Main_Form.Table_Players_2013.Rows(SI)("S08")
      CheckEdit_S09.Checked = Main_Form.Table_Players_2013.Rows(SI)("S09")
      CheckEdit_S10.Checked = Main_Form.Table_Players_2013.Rows(SI)("S10")
      CheckEdit_S11.Checked = Main_Form.Table_Players_2013.Rows(SI)("S11")
      CheckEdit_S12.Checked = Main_Form.Table_Players_2013.Rows(SI)("S12")
      CheckEdit_S13.Checked = Main_Form.Table_Players_2013.Rows(SI)("S13")
      CheckEdit_S14.Checked = Main_Form.Table_Players_2013.Rows(SI)("S14")
      CheckEdit_S15.Checked = Main_Form.Table_Players_2013.Rows(SI)("S15")
      CheckEdit_S16.Checked = Main_Form.Table_Players_2013.Rows(SI)("S16")
      CheckEdit_S17.Checked = Main_Form.Table_Players_2013.Rows(SI)("S17")
      CheckEdit_S18.Checked = Main_Form.Table_Players_2013.Rows(SI)("S18")
      CheckEdit_S19.Checked = Main_Form.Table_Players_2013.Rows(SI)("S19")
      CheckEdit_S20.Checked = Main_Form.Table_Players_2013.Rows(SI)("S20")
      CheckEdit_S21.Checked = Main_Form.Table_Players_2013.Rows(SI)("S21")
      CheckEdit_S22.Checked = Main_Form.Table_Players_2013.Rows(SI)("S22")
      CheckEdit_S23.Checked = Main_Form.Table_Players_2013.Rows(SI)("S23")
      CheckEdit_S24.Checked = Main_Form.Table_Players_2013.Rows(SI)("S24")
      CheckEdit_S25.Checked = Main_Form.Table_Players_2013.Rows(SI)("S25")
      CheckEdit_S26.Checked = Main_Form.Table_Players_2013.Rows(SI)("S26")

      ' The Boots cell is used directly as the combo position, so it must lie between -1 and the
      ' item count minus one.
      ComboBox_Boots_Player.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("Boots")
      CheckBoxGloves.Checked = Main_Form.Table_Players_2013.Rows(SI)("Gloves")


      ' Each kit option pairs a boolean flag with a colour stored as a combo position, so every
      ' colour cell must be a valid index into its combo.
      CheckBoxFBR.Checked = Main_Form.Table_Players_2013.Rows(SI)("FBR")
      ComboBoxCFBR.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("CFBR")

      CheckBoxFBL.Checked = Main_Form.Table_Players_2013.Rows(SI)("FBL")
      ComboBoxCFBL.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("CFBL")

      CheckBoxWBR.Checked = Main_Form.Table_Players_2013.Rows(SI)("WBR")
      ComboBoxCWBR.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("CWBR")

      CheckBoxWBL.Checked = Main_Form.Table_Players_2013.Rows(SI)("WBL")
      ComboBoxCWBL.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("CWBL")

      CheckBoxUndershort.Checked = Main_Form.Table_Players_2013.Rows(SI)("UnderShort")
      ComboBoxCUS.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("ColorUnderShort")

      CheckBoxTape.Checked = Main_Form.Table_Players_2013.Rows(SI)("Tape")
      ComboBoxUniSocks.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("UniformSocks")
      ComboBoxUniSleeves.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("UniformSleeves")
      CheckBox_Untucked.Checked = Main_Form.Table_Players_2013.Rows(SI)("Untucked")
      CheckBox_tight_kit.Checked = Main_Form.Table_Players_2013.Rows(SI)("Tight_kit")
      ' CheckBox85 receives the Inners flag; the control is chosen by column, whatever its name
      ' says.
      CheckBox85.Checked = Main_Form.Table_Players_2013.Rows(SI)("Inners")

      ' The mode texts are set before the slots below, which choose their display from the same
      ' mode values.
      ComboBoxFaceMode.Text = Main_Form.Table_Players_2013.Rows(SI)("FaceMode").ToString()
      ComboBoxHairMode.Text = Main_Form.Table_Players_2013.Rows(SI)("HairMode").ToString()

      ' FaceMode decides how FaceSlot is shown. Default and Build show the slot number as text.
      ' Special treats the slot as 1-based: slot 5 selects index 4. Scan uses the slot directly as
      ' the index. Any other mode leaves ComboBoxSpecialFace as it was for the previous player.
      Select Case Main_Form.Table_Players_2013.Rows(SI)("FaceMode").ToString
         Case "Default"
            ComboBoxSpecialFace.Text = Main_Form.Table_Players_2013.Rows(SI)("FaceSlot").ToString()
         Case "Special" : ComboBoxSpecialFace.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("FaceSlot") - 1
         Case "Build" : ComboBoxSpecialFace.Text = Main_Form.Table_Players_2013.Rows(SI)("FaceSlot").ToString()
         Case "Scan" : ComboBoxSpecialFace.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("FaceSlot")
      End Select

      ' HairSlot follows the same rules as FaceSlot, but there is no Scan case, so a hair mode of
      ' Scan leaves ComboBoxSpecialHair unchanged.
      Select Case Main_Form.Table_Players_2013.Rows(SI)("HairMode").ToString
         Case "Default"
            ComboBoxSpecialHair.Text = Main_Form.Table_Players_2013.Rows(SI)("HairSlot").ToString()
         Case "Special" : ComboBoxSpecialHair.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("HairSlot") - 1
         Case "Build" : ComboBoxSpecialHair.Text = Main_Form.Table_Players_2013.Rows(SI)("HairSlot").ToString()
      End Select

      ' Body-shape values are numeric columns copied to NumericUpDowns, each bounded by its
      ' control's range.
      NUDNeckL.Value = Main_Form.Table_Players_2013.Rows(SI)("NeckLength")
      NUDNeckW.Value = Main_Form.Table_Players_2013.Rows(SI)("NeckWidth")
      NUDShoulderH.Value = Main_Form.Table_Players_2013.Rows(SI)("ShoulderHeight")
      NUDShoulderW.Value = Main_Form.Table_Players_2013.Rows(SI)("ShoulderWidth")
      NUDChest.Value = Main_Form.Table_Players_2013.Rows(SI)("Chest")
      NUDWaist.Value = Main_Form.Table_Players_2013.Rows(SI)("Waist")
      NUDArm.Value = Main_Form.Table_Players_2013.Rows(SI)("Arm")
      NUDLegC.Value = Main_Form.Table_Players_2013.Rows(SI)("LegCirc")
      NUDCalf.Value = Main_Form.Table_Players_2013.Rows(SI)("Calf")
      NUDLegL.Value = Main_Form.Table_Players_2013.Rows(SI)("LegLength")
      NUDSkinColor.Value = Main_Form.Table_Players_2013.Rows(SI)("SkinColor")
      NUDSkinTexture.Value = Main_Form.Table_Players_2013.Rows(SI)("SkinTexture")
      ' Several facial controls carry generic numbered names; which feature each shows is fixed
      ' only by the column read here.
      NumericUpDown126.Value = Main_Form.Table_Players_2013.Rows(SI)("Wrinkles")
      NumericUpDown140.Value = Main_Form.Table_Players_2013.Rows(SI)("Facial_Build")
      NumericUpDown139.Value = Main_Form.Table_Players_2013.Rows(SI)("Jaw_Width_Height")
      NumericUpDown138.Value = Main_Form.Table_Players_2013.Rows(SI)("Jaw_Width_Width")
      NumericUpDown137.Value = Main_Form.Table_Players_2013.Rows(SI)("Cheekbone_Size")

      NumericUpDown136.Value = Main_Form.Table_Players_2013.Rows(SI)("Cheek_Size")

      NumericUpDown135.Value = Main_Form.Table_Players_2013.Rows(SI)("Face_Size")
      NumericUpDown134.Value = Main_Form.Table_Players_2013.Rows(SI)("Face_Position")
      NumericUpDown133.Value = Main_Form.Table_Players_2013.Rows(SI)("Forehead")
      NUDHeadL.Value = Main_Form.Table_Players_2013.Rows(SI)("HeadLength")
      NUDHeadW.Value = Main_Form.Table_Players_2013.Rows(SI)("HeadWidth")
      NUDHeadD.Value = Main_Form.Table_Players_2013.Rows(SI)("HeadDepth")
      NumericUpDown127.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Shape")
      NumericUpDown128.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Thickness")
      NumericUpDown129.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Type")
      NumericUpDown145.Value = Main_Form.Table_Players_2013.Rows(SI)("Brows_Angle")
      NumericUpDown144.Value = Main_Form.Table_Players_2013.Rows(SI)("Brows_Height")
      NumericUpDown143.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Spacing")
      NumericUpDown142.Value = Main_Form.Table_Players_2013.Rows(SI)("Brow_Lenght")
      NumericUpDown141.Value = Main_Form.Table_Players_2013.Rows(SI)("Brows_Depth_Forehead")
      NumericUpDown130.Value = Main_Form.Table_Players_2013.Rows(SI)("Brows_Darkness")

      ' Colour components are stored scaled down and multiplied by 4 for display: a stored 63
      ' gives 252. Color.FromArgb throws ArgumentException above 255, so each stored component
      ' must be 63 or less, since 64 gives 256.
      PictureBox_Eyebrow_Color.BackColor = Color.FromArgb(Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Color1_R") * 4, Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Color2_G") * 4, Main_Form.Table_Players_2013.Rows(SI)("Eyebrow_Color3_B") * 4)
      NumericUpDown110.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyes")
      NumericUpDown109.Value = Main_Form.Table_Players_2013.Rows(SI)("Bottom_Eyelid")
      NumericUpDown158.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Shape")
      NumericUpDown157.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Size_Upper")
      NumericUpDown156.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Size_Lower")
      NumericUpDown155.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Width")
      NumericUpDown154.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Position_Height")
      NumericUpDown153.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Position_Distance")
      NumericUpDown132.Value = Main_Form.Table_Players_2013.Rows(SI)("Inner_Eye_Corner")
      NumericUpDown152.Value = Main_Form.Table_Players_2013.Rows(SI)("Eye_Corner")
      NumericUpDown151.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyes_Depth")
      NumericUpDown150.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyes_Pupil_Size")
      NumericUpDown149.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyes_Pupil_Position_Vertical")
      NumericUpDown159.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyes_Pupil_Position_Horizontal")
      ' The first eye colour is used as a combo position, and the second is a plain numeric value.
      ComboBox40.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("Eyes_Color1")
      NumericUpDown_EyesColor2.Value = Main_Form.Table_Players_2013.Rows(SI)("Eyes_Color2")
      NumericUpDown162.Value = Main_Form.Table_Players_2013.Rows(SI)("Ear_Shape")
      NumericUpDown161.Value = Main_Form.Table_Players_2013.Rows(SI)("Ears_Size_Lenght")
      NumericUpDown160.Value = Main_Form.Table_Players_2013.Rows(SI)("Ears_Size_Width")
      NumericUpDown176.Value = Main_Form.Table_Players_2013.Rows(SI)("Nose_Depth_Size1")
      NumericUpDown175.Value = Main_Form.Table_Players_2013.Rows(SI)("Nose_Depth_Size2")
      NumericUpDown174.Value = Main_Form.Table_Players_2013.Rows(SI)("Nasal_Bridge_Width_Lenght")
      NumericUpDown173.Value = Main_Form.Table_Players_2013.Rows(SI)("Nasal_Bridge_Width_Width")
      NumericUpDown172.Value = Main_Form.Table_Players_2013.Rows(SI)("Nasal_Bridge")
      NumericUpDown180.Value = Main_Form.Table_Players_2013.Rows(SI)("Nose_Angle")
      NumericUpDown179.Value = Main_Form.Table_Players_2013.Rows(SI)("Nostril_Shape_Angle")
      NumericUpDown178.Value = Main_Form.Table_Players_2013.Rows(SI)("Nostril_Shape_Thickness")
      NumericUpDown177.Value = Main_Form.Table_Players_2013.Rows(SI)("Nostril_Size")
      NumericUpDown131.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Type")
      NumericUpDown170.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Width")
      NumericUpDown169.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Position")
      NumericUpDown168.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Depth_Lip_Protusion")
      NumericUpDown171.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Depth")
      NumericUpDown167.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Upper_Lip_Thickness")
      NumericUpDown166.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Upper_Lip_Shape")
      NumericUpDown165.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Lower_Lip_Thickness")
      NumericUpDown164.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Lower_Lip_Shape")
      NumericUpDown163.Value = Main_Form.Table_Players_2013.Rows(SI)("Mouth_Shape")
      ' The jaw values come from four separate columns, each shown in its own NumericUpDown.
      NumericUpDown148.Value = Main_Form.Table_Players_2013.Rows(SI)("Jaw_Lenght")
      NumericUpDown147.Value = Main_Form.Table_Players_2013.Rows(SI)("Jaw_Width")
      NumericUpDown146.Value = Main_Form.Table_Players_2013.Rows(SI)("Jaw_Depth")
      NumericUpDown1.Value = Main_Form.Table_Players_2013.Rows(SI)("Jaw_Neck_Line")

      'Vérification pour barbe

      Select Case Main_Form.Table_Players_2013.Rows(SI)("Beard_type")
         ' For beard type 0, only the type combo is set; the beard colour box and darkness combo
         ' keep the previous player's values.
         Case 0 : ComboBox_Beard_Type.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("Beard_type")
         Case Else
            ' For any other beard type, the colour is rebuilt with the same ×4 scaling as the
            ' eyebrows, so each stored component must be at most 63.
            PictureBox_Beard_Color.BackColor = Color.FromArgb(Main_Form.Table_Players_2013.Rows(SI)("Beard_Color1_R") * 4, Main_Form.Table_Players_2013.Rows(SI)("Beard_Color2_G") * 4, Main_Form.Table_Players_2013.Rows(SI)("Beard_Color3_B") * 4)
            ComboBox_Beard_Type.SelectedIndex = Main_Form.Table_Players_2013.Rows(SI)("Beard_type")
            ' Beard darkness is set through Text on ComboBox42, not through SelectedIndex.
            ComboBox42.Text = Main_Form.Table_Players_2013.Rows(SI)("Beard_Darkness")

      End Select
      ' Hair colour is filled for every beard case, using the ×4 scaling with the same 63 limit.
      PictureBox_Hair_Color.BackColor = Color.FromArgb(Main_Form.Table_Players_2013.Rows(SI)("Hair_Color1_R") * 4, Main_Form.Table_Players_2013.Rows(SI)("Hair_Color2_G") * 4, Main_Form.Table_Players_2013.Rows(SI)("Hair_Color3_B") * 4)

      ' The accessory hair colour follows the same ×4 rule.
      PictureBox_Acc_Hair_Color.BackColor = Color.FromArgb(Main_Form.Table_Players_2013.Rows(SI)("Accessory_Hair_Color1_R") * 4, Main_Form.Table_Players_2013.Rows(SI)("Accessory_Hair_Color2_G") * 4, Main_Form.Table_Players_2013.Rows(SI)("Accessory_Hair_Color3_B") * 4)

   End Sub
#End Region
#End Region

End Class
