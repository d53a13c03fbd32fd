Imports System.Drawing

Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "Load"

    ''' <summary>
    ''' The shared PES_2013_Import_OF2_Form reference is set before any other step, so code that
    ''' reaches the form through it during loading finds this instance. The three lookup combos are
    ''' filled before the list modes are selected, because showing the first player selects entries
    ''' in them by index.
    ''' </summary>
    Private Sub PES2013_Import_OF2_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        'Initialisation
        PES_2013_Import_OF2_Form = Me

        Me.WindowState = FormWindowState.Maximized

        ' The Open and Loaded entries bracket the filling steps. If an exception stops the load
        ' partway, the Open entry is logged without a matching Loaded entry.
        Call MyLog.Write("PES 2013 Import Form Open", cLog.LEVEL._EVENT)

        'Chargement des Combobox nationalités, chaussures et callnames
        Call Charger_ComboBox_Player_Nationality_2013()
        Call Charger_ComboBox_Player_Boots_2013()
        Call Charger_ComboBox_Player_Callnames_2013()

        ' The version strings are read once here, so the labels show whatever Version_Game_OF_2013
        ' and Version_DLC_OF_2013 hold when the form loads.
        ToolStripStatusLabel_Game_Version.Text = "Game version : " & Version_Game_OF_2013
        ToolStripStatusLabel_DLC_Version.Text = "DLC : " & Version_DLC_OF_2013

        ' Choosing the first list mode fills the player list and shows its first player.
        Me.ToolStripComboBox_Search_Mode.SelectedIndex = 0
        ' ToolStripComboBox1 is the tab selector that the special face and hair handlers read.
        ' Index 0 is one of the tabs in which they find the selected player through vue_triee.
        Me.ToolStripComboBox1.SelectedIndex = 0

        Call MyLog.Write("PES 2013 Import Form Loaded", cLog.LEVEL._EVENT)
    End Sub

    ''' <summary>
    ''' One entry per row of Table_Nationalites_2013, in row order, so that the entry index is the
    ''' row's Index column, which Afficher_Player selects.
    ''' </summary>
    Private Sub Charger_ComboBox_Player_Nationality_2013()
        ' The editor is cleared first so that a repeated load does not append a second copy of
        ' every nation.
        ImageComboBox_Nationality_Player.Properties.Items.Clear()
        For i As Integer = 0 To Main_Form.Table_Nationalites_2013.Rows.Count - 1
            Dim Pays As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
            ' ImageIndex i assumes the editor's image list holds the flags in the same order as
            ' the table rows.
            Pays.ImageIndex = i
            Pays.Description = Main_Form.Table_Nationalites_2013.Rows(i).Item("Name_English").ToString
            ' The stored value is the row position itself, so row 12 of the table is selected with
            ' value 12.
            Pays.Value = i
            ImageComboBox_Nationality_Player.Properties.Items.Add(Pays)
        Next
    End Sub

    ''' <summary>
    ''' One entry per row of Table_Boots_2013: the boot number stored for a player is the entry
    ''' index.
    ''' </summary>
    Private Sub Charger_ComboBox_Player_Boots_2013()
        ' Clearing first keeps entry i aligned with table row i, which the boot number depends on.
        ComboBox_Boots_Player.Items.Clear()
        For i As Integer = 0 To Main_Form.Table_Boots_2013.Rows.Count - 1
            ' Each entry starts with its own index, so row 3 with Nom "X" and ID 27 shows as "3-X
            ' (27)".
            ComboBox_Boots_Player.Items.Add(CStr(i) & "-" & Main_Form.Table_Boots_2013.Rows(i).Item("Nom") & " (" & Main_Form.Table_Boots_2013.Rows(i).Item("ID") & ")")
        Next
    End Sub

    ''' <summary>
    ''' One entry per row of Table_Callnames_2013, then "No callname", which Afficher_Player
    ''' selects when the player's callname is not in the table.
    ''' </summary>
    Private Sub Charger_ComboBox_Player_Callnames_2013()
        ' This combo is refilled on every callname language change, so it must start empty to keep
        ' entry i equal to table row i.
        ComboBoxCommentaire.Items.Clear()
        For i As Integer = 0 To Main_Form.Table_Callnames_2013.Rows.Count - 1
            ComboBoxCommentaire.Items.Add(Main_Form.Table_Callnames_2013.Rows(i).Item("Callname").ToString)
        Next
        ' The fallback entry takes the index equal to the row count, so a table of 500 callnames
        ' puts "No callname" at index 500.
        ComboBoxCommentaire.Items.Add("No callname")
    End Sub

#End Region

#Region "Lists"

    ''' <summary>
    ''' Lists likely duplicate players as pairs, lower Index first, and keeps them in
    ''' tableDuplicate_2013 in list order. Names are compared ignoring case; nationality, age,
    ''' height, weight and registered position are compared too when their search option is on.
    ''' With the name option off, nothing is listed.
    ''' </summary>
    Private Sub TriJoueursDuplicate()

        ' A new table is built on every call, so earlier pairs are dropped and row positions
        ' restart at 0.
        tableDuplicate_2013 = New DataTable
        tableDuplicate_2013.Columns.Add("Nom", Type.GetType("System.String"))
        tableDuplicate_2013.Columns.Add("Index", Type.GetType("System.Int16"))

        ' The list is cleared before the name-option check, so turning that option off leaves an
        ' empty list and an empty table.
        ToolStripListPlayer.Items.Clear()

        ' Sorting by Index ascending means that in every pair the row at i has the lower Index.
        ' The filter leaves out empty slots (PlayerID 0) and nameless players.
        vue_triee = New DataView(Main_Form.Table_Players_2013)
        vue_triee.Sort = "Index ASC"
        vue_triee.RowFilter = "PlayerID >0 and Nom <> '' "

        ' vue_triee has already been replaced at this point, so even without a search it no longer
        ' holds the view from the previous list mode.
        If Search_Name_Option = False Then Exit Sub

        Dim Nb_jr As Integer = vue_triee.Count

        ' Every unordered pair is tested once, so 1000 players take 499,500 comparisons.
        For i As Integer = 0 To Nb_jr - 1
            For y As Integer = i + 1 To Nb_jr - 1
                ' A name held by three players forms three pairs, so it appears six times in the
                ' list and in the table. The optional tests compare the column values only when
                ' their option is on.
                If String.Equals(vue_triee(i)("Nom").ToString, vue_triee(y)("Nom").ToString, StringComparison.OrdinalIgnoreCase) _
                    AndAlso (Search_Nationality_Option = False OrElse vue_triee(i)("Nationalite") = vue_triee(y)("Nationalite")) _
                    AndAlso (Search_Age_Option = False OrElse vue_triee(i)("Age") = vue_triee(y)("Age")) _
                    AndAlso (Search_Height_Option = False OrElse vue_triee(i)("Taille") = vue_triee(y)("Taille")) _
                    AndAlso (Search_Weight_Option = False OrElse vue_triee(i)("Poids") = vue_triee(y)("Poids")) _
                    AndAlso (Search_Position_Option = False OrElse vue_triee(i)("Positionenregistree").ToString = vue_triee(y)("Positionenregistree").ToString) Then

                    ' row is a form-level field reused for both rows of the pair. Each row is
                    ' added before the field is reassigned.
                    row = tableDuplicate_2013.NewRow
                    row("Nom") = vue_triee(i)("Nom")
                    row("Index") = vue_triee(i)("Index")
                    tableDuplicate_2013.Rows.Add(row)
                    row = tableDuplicate_2013.NewRow
                    row("Nom") = vue_triee(y)("Nom")
                    row("Index") = vue_triee(y)("Index")
                    tableDuplicate_2013.Rows.Add(row)
                    ' List items are added in the same order as the table rows, so list position k
                    ' is table row k. The tab 9 face and hair handlers rely on this when they read
                    ' Index by list position.
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                    ToolStripListPlayer.Items.Add(vue_triee(y)("Nom"))
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Lists the players linked to a special face, in face slot order.
    ''' </summary>
    Public Sub TriJoueursParSpecialFaces_Index()
        ' vue_triee is replaced here as well, so handlers that read vue_triee by list position now
        ' follow the face-slot order.
        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2013)
        vue_triee.Sort = "FaceSlot ASC"
        ' The count is concatenated into the filter text, so with NB_Faces_2013 = 300 the filter
        ' ends "FaceSlot <= 300". Unlike the duplicate search, rows with an empty name are not
        ' left out and show as blank entries.
        vue_triee.RowFilter = "PlayerID >0 and LinkingFace = True and FaceSlot <= " & NB_Faces_2013

        ' One item per view row in view order keeps list position k equal to vue_triee row k.
        For i As Integer = 0 To vue_triee.Count - 1
            ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
        Next

    End Sub

    Private Sub ToolStripButton_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Refresh.Click
        ' AfficherListPlayer keeps the list position.
        AfficherListPlayer()
        ' The status text is set after the redraw, so it appears only once AfficherListPlayer has
        ' returned.
        ToolStripStatusLabel1.Text = "Players list refreshed"
    End Sub

#End Region

#Region "Callnames"

    ''' <summary>
    ''' Switches the PES 2013 callnames to the language of the menu item clicked: the table is read
    ''' again, the callname list refilled and the player list redrawn. Exactly one language stays
    ''' checked.
    ''' </summary>
    Private Sub Callnames_Language_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrasilianToolStripMenuItem.Click, EnglishToolStripMenuItem.Click,
        FrenchToolStripMenuItem.Click, GermanToolStripMenuItem.Click, GreekToolStripMenuItem.Click, ItalianToolStripMenuItem.Click,
        JapaneseToolStripMenuItem.Click, MexicanToolStripMenuItem.Click, PortugueseToolStripMenuItem.Click, SpanishToolStripMenuItem.Click

        ' Every event handled here comes from a ToolStripMenuItem, so the cast matches the handled
        ' senders.
        Dim Item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim Language As String = ""

        ' Select Case True runs the first Case whose test is True. Each test is an identity check
        ' against one menu item, so exactly one branch matches for any handled sender.
        Select Case True
            Case Item Is BrasilianToolStripMenuItem : Language = "Brasilian"
            Case Item Is EnglishToolStripMenuItem : Language = "English"
            Case Item Is FrenchToolStripMenuItem : Language = "French"
            Case Item Is GermanToolStripMenuItem : Language = "German"
            Case Item Is GreekToolStripMenuItem : Language = "Greek"
            Case Item Is ItalianToolStripMenuItem : Language = "Italian"
            Case Item Is JapaneseToolStripMenuItem : Language = "Japanese"
            Case Item Is MexicanToolStripMenuItem : Language = "Mexican"
            Case Item Is PortugueseToolStripMenuItem : Language = "Portuguese"
            Case Item Is SpanishToolStripMenuItem : Language = "Spanish"
        End Select

        ' Only menu items of ContextMenuStrip_Countries are visited, and non-menu items such as
        ' separators are skipped. The clicked item ends up checked and every other one unchecked.
        For Each Language_Item As ToolStripItem In ContextMenuStrip_Countries.Items
            If TypeOf Language_Item Is ToolStripMenuItem Then CType(Language_Item, ToolStripMenuItem).Checked = Language_Item Is Item
        Next

        ' The flag of the item (none for Brasilian) becomes the flag of the callnames picture.
        PictureBox_Callnames.Image = Item.Image

        ' The steps run in this order because the combo is rebuilt from the table that has just
        ' been read, and the list redraw then selects callnames in the new combo.
        Lire_Callnames_OF_2013(Language)

        Charger_ComboBox_Player_Callnames_2013()

        AfficherListPlayer()

        ' Language is the English name chosen above, so clicking the French item shows "Callnames
        ' change to French version".
        ToolStripStatusLabel1.Text = "Callnames change to " & Language & " version"

    End Sub

#End Region

#Region "Positions"

    ' Each position box adds its code to ComboPosEnreg when ticked and removes it when unticked,
    ' as the CF, SS and RWF boxes do. The back colour marks the line: red for forwards, green for
    ' midfielders, blue for defenders and yellow for the goalkeeper.

    Private Sub CheckBox_LWF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_LWF.CheckedChanged
        ' Add does not check for an existing entry, and Remove takes out only the first matching
        ' entry and does nothing when there is none. Entries therefore appear in the order the
        ' boxes were ticked.
        If CheckBox_LWF.Checked = True Then
            CheckBox_LWF.BackColor = Color.Red
            ComboPosEnreg.Items.Add("LWF")
        Else
            CheckBox_LWF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("LWF")
        End If
    End Sub

    Private Sub CheckBox_AMF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_AMF.CheckedChanged
        If CheckBox_AMF.Checked = True Then
            CheckBox_AMF.BackColor = Color.Green
            ComboPosEnreg.Items.Add("AMF")
        Else
            CheckBox_AMF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("AMF")
        End If
    End Sub

    Private Sub CheckBox_LMF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_LMF.CheckedChanged
        If CheckBox_LMF.Checked = True Then
            CheckBox_LMF.BackColor = Color.Green
            ComboPosEnreg.Items.Add("LMF")
        Else
            CheckBox_LMF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("LMF")
        End If
    End Sub

    Private Sub CheckBox_RMF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_RMF.CheckedChanged
        If CheckBox_RMF.Checked = True Then
            CheckBox_RMF.BackColor = Color.Green
            ComboPosEnreg.Items.Add("RMF")
        Else
            CheckBox_RMF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("RMF")
        End If
    End Sub

    Private Sub CheckBox_CMF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_CMF.CheckedChanged
        If CheckBox_CMF.Checked = True Then
            CheckBox_CMF.BackColor = Color.Green
            ComboPosEnreg.Items.Add("CMF")
        Else
            CheckBox_CMF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("CMF")
        End If
    End Sub

    Private Sub CheckBox_DMF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_DMF.CheckedChanged
        If CheckBox_DMF.Checked = True Then
            CheckBox_DMF.BackColor = Color.Green
            ComboPosEnreg.Items.Add("DMF")
        Else
            CheckBox_DMF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("DMF")
        End If
    End Sub

    Private Sub CheckBox_LB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_LB.CheckedChanged
        If CheckBox_LB.Checked = True Then
            CheckBox_LB.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("LB")
        Else
            CheckBox_LB.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("LB")
        End If
    End Sub

    Private Sub CheckBox_RB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_RB.CheckedChanged
        If CheckBox_RB.Checked = True Then
            CheckBox_RB.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("RB")
        Else
            CheckBox_RB.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("RB")
        End If
    End Sub

    Private Sub CheckBox_CB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_CB.CheckedChanged
        If CheckBox_CB.Checked = True Then
            CheckBox_CB.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("CB")
        Else
            CheckBox_CB.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("CB")
        End If
    End Sub

    Private Sub CheckBox_SW_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_SW.CheckedChanged
        If CheckBox_SW.Checked = True Then
            CheckBox_SW.BackColor = Color.Blue
            ComboPosEnreg.Items.Add("SW")
        Else
            CheckBox_SW.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("SW")
        End If
    End Sub

    Private Sub CheckBox_GK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_GK.CheckedChanged
        If CheckBox_GK.Checked = True Then
            CheckBox_GK.BackColor = Color.Yellow
            ComboPosEnreg.Items.Add("GK")
        Else
            CheckBox_GK.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("GK")
        End If
    End Sub

#End Region

#Region "Appearance"

    ''' <summary>
    ''' Convert.ToInt32 rounds a Decimal to the nearest even integer, so a value of 2.5 is treated
    ''' as 2.
    ''' </summary>
    Private Sub NUDSkinColor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDSkinColor.ValueChanged
        ' Values 1 to 6 pick a skin tone; any other value shows the Control colour.
        Select Case (Convert.ToInt32(NUDSkinColor.Value))
            Case 1
                TextBoxSkinColor.BackColor = Color.MistyRose
            Case 2
                TextBoxSkinColor.BackColor = Color.Khaki
            Case 3
                TextBoxSkinColor.BackColor = Color.HotPink
            Case 4
                TextBoxSkinColor.BackColor = Color.Chocolate
            Case 5
                TextBoxSkinColor.BackColor = Color.SaddleBrown
            Case 6
                TextBoxSkinColor.BackColor = Color.Black
            Case Else
                TextBoxSkinColor.BackColor = Color.FromName("Control")
        End Select
    End Sub

    ''' <summary>
    ''' The Decimal value is compared directly with each Case. A fractional value such as 1.5, or 0,
    ''' matches no case, and unlike the skin swatch the previous colour stays.
    ''' </summary>
    Private Sub NumericUpDown_EyesColor2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_EyesColor2.ValueChanged
        ' Values 1 to 9 pick an eye colour; any other value keeps the colour shown.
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

    ''' <summary>
    ''' The accessory colours: index 0 to 7 of a colour list is White, Black, Red, Blue, Yellow,
    ''' Green, Purple, Cyan; anything else, and an accessory that is off, shows the Control colour.
    ''' </summary>
    Private Function Couleur_Accessoire(ByVal Index As Integer) As Color
        ' A combo with no selection passes -1, which falls to Case Else and shows the Control
        ' colour.
        Select Case Index
            Case 0 : Return Color.White
            Case 1 : Return Color.Black
            Case 2 : Return Color.Red
            Case 3 : Return Color.Blue
            Case 4 : Return Color.Yellow
            Case 5 : Return Color.Green
            Case 6 : Return Color.Purple
            Case 7 : Return Color.Cyan
            Case Else : Return Color.FromName("Control")
        End Select
    End Function

    Private Sub ComboBoxCFBR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCFBR.SelectedIndexChanged
        ' The tick state is tested here rather than the combo's Enabled state, so the tick handler
        ' can call this to clear the swatch when the box is unticked.
        If CheckBoxFBR.Checked Then
            TextBoxCFBR.BackColor = Couleur_Accessoire(ComboBoxCFBR.SelectedIndex)
        Else
            TextBoxCFBR.BackColor = Color.FromName("Control")
        End If
    End Sub

    Private Sub ComboBoxCFBL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCFBL.SelectedIndexChanged
        If CheckBoxFBL.Checked Then
            TextBoxCFBL.BackColor = Couleur_Accessoire(ComboBoxCFBL.SelectedIndex)
        Else
            TextBoxCFBL.BackColor = Color.FromName("Control")
        End If
    End Sub

    Private Sub ComboBoxCWBR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCWBR.SelectedIndexChanged
        If CheckBoxWBR.Checked Then
            TextBoxCWBR.BackColor = Couleur_Accessoire(ComboBoxCWBR.SelectedIndex)
        Else
            TextBoxCWBR.BackColor = Color.FromName("Control")
        End If
    End Sub

    Private Sub ComboBoxCWBL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCWBL.SelectedIndexChanged
        If CheckBoxWBL.Checked Then
            TextBoxCWBL.BackColor = Couleur_Accessoire(ComboBoxCWBL.SelectedIndex)
        Else
            TextBoxCWBL.BackColor = Color.FromName("Control")
        End If
    End Sub

    ''' <summary>
    ''' The undershorts list has seven colours; its last entry (7, "None") shows the Control
    ''' colour.
    ''' </summary>
    Private Sub ComboBoxCUS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCUS.SelectedIndexChanged
        ' The index test is needed because Couleur_Accessoire maps 7 to Cyan, while in this list 7
        ' is "None". And evaluates both operands, and the result is the same as with AndAlso.
        If CheckBoxUndershort.Checked And ComboBoxCUS.SelectedIndex <> 7 Then
            TextBoxCUS.BackColor = Couleur_Accessoire(ComboBoxCUS.SelectedIndex)
        Else
            TextBoxCUS.BackColor = Color.FromName("Control")
        End If
    End Sub

    ' Ticking an accessory shows it in bold and enables its colour list; unticking restores the
    ' form's font, disables the list and clears the swatch.

    Private Sub CheckBoxUndershort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUndershort.CheckedChanged
        If CheckBoxUndershort.Checked = True Then
            ' A new bold Arial font is created on each tick. Unticking hands the box back the
            ' form's own font.
            CheckBoxUndershort.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCUS.Enabled = True
        Else
            CheckBoxUndershort.Font = Me.Font
            ComboBoxCUS.Enabled = False
        End If
        ' The swatch is refreshed after the tick changes, so unticking shows the Control colour
        ' even though a colour is still selected. Ticking again shows that colour once more.
        ComboBoxCUS_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub CheckBoxFBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFBR.CheckedChanged
        If CheckBoxFBR.Checked = True Then
            CheckBoxFBR.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCFBR.Enabled = True
        Else
            CheckBoxFBR.Font = Me.Font
            ComboBoxCFBR.Enabled = False
        End If
        ' Same refresh as for the undershorts: the swatch follows the new tick state without a new
        ' selection.
        ComboBoxCFBR_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub CheckBoxFBL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFBL.CheckedChanged
        If CheckBoxFBL.Checked = True Then
            CheckBoxFBL.Font = New Font("Arial", 9, FontStyle.Bold)
            ComboBoxCFBL.Enabled = True
        Else
            CheckBoxFBL.Font = Me.Font
            ComboBoxCFBL.Enabled = False
        End If
        ' Left boot colour swatch refreshed the same way.
        ComboBoxCFBL_SelectedIndexChanged(sender, e)
    End Sub

    ' The on/off accessories name their state in the box text.

    Private Sub CheckBoxGloves_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGloves.CheckedChanged
        ' The gloves box reads "AUTO" rather than "ON" when ticked. Its unticked text matches the
        ' other on/off boxes.
        If CheckBoxGloves.Checked = True Then
            CheckBoxGloves.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBoxGloves.Text = "AUTO"
        Else
            CheckBoxGloves.Font = Me.Font
            CheckBoxGloves.Text = "OFF"
        End If
    End Sub

    Private Sub CheckBoxTape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTape.CheckedChanged
        If CheckBoxTape.Checked = True Then
            CheckBoxTape.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBoxTape.Text = "ON"
        Else
            CheckBoxTape.Font = Me.Font
            CheckBoxTape.Text = "OFF"
        End If
    End Sub

    Private Sub CheckBox85_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox85.CheckedChanged
        If CheckBox85.Checked = True Then
            CheckBox85.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox85.Text = "ON"
        Else
            CheckBox85.Font = Me.Font
            CheckBox85.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' The kit box switches between two style names instead of ON and OFF, so its text always
    ''' reflects the tick state.
    ''' </summary>
    Private Sub CheckBox_tight_kit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_tight_kit.CheckedChanged
        If CheckBox_tight_kit.Checked = True Then
            CheckBox_tight_kit.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox_tight_kit.Text = "Tight"
        Else
            CheckBox_tight_kit.Font = Me.Font
            CheckBox_tight_kit.Text = "Baggy"
        End If
    End Sub

    ''' <summary>
    ''' Tucked and untucked are the two texts, with "Untucked" as the ticked state.
    ''' </summary>
    Private Sub CheckBox_Untucked_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Untucked.CheckedChanged
        If CheckBox_Untucked.Checked = True Then
            CheckBox_Untucked.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox_Untucked.Text = "Untucked"
        Else
            CheckBox_Untucked.Font = Me.Font
            CheckBox_Untucked.Text = "Tucked In"
        End If
    End Sub

#End Region

End Class
