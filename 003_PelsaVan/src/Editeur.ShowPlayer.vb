Imports PESLib
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Imports System.IO
Imports System.Data.OleDb
Imports PESDB
Imports PESInfo.DataGridViewNumericUpDownElements
Imports PESInfo.DataGridView
Imports WafuuMenu
Imports EditFileUtility
Imports Microsoft.Win32

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Fills every control of the editing form from row SI of table, and SI must be a valid row
    ''' position. NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside the
    ''' control's Minimum to Maximum, and a DBNull field fails conversion. Every column read here
    ''' must therefore hold a value in range.
    ''' </summary>
    Private Sub Afficher_Player(ByVal SI As Integer)
        '******************************************************************************************************************************************
        '******************************************************************************************************************************************
        '******************************************************************************************************************************************
        CheckBox162.Checked = False

        '************************************
        'Affichage de Player
        Dim dv As New DataView(TableNationalite)
        ' The view wraps TableNationalite sorted on its ID column, so the Find call below can turn
        ' the player's numeric nationality code into the row that carries the nationality name.
        dv.Sort = "ID"
        Dim Index As Integer
        ' Row SI is read once per column throughout this method; Nom feeds the face-list group
        ' caption here and TextNom a few lines down, so both show the same name.
        Face_List_2013.GroupControl1.Text = table.Rows(SI).Item("Nom").ToString
        ' Index and PlayerID go to text boxes here and again, unchanged, to TextBox258 and
        ' TextBox260 near the end; PlayerID is also the key used to find the ListView12 row.
        TextBoxIndex.Text = table.Rows(SI).Item("Index").ToString
        TextBoxID.Text = table.Rows(SI).Item("PlayerID").ToString
        ' First_ID is assigned without ToString, so Visual Basic converts the Object to String
        ' itself; a DBNull in this column throws InvalidCastException, whereas the ToString calls
        ' around it turn DBNull into an empty string.
        TextBox227.Text = table.Rows(SI).Item("First_ID")

        ' PlayerType is also copied to TextBox259 near the end, so both boxes show the same stored
        ' value after a load.
        TextBoxPlayerType.Text = table.Rows(SI).Item("PlayerType").ToString
        ' TextNom gets the same Nom column as the group caption; NomDos, read next, comes from a
        ' separate column.
        TextNom.Text = table.Rows(SI).Item("Nom").ToString
        TextNomDos.Text = table.Rows(SI).Item("NomDos").ToString
        ' The column arrives as Object and Visual Basic converts it to Decimal for Value; a stored
        ' number or numeric string converts, and the result must still fit the control's range.
        NUDSpacing.Value = table.Rows(SI).Item("EspacementLettre")
        ' The nationality is stored as a number, and it is this number, converted to Integer, that
        ' serves as the search key in the ID-sorted view.
        Dim IDNat As Integer = table.Rows(SI).Item("Nationalite")
        ' DataView.Find needs the Sort set above. It returns -1 when the nationality ID is absent,
        ' and dv.Item(-1) then throws.
        Index = dv.Find(IDNat)
        ' Only the nationality name reaches the combo; Index points into the sorted view, not into
        ' TableNationalite, so it is used only through dv.
        ComboNation.Text = dv.Item(Index).Item("Nationalite").ToString
        NumericUpDownReputation.Value = table.Rows(SI).Item("Reputation")
        NUDAge.Value = table.Rows(SI).Item("Age")
        ' Unlike its neighbours, NUDTaille receives the height through Text rather than Value, so
        ' the stored value is passed as text instead of being assigned directly to Value.
        NUDTaille.Text = table.Rows(SI).Item("Taille")
        NUDPoids.Value = table.Rows(SI).Item("Poids")
        Dim SideS As String = table.Rows(SI).Item("PiedFort").ToString
        ' Preferred foot and injury frequency are shown as their stored text; with ToString, a
        ' DBNull column leaves the combo empty instead of throwing.
        ComboPiedFort.Text = table.Rows(SI).Item("PiedFort").ToString
        ComboFreqBles.Text = table.Rows(SI).Item("FrequenceBlessure").ToString
        ' TextProgres receives the raw progression code, the same value used as the key for the
        ' caption lookup on the next line.
        TextProgres.Text = table.Rows(SI).Item("TypedeProgression").ToString
        ' The growth type caption comes from the GROWTH TYPE section of the growth types file,
        ' keyed by the raw progression value. TextProgres keeps the raw value.
        ComboBoxGrowthType.Text = LireINI("GROWTH TYPE", table.Rows(SI).Item("TypedeProgression").ToString, Parametres_Generaux.Path_Growth_Types_cfg)
        NUDDribble.Value = table.Rows(SI).Item("MouvDribble")
        NUDCF.Value = table.Rows(SI).Item("CoupFranc")
        NUDTAB.Value = table.Rows(SI).Item("TirauBut")
        NUDDeg.Value = table.Rows(SI).Item("Degagement")
        ' Danseapresbut1 and Danseapresbut2 are, like NUDTaille, written through Text rather than
        ' Value.
        NUDDAB1.Text = table.Rows(SI).Item("Danseapresbut1")
        NUDDAB2.Text = table.Rows(SI).Item("Danseapresbut2")
        'Positions enregistrees 
        CheckBoxAV.Checked = CBool(table.Rows(SI).Item("AV"))
        CheckBoxSA.Checked = CBool(table.Rows(SI).Item("SA"))
        CheckBoxAI.Checked = CBool(table.Rows(SI).Item("AI"))
        CheckBoxMO.Checked = CBool(table.Rows(SI).Item("MO"))
        CheckBoxML.Checked = CBool(table.Rows(SI).Item("ML"))
        CheckBoxMC.Checked = CBool(table.Rows(SI).Item("MC"))
        CheckBoxAL.Checked = CBool(table.Rows(SI).Item("AL"))
        CheckBoxMDf.Checked = CBool(table.Rows(SI).Item("MdF"))
        CheckBoxAR.Checked = CBool(table.Rows(SI).Item("AR"))
        CheckBoxSAC.Checked = CBool(table.Rows(SI).Item("SAC"))
        CheckBoxLAC.Checked = CBool(table.Rows(SI).Item("LAC"))
        CheckBoxGB.Checked = CBool(table.Rows(SI).Item("GB"))
        ' The list is cleared first, so the Remove calls below act on an empty list.
        ' ComboBox.Items.Remove does nothing for an item that is not there. Items are added in the
        ' fixed order GK to CF.
        ComboPosEnreg.Items.Clear()
        ' The boxes map to codes as GB to GK, LAC to SWP, SAC to CB, AR to SB, MdF to DMF, AL to
        ' WB, MC to CMF, ML to SMF, MO to AMF, AI to WF, SA to SS and AV to CF; a player with only
        ' GB and AR ticked ends with the list GK, SB.
        If CheckBoxGB.Checked = True Then
            ComboPosEnreg.Items.Add("GK")
        Else
            ComboPosEnreg.Items.Remove("GK")
        End If
        If CheckBoxLAC.Checked = True Then
            ComboPosEnreg.Items.Add("SWP")
        Else
            ComboPosEnreg.Items.Remove("SWP")
        End If
        If CheckBoxSAC.Checked = True Then
            ComboPosEnreg.Items.Add("CB")
        Else
            ComboPosEnreg.Items.Remove("CB")
        End If
        If CheckBoxAR.Checked = True Then
            ComboPosEnreg.Items.Add("SB")
        Else
            ComboPosEnreg.Items.Remove("SB")
        End If
        If CheckBoxMDf.Checked = True Then
            ComboPosEnreg.Items.Add("DMF")
        Else
            ComboPosEnreg.Items.Remove("DMF")
        End If
        If CheckBoxAL.Checked = True Then
            ComboPosEnreg.Items.Add("WB")
        Else
            ComboPosEnreg.Items.Remove("WB")
        End If
        If CheckBoxMC.Checked = True Then
            ComboPosEnreg.Items.Add("CMF")
        Else
            ComboPosEnreg.Items.Remove("CMF")
        End If
        If CheckBoxML.Checked = True Then
            ComboPosEnreg.Items.Add("SMF")
        Else
            ComboPosEnreg.Items.Remove("SMF")
        End If
        If CheckBoxMO.Checked = True Then
            ComboPosEnreg.Items.Add("AMF")
        Else
            ComboPosEnreg.Items.Remove("AMF")
        End If
        If CheckBoxAI.Checked = True Then
            ComboPosEnreg.Items.Add("WF")
        Else
            ComboPosEnreg.Items.Remove("WF")
        End If
        If CheckBoxSA.Checked = True Then
            ComboPosEnreg.Items.Add("SS")
        Else
            ComboPosEnreg.Items.Remove("SS")
        End If
        If CheckBoxAV.Checked = True Then
            ComboPosEnreg.Items.Add("CF")
        Else
            ComboPosEnreg.Items.Remove("CF")
        End If
        ' The preferred side comes straight from Coteprefere as text; a DBNull value shows as an
        ' empty combo.
        ComboCotePref.Text = table.Rows(SI).Item("Coteprefere").ToString
        ' Set only after the list is rebuilt, so the stored registered position can match one of
        ' the positions ticked for this player.
        ComboPosEnreg.Text = table.Rows(SI).Item("Positionenregistree").ToString
        ' The 26 skills from Attaque to Jeud'equipe set the editable controls here, and the same
        ' 26 columns are copied into labels further down, so a skill column added here must also
        ' be added there to appear in both.
        NUDAttaque.Value = table.Rows(SI).Item("Attaque")
        NUDDefense.Value = table.Rows(SI).Item("Defense")
        NUDEquilibre.Value = table.Rows(SI).Item("Equilibre")
        NUDConditionPhysique.Value = table.Rows(SI).Item("ConditionPhysique")
        NUDVitesseMaximum.Value = table.Rows(SI).Item("VitesseMaximum")
        NUDAcceleration.Value = table.Rows(SI).Item("Acceleration")
        NUDReaction.Value = table.Rows(SI).Item("Reaction")
        NUDAgilite.Value = table.Rows(SI).Item("Agilite")
        NUDPrDribble.Value = table.Rows(SI).Item("PrDribble")
        NUDVtDribble.Value = table.Rows(SI).Item("VtDribble")
        NUDPrPasseCourte.Value = table.Rows(SI).Item("PrPasseCourte")
        NUDVtPasseCourte.Value = table.Rows(SI).Item("VtPasseCourte")
        NUDPrPasseLongue.Value = table.Rows(SI).Item("PrPasseLongue")
        NUDVtPasseLongue.Value = table.Rows(SI).Item("VtPasseLongue")
        NUDPrecisionTir.Value = table.Rows(SI).Item("PrecisionTir")
        NUDPuissanceTir.Value = table.Rows(SI).Item("PuissanceTir")
        NUDTechniqueTir.Value = table.Rows(SI).Item("TechniqueTir")
        NUDPrecisionCF.Value = table.Rows(SI).Item("PrecisionCF")
        NUDEffet.Value = table.Rows(SI).Item("Effet")
        NUDTete.Value = table.Rows(SI).Item("Tete")
        NUDDetente.Value = table.Rows(SI).Item("Detente")
        NUDTechnique.Value = table.Rows(SI).Item("Technique")
        NUDAgressivite.Value = table.Rows(SI).Item("Agressivite")
        NUDMental.Value = table.Rows(SI).Item("Mental")
        NUDTechniqueGardien.Value = table.Rows(SI).Item("TechniqueGardien")
        ' The column name Jeud'equipe contains an apostrophe, which the Item indexer accepts as an
        ' ordinary string key.
        NUDJeuEquipe.Value = table.Rows(SI).Item("Jeud'equipe")
        ' Endurance and the two weak-foot values are not among the columns copied into labels
        ' later, so they appear only in these controls.
        NUDEndu.Value = table.Rows(SI).Item("Endurance")
        NUDPrecPiedFai.Value = table.Rows(SI).Item("PrPiedFaible")
        NUDFrPiedFai.Value = table.Rows(SI).Item("FrPiedFaible")
        ' P01 to P19 go to check boxes whose numbers do not follow the column order, for example
        ' P06 to CheckBox94 and P12 to CheckBox80, so each pairing must be read line by line.
        CheckBox87.Checked = CBool(table.Rows(SI).Item("P01"))
        CheckBox89.Checked = CBool(table.Rows(SI).Item("P02"))
        CheckBox91.Checked = CBool(table.Rows(SI).Item("P03"))
        CheckBox93.Checked = CBool(table.Rows(SI).Item("P04"))
        CheckBox95.Checked = CBool(table.Rows(SI).Item("P05"))
        CheckBox94.Checked = CBool(table.Rows(SI).Item("P06"))
        CheckBox92.Checked = CBool(table.Rows(SI).Item("P07"))
        CheckBox90.Checked = CBool(table.Rows(SI).Item("P08"))
        CheckBox88.Checked = CBool(table.Rows(SI).Item("P09"))
        CheckBox86.Checked = CBool(table.Rows(SI).Item("P10"))
        CheckBox84.Checked = CBool(table.Rows(SI).Item("P11"))
        CheckBox80.Checked = CBool(table.Rows(SI).Item("P12"))
        CheckBox79.Checked = CBool(table.Rows(SI).Item("P13"))
        CheckBox78.Checked = CBool(table.Rows(SI).Item("P14"))
        CheckBox81.Checked = CBool(table.Rows(SI).Item("P15"))
        CheckBox82.Checked = CBool(table.Rows(SI).Item("P16"))
        CheckBox77.Checked = CBool(table.Rows(SI).Item("P17"))
        CheckBox76.Checked = CBool(table.Rows(SI).Item("P18"))
        CheckBox74.Checked = CBool(table.Rows(SI).Item("P19"))
        'Special Abilities
        CheckBoxReflexe.Checked = CBool(table.Rows(SI).Item("Reflexe"))
        CheckBoxPasseur.Checked = CBool(table.Rows(SI).Item("Passeur"))
        CheckBoxBut1vs1.Checked = CBool(table.Rows(SI).Item("Buteur1contre1"))
        CheckBoxTirPenalty.Checked = CBool(table.Rows(SI).Item("Penalty"))
        CheckBoxPasseSSCont.Checked = CBool(table.Rows(SI).Item("PasseSansControle"))
        CheckBoxExt.Checked = CBool(table.Rows(SI).Item("Exterieur"))
        CheckBoxMarquage.Checked = CBool(table.Rows(SI).Item("Marquage"))
        CheckBoxTacleGlis.Checked = CBool(table.Rows(SI).Item("TacleGlisse"))
        CheckBoxCouv.Checked = CBool(table.Rows(SI).Item("Couverture"))
        CheckBoxDefenLigne.Checked = CBool(table.Rows(SI).Item("DefenseenLigne"))
        CheckBoxGBTab.Checked = CBool(table.Rows(SI).Item("GardiensurPenalty"))
        CheckBoxGB1vs1.Checked = CBool(table.Rows(SI).Item("Gardien1contre1"))
        CheckBoxToucheLg.Checked = CBool(table.Rows(SI).Item("ToucheLongue"))
        CheckBoxS14.Checked = CBool(table.Rows(SI).Item("S14"))
        CheckBoxS15.Checked = CBool(table.Rows(SI).Item("S15"))
        CheckBoxS16.Checked = CBool(table.Rows(SI).Item("S16"))
        CheckBoxS17.Checked = CBool(table.Rows(SI).Item("S17"))
        CheckBoxS18.Checked = CBool(table.Rows(SI).Item("S18"))
        CheckBoxS19.Checked = CBool(table.Rows(SI).Item("S19"))
        CheckBoxS20.Checked = CBool(table.Rows(SI).Item("S20"))
        CheckBoxS21.Checked = CBool(table.Rows(SI).Item("S21"))
        CheckBoxS22.Checked = CBool(table.Rows(SI).Item("S22"))
        ' S23 goes to CheckBox_S23, with an underscore that the S14 to S22 boxes lack.
        CheckBox_S23.Checked = CBool(table.Rows(SI).Item("S23"))
        CheckBoxDribble.Checked = CBool(table.Rows(SI).Item("Dribble"))
        CheckBoxGarderBalDrib.Checked = CBool(table.Rows(SI).Item("GarderleBallonenDribble"))
        CheckBoxPlacement.Checked = CBool(table.Rows(SI).Item("Placement"))
        CheckBoxLeader.Checked = CBool(table.Rows(SI).Item("Leader"))
        CheckBoxButeur.Checked = CBool(table.Rows(SI).Item("Buteur"))
        CheckBoxJoueurPointe.Checked = CBool(table.Rows(SI).Item("JoueurdePointe"))
        CheckBoxLignes.Checked = CBool(table.Rows(SI).Item("Lignes"))
        CheckBoxTirCentre.Checked = CBool(table.Rows(SI).Item("Tiraucentre"))
        CheckBoxCote.Checked = CBool(table.Rows(SI).Item("Cote"))
        CheckBoxCentre.Checked = CBool(table.Rows(SI).Item("Centre"))
        CheckBoxSpecialCurling.Checked = CBool(table.Rows(SI).Item("SpecialCurling"))
        ' The P series resumes here: P20 and P21 feed the overlapping-run and deep-cover boxes
        ' rather than the P01 to P19 group above.
        CheckBox_Overlapping_Run.Checked = CBool(table.Rows(SI).Item("P20"))
        CheckBox_Deep_cover.Checked = CBool(table.Rows(SI).Item("P21"))

        'POES 2013
        CheckBox109.Checked = CBool(table.Rows(SI).Item("CruyffTurn"))
        CheckBox116.Checked = CBool(table.Rows(SI).Item("ClassicalRoulette"))
        CheckBox122.Checked = CBool(table.Rows(SI).Item("OneFootedRoulette"))
        CheckBox129.Checked = CBool(table.Rows(SI).Item("FlipFlapDribble"))
        CheckBox187.Checked = CBool(table.Rows(SI).Item("CRonaldoDribble"))
        CheckBox186.Checked = CBool(table.Rows(SI).Item("SpecialStepOver"))
        CheckBox134.Checked = CBool(table.Rows(SI).Item("ChipBall"))
        'POES 2014
        ComboBox_Attack_Level.SelectedIndex = CInt(table.Rows(SI).Item("Attack_Level"))

        ' ComboBoxBoots takes the Boots column as an item position, so a stored 3 selects the
        ' fourth boot entry.
        ComboBoxBoots.SelectedIndex = CInt(table.Rows(SI).Item("Boots"))

        ' Gloves is a plain flag with no colour combo beside it.
        CheckBoxGloves.Checked = CBool(table.Rows(SI).Item("Gloves"))

        ' Each of these flags is followed by a colour index whose SelectedIndex is set whether or
        ' not the flag is ticked, so the colour column needs a valid item position even when the
        ' accessory is off.
        Me.CheckBoxFBR.Checked = CBool(table.Rows(SI).Item("FBR"))
        ComboBoxCFBR.SelectedIndex = CInt(table.Rows(SI).Item("CFBR"))


        ' FBL and CFBL repeat the FBR and CFBR pattern; WBR with CWBR and WBL with CWBL below do
        ' the same.
        Me.CheckBoxFBL.Checked = CBool(table.Rows(SI).Item("FBL"))
        ComboBoxCFBL.SelectedIndex = CInt(table.Rows(SI).Item("CFBL"))

        Me.CheckBoxWBR.Checked = CBool(table.Rows(SI).Item("WBR"))
        ComboBoxCWBR.SelectedIndex = CInt(table.Rows(SI).Item("CWBR"))

        Me.CheckBoxWBL.Checked = CBool(table.Rows(SI).Item("WBL"))
        ComboBoxCWBL.SelectedIndex = CInt(table.Rows(SI).Item("CWBL"))


        ' UnderShort and ColorUnderShort follow the same flag-then-colour pattern.
        Me.CheckBoxUndershort.Checked = CBool(table.Rows(SI).Item("UnderShort"))
        ComboBoxCUS.SelectedIndex = CInt(table.Rows(SI).Item("ColorUnderShort"))

        ' Tape has no colour of its own; the next line fills the socks combo from UniformSocks.
        Me.CheckBoxTape.Checked = CBool(table.Rows(SI).Item("Tape"))
        ComboBoxUniSocks.SelectedIndex = CInt(table.Rows(SI).Item("UniformSocks"))

        ' Sleeves is an item position, while Untucked and Tight_kit are flags read through CBool.
        ComboBoxUniSleeves.SelectedIndex = CInt(table.Rows(SI).Item("UniformSleeves"))
        CheckBox_Untucked.Checked = CBool(table.Rows(SI).Item("Untucked"))
        CheckBox_tight_kit.Checked = CBool(table.Rows(SI).Item("Tight_kit"))

        ' Inners is read with CBool like the other flags, just before the face and hair modes.
        CheckBox85.Checked = CBool(table.Rows(SI).Item("Inners"))
        ' The mode combos show the stored names, but the two Select Case blocks below compare the
        ' column text, so the branch follows the stored value even if the combo has no item with
        ' that name.
        ComboBoxFaceMode.Text = table.Rows(SI).Item("FaceMode").ToString
        ComboBoxHairMode.Text = table.Rows(SI).Item("HairMode").ToString

        ' Face modes other than Default, Special, Build and Scan leave the face controls as they
        ' were.
        Select Case table.Rows(SI).Item("FaceMode").ToString
            ' Default shows the slot number as the combo's text rather than by index, so no item
            ' position is needed; no file is searched, hence None.
            Case "Default"
                ComboBoxSpecialFace.Text = table.Rows(SI).Item("FaceSlot").ToString
                TextBoxBinFace.Text = "None"

            Case "Special"
                ' Special slots are 1-based while the list is 0-based, so FaceSlot 25 selects item
                ' 24. A slot of 0, or one beyond the item count, throws
                ' ArgumentOutOfRangeException.
                ComboBoxSpecialFace.SelectedIndex = table.Rows(SI).Item("FaceSlot") - 1
                TextBoxBinFace.Text = "Default special face"
                ' Slots up to 1500 are looked up under the kitserver img folder; higher slots go
                ' to the extra DLC folder below.
                If Not table.Rows(SI).Item("FaceSlot") > 1500 Then
                    ' Path_Kitserver_Img is concatenated without a separator, so it must already
                    ' end with a backslash for the dt0c.img folder to be found.
                    If Not Parametres_Generaux.Path_Kitserver_Img = "" Then
                        ' Directory.Exists guards GetFiles, which throws
                        ' DirectoryNotFoundException for a folder that is not there; the img path
                        ' is tested with dt0c.img\ appended, exactly as it is used on the next
                        ' line.
                        If Directory.Exists(Parametres_Generaux.Path_Kitserver_Img & "dt0c.img\") Then
                            Dim MPath = Parametres_Generaux.Path_Kitserver_Img & "dt0c.img\"
                            Dim N As String
                            ' Verif2 is 0 until a matching file is seen and 1 afterwards; it is
                            ' declared fresh for each search, so no match carries over from
                            ' another player.
                            Dim Verif2 As Integer
                            Verif2 = 0
                            ' Every .bin file below the folder, subfolders included, is scanned on
                            ' each load. The fallback text is written only while no match has been
                            ' seen, so a match is not overwritten by later non-matching files, but
                            ' a later match replaces an earlier one. With no .bin file at all, or
                            ' a missing folder, TextBoxBinFace shows the default set above.
                            For Each File In My.Computer.FileSystem.GetFiles(MPath, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")
                                ' GetFiles returns full paths, so EndsWith tests the end of the
                                ' path, which is the file name itself.
                                N = File
                                ' The leading underscore keeps slot 25 from matching a name ending
                                ' in "_125.bin". The value compared is the text of the selected
                                ' list item, not FaceSlot itself.
                                If N.EndsWith("_" & ComboBoxSpecialFace.Text & ".bin") Then
                                    ' Path.GetFileName drops the folders, so a match found in a
                                    ' subfolder shows as its bare name.
                                    TextBoxBinFace.Text = Path.GetFileName(File)
                                    Verif2 = 1
                                Else
                                    If Verif2 = 0 Then
                                        TextBoxBinFace.Text = "Default special face"
                                    End If
                                End If
                            Next
                        End If
                    End If
                Else
                    ' An empty Path_Kitserver_Extra_DLC_Folder makes Directory.Exists return
                    ' False, so the search is skipped and the default text stays.
                    If Directory.Exists(Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder) Then
                        ' Unlike the img path, the DLC folder gets its trailing backslash added
                        ' here.
                        Dim MPath = Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder & "\"
                        Dim N As String
                        Dim Verif2 As Integer
                        Verif2 = 0
                        ' The same full-path search runs over the DLC folder and all its
                        ' subfolders.
                        For Each File In My.Computer.FileSystem.GetFiles(MPath, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")
                            N = File
                            ' DLC file numbers are FaceSlot minus 1360. For example, FaceSlot 1501
                            ' looks for a name ending in "_141.bin".
                            If N.EndsWith("_" & table.Rows(SI).Item("FaceSlot") - 1360 & ".bin") Then
                                TextBoxBinFace.Text = Path.GetFileName(File)
                                Verif2 = 1
                            Else
                                If Verif2 = 0 Then
                                    TextBoxBinFace.Text = "Default special face"
                                End If
                            End If
                        Next

                    End If
                End If

            ' Build behaves like Default: the slot number goes in as text and no file is searched.
            Case "Build"
                ComboBoxSpecialFace.Text = table.Rows(SI).Item("FaceSlot").ToString
                TextBoxBinFace.Text = "None"

            Case "Scan"
                ' Scan uses FaceSlot directly as the list index, without the -1 shift used for
                ' Special, and leaves TextBoxBinFace unchanged.
                ComboBoxSpecialFace.SelectedIndex = table.Rows(SI).Item("FaceSlot")
        End Select


        ' Hair has no Scan case; any mode other than Default, Special or Build leaves the hair
        ' controls as they were.
        Select Case table.Rows(SI).Item("HairMode").ToString
            Case "Default"
                ' As with faces, Default hair shows the slot number as text and sets the bin box
                ' to None.
                ComboBoxSpecialHair.Text = table.Rows(SI).Item("HairSlot").ToString
                TextBoxBinHair.Text = "None"

            Case "Special"
                ' As with faces, Special hair slots are 1-based, so HairSlot 10 selects item 9.
                ComboBoxSpecialHair.SelectedIndex = table.Rows(SI).Item("HairSlot") - 1
                ' The fallback hair text is written before the search and stays if the path
                ' setting is empty or the folder is missing.
                TextBoxBinHair.Text = "Default special hair"
                ' Hair uses the same 1500 threshold as faces to choose between the img folder and
                ' the extra DLC folder.
                If Not table.Rows(SI).Item("HairSlot") > 1500 Then
                    If Not Parametres_Generaux.Path_Kitserver_Img = "" Then
                        ' The hair search uses the same dt0c.img folder under Path_Kitserver_Img
                        ' as the face search.
                        If Directory.Exists(Parametres_Generaux.Path_Kitserver_Img & "dt0c.img\") Then
                            Dim MPath = Parametres_Generaux.Path_Kitserver_Img & "dt0c.img\"
                            Dim N As String
                            Dim Verif2 As Integer
                            Verif2 = 0
                            ' Same search as for the face: the fallback text is written only until
                            ' a match is seen. With no .bin file, TextBoxBinHair shows the default
                            ' set above.
                            For Each File In My.Computer.FileSystem.GetFiles(MPath, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")
                                N = File
                                If N.EndsWith("_" & ComboBoxSpecialHair.Text & ".bin") Then
                                    TextBoxBinHair.Text = Path.GetFileName(File)
                                    Verif2 = 1
                                Else
                                    If Verif2 = 0 Then
                                        TextBoxBinHair.Text = "Default special hair"
                                    End If
                                End If
                            Next

                        End If
                    End If
                Else
                    ' Hair slots above 1500 are searched in the extra DLC folder.
                    If Directory.Exists(Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder) Then
                        Dim MPath = Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder & "\"
                        Dim N As String
                        Dim Verif2 As Integer
                        Verif2 = 0
                        ' This scan mirrors the face DLC search, with a different offset applied
                        ' to the slot.
                        For Each File In My.Computer.FileSystem.GetFiles(MPath, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")
                            N = File
                            ' DLC hair file numbers are HairSlot minus 208, not minus 1360 as for
                            ' faces; for example, HairSlot 1501 looks for a name ending in
                            ' "_1293.bin".
                            If N.EndsWith("_" & table.Rows(SI).Item("HairSlot") - 208 & ".bin") Then
                                TextBoxBinHair.Text = Path.GetFileName(File)
                                Verif2 = 1
                            Else
                                If Verif2 = 0 Then
                                    TextBoxBinHair.Text = "Default special hair"
                                End If
                            End If
                        Next

                    End If
                End If

            Case "Build"
                ' Build hair, like Build face, shows the slot as text and sets None.
                ComboBoxSpecialHair.Text = table.Rows(SI).Item("HairSlot").ToString
                TextBoxBinHair.Text = "None"

        End Select


        ' The hair slot appears in the summary only when the face is Special and LinkingHair is
        ' set.
        If table.Rows(SI).Item("FaceMode").ToString = "Special" Then
            ' Label496 gets the same text in both branches; only Label497 depends on whether the
            ' face is Special.
            Label496.Text = "Face : " & ComboBoxFaceMode.Text
            ' With LinkingHair set and the combos showing 25 and 10, the label reads "Slots :
            ' 25/10"; without it, "Slots : 25/-".
            If table.Rows(SI).Item("LinkingHair") = True Then
                Label497.Text = "Slots : " & ComboBoxSpecialFace.Text & "/" & ComboBoxSpecialHair.Text
            Else
                Label497.Text = "Slots : " & ComboBoxSpecialFace.Text & "/-"
            End If
        Else
            Label496.Text = "Face : " & ComboBoxFaceMode.Text
            ' For any non-Special face the slot summary is just the prefix, whatever slots the
            ' combos hold.
            Label497.Text = "Slots : "
        End If

        ' Activation_Hair goes to TextBoxActivation and Activation_Face to TextBoxActivation2,
        ' both as text.
        TextBoxActivation.Text = table.Rows(SI).Item("Activation_Hair").ToString
        TextBoxActivation2.Text = table.Rows(SI).Item("Activation_Face").ToString
        ' Neck, shoulder, chest, waist, arm, leg and calf columns each map to a named NUD control,
        ' in the same order as their columns.
        NUDNeckL.Value = table.Rows(SI).Item("NeckLength")
        NUDNeckW.Value = table.Rows(SI).Item("NeckWidth")
        NUDShoulderH.Value = table.Rows(SI).Item("ShoulderHeight")
        NUDShoulderW.Value = table.Rows(SI).Item("ShoulderWidth")
        NUDChest.Value = table.Rows(SI).Item("Chest")
        NUDWaist.Value = table.Rows(SI).Item("Waist")
        NUDArm.Value = table.Rows(SI).Item("Arm")
        NUDLegC.Value = table.Rows(SI).Item("LegCirc")
        NUDCalf.Value = table.Rows(SI).Item("Calf")
        NUDLegL.Value = table.Rows(SI).Item("LegLength")
        NUDSkinColor.Value = table.Rows(SI).Item("SkinColor")
        NUDSkinTexture.Value = table.Rows(SI).Item("SkinTexture")
        ' Face-shape columns go to NumericUpDown controls whose numbers do not follow the column
        ' order, such as Facial_Build to NumericUpDown140 and Forehead to NumericUpDown133.
        NumericUpDown126.Value = table.Rows(SI).Item("Wrinkles")
        NumericUpDown140.Value = table.Rows(SI).Item("Facial_Build")
        ' Jaw_Width_Height and Jaw_Width_Width on 139 and 138 are separate columns from Jaw_Width,
        ' which fills NumericUpDown147 further down.
        NumericUpDown139.Value = table.Rows(SI).Item("Jaw_Width_Height")
        NumericUpDown138.Value = table.Rows(SI).Item("Jaw_Width_Width")
        NumericUpDown137.Value = table.Rows(SI).Item("Cheekbone_Size")
        NumericUpDown136.Value = table.Rows(SI).Item("Cheek_Size")
        NumericUpDown135.Value = table.Rows(SI).Item("Face_Size")
        NumericUpDown134.Value = table.Rows(SI).Item("Face_Position")
        NumericUpDown133.Value = table.Rows(SI).Item("Forehead")
        ' Head length, width and depth return to named NUD controls after the numbered face-shape
        ' group.
        NUDHeadL.Value = table.Rows(SI).Item("HeadLength")
        NUDHeadW.Value = table.Rows(SI).Item("HeadWidth")
        NUDHeadD.Value = table.Rows(SI).Item("HeadDepth")
        'Eyebrows
        NumericUpDown127.Value = table.Rows(SI).Item("Eyebrow_Shape")
        NumericUpDown128.Value = table.Rows(SI).Item("Eyebrow_Thickness")
        NumericUpDown129.Value = table.Rows(SI).Item("Eyebrow_Type")
        'Eyebrows
        NumericUpDown145.Value = table.Rows(SI).Item("Brows_Angle")
        NumericUpDown144.Value = table.Rows(SI).Item("Brows_Height")
        NumericUpDown143.Value = table.Rows(SI).Item("Eyebrow_Spacing")
        NumericUpDown142.Value = table.Rows(SI).Item("Brow_Lenght")
        NumericUpDown141.Value = table.Rows(SI).Item("Brows_Depth_Forehead")
        NumericUpDown130.Value = table.Rows(SI).Item("Brows_Darkness")


        ' Colour components are stored scaled down and multiplied by 4 for display. Color.FromArgb
        ' throws ArgumentException above 255, so stored components must stay within 0 to 63.
        ' Example: 63 * 4 = 252.
        PictureBox39.BackColor = Color.FromArgb((CInt(table.Rows(SI).Item("Eyebrow_Color1_R") * 4)), (CInt(table.Rows(SI).Item("Eyebrow_Color2_G") * 4)), (CInt(table.Rows(SI).Item("Eyebrow_Color3_B") * 4)))
        'Eyes 
        NumericUpDown110.Value = table.Rows(SI).Item("Eyes")
        NumericUpDown109.Value = table.Rows(SI).Item("Bottom_Eyelid")

        ' Eye shape, size and position columns mostly fill NumericUpDown controls counting down
        ' from 158 to 149, with Inner_Eye_Corner on 132 and horizontal pupil position on 159.
        NumericUpDown158.Value = table.Rows(SI).Item("Eye_Shape")
        NumericUpDown157.Value = table.Rows(SI).Item("Eye_Size_Upper")
        NumericUpDown156.Value = table.Rows(SI).Item("Eye_Size_Lower")
        NumericUpDown155.Value = table.Rows(SI).Item("Eye_Width")
        NumericUpDown154.Value = table.Rows(SI).Item("Eye_Position_Height")
        NumericUpDown153.Value = table.Rows(SI).Item("Eye_Position_Distance")
        NumericUpDown132.Value = table.Rows(SI).Item("Inner_Eye_Corner")
        NumericUpDown152.Value = table.Rows(SI).Item("Eye_Corner")
        NumericUpDown151.Value = table.Rows(SI).Item("Eyes_Depth")
        NumericUpDown150.Value = table.Rows(SI).Item("Eyes_Pupil_Size")
        NumericUpDown149.Value = table.Rows(SI).Item("Eyes_Pupil_Position_Vertical")
        NumericUpDown159.Value = table.Rows(SI).Item("Eyes_Pupil_Position_Horizontal")

        ' The first eye colour is an item position in ComboBox40, while the second is a number in
        ' a NumericUpDown.
        ComboBox40.SelectedIndex = CInt(table.Rows(SI).Item("Eyes_Color1"))
        NumericUpDown_EyesColor2.Value = table.Rows(SI).Item("Eyes_Color2")
        'Ears 
        NumericUpDown162.Value = table.Rows(SI).Item("Ear_Shape")
        NumericUpDown161.Value = table.Rows(SI).Item("Ears_Size_Lenght")
        NumericUpDown160.Value = table.Rows(SI).Item("Ears_Size_Width")
        'Noses 
        NumericUpDown176.Value = table.Rows(SI).Item("Nose_Depth_Size1")
        NumericUpDown175.Value = table.Rows(SI).Item("Nose_Depth_Size2")
        NumericUpDown174.Value = table.Rows(SI).Item("Nasal_Bridge_Width_Lenght")
        NumericUpDown173.Value = table.Rows(SI).Item("Nasal_Bridge_Width_Width")
        NumericUpDown172.Value = table.Rows(SI).Item("Nasal_Bridge")
        NumericUpDown180.Value = table.Rows(SI).Item("Nose_Angle")
        NumericUpDown179.Value = table.Rows(SI).Item("Nostril_Shape_Angle")
        NumericUpDown178.Value = table.Rows(SI).Item("Nostril_Shape_Thickness")
        NumericUpDown177.Value = table.Rows(SI).Item("Nostril_Size")
        'Mouth 
        NumericUpDown131.Value = table.Rows(SI).Item("Mouth_Type")
        NumericUpDown170.Value = table.Rows(SI).Item("Mouth_Width")
        NumericUpDown169.Value = table.Rows(SI).Item("Mouth_Position")
        NumericUpDown168.Value = table.Rows(SI).Item("Mouth_Depth_Lip_Protusion")
        NumericUpDown171.Value = table.Rows(SI).Item("Mouth_Depth")
        'Upper Lip
        NumericUpDown167.Value = table.Rows(SI).Item("Mouth_Upper_Lip_Thickness")
        NumericUpDown166.Value = table.Rows(SI).Item("Mouth_Upper_Lip_Shape")
        'Lower Lip
        NumericUpDown165.Value = table.Rows(SI).Item("Mouth_Lower_Lip_Thickness")
        NumericUpDown164.Value = table.Rows(SI).Item("Mouth_Lower_Lip_Shape")
        'Total Mouth Shape
        NumericUpDown163.Value = table.Rows(SI).Item("Mouth_Shape")

        'Jaw 
        NumericUpDown148.Value = table.Rows(SI).Item("Jaw_Lenght")
        NumericUpDown147.Value = table.Rows(SI).Item("Jaw_Width")
        NumericUpDown146.Value = table.Rows(SI).Item("Jaw_Depth")

        'Beards
        Select Case table.Rows(SI).Item("Beard_type")
            ' With beard type 0, only the type is set. The beard colour and darkness controls keep
            ' whatever they held before this call.
            Case 0
                ' Beard_type serves both as the case key and as the item position, so type 0
                ' selects the first beard entry.
                ComboBox_Beard_Type.SelectedIndex = table.Rows(SI).Item("Beard_type")
            Case Else
                ' The beard colour uses the same times-4 display scaling as the eyebrows; stored
                ' components 10, 20 and 30 show as RGB 40, 80 and 120.
                PictureBox4.BackColor = Color.FromArgb((CInt(table.Rows(SI).Item("Beard_Color1_R") * 4)), (CInt(table.Rows(SI).Item("Beard_Color2_G") * 4)), (CInt(table.Rows(SI).Item("Beard_Color3_B") * 4)))
                ComboBox_Beard_Type.SelectedIndex = table.Rows(SI).Item("Beard_type")
                ' Beard_Darkness is written as text into ComboBox42 rather than by item position.
                ComboBox42.Text = table.Rows(SI).Item("Beard_Darkness")
        End Select

        ' Hair and accessory-hair colours are set on each load, whatever the face or hair mode,
        ' with the same times-4 scaling and 0 to 63 component range.
        PictureBox37.BackColor = Color.FromArgb((CInt(table.Rows(SI).Item("Hair_Color1_R") * 4)), (CInt(table.Rows(SI).Item("Hair_Color2_G") * 4)), (CInt(table.Rows(SI).Item("Hair_Color3_B") * 4)))
        PictureBox38.BackColor = Color.FromArgb((CInt(table.Rows(SI).Item("Accessory_Hair_Color1_R") * 4)), (CInt(table.Rows(SI).Item("Accessory_Hair_Color2_G") * 4)), (CInt(table.Rows(SI).Item("Accessory_Hair_Color3_B") * 4)))

        '**************************************
        Dim Verifico As Integer
        ' Team, SelNat, Classic and Other are used directly as row positions in DtTeam, not looked
        ' up by ID, and a negative value means no membership. A value at or beyond
        ' DtTeam.Rows.Count throws when its panel is filled.
        Dim Numerico1 As Integer = table.Rows(SI).Item("Team")
        Dim Numerico2 As Integer = table.Rows(SI).Item("SelNat")
        Dim Numerico3 As Integer = table.Rows(SI).Item("Classic")
        Dim Numerico4 As Integer = table.Rows(SI).Item("Other")
        Dim Teamss1 As Integer = 0
        Dim Teamss2 As Integer = 0
        Dim Teamss3 As Integer = 0
        Dim Teamss4 As Integer = 0
        ' Zero counts as membership, so a team stored at row 0 of DtTeam is shown like any other;
        ' only negative values, such as -1, mean the player has no team of that kind.
        If Numerico1 >= 0 Then
            Teamss1 = 1
        Else
            Teamss1 = 0
        End If
        If Numerico2 >= 0 Then
            Teamss2 = 2
        Else
            Teamss2 = 0
        End If
        If Numerico3 >= 0 Then
            Teamss3 = 4
        Else
            Teamss3 = 0
        End If
        If Numerico4 >= 0 Then
            Teamss4 = 8
        Else
            Teamss4 = 0
        End If
        ' Each membership column counts as present when it is zero or more. Presences are weighted
        ' 1, 2, 4 and 8, so Verifico is a bit mask. Example: Team 12, SelNat -1, Classic 30 and
        ' Other -1 give 1 + 4 = 5, which shows the club in panel 1 and the classic team in panel
        ' 2.
        Verifico = Teamss1 + Teamss2 + Teamss3 + Teamss4
        ' Panels are filled in the fixed order club, national team, classic, other, so the lowest
        ' set bit always lands in panel 1. Only three panels exist: Verifico 0 and Verifico 15
        ' both reach Case Else and clear all three.
        Select Case Verifico
            Case 1
                ' Each team name comes from the Teamname1 column of DtTeam at that row position,
                ' and each number from the membership's own column: NumeroClub, NumeroSelNat,
                ' NumeroClassic or Numero_Other.
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                ' CStr is used on the number column, so a DBNull there throws
                ' InvalidCastException.
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                ' Afficher_Logos_Panel_Team1 receives the same DtTeam row position used for the
                ' name.
                Afficher_Logos_Panel_Team1(Numerico1)
                ' With a single membership, panels 2 and 3 are emptied of text and background
                ' image so nothing from the previous player remains.
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' A national team alone, Verifico 2, moves into panel 1 with its number from
            ' NumeroSelNat.
            Case 2
                TextBox_Team1.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(Numerico2)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' A classic team alone, Verifico 4, also lands in panel 1.
            Case 4
                TextBox_Team1.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team1(Numerico3)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Other alone, Verifico 8, uses Numero_Other for its number.
            Case 8
                TextBox_Team1.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team1(Numerico4)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Verifico 3 is club plus national team: club in panel 1, national team in panel 2,
            ' and panel 3 emptied.
            Case 3
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(Numerico1)
                TextBox_Team2.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team2(Numerico2)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case 5
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(Numerico1)
                TextBox_Team2.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(Numerico3)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Verifico 9 is club plus other, so the other team takes panel 2.
            Case 9
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(Numerico1)
                TextBox_Team2.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team2(Numerico4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Verifico 6 is national plus classic; with no club, the national team moves up to
            ' panel 1.
            Case 6
                TextBox_Team1.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(Numerico2)
                TextBox_Team2.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(Numerico3)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Verifico 10, national plus other.
            Case 10
                TextBox_Team1.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(Numerico2)
                TextBox_Team2.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team2(Numerico4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Verifico 12, classic plus other, puts the classic team first.
            Case 12
                TextBox_Team1.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team1(Numerico3)
                TextBox_Team2.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team2(Numerico4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Verifico 7, club, national and classic, fills all three panels, so none is cleared.
            Case 7
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(Numerico1)
                TextBox_Team2.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team2(Numerico2)
                TextBox_Team3.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team3(Numerico3)
            ' Verifico 11 skips classic: club, national, other.
            Case 11
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(Numerico1)
                TextBox_Team2.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team2(Numerico2)
                TextBox_Team3.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team3(Numerico4)
            ' Verifico 13 skips national: club, classic, other.
            Case 13
                TextBox_Team1.Text = DtTeam.Rows(Numerico1).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(Numerico1)
                TextBox_Team2.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(Numerico3)
                TextBox_Team3.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team3(Numerico4)
            ' Verifico 14 has no club, so national, classic and other fill the three panels.
            Case 14
                TextBox_Team1.Text = DtTeam.Rows(Numerico2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(table.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(Numerico2)
                TextBox_Team2.Text = DtTeam.Rows(Numerico3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(table.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(Numerico3)
                TextBox_Team3.Text = DtTeam.Rows(Numerico4).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(table.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team3(Numerico4)
            Case Else
                TextBox_Team1.Text = ""
                TextBox_Nb_Team1.Text = ""
                Panel_Team1.BackgroundImage = Nothing
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
        End Select
        ' TextBox283 is emptied and disabled on every load, so nothing typed before carries over
        ' to this player.
        TextBox283.Text = ""
        TextBox283.Enabled = False
        ' Afficher_FaceServer is given the same row position and runs after the face and hair
        ' controls above have been filled.
        Afficher_FaceServer(SI)
        ' These labels receive the skill values as loaded, beside the NUD controls that can be
        ' edited.
        Label578.Text = table.Rows(SI).Item("Attaque")
        Label577.Text = table.Rows(SI).Item("Defense")
        Label576.Text = table.Rows(SI).Item("Equilibre")
        Label575.Text = table.Rows(SI).Item("ConditionPhysique")
        Label574.Text = table.Rows(SI).Item("VitesseMaximum")
        Label573.Text = table.Rows(SI).Item("Acceleration")
        Label572.Text = table.Rows(SI).Item("Reaction")
        Label571.Text = table.Rows(SI).Item("Agilite")
        Label570.Text = table.Rows(SI).Item("PrDribble")
        Label569.Text = table.Rows(SI).Item("VtDribble")
        Label568.Text = table.Rows(SI).Item("PrPasseCourte")
        Label567.Text = table.Rows(SI).Item("VtPasseCourte")
        Label566.Text = table.Rows(SI).Item("PrPasseLongue")
        Label565.Text = table.Rows(SI).Item("VtPasseLongue")
        Label564.Text = table.Rows(SI).Item("PrecisionTir")
        Label563.Text = table.Rows(SI).Item("PuissanceTir")
        Label562.Text = table.Rows(SI).Item("TechniqueTir")
        Label561.Text = table.Rows(SI).Item("PrecisionCF")
        Label560.Text = table.Rows(SI).Item("Effet")
        Label559.Text = table.Rows(SI).Item("Tete")
        Label558.Text = table.Rows(SI).Item("Detente")
        Label557.Text = table.Rows(SI).Item("Technique")
        Label556.Text = table.Rows(SI).Item("Agressivite")
        Label555.Text = table.Rows(SI).Item("Mental")
        Label554.Text = table.Rows(SI).Item("TechniqueGardien")
        Label553.Text = table.Rows(SI).Item("Jeud'equipe")
        ' Runs after ComboBoxBoots.SelectedIndex was set from the Boots column, so the boot shown
        ' matches the loaded record.
        AfficherBoot(ComboBoxBoots.SelectedIndex)

        ' The identity fields are copied again to a second set of text boxes, with First_ID once
        ' more assigned without ToString.
        TextBox258.Text = table.Rows(SI).Item("Index").ToString
        TextBox260.Text = table.Rows(SI).Item("PlayerID").ToString
        TextBox259.Text = table.Rows(SI).Item("PlayerType").ToString
        TextBox257.Text = table.Rows(SI).Item("First_ID")
        ' Nom goes to TextBox261 here, the third control to show the name after the group caption
        ' and TextNom.
        TextBox261.Text = table.Rows(SI).Item("Nom").ToString
        ' When checked, this selects the player in ListView12. TableIDPlayers is searched by
        ' PlayerID, and its Index column gives the list row.
        If CheckBox130.Checked = True Then
            ' A new view over TableIDPlayers is built on each call, so its sort order is
            ' independent of any other view of that table.
            Dim View12 As New DataView
            View12.Table = TableIDPlayers
            View12.Sort = "ID"
            ' Find needs the Sort set just above. It returns -1 for a PlayerID missing from
            ' TableIDPlayers, and View12(Indexx) then throws.
            Dim Indexx As Integer = View12.Find(table.Rows(SI).Item("PlayerID").ToString)
            ' The Index column of the found row is the ListView12 row to select; a value at or
            ' beyond Items.Count makes the Items indexer throw.
            Dim rindex As Integer = View12(Indexx).Item("Index")
            ListView12.Items(rindex).Selected = True
            ' Setting TopItem scrolls the list so the selected row shows at the top.
            ListView12.TopItem = ListView12.Items(rindex)
        End If
        '******************************************************************************************************************************************
        '******************************************************************************************************************************************
        '******************************************************************************************************************************************
    End Sub
End Class
