' Keeps the player editor's preview widgets in step with its inputs. Numeric and combo selections
' repaint colour swatches and labels, while the position, strong-foot and nationality selections
' load pictures from folders under Application.StartupPath. The position checkboxes build the item
' list of ComboPosEnreg, so the registered-position combo offers only the positions that are
' ticked. Its handler then picks the position picture and enables ComboCotePref for the wide
' positions. The skill checkboxes share the form-level counter Count_Cards: each adds or removes
' one and then calls Remaining_Cards. Each picture handler keeps the previous image and disposes
' it once it has been replaced.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Repaints both skin-colour swatches from the spinner value. Values 1 to 6 each pick one
    ''' colour, and any other value, such as 0 or 7, resets both swatches to the system Control
    ''' colour.
    ''' </summary>
    Private Sub NUDSkinColor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDSkinColor.ValueChanged
        ' NumericUpDown.Value is a Decimal, so it is converted to Int32 before it is matched
        ' against the integer cases.
        Select Case (Convert.ToInt32(NUDSkinColor.Value))
            'Teint claire
            Case 1
                TextBoxSkinColor.BackColor = Color.MistyRose
                TextBoxSkinColor2.BackColor = Color.MistyRose
            Case 2
                TextBoxSkinColor.BackColor = Color.Khaki
                TextBoxSkinColor2.BackColor = Color.Khaki
            Case 3
                TextBoxSkinColor.BackColor = Color.HotPink
                TextBoxSkinColor2.BackColor = Color.HotPink
            Case 4
                TextBoxSkinColor.BackColor = Color.Chocolate
                TextBoxSkinColor2.BackColor = Color.Chocolate
            Case 5
                TextBoxSkinColor.BackColor = Color.SaddleBrown
                TextBoxSkinColor2.BackColor = Color.SaddleBrown
            Case 6
                TextBoxSkinColor.BackColor = Color.Black
                TextBoxSkinColor2.BackColor = Color.Black
            ' Reached for values outside 1 to 6. Color.FromName("Control") gives the system
            ' control colour, so the swatches look like ordinary controls again.
            Case Else
                TextBoxSkinColor.BackColor = Color.FromName("Control")
                TextBoxSkinColor2.BackColor = Color.FromName("Control")

        End Select

    End Sub

    ''' <summary>
    ''' Paints the eye-colour swatch TextBox285 for values 1 to 9. There is no Case Else, so any
    ''' other value, for example 0, leaves the swatch at whatever colour it last had.
    ''' </summary>
    Private Sub NumericUpDown_EyesColor2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_EyesColor2.ValueChanged
        ' Unlike the skin handler, this compares the Decimal Value directly against the integer
        ' case labels, with no explicit conversion.
        Select Case (NumericUpDown_EyesColor2.Value)
            Case 1
                TextBox285.BackColor = Color.Black
            Case 2
                TextBox285.BackColor = Color.Gray
            Case 3
                TextBox285.BackColor = Color.Green
            Case 4
                TextBox285.BackColor = Color.Blue
            Case 5
                TextBox285.BackColor = Color.Cyan
            Case 6
                TextBox285.BackColor = Color.SaddleBrown
            Case 7
                TextBox285.BackColor = Color.Chocolate
            Case 8
                TextBox285.BackColor = Color.Orange
            Case 9
                TextBox285.BackColor = Color.Yellow
        End Select

    End Sub

    'Déclaration de sub (c'est un "handler unique")
    'sender sert à ce qu'on active la box
    'e sert à retourner l'argument de l'event activé
    Private Sub ClearNumericText(ByVal sender As Object, ByVal e As EventArgs) Handles NUDTaille.GotFocus, NUDPoids.GotFocus, NUDAge.GotFocus, NUDSpacing.GotFocus _
            , NUDPrecPiedFai.GotFocus, NUDEndu.GotFocus, NUDFrPiedFai.GotFocus, NUDPrecDrib.GotFocus, NUDPrecisionTir.GotFocus _
            , NUDVtPasseLongue.GotFocus, NUDJeuEquipe.GotFocus, NUDTechniqueGardien.GotFocus, NUDMental.GotFocus _
            , NUDAgressivite.GotFocus, NUDTechnique.GotFocus, NUDDetente.GotFocus, NUDTete.GotFocus, NUDEffet.GotFocus _
            , NUDPrecisionCF.GotFocus, NUDTechniqueTir.GotFocus, NUDPuissanceTir.GotFocus, NUDPrPasseLongue.GotFocus _
            , NUDVtPasseCourte.GotFocus, NUDPrPasseCourte.GotFocus, NUDVtDribble.GotFocus, NUDPrDribble.GotFocus _
            , NUDAgilite.GotFocus, NUDReaction.GotFocus, NUDAcceleration.GotFocus, NUDVitesseMaximum.GotFocus _
            , NUDConditionPhysique.GotFocus, NUDEquilibre.GotFocus, NUDDefense.GotFocus
        ' One handler serves every NumericUpDown listed in the Handles clause. Sender is the box
        ' that just gained focus and is treated as a NumericUpDown.
        Dim box As NumericUpDown = sender
        ' Selects as many characters as the current value's text has, so typing replaces the whole
        ' number. For example, a value of 75 gives "75" and selects characters 0 to 1.
        box.[Select](0, box.Value.ToString.Length)
    End Sub

    Private Sub ComboCotePref_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCotePref.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Acts only while a player is selected in ListPlayer (index 0 or more); otherwise the position
    ''' picture and ComboCotePref stay as they are.
    ''' </summary>
    Private Sub ComboPosEnreg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPosEnreg.SelectedIndexChanged
        Dim PosEnreg As Integer
        PosEnreg = ComboPosEnreg.SelectedIndex
        Dim idjoueur As Integer
        idjoueur = ListPlayer.SelectedIndex
        If idjoueur >= 0 Then
            ' Keeps the current picture so it can be disposed after the swap below.
            Dim OldPos As Image = PictureBoxPos.BackgroundImage
            ' Matches on the item text, not the index, because the checkbox handlers append items
            ' in the order the boxes are ticked. An index therefore says nothing about which
            ' position it holds.
            Select Case ComboPosEnreg.Text
                Case "GK"
                    ' Image.FromFile keeps the file open for the life of the image, which is why
                    ' the previous picture is disposed once it has been replaced.
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionGK.png")
                    ' ComboCotePref is enabled only for SB, WB, SMF and WF; every other position
                    ' in this Select disables it.
                    ComboCotePref.Enabled = False
                Case "SWP"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSW.png")
                    ComboCotePref.Enabled = False
                Case "CB"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionCB.png")
                    ComboCotePref.Enabled = False
                Case "SB"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSB.png")
                    ComboCotePref.Enabled = True
                Case "DMF"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionDMF.png")
                    ComboCotePref.Enabled = False
                Case "WB"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionWB.png")
                    ComboCotePref.Enabled = True
                Case "CMF"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionCMF.png")
                    ComboCotePref.Enabled = False
                Case "SMF"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSMF.png")
                    ComboCotePref.Enabled = True
                Case "AMF"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionAMF.png")
                    ComboCotePref.Enabled = False
                Case "WF"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionWF.png")
                    ComboCotePref.Enabled = True
                Case "SS"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSS.png")
                    ComboCotePref.Enabled = False
                Case "CF"
                    PictureBoxPos.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionCF.png")
                    ComboCotePref.Enabled = False
            End Select
            ' Disposes the old picture only when there was one and it is no longer shown. When the
            ' text matched no case, the picture is unchanged and stays alive.
            If OldPos IsNot Nothing AndAlso OldPos IsNot PictureBoxPos.BackgroundImage Then OldPos.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Shows the flag for the chosen nationality. The combo index selects a row of
    ''' TableNationalite, and that row's "ID" is passed to LireINI as the key, with the section
    ''' "LOGOS" and Logos.cfg. The returned number names a PNG in the 64x64 flags folder.
    ''' </summary>
    Private Sub ComboNation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboNation.SelectedIndexChanged

        ' Captured before the Try, so the replaced flag can be released whether the load succeeds
        ' or falls back.
        Dim OldFlag As Image = PictureBox_Nation.BackgroundImage
        Try
            Dim IdOnly As Integer
            ' Relies on ComboNation listing nations in the same order as the rows of
            ' TableNationalite. A SelectedIndex of -1 throws here and lands in the Catch.
            IdOnly = TableNationalite.Rows(ComboNation.SelectedIndex).Item("ID")
            Dim Aux As Integer
            ' CType throws when LireINI's result cannot be read as an Integer, which also lands in
            ' the Catch. For example, if the value read for ID 12 is 45, the path built next ends
            ' in "\Ressources\Flags\64x64\45.Png".
            Aux = CType(LireINI("LOGOS", IdOnly, Application.StartupPath + "\cfg\Logos.cfg"), Integer)
            PictureBox_Nation.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Flags\64x64\" & Aux & ".Png")
        Catch EX As Exception
            ' Any failure in the steps above, whether a bad index, an unreadable value or a
            ' missing file, shows the built-in flag64 resource instead.
            PictureBox_Nation.BackgroundImage = My.Resources.flag64
        End Try
        ' The old flag is not disposed while it is still on screen, or when it is the object
        ' returned by My.Resources.flag64.
        If OldFlag IsNot Nothing AndAlso OldFlag IsNot PictureBox_Nation.BackgroundImage AndAlso OldFlag IsNot My.Resources.flag64 Then OldFlag.Dispose()


    End Sub

    ''' <summary>
    ''' Index 0 loads the right-foot picture and index 1 the left-foot picture. Any other index,
    ''' such as -1 when nothing is selected, keeps the current picture.
    ''' </summary>
    Private Sub ComboPiedFort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPiedFort.SelectedIndexChanged
        Dim OldFoot As Image = PictureBoxStronger_Foot.BackgroundImage
        Select Case ComboPiedFort.SelectedIndex
            Case 0
                PictureBoxStronger_Foot.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Right_foot.png")
            Case 1
                PictureBoxStronger_Foot.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Left_foot.png")
        End Select
        ' Same release rule as the position picture: only a non-empty image that has been replaced
        ' is disposed.
        If OldFoot IsNot Nothing AndAlso OldFoot IsNot PictureBoxStronger_Foot.BackgroundImage Then OldFoot.Dispose()
    End Sub

    ''' <summary>
    ''' Colours the combo itself by the chosen frequency, but only while a player is selected in
    ''' ListPlayer.
    ''' </summary>
    Private Sub ComboFreqBles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFreqBles.SelectedIndexChanged
        Dim idjoueur As Integer
        idjoueur = ListPlayer.SelectedIndex

        If idjoueur >= 0 Then
            Dim id As Integer
            ' Reads the "Index" column of vuetriee at the selected list position, so vuetriee must
            ' have at least as many rows as ListPlayer has items.
            id = vuetriee(idjoueur).Item("Index")

            Dim freqi As Integer
            freqi = ComboFreqBles.SelectedIndex

            ' Index 0 paints red, index 1 orange, and every other index, including -1, white.
            Select Case freqi
                Case 0
                    ComboFreqBles.BackColor = Color.Red
                Case 1
                    ComboFreqBles.BackColor = Color.Orange
                Case Else
                    ComboFreqBles.BackColor = Color.White
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Paints TextBoxCUS with the colour at the selected index, 0 to 6 running from white to
    ''' purple, while CheckBoxUndershort is ticked. When the box is unticked, or the index is out of
    ''' range, the swatch shows the Control colour.
    ''' </summary>
    Private Sub ComboBoxCUS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCUS.SelectedIndexChanged
        Dim CustomLaForgeSide As Int32 = ComboBoxCUS.SelectedIndex

        ' The checkbox is read only at the moment the selection changes, so ticking or unticking
        ' it does not repaint the swatch through this handler.
        If CheckBoxUndershort.Checked Then
            Select Case CustomLaForgeSide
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
                Case Else
                    TextBoxCUS.BackColor = Color.FromName("Control")
            End Select

        Else
            TextBoxCUS.BackColor = Color.FromName("Control")
        End If

    End Sub

    ''' <summary>
    ''' Same scheme as TextBoxCUS, gated by CheckBoxFBR, with an eighth choice: index 7 paints cyan.
    ''' </summary>
    Private Sub ComboBoxCFBR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCFBR.SelectedIndexChanged
        Dim CustomLaForgeFace As Int32 = ComboBoxCFBR.SelectedIndex

        ' With CheckBoxFBR unticked the selected index is ignored. For example, index 3 still
        ' gives the Control colour rather than blue.
        If CheckBoxFBR.Checked Then
            Select Case CustomLaForgeFace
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
                Case Else
                    TextBoxCFBR.BackColor = Color.FromName("Control")
            End Select

        Else
            TextBoxCFBR.BackColor = Color.FromName("Control")
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the CFBR handler for TextBoxCFBL, gated by CheckBoxFBL, with the same eight colours
    ''' in the same index order.
    ''' </summary>
    Private Sub ComboBoxCFBL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCFBL.SelectedIndexChanged
        Dim CustomLaForgeFaceBL As Int32 = ComboBoxCFBL.SelectedIndex

        If CheckBoxFBL.Checked Then
            Select Case CustomLaForgeFaceBL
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
            TextBoxCFBL.BackColor = Color.FromName("Control")
        End If

    End Sub

    ''' <summary>
    ''' Same eight-colour table for TextBoxCWBR, gated by CheckBoxWBR.
    ''' </summary>
    Private Sub ComboBoxCWBR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCWBR.SelectedIndexChanged
        Dim CustomLaForgeWB_R As Int32 = ComboBoxCWBR.SelectedIndex

        If CheckBoxWBR.Checked Then
            Select Case CustomLaForgeWB_R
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
                ' Covers -1, when the combo has no selection, as well as any index past 7.
                Case Else
                    TextBoxCWBR.BackColor = Color.FromName("Control")
            End Select

        Else
            TextBoxCWBR.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' Same eight-colour table for TextBoxCWBL, gated by CheckBoxWBL. Its index order matches the
    ''' other three handlers, so a given index means the same colour in each of them.
    ''' </summary>
    Private Sub ComboBoxCWBL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCWBL.SelectedIndexChanged
        Dim CustomLaForgeWB_L As Int32 = ComboBoxCWBL.SelectedIndex

        If CheckBoxWBL.Checked Then
            Select Case CustomLaForgeWB_L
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
            TextBoxCWBL.BackColor = Color.FromName("Control")
        End If
    End Sub

    Private Sub ComboBoxBoots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBoots.SelectedIndexChanged
        ' Passes the raw index to AfficherBoot, including -1 when nothing is selected.
        AfficherBoot(ComboBoxBoots.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Indexes 0 to 4 run from "ONLY OFFENSIVE" to "ONLY DEFENCE", setting both the short title in
    ''' Label946 and the sentence in Label_Attack_Awareness. Any other index leaves both labels
    ''' unchanged.
    ''' </summary>
    Private Sub ComboBox_Attack_Level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Attack_Level.SelectedIndexChanged
        Select Case ComboBox_Attack_Level.SelectedIndex
            Case 0
                Label946.Text = "ONLY OFFENSIVE"
                Label_Attack_Awareness.Text = "Focused solely on attack"
            Case 1
                Label946.Text = "OFFENSIVE"
                Label_Attack_Awareness.Text = "Joins in the attack whenever possible"
            Case 2
                Label946.Text = "BALANCED"
                Label_Attack_Awareness.Text = "Balanced between attack and defence"
            Case 3
                Label946.Text = "DEFENCE"
                Label_Attack_Awareness.Text = "Drops back to defend regularly"
            Case 4
                Label946.Text = "ONLY DEFENCE"
                Label_Attack_Awareness.Text = "Focused solely on defensive duties"
        End Select
    End Sub

    ''' <summary>
    ''' Ticking appends "CF" to the items of ComboPosEnreg and unticking removes it. CheckedChanged
    ''' fires only on a real change, so each Add is paired with one Remove, and Items.Remove does
    ''' nothing when the text is absent.
    ''' </summary>
    Private Sub CheckBoxAV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAV.CheckedChanged
        If CheckBoxAV.Checked Then
            ' Back colours group the position boxes: red for CF, SS and WF; green for AMF, SMF,
            ' CMF, WB and DMF; blue for SB, CB and SWP; yellow for GK.
            CheckBoxAV.BackColor = Color.Red
            ComboPosEnreg.Items.Add("CF")
        Else
            CheckBoxAV.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("CF")
        End If
    End Sub

    ''' <summary>
    ''' Same add/remove pattern for "SS". Because items are appended, ticking CF and then SS gives
    ''' the list order CF, SS.
    ''' </summary>
    Private Sub CheckBoxSA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSA.CheckedChanged
        If CheckBoxSA.Checked Then
            CheckBoxSA.BackColor = Color.Red
            ComboPosEnreg.Items.Add("SS")
        Else
            CheckBoxSA.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("SS")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "WF", one of the codes for which the position handler enables
    ''' ComboCotePref.
    ''' </summary>
    Private Sub CheckBoxAI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAI.CheckedChanged
        If CheckBoxAI.Checked Then
            CheckBoxAI.BackColor = Color.Red
            ComboPosEnreg.Items.Add("WF")
        Else
            CheckBoxAI.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("WF")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "AMF", marked green.
    ''' </summary>
    Private Sub CheckBoxMO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMO.CheckedChanged
        If CheckBoxMO.Checked Then
            CheckBoxMO.BackColor = Color.Green
            ComboPosEnreg.Items.Add("AMF")
        Else
            CheckBoxMO.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("AMF")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "SMF"; choosing it afterwards in ComboPosEnreg enables ComboCotePref.
    ''' </summary>
    Private Sub CheckBoxML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxML.CheckedChanged
        If CheckBoxML.Checked Then
            CheckBoxML.BackColor = Color.Green
            ComboPosEnreg.Items.Add("SMF")
        Else
            CheckBoxML.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("SMF")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "CMF", which disables ComboCotePref when chosen.
    ''' </summary>
    Private Sub CheckBoxMC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMC.CheckedChanged
        If CheckBoxMC.Checked Then
            CheckBoxMC.BackColor = Color.Green
            ComboPosEnreg.Items.Add("CMF")
        Else
            CheckBoxMC.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("CMF")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "WB", another code that enables ComboCotePref when chosen.
    ''' </summary>
    Private Sub CheckBoxAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAL.CheckedChanged
        If CheckBoxAL.Checked Then
            CheckBoxAL.BackColor = Color.Green
            ComboPosEnreg.Items.Add("WB")
        Else
            CheckBoxAL.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("WB")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "DMF".
    ''' </summary>
    Private Sub CheckBoxMDf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMDf.CheckedChanged
        If CheckBoxMDf.Checked Then
            CheckBoxMDf.BackColor = Color.Green
            ComboPosEnreg.Items.Add("DMF")
        Else
            CheckBoxMDf.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("DMF")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "SB", marked blue.
    ''' </summary>
    Private Sub CheckBoxAR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAR.CheckedChanged
        If CheckBoxAR.Checked Then
            CheckBoxAR.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("SB")
        Else
            CheckBoxAR.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("SB")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "CB".
    ''' </summary>
    Private Sub CheckBoxSAC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSAC.CheckedChanged
        If CheckBoxSAC.Checked Then
            CheckBoxSAC.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("CB")
        Else
            CheckBoxSAC.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("CB")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "SWP"; the position handler shows positionSW.png for this code.
    ''' </summary>
    Private Sub CheckBoxLAC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLAC.CheckedChanged
        If CheckBoxLAC.Checked Then
            CheckBoxLAC.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("SWP")
        Else
            CheckBoxLAC.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("SWP")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for "GK", the only box marked yellow.
    ''' </summary>
    Private Sub CheckBoxGB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGB.CheckedChanged
        If CheckBoxGB.Checked Then
            CheckBoxGB.BackColor = Color.Yellow
            ComboPosEnreg.Items.Add("GK")
        Else
            CheckBoxGB.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("GK")
        End If
    End Sub

    ''' <summary>
    ''' Skill-card toggle. Ticking bolds the checkbox in Arial 9, shows image 12 on Label69, enables
    ''' Label592 and adds one to Count_Cards. Unticking reverses each of these and subtracts one.
    ''' </summary>
    Private Sub CheckBoxReflexe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxReflexe.CheckedChanged
        If CheckBoxReflexe.Checked Then
            CheckBoxReflexe.Font = New Font("Arial", 9, FontStyle.Bold)
            Label69.ImageIndex = 12
            Label592.Enabled = True
            ' CheckedChanged fires only on transitions, so ticking and then unticking the same box
            ' brings Count_Cards back to its previous value.
            Count_Cards = Count_Cards + 1
        Else
            ' Me.Font is the form's font, so the unticked box goes back to the form's normal look.
            CheckBoxReflexe.Font = Me.Font
            ' An ImageIndex of -1 shows no image from the label's ImageList.
            Label69.ImageIndex = -1
            Label592.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        ' Called on both branches after the counter has changed, so it always sees the updated
        ' count.
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxPasseur: Label73 gets the image and Label589 the enabled state.
    ''' </summary>
    Private Sub CheckBoxPasseur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPasseur.CheckedChanged
        If CheckBoxPasseur.Checked Then
            CheckBoxPasseur.Font = New Font("Arial", 9, FontStyle.Bold)
            Label73.ImageIndex = 12
            Label589.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxPasseur.Font = Me.Font
            Label73.ImageIndex = -1
            Label589.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxBut1vs1, driving Label71 and Label587.
    ''' </summary>
    Private Sub CheckBoxBut1vs1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxBut1vs1.CheckedChanged
        If CheckBoxBut1vs1.Checked Then
            CheckBoxBut1vs1.Font = New Font("Arial", 9, FontStyle.Bold)
            Label71.ImageIndex = 12
            Label587.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxBut1vs1.Font = Me.Font
            Label71.ImageIndex = -1
            Label587.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxTirPenalty, driving Label77 and Label581.
    ''' </summary>
    Private Sub CheckBoxTirPenalty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTirPenalty.CheckedChanged
        If CheckBoxTirPenalty.Checked Then
            CheckBoxTirPenalty.Font = New Font("Arial", 9, FontStyle.Bold)
            Label77.ImageIndex = 12
            Label581.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxTirPenalty.Font = Me.Font
            Label77.ImageIndex = -1
            Label581.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxPasseSSCont, driving Label76 and Label580.
    ''' </summary>
    Private Sub CheckBoxPasseSSCont_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPasseSSCont.CheckedChanged
        If CheckBoxPasseSSCont.Checked Then
            CheckBoxPasseSSCont.Font = New Font("Arial", 9, FontStyle.Bold)
            Label76.ImageIndex = 12
            Label580.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxPasseSSCont.Font = Me.Font
            Label76.ImageIndex = -1
            Label580.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxExt, driving Label75 and Label579.
    ''' </summary>
    Private Sub CheckBoxExt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxExt.CheckedChanged
        If CheckBoxExt.Checked Then
            CheckBoxExt.Font = New Font("Arial", 9, FontStyle.Bold)
            Label75.ImageIndex = 12
            Label579.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxExt.Font = Me.Font
            Label75.ImageIndex = -1
            Label579.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxMarquage, driving Label176 and Label602.
    ''' </summary>
    Private Sub CheckBoxMarquage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMarquage.CheckedChanged
        If CheckBoxMarquage.Checked Then
            CheckBoxMarquage.Font = New Font("Arial", 9, FontStyle.Bold)
            Label176.ImageIndex = 12
            Label602.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxMarquage.Font = Me.Font
            Label176.ImageIndex = -1
            Label602.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxTacleGlis, driving Label175 and Label601.
    ''' </summary>
    Private Sub CheckBoxTacleGlis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTacleGlis.CheckedChanged
        If CheckBoxTacleGlis.Checked Then
            CheckBoxTacleGlis.Font = New Font("Arial", 9, FontStyle.Bold)
            Label175.ImageIndex = 12
            Label601.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxTacleGlis.Font = Me.Font
            Label175.ImageIndex = -1
            Label601.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxCouv, driving Label174 and Label600.
    ''' </summary>
    Private Sub CheckBoxCouv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCouv.CheckedChanged
        If CheckBoxCouv.Checked Then
            CheckBoxCouv.Font = New Font("Arial", 9, FontStyle.Bold)
            Label174.ImageIndex = 12
            Label600.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxCouv.Font = Me.Font
            Label174.ImageIndex = -1
            Label600.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxDefenLigne, driving Label173 and Label597.
    ''' </summary>
    Private Sub CheckBoxDefenLigne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDefenLigne.CheckedChanged
        If CheckBoxDefenLigne.Checked Then
            CheckBoxDefenLigne.Font = New Font("Arial", 9, FontStyle.Bold)
            Label173.ImageIndex = 12
            Label597.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxDefenLigne.Font = Me.Font
            Label173.ImageIndex = -1
            Label597.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxGBTab, driving Label172 and Label596.
    ''' </summary>
    Private Sub CheckBoxGBTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGBTab.CheckedChanged
        If CheckBoxGBTab.Checked Then
            CheckBoxGBTab.Font = New Font("Arial", 9, FontStyle.Bold)
            Label172.ImageIndex = 12
            Label596.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxGBTab.Font = Me.Font
            Label172.ImageIndex = -1
            Label596.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxGB1vs1, driving Label171 and Label598. The label numbers do not
    ''' follow the checkbox order, so each pairing has to be checked on its own.
    ''' </summary>
    Private Sub CheckBoxGB1vs1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGB1vs1.CheckedChanged
        If CheckBoxGB1vs1.Checked Then
            CheckBoxGB1vs1.Font = New Font("Arial", 9, FontStyle.Bold)
            Label171.ImageIndex = 12
            Label598.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxGB1vs1.Font = Me.Font
            Label171.ImageIndex = -1
            Label598.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxToucheLg, driving Label170 and Label603.
    ''' </summary>
    Private Sub CheckBoxToucheLg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxToucheLg.CheckedChanged
        If CheckBoxToucheLg.Checked Then
            CheckBoxToucheLg.Font = New Font("Arial", 9, FontStyle.Bold)
            Label170.ImageIndex = 12
            Label603.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxToucheLg.Font = Me.Font
            Label170.ImageIndex = -1
            Label603.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxS14, driving Label773 and Label910.
    ''' </summary>
    Private Sub CheckBoxS14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS14.CheckedChanged
        If CheckBoxS14.Checked Then
            CheckBoxS14.Font = New Font("Arial", 9, FontStyle.Bold)
            Label773.ImageIndex = 12
            Label910.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxS14.Font = Me.Font
            Label773.ImageIndex = -1
            Label910.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxS15, driving Label771 and Label909.
    ''' </summary>
    Private Sub CheckBoxS15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS15.CheckedChanged
        If CheckBoxS15.Checked Then
            CheckBoxS15.Font = New Font("Arial", 9, FontStyle.Bold)
            Label771.ImageIndex = 12
            Label909.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxS15.Font = Me.Font
            Label771.ImageIndex = -1
            Label909.Enabled = False
            Count_Cards = Count_Cards - 1
        End If
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckBoxS16, driving Label770 and Label908. Like the others, it ends by
    ''' calling Remaining_Cards with the updated count.
    ''' </summary>
    Private Sub CheckBoxS16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxS16.CheckedChanged
        If CheckBoxS16.Checked Then
            CheckBoxS16.Font = New Font("Arial", 9, FontStyle.Bold)
            Label770.ImageIndex = 12
            Label908.Enabled = True
            Count_Cards = Count_Cards + 1
        Else
            CheckBoxS16.Font = Me.Font
            Label770.ImageIndex = -1
            Label908.Enabled = False
            Count_Cards = Count_Cards - 1
        End If

        Remaining_Cards()
    End Sub

End Class
