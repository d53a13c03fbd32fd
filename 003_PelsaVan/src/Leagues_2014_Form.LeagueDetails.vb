' Edits league records in Main_Form.Table_Leagues_2014 from this form's controls. The index
' selected in ToolStripListLeagues is used directly as the table row index. Accepting stores the
' name and activation flag, then a league-style or cup-style set of fields, chosen by the row
' index. The name boxes update the list entry on Enter, and the search box jumps to a matching
' entry. The emblem reader unpacks a zlib-compressed kitserver file into the picture box, and the
' teams combo filters the team list through fixed index ranges.
Imports PES2014Lib
Imports PESLib.Misc
Imports System.IO
Imports FreeImageAPI


Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub Button_Accept_Leagues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Leagues.Click
        ' Needs a selection, since the index becomes the row number and Rows(-1) throws; list
        ' order must match table row order.
        Dim id = ToolStripListLeagues.SelectedIndex
        Main_Form.Table_Leagues_2014.Rows(id).Item("Nom") = TextBox_Name.Text
        Main_Form.Table_Leagues_2014.Rows(id).Item("Activation") = True

        ' Ids in the first Case get league fields (badge, standing ranking, league cards, league
        ' ball and team count). Ids in the second get the cup equivalents. Any other id, for
        ' example 45, keeps only the name and activation changes made above.
        Select Case id

            Case 6 To 11, 18, 19, 22 To 26, 33 To 35, 43
                Main_Form.Table_Leagues_2014.Rows(id).Item("Badge") = ComboBox_League_Badge.Text
                Main_Form.Table_Leagues_2014.Rows(id).Item("Standing_Ranking") = ComboBox_League_Standing_Ranking.Text
                Main_Form.Table_Leagues_2014.Rows(id).Item("Cards_Collected") = ComboBox_League_Cards.Text
                ' Stores the ID column of the ball row at the combo's index, not the index itself,
                ' so the combo items must be in Table_Balls_2014 row order.
                Main_Form.Table_Leagues_2014.Rows(id).Item("Ball_Type") = Main_Form.Table_Balls_2014.Rows(ComboBox_Balls_Leagues.SelectedIndex).Item("ID")
                Main_Form.Table_Leagues_2014.Rows(id).Item("Numbers_Of_Teams") = Me.NumericUpDown_Number_Teams_Leagues.Value

            Case 0 To 5, 12 To 17, 20, 21, 27 To 32, 36 To 42, 44

                Main_Form.Table_Leagues_2014.Rows(id).Item("Group_Name") = ComboBox_Cup_Group_Name.Text
                Main_Form.Table_Leagues_2014.Rows(id).Item("Cup_Competition_Format") = ComboBox_Cup_Competition_Format.Text
                Main_Form.Table_Leagues_2014.Rows(id).Item("Cards_Collected") = ComboBox_Cup_Cards.Text
                Main_Form.Table_Leagues_2014.Rows(id).Item("Ball_Type") = Main_Form.Table_Balls_2014.Rows(ComboBox_Balls_Cups.SelectedIndex).Item("ID")
                Main_Form.Table_Leagues_2014.Rows(id).Item("Numbers_Of_Teams") = Me.NumericUpDown_Number_Teams_Cup.Value

        End Select

        Me.ToolStripStatusLabel1.Text = Main_Form.Table_Leagues_2014.Rows(id).Item("Nom") & "  data save !"

    End Sub

    ''' <summary>
    ''' Enter renames the list entry at the current selection and mirrors the text into
    ''' TextBox_Name_2. The table row itself is only written by Accept.
    ''' </summary>
    Private Sub TextBox_Name_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Name.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim i As Integer = ToolStripListLeagues.SelectedIndex
            If i >= 0 Then
                ToolStripListLeagues.Items(i) = TextBox_Name.Text
                TextBox_Name_2.Text = TextBox_Name.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the name box, but also copies into TextBox_Name, so a following Accept stores this
    ''' default name.
    ''' </summary>
    Private Sub TextBox_Default_Name_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Default_Name.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim i As Integer = ToolStripListLeagues.SelectedIndex
            If i >= 0 Then
                ToolStripListLeagues.Items(i) = TextBox_Default_Name.Text
                TextBox_Name.Text = TextBox_Default_Name.Text
                TextBox_Name_2.Text = TextBox_Default_Name.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the real name: it is copied into TextBox_Name, so a following Accept stores
    ''' it as Nom.
    ''' </summary>
    Private Sub TextBox_Real_Name_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Real_Name.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim i As Integer = ToolStripListLeagues.SelectedIndex
            If i >= 0 Then
                ToolStripListLeagues.Items(i) = TextBox_Real_Name.Text
                TextBox_Name.Text = TextBox_Real_Name.Text
                TextBox_Name_2.Text = TextBox_Real_Name.Text
            End If
        End If
    End Sub

    Private Sub RemoveFakeLeaguesNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveFakeLeaguesNamesToolStripMenuItem.Click
        ' The sorted view supplies only the loop count. Writes go to the table rows by position,
        ' so every row gets Nom replaced by its Real_Name and is activated.
        vue_triee = New DataView(Main_Form.Table_Leagues_2014)
        vue_triee.Sort = "Index ASC"
        For Row As Integer = 0 To vue_triee.Count() - 1


            Main_Form.Table_Leagues_2014.Rows(Row).Item("Nom") = Main_Form.Table_Leagues_2014.Rows(Row).Item("Real_Name")
            Main_Form.Table_Leagues_2014.Rows(Row).Item("Activation") = True


        Next
        ' After the rows are rewritten, Tri_All_Leagues is called and the first entry is selected,
        ' so the list sits on a defined row.
        Tri_All_Leagues()

        Me.ToolStripListLeagues.SelectedIndex = 0

    End Sub

    Private Sub ToolStripTextRecherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.TextChanged

        ' Only the fallback branch searches, so typing does nothing while any of the four mode
        ' buttons is checked. FindString returns the first item whose text starts with the typed
        ' text, ignoring case, or -1.
        If Me.ToolStripButtonSearchExact.Checked = True Then
        ElseIf Me.ToolStripButtonSearchContains.Checked = True Then
        ElseIf Me.ToolStripButtonSearchStartWith.Checked = True Then
        ElseIf Me.ToolStripButtonCaseSensitive.Checked = True Then
        Else
            Dim Res As Integer
            Res = ToolStripListLeagues.FindString(Me.ToolStripTextRecherche.Text)

            If Res <> -1 Then
                ToolStripListLeagues.SelectedIndex = Res
            Else
                ' Clearing the box changes its text, so this handler runs once more with the
                ' emptied text.
                MessageBox.Show("No League find !")
                Me.ToolStripTextRecherche.Clear()
            End If
        End If


    End Sub


    ''' <summary>
    ''' The three match modes behave as exclusive choices. Checking one unchecks the other two,
    ''' while unchecking leaves the rest alone, so all can be off. The case-sensitive button is not
    ''' touched by these handlers.
    ''' </summary>
    Private Sub ToolStripButtonSearchExact_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        If Me.ToolStripButtonSearchExact.Checked = True Then
            Me.ToolStripButtonSearchContains.Checked = False
            Me.ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchContains_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        If Me.ToolStripButtonSearchContains.Checked = True Then
            Me.ToolStripButtonSearchExact.Checked = False
            Me.ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        If Me.ToolStripButtonSearchStartWith.Checked = True Then
            Me.ToolStripButtonSearchExact.Checked = False
            Me.ToolStripButtonSearchContains.Checked = False
        End If
    End Sub

    Private Sub ToolStripTextRecherche_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextRecherche.KeyUp
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' Clicking selects the whole search text only when a match mode is checked, so typing replaces
    ''' the previous query.
    ''' </summary>
    Private Sub ToolStripTextRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.Click
        If Me.ToolStripButtonSearchExact.Checked = True Then
            Me.ToolStripTextRecherche.Select(0, Me.ToolStripTextRecherche.Text.Length)
        ElseIf Me.ToolStripButtonSearchContains.Checked = True Then
            Me.ToolStripTextRecherche.Select(0, Me.ToolStripTextRecherche.Text.Length)
        ElseIf Me.ToolStripButtonSearchStartWith.Checked = True Then
            Me.ToolStripTextRecherche.Select(0, Me.ToolStripTextRecherche.Text.Length)
        End If
    End Sub


    ''' <summary>
    ''' Looks in the top level of the kitserver database folder for names matching
    ''' "*_&lt;Slot&gt;.bin"; for Slot 12 the pattern is "*_12.bin". If several files match, the
    ''' last one enumerated wins. The file is then decompressed, and the emblem it embeds is shown
    ''' with its size and depth.
    ''' </summary>
    Private Sub Lire_Leagues_Emblems_Kitserver(ByVal Slot As Integer)

        ' Reset before searching so a path left from an earlier slot is not reused when the folder
        ' is missing or nothing matches.
        Parametres_2014.Path_Leagues_Emblems = ""

        If Directory.Exists(Path_Kitserver_Database_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                   (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*_" & Slot & ".bin")
                Parametres_2014.Path_Leagues_Emblems = foundFile
            Next
        End If

        If File.Exists(Parametres_2014.Path_Leagues_Emblems) Then
            BeforeDecompress(Parametres_2014.Path_Leagues_Emblems)
            Parametres_2014.Leagues_Emblems_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Parametres_2014.Path_Leagues_Emblems))

            ' Header fields are little-endian UInt32s in the decompressed buffer: 0x8 holds the
            ' emblem's byte offset and 0xC its length.
            Dim Leagues_Emblems_Slot As Integer = BitConverter.ToUInt32(Parametres_2014.Leagues_Emblems_Unz, &H0)
            Dim Balloffset As UInt32 = BitConverter.ToUInt32(Parametres_2014.Leagues_Emblems_Unz, &H8)
            Dim Ballsize As UInt32 = BitConverter.ToUInt32(Parametres_2014.Leagues_Emblems_Unz, &HC)

            ' A zero length means the file carries no emblem, so the display is cleared the same
            ' way as when no file is found.
            If Ballsize = 0 Then
                Me.PictureBox_Leagues.BackgroundImage = Nothing
                Me.PictureBox_Leagues.Image = Nothing
                Me.ContextMenuStrip_Image.Enabled = False
                Me.ToolStripLabel_Image_info.Text = ""
            Else
                ' VB array bounds are upper indexes, so Ballsize - 1 yields exactly Ballsize
                ' bytes; a length of 0x400 gives indexes 0 to 0x3FF.
                Parametres_2014.Emblem_Subfile = New Byte(Ballsize - 1) {}

                ' Copies the emblem bytes out of the decompressed buffer, starting at Balloffset,
                ' into their own array before decoding.
                Buffer.BlockCopy(Parametres_2014.Leagues_Emblems_Unz, Balloffset, Parametres_2014.Emblem_Subfile, 0, Ballsize)

                Stream_League_Emblem = PelsaVan.Traitement_Images.Decode_Image(Parametres_2014.Emblem_Subfile)
                Me.PictureBox_Leagues.Image = Image.FromStream(Stream_League_Emblem)
                ' Image.FromStream advanced the stream position, so it is rewound for
                ' FreeImageBitmap to read the same data from the start.
                Stream_League_Emblem.Seek(0, SeekOrigin.Begin)
                Ori_Image_League_Emblem = FreeImageBitmap.FromStream(Stream_League_Emblem)
                ' Height comes before width, for example "256x128| 32bit" for a 128-wide,
                ' 256-high, 32-bit image.
                Me.ToolStripLabel_Image_info.Text = Ori_Image_League_Emblem.Height & "x" & Ori_Image_League_Emblem.Width & "| " & Ori_Image_League_Emblem.ColorDepth & "bit"
                Me.ContextMenuStrip_Image.Enabled = True

            End If

        Else
            Me.PictureBox_Leagues.BackgroundImage = Nothing
            Me.PictureBox_Leagues.Image = Nothing
            Me.ContextMenuStrip_Image.Enabled = False
            Me.ToolStripLabel_Image_info.Text = ""

        End If

    End Sub


    Private Sub ToolStripButton_Show_Emblem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_Emblem.Click
        ' Unchecked hides the emblem, swaps the button icon and disables the image menu. Checked
        ' restores the icon and redraws through Afficher_Leagues_OF for the current selection.
        Select Case Me.ToolStripButton_Show_Emblem.Checked
            Case False
                ToolStripButton_Show_Emblem.Image = My.Resources.No_Show_16
                Me.PictureBox_Leagues.BackgroundImage = Nothing
                Me.PictureBox_Leagues.Image = Nothing
                Me.ContextMenuStrip_Image.Enabled = False
                Me.ToolStripLabel_Image_info.Text = ""

            Case True
                ToolStripButton_Show_Emblem.Image = My.Resources.Show
                Call Afficher_Leagues_OF(Me.ToolStripListLeagues.SelectedIndex)
        End Select
    End Sub

    Private Sub ComboBox_Teams_In_OF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Teams_In_OF.SelectedIndexChanged
        ' Each combo entry passes a fixed inclusive range of team indexes to Tri_Teams, and entry
        ' 0 lists all teams instead. The label then reports how many items ListView11 holds after
        ' filtering.
        Select Case Me.ComboBox_Teams_In_OF.SelectedIndex
            Case 0
                Tri_All_Teams()
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count

            Case 1
                Tri_Teams(0, 33)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 2
                Tri_Teams(34, 47)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 3
                Tri_Teams(48, 53)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 4
                Tri_Teams(54, 63)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 5
                Tri_Teams(64, 80)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 6
                Tri_Teams(81, 87)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 7
                Tri_Teams(88, 107)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 8
                Tri_Teams(108, 127)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 9
                Tri_Teams(128, 147)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 10
                Tri_Teams(148, 165)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 11
                Tri_Teams(166, 181)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 12
                Tri_Teams(182, 201)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 13
                Tri_Teams(202, 225)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 14
                Tri_Teams(226, 229)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 15
                Tri_Teams(230, 249)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 16
                Tri_Teams(250, 267)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 17
                Tri_Teams(268, 285)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 18
                Tri_Teams(286, 294)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 19
                ' A range with equal bounds selects exactly one team index.
                Tri_Teams(295, 295)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 20
                Tri_Teams(296, 329)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 21
                ' The upper bound here depends on Parametres_2014.NB_Teams_DB_2014, so this range
                ' runs from 330 to the last team of that count.
                Tri_Teams(330, Parametres_2014.NB_Teams_DB_2014 - 1)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
            Case 22
                ' Starts at the first index past NB_Teams_DB_2014 - 1 and ends at NB_Teams_OF_2014
                ' - 1. For example, with counts 400 and 420 it covers 400 to 419.
                Tri_Teams(Parametres_2014.NB_Teams_DB_2014, Parametres_2014.NB_Teams_OF_2014 - 1)
                LabelControl1.Text = "Nb Teams: " & Me.ListView11.Items.Count
        End Select

    End Sub
End Class
