' Fills the transfer tab's read-only player summary from one row of the shared `table`, and lets
' that player's ID be edited behind a lock toggle. The summary looks up the nationality name
' through a view of `TableNationalite` sorted by ID, turns the face and hair slots into one
' "face/hair" text, names the attack level, and greys out a label for each skill column that is
' False. To edit the ID, CheckBox162 unlocks `TextBoxID`; pressing Enter works out which `table`
' row is selected, writes the parsed ID there, and locks the box again. Three near-identical
' routines draw a team logo, either from a PNG in the startup folder or from emblem bytes copied
' out of `ModuleBase.src`.
Imports System.IO

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' SI is a row index into `table`, not a list position or a PlayerID, and it is not
    ''' range-checked. Every control is overwritten on each call, except TextBox252, which keeps its
    ''' old text when the attack level is outside 0 to 4.
    ''' </summary>
    Private Sub Afficher_Infos_Transferts_Tab(ByVal SI As Integer)

        Dim NatView As New DataView(TableNationalite)
        ' DataView.Find searches on the sort key, so the view must be sorted on "ID" before Find
        ' is called.
        NatView.Sort = "ID"
        Dim trouveNat As Integer
        Dim Nati As Integer
      


        TextBox105.Text = table.Rows(SI)("PlayerID")
        TextBox104.Text = table.Rows(SI)("Nom")

        TextBox103.Text = table.Rows(SI)("Age")
        Nati = table.Rows(SI)("Nationalite")
        ' Find returns the row's position in the sorted view, not in `TableNationalite`, so the
        ' name must be read back through NatView.Item with that position.
        trouveNat = NatView.Find(Nati)
        TextBox102.Text = NatView.Item(trouveNat)("Nationalite").ToString()


        TextBox101.Text = table.Rows(SI)("PiedFort")
        TextBox100.Text = table.Rows(SI)("CotePrefere")
        TextBox99.Text = table.Rows(SI)("Taille")
        TextBox98.Text = table.Rows(SI)("Poids")
        TextBox97.Text = table.Rows(SI)("FrequenceBlessure")
        TextBox173.Text = table.Rows(SI)("Positionenregistree")
        TextBox134.Text = table.Rows(SI)("Attaque")
        TextBox133.Text = table.Rows(SI)("Defense")
        TextBox132.Text = table.Rows(SI)("Equilibre")
        TextBox131.Text = table.Rows(SI)("ConditionPhysique")
        TextBox130.Text = table.Rows(SI)("VitesseMaximum")
        TextBox129.Text = table.Rows(SI)("Acceleration")
        TextBox128.Text = table.Rows(SI)("Reaction")
        TextBox127.Text = table.Rows(SI)("Agilite")
        TextBox126.Text = table.Rows(SI)("PrDribble")
        TextBox125.Text = table.Rows(SI)("VtDribble")
        TextBox124.Text = table.Rows(SI)("PrPasseCourte")
        TextBox123.Text = table.Rows(SI)("VtPasseCourte")
        TextBox122.Text = table.Rows(SI)("PrPasseLongue")
        TextBox121.Text = table.Rows(SI)("VtPasseLongue")
        TextBox120.Text = table.Rows(SI)("PrecisionTir")
        TextBox119.Text = table.Rows(SI)("PuissanceTir")
        TextBox118.Text = table.Rows(SI)("TechniqueTir")
        TextBox117.Text = table.Rows(SI)("PrecisionCF")
        TextBox116.Text = table.Rows(SI)("Effet")
        TextBox115.Text = table.Rows(SI)("Tete")
        TextBox114.Text = table.Rows(SI)("Detente")
        TextBox113.Text = table.Rows(SI)("Technique")
        TextBox112.Text = table.Rows(SI)("Agressivite")
        TextBox111.Text = table.Rows(SI)("Mental")
        TextBox110.Text = table.Rows(SI)("TechniqueGardien")
        TextBox109.Text = table.Rows(SI)("Jeud'equipe")
        TextBox108.Text = table.Rows(SI)("Endurance")
        TextBox107.Text = table.Rows(SI)("PrPiedFaible")
        TextBox106.Text = table.Rows(SI)("FrPiedFaible")

        Dim Face, Hair As Integer

        ' Only "Special" face mode gives the slots a computed meaning and enables TextBox183. In
        ' any other mode the raw FaceSlot and HairSlot values are shown in a disabled box.
        If table.Rows(SI)("FaceMode").ToString = "Special" Then
            TextBox183.Enabled = True

            ' A linked face slot is 1-based and is turned into an absolute slot. Slots below
            ' NB_Faces go into the normal range, so FaceSlot 1 maps to First_Face_Slot and
            ' FaceSlot 2 to the slot after it. Slots of NB_Faces or more go into the extra range
            ' without subtracting NB_Faces, so FaceSlot equal to NB_Faces lands at
            ' First_ExtraFace_Slot + NB_Faces - 1.
            If table.Rows(SI)("LinkingFace") = True Then

                If CInt(table.Rows(SI)("FaceSlot")) < Parametres_2011.NB_Faces Then
                    Face = CInt(table.Rows(SI)("FaceSlot")) + Parametres_2011.First_Face_Slot - 1
                Else
                    Face = CInt(table.Rows(SI)("FaceSlot")) + Parametres_2011.First_ExtraFace_Slot - 1
                End If
            Else
                ' An unlinked slot is shown exactly as stored, with no offset added.
                Face = table.Rows(SI)("FaceSlot")
            End If

            If table.Rows(SI)("LinkingHair") = True Then

                ' The hair slot picks its own range (normal or extra), as the face slot does.
                If CInt(table.Rows(SI)("HairSlot")) < Parametres_2011.NB_Faces Then
                    Hair = CInt(table.Rows(SI)("HairSlot")) + Parametres_2011.First_Hair_Slot - 1
                Else
                    ' As with the face, the extra-range offset is added to the whole slot value.
                    ' HairSlot 1 below the limit gives First_Hair_Slot, and a slot at or above
                    ' NB_Faces gives First_ExtraHair_Slot + HairSlot - 1.
                    Hair = CInt(table.Rows(SI)("HairSlot")) + Parametres_2011.First_ExtraHair_Slot - 1
                End If
            Else
                Hair = table.Rows(SI)("HairSlot")
            End If
        Else
            TextBox183.Enabled = False
            Face = table.Rows(SI)("FaceSlot")
            Hair = table.Rows(SI)("HairSlot")
        End If

        ' Both numbers share one box. A face of 12 and a hair of 40 display as "12/40".
        TextBox183.Text = Face.ToString + "/" + Hair.ToString

        ' With no type given, the variable holds the column value as Object, so each comparison
        ' below converts it at run time. Levels 0 to 4 run from most offensive to most defensive.
        Dim temp_Attack_Level = table.Rows(SI)("Attack_Level")

        If temp_Attack_Level = 0 Then

            TextBox252.Text = "ONLY OFFENSIVE"


        ElseIf temp_Attack_Level = 1 Then

            TextBox252.Text = "OFFENSIVE"


        ElseIf temp_Attack_Level = 2 Then

            TextBox252.Text = "BALANCED"


        ElseIf temp_Attack_Level = 3 Then

            TextBox252.Text = "DEFENCE"


        ElseIf temp_Attack_Level = 4 Then

            TextBox252.Text = "ONLY DEFENCE"
        End If

        ' From here on, each Boolean skill column controls whether one label is enabled. True
        ' shows the label normally and False greys it out, so the tab reads as a skill grid
        ' without any checkboxes.
        If table.Rows(SI)("Reflexe") = True Then
            Label819.Enabled = True

        Else
            Label819.Enabled = False
        End If
        If table.Rows(SI)("Passeur") = True Then
            Label817.Enabled = True

        Else
            Label817.Enabled = False
        End If
        If table.Rows(SI)("Buteur1contre1") = True Then
            Label815.Enabled = True

        Else
            Label815.Enabled = False
        End If
        If table.Rows(SI)("Penalty") = True Then
            Label809.Enabled = True

        Else
            Label809.Enabled = False
        End If
        If table.Rows(SI)("Passesanscontrole") = True Then
            Label808.Enabled = True

        Else
            Label808.Enabled = False
        End If
        If table.Rows(SI)("Exterieur") = True Then
            Label807.Enabled = True

        Else
            Label807.Enabled = False
        End If
        If table.Rows(SI)("Marquage") = True Then
            Label806.Enabled = True

        Else
            Label806.Enabled = False
        End If
        If table.Rows(SI)("TacleGlisse") = True Then
            Label805.Enabled = True

        Else
            Label805.Enabled = False
        End If
        If table.Rows(SI)("Couverture") = True Then
            Label804.Enabled = True

        Else
            Label804.Enabled = False
        End If
        If table.Rows(SI)("Defenseenligne") = True Then
            Label802.Enabled = True

        Else
            Label802.Enabled = False
        End If
        If table.Rows(SI)("Gardiensurpenalty") = True Then
            Label801.Enabled = True

        Else
            Label801.Enabled = False
        End If
        If table.Rows(SI)("Gardien1contre1") = True Then
            Label803.Enabled = True

        Else
            Label803.Enabled = False
        End If
        If table.Rows(SI)("ToucheLongue") = True Then
            Label800.Enabled = True

        Else
            Label800.Enabled = False
        End If

        ' The S14 to S23 columns are not paired with labels in a steady sequence: S21 goes to
        ' Label952 but S22 goes to Label945. Each column/label pair has to be checked one by one
        ' when changed.
        If table.Rows(SI)("S14") = True Then
            Label959.Enabled = True

        Else
            Label959.Enabled = False
        End If
        If table.Rows(SI)("S15") = True Then
            Label958.Enabled = True

        Else
            Label958.Enabled = False
        End If
        If table.Rows(SI)("S16") = True Then
            Label957.Enabled = True

        Else
            Label957.Enabled = False
        End If
        If table.Rows(SI)("S17") = True Then
            Label956.Enabled = True

        Else
            Label956.Enabled = False
        End If
        If table.Rows(SI)("S18") = True Then
            Label955.Enabled = True

        Else
            Label955.Enabled = False
        End If
        If table.Rows(SI)("S19") = True Then
            Label954.Enabled = True

        Else
            Label954.Enabled = False
        End If
        If table.Rows(SI)("S20") = True Then
            Label953.Enabled = True

        Else
            Label953.Enabled = False
        End If
        If table.Rows(SI)("S21") = True Then
            Label952.Enabled = True

        Else
            Label952.Enabled = False
        End If
        If table.Rows(SI)("S22") = True Then
            Label945.Enabled = True

        Else
            Label945.Enabled = False
        End If
        If table.Rows(SI)("S23") = True Then
            Label944.Enabled = True

        Else
            Label944.Enabled = False
        End If


        If table.Rows(SI)("Dribble") = True Then
            Label822.Enabled = True

        Else
            Label822.Enabled = False
        End If

        If table.Rows(SI)("Garderleballonendribble") = True Then
            Label821.Enabled = True

        Else
            Label821.Enabled = False
        End If
        If table.Rows(SI)("Placement") = True Then
            Label820.Enabled = True

        Else
            Label820.Enabled = False
        End If
        If table.Rows(SI)("Leader") = True Then
            Label818.Enabled = True

        Else
            Label818.Enabled = False
        End If
        If table.Rows(SI)("Buteur") = True Then
            Label816.Enabled = True

        Else
            Label816.Enabled = False
        End If
        If table.Rows(SI)("JoueurdePointe") = True Then
            Label814.Enabled = True

        Else
            Label814.Enabled = False
        End If
        If table.Rows(SI)("Lignes") = True Then
            Label813.Enabled = True

        Else
            Label813.Enabled = False
        End If
        If table.Rows(SI)("Tiraucentre") = True Then
            Label812.Enabled = True

        Else
            Label812.Enabled = False
        End If
        If table.Rows(SI)("Cote") = True Then
            Label811.Enabled = True

        Else
            Label811.Enabled = False
        End If
        If table.Rows(SI)("Centre") = True Then
            Label810.Enabled = True

        Else
            Label810.Enabled = False
        End If

        ' P20 and P21 come before P01 to P19. P08 maps to Label987 and P10 to Label988, so the
        ' label numbers do not follow the column order.
        If table.Rows(SI)("P20") = True Then
            Label1001.Enabled = True

        Else
            Label1001.Enabled = False
        End If
        If table.Rows(SI)("P21") = True Then
            Label1000.Enabled = True

        Else
            Label1000.Enabled = False
        End If
        If table.Rows(SI)("P01") = True Then
            Label999.Enabled = True

        Else
            Label999.Enabled = False
        End If
        If table.Rows(SI)("P02") = True Then
            Label998.Enabled = True

        Else
            Label998.Enabled = False
        End If
        If table.Rows(SI)("P03") = True Then
            Label997.Enabled = True

        Else
            Label997.Enabled = False
        End If
        If table.Rows(SI)("P04") = True Then
            Label996.Enabled = True

        Else
            Label996.Enabled = False
        End If
        If table.Rows(SI)("P05") = True Then
            Label991.Enabled = True

        Else
            Label991.Enabled = False
        End If
        If table.Rows(SI)("P06") = True Then
            Label990.Enabled = True

        Else
            Label990.Enabled = False
        End If
        If table.Rows(SI)("P07") = True Then
            Label989.Enabled = True

        Else
            Label989.Enabled = False
        End If
        If table.Rows(SI)("P08") = True Then
            Label987.Enabled = True

        Else
            Label987.Enabled = False
        End If
        If table.Rows(SI)("P09") = True Then
            Label986.Enabled = True

        Else
            Label986.Enabled = False
        End If
        If table.Rows(SI)("P10") = True Then
            Label988.Enabled = True

        Else
            Label988.Enabled = False
        End If
        If table.Rows(SI)("P11") = True Then
            Label985.Enabled = True

        Else
            Label985.Enabled = False
        End If
        If table.Rows(SI)("P12") = True Then
            Label984.Enabled = True

        Else
            Label984.Enabled = False
        End If
        If table.Rows(SI)("P13") = True Then
            Label983.Enabled = True

        Else
            Label983.Enabled = False
        End If
        If table.Rows(SI)("P14") = True Then
            Label982.Enabled = True

        Else
            Label982.Enabled = False
        End If
        If table.Rows(SI)("P15") = True Then
            Label981.Enabled = True

        Else
            Label981.Enabled = False
        End If
        If table.Rows(SI)("P16") = True Then
            Label980.Enabled = True

        Else
            Label980.Enabled = False
        End If
        If table.Rows(SI)("P17") = True Then
            Label979.Enabled = True

        Else
            Label979.Enabled = False
        End If
        If table.Rows(SI)("P18") = True Then
            Label978.Enabled = True

        Else
            Label978.Enabled = False
        End If
        If table.Rows(SI)("P19") = True Then
            Label961.Enabled = True

        Else
            Label961.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Changes only happen on Enter, and only for the player selected in ListPlayer. The text must
    ''' already be unlocked through CheckBox162 before it can be typed.
    ''' </summary>
    Private Sub TextBoxID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxID.KeyUp

        If e.KeyCode = Keys.Enter Then

            Dim temp_combo1 As Integer = ComboBox1.SelectedIndex
            Dim temp_selec As Integer = ComboSelec.SelectedIndex
            Dim ListPlayerIndex As Integer = ListPlayer.SelectedIndex
            ' The list position is saved in the class field ListIndex before the lookup. This
            ' happens even when no row ends up being edited.
            ListIndex = ListPlayerIndex
            Dim IndexPlayEdit As Integer = -1
            ' The list can be filled from different sources depending on ComboBox1. Each branch
            ' reads that source's "Index" column to get the real `table` row. IndexPlayEdit stays
            ' -1, and nothing is written, when no list item is selected or ComboBox1's index falls
            ' outside the cases listed.
            Select Case temp_combo1
                Case 0 To 2, 4 To 8, 12
                    If ListPlayerIndex >= 0 Then IndexPlayEdit = vuetriee(ListPlayerIndex)("Index")
                Case 3
                    If ListPlayerIndex >= 0 Then IndexPlayEdit = TableFormationListPlayer.Rows(ListPlayerIndex)("Index")
                Case 9
                    If ListPlayerIndex >= 0 Then IndexPlayEdit = tableDuplicate.Rows(ListPlayerIndex)("Index")
                Case 10
                    If ListPlayerIndex >= 0 Then IndexPlayEdit = tableDuplicate2.Rows(ListPlayerIndex)("Index")
                Case 11
                    If ListPlayerIndex >= 0 Then IndexPlayEdit = tableSearch.Rows(ListPlayerIndex)("Index")

            End Select

            If IndexPlayEdit >= 0 Then

                ' CInt fails on text like "abc" with InvalidCastException, and on "3000000000"
                ' with OverflowException. Both cases leave the row unchanged and the box still
                ' unlocked. Other exception types are not caught here.
                Try
                    table.Rows(IndexPlayEdit)("PlayerID") = CInt(TextBoxID.Text)
                Catch ex As InvalidCastException
                    Exit Sub
                Catch ex As OverflowException
                    Exit Sub
                End Try
                ' The stored value is read back into the box, so the box shows the number as
                ' stored, for example "0042" becomes "42".
                TextBoxID.Text = table.Rows(IndexPlayEdit)("PlayerID")
                ' Unchecking runs CheckBox162_CheckedChanged, which sets the box back to
                ' read-only. A successful edit therefore always relocks the ID.
                CheckBox162.Checked = False

            End If

        End If

    End Sub
    ''' <summary>
    ''' Toggles the ID edit lock. Checked makes `TextBoxID` editable with the normal window
    ''' background and an open-lock icon; unchecked makes it read-only with the control colour and
    ''' the locked icon.
    ''' </summary>
    Private Sub CheckBox162_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox162.CheckedChanged

        If CheckBox162.Checked = True Then
            TextBoxID.ReadOnly = False
            TextBoxID.BackColor = Color.FromKnownColor(KnownColor.Window)
            CheckBox162.BackgroundImage = My.Resources.Resources.lock_open
        Else
            TextBoxID.ReadOnly = True
            TextBoxID.BackColor = Color.FromKnownColor(KnownColor.Control)
            CheckBox162.BackgroundImage = My.Resources.Resources.lock_edit
        End If

    End Sub


    ''' <summary>
    ''' Index_Team is a row index into `DtTeam`. Find_Slot_Logo turns the team's IDLogo into a slot
    ''' number, and 99999 means no slot was found. In that case Logotouse stays -1, falls to Case
    ''' Else and sets the same default flag again. Find_Slot_Logo is called a second time to get the
    ''' slot when it is found.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team1(ByVal Index_Team As Integer)
        Dim Logotouse As Integer = -1
        Dim LogoActuel As Integer
        LogoActuel = DtTeam.Rows(Index_Team)("IDLogo")
        If (Find_Slot_Logo(LogoActuel)) = 99999 Then
            Panel_Team1.BackgroundImage = My.Resources.Resources.flag64
        Else
            Logotouse = Find_Slot_Logo(LogoActuel)
        End If

        Select Case Logotouse

            ' Slots 0 to 369 are image files named by slot number, so slot 12 loads
            ' "Ressources\Flags\64x64\12.Png" under the startup path. If the file is missing, the
            ' default flag is used instead.
            Case 0 To 369

                If File.Exists(Application.StartupPath & "\Ressources\Flags\64x64\" & Logotouse & ".Png") Then
                    Panel_Team1.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\64x64\" & Logotouse & ".Png")
                Else
                    Panel_Team1.BackgroundImage = My.Resources.Resources.flag64
                End If
            ' Slots 500 to 539 are emblems stored back to back in `ModuleBase.src`. For slot 503,
            ' the copy starts at Offset_Logos_OF_2011 + 3 × Data_Logos_Lenght_2011 and takes one
            ' emblem's length. PesEmblem then turns those bytes into the bitmap.
            Case 500 To 539
                Dim tb3(Parametres_2011.Data_Logos_Lenght_2011 - 1) As Byte
                Buffer.BlockCopy(ModuleBase.src, Parametres_2011.Offset_Logos_OF_2011 + ((Logotouse - 500) * Parametres_2011.Data_Logos_Lenght_2011), tb3, 0, Parametres_2011.Data_Logos_Lenght_2011)

                Dim emblem As New PesEmblem.Grafika.Emblem()
                emblem.Bytes = tb3
                Panel_Team1.BackgroundImage = emblem.Bitmap


            ' This covers the 370 to 499 gap, slots above 539, and the not-found value -1.
            Case Else
                Panel_Team1.BackgroundImage = My.Resources.Resources.flag64

        End Select


    End Sub


    ''' <summary>
    ''' Same slot lookup and drawing as Afficher_Logos_Panel_Team1, but for Panel_Team2. A change to
    ''' the slot ranges or the emblem offset has to be made in all three routines.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team2(ByVal Index_Team As Integer)
        Dim Logotouse As Integer = -1
        Dim LogoActuel As Integer
        LogoActuel = DtTeam.Rows(Index_Team)("IDLogo")
        If (Find_Slot_Logo(LogoActuel)) = 99999 Then
            Panel_Team2.BackgroundImage = My.Resources.Resources.flag64
        Else
            Logotouse = Find_Slot_Logo(LogoActuel)
        End If

        Select Case Logotouse

            Case 0 To 369


                If File.Exists(Application.StartupPath & "\Ressources\Flags\64x64\" & Logotouse & ".Png") Then
                    Panel_Team2.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\64x64\" & Logotouse & ".Png")
                Else
                    Panel_Team2.BackgroundImage = My.Resources.Resources.flag64
                End If
            Case 500 To 539
                Dim tb3(Parametres_2011.Data_Logos_Lenght_2011 - 1) As Byte
                Buffer.BlockCopy(ModuleBase.src, Parametres_2011.Offset_Logos_OF_2011 + ((Logotouse - 500) * Parametres_2011.Data_Logos_Lenght_2011), tb3, 0, Parametres_2011.Data_Logos_Lenght_2011)

                Dim emblem As New PesEmblem.Grafika.Emblem()
                emblem.Bytes = tb3
                Panel_Team2.BackgroundImage = emblem.Bitmap

            Case Else
                Panel_Team2.BackgroundImage = My.Resources.Resources.flag64

        End Select

    End Sub

    ''' <summary>
    ''' Same slot lookup and drawing as the other two logo routines, targeting Panel_Team3.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team3(ByVal Index_Team As Integer)
        Dim Logotouse As Integer = -1
        Dim LogoActuel As Integer
        LogoActuel = DtTeam.Rows(Index_Team)("IDLogo")
        If (Find_Slot_Logo(LogoActuel)) = 99999 Then
            Panel_Team3.BackgroundImage = My.Resources.Resources.flag64
        Else
            Logotouse = Find_Slot_Logo(LogoActuel)
        End If

        Select Case Logotouse

            Case 0 To 369


                If File.Exists(Application.StartupPath & "\Ressources\Flags\64x64\" & Logotouse & ".Png") Then
                    Panel_Team3.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\64x64\" & Logotouse & ".Png")
                Else
                    Panel_Team3.BackgroundImage = My.Resources.Resources.flag64
                End If
            Case 500 To 539
                Dim tb3(Parametres_2011.Data_Logos_Lenght_2011 - 1) As Byte
                Buffer.BlockCopy(ModuleBase.src, Parametres_2011.Offset_Logos_OF_2011 + ((Logotouse - 500) * Parametres_2011.Data_Logos_Lenght_2011), tb3, 0, Parametres_2011.Data_Logos_Lenght_2011)

                Dim emblem As New PesEmblem.Grafika.Emblem()
                emblem.Bytes = tb3
                Panel_Team3.BackgroundImage = emblem.Bitmap


            Case Else
                Panel_Team3.BackgroundImage = My.Resources.Resources.flag64

        End Select
    End Sub
    ''' <summary>
    ''' Checks the free-player count before starting player creation. FreePlayers is the toolbar
    ''' box's text, and Select Case converts it to a number to compare it with 0.
    ''' </summary>
    Private Sub SplitButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitButton3.Click


        Dim FreePlayers = ToolStripTextBox_FreePlayers.Text
        Select Case FreePlayers

            ' With no free slots left, the user is only informed and the list controls are left as
            ' they were.
            Case 0
                MessageBox.Show("You can't create more players_OF2011" & vbNewLine & "You can erase a player first", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            ' Otherwise ComboSelec is disabled and ComboBox1 is switched to index 1. Whatever that
            ' index change triggers happens in ComboBox1's own handler.
            Case Else
                ComboSelec.Enabled = False

                ComboBox1.SelectedIndex = 1
        End Select

    End Sub


End Class
