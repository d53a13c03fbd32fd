' Handles the team-block editor and the country search and export tools of the countries form.
' Dragging a team onto ListView5 overwrites, inserts or appends it in both ListView5 and
' tableBlockTmp, whose rows stay position-aligned with the list items; the remove and delete menu
' items edit the same pair. After every edit the same tail runs: the selected group's byte length
' in Main_Form.Table_Nationalities_DB becomes two bytes per team, later groups' offsets shift by
' the difference, and the group's block is rebuilt from the tableBlockTmp IDs. DragOver must run
' before DragDrop, since it selects the target item and sets ctrlPress, which DragDrop reads. The
' remaining handlers export Table_Nationalites_2014 to text or CSV and search
' ToolStripList_Countries by typed prefix or by field on Enter.
Imports System.IO

Partial Public Class Countries_2014_Form
    Inherits System.Windows.Forms.Form

#Region "DragOn"

    ''' <summary>
    ''' Picks the drop target and drop mode while the drag hovers: it stores the row under the
    ''' cursor in IndexInsertion, selects that row so DragDrop can read it from SelectedIndices, and
    ''' sets ctrlPress from the held modifier key.
    ''' </summary>
    Private Sub ListView5_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView5.DragOver

        Dim itemTarget As ListViewItem
        Dim pointCursor As New Point(e.X, e.Y)

        If sender Is Nothing Then
            Exit Sub
        End If

        If Not TypeOf sender Is ListView Then
            Exit Sub
        End If

        If e.Data.GetDataPresent(GetType(ListViewItem)) Then

            ' e.X and e.Y are screen coordinates, so they are converted to ListView5's client
            ' space before hit-testing; over empty space GetItemAt returns Nothing and the handler
            ' leaves without choosing a target or setting ctrlPress.
            itemTarget = ListView5.GetItemAt(ListView5.PointToClient(pointCursor).X, ListView5.PointToClient(pointCursor).Y)

            If itemTarget Is Nothing Then
                Exit Sub
            End If

            IndexInsertion = itemTarget.Index

            ' KeyState is a bit mask in which 1 is the left mouse button, 4 is Shift and 8 is
            ' Ctrl. So 9 is left button with Ctrl (insert, ctrlPress 1), 5 is left button with
            ' Shift (append, ctrlPress 2), and any other mix, such as a plain drag with value 1,
            ' overwrites (ctrlPress 0). Ctrl and Shift together give 13 and so fall into the
            ' overwrite case.
            If e.KeyState = 9 Then
                e.Effect = DragDropEffects.Copy 'Pour insérer et non pas échanger 
                ctrlPress = 1
                ListView5.Items.Item(IndexInsertion).Selected = True

            ElseIf e.KeyState = 5 Then
                e.Effect = DragDropEffects.Move 'Pour insérer et non pas échanger 
                ctrlPress = 2
                ListView5.Items.Item(IndexInsertion).Selected = True

            Else
                e.Effect = DragDropEffects.Move
                ctrlPress = 0
                ListView5.Items.Item(IndexInsertion).Selected = True
            End If

        End If
    End Sub
#End Region

#Region "Drag Drop"
    ''' <summary>
    ''' Applies a dropped team to ListView5 and tableBlockTmp according to ctrlPress, then resyncs
    ''' the group length, the later groups' offsets and the group's ID block. Table and list are
    ''' addressed by the same position, so every edit touches both at the same index.
    ''' </summary>
    Private Sub ListView5_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView5.DragDrop

        Dim itemDragDrop As New ListViewItem

        Dim objListeTarget As ListView
        objListeTarget = CType(sender, ListView)

        ' The count is taken before the edit; the insert and append paths add one to it so the
        ' block length computed below reflects the new number of teams.
        Dim listCount As Integer = ListView5.Items.Count

        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then

            itemDragDrop = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
            ' The dragged item's Index is its position in its own list, and the team fields are
            ' read from ListView11 at that position, so the fields match the dragged item only
            ' when the drag comes from ListView11.
            Dim itemIndexSource As Integer = itemDragDrop.Index
            ' This is the row DragOver selected under the cursor; with no selected row this lookup
            ' throws.
            Dim itemIndexTarget As Integer = ListView5.SelectedIndices(0)

            Sel_ID_Team = CInt(ListView11.Items(itemIndexSource).SubItems(0).Text)
            Abrev = ListView11.Items(itemIndexSource).SubItems(1).Text
            Teamname = ListView11.Items(itemIndexSource).SubItems(2).Text

            Select Case ctrlPress

                ' Overwrite keeps the team count, so the block length stays the same and only the
                ' slot's ID bytes change.
                Case 0

                    tableBlockTmp.Rows(itemIndexTarget).Item("ID") = Sel_ID_Team
                    tableBlockTmp.Rows(itemIndexTarget).Item("Abrev") = Abrev
                    tableBlockTmp.Rows(itemIndexTarget).Item("Name") = Teamname

                    ListView5.Items(itemIndexTarget).SubItems(0).Text = CStr(Sel_ID_Team)
                    ListView5.Items(itemIndexTarget).SubItems(1).Text = Abrev
                    ListView5.Items(itemIndexTarget).SubItems(2).Text = Teamname

                Case 1 's'il y a > 14 Equipes, et Control et drag drop  ( copy)

                    Dim vue = New DataView(tableBlockTmp)
                    Dim RowCount As Integer = vue.Count

                    ' Both branches insert the team before the target in table and list alike, so
                    ' the target and every later team move down one place; this branch also adds
                    ' one to listCount, which sets the new block length below.
                    If listCount <= RowCount Then

                        listCount += 1

                        Dim newRow As DataRow = tableBlockTmp.NewRow()
                        newRow("ID") = Sel_ID_Team
                        newRow("Abrev") = Abrev
                        newRow("Name") = Teamname
                        tableBlockTmp.Rows.InsertAt(newRow, itemIndexTarget)

                        Dim itemX(2) As String
                        itemX(0) = CStr(Sel_ID_Team)
                        itemX(1) = Abrev
                        itemX(2) = Teamname
                        Dim newItem As New ListViewItem(itemX)
                        ListView5.Items.Insert(itemIndexTarget, newItem)

                    Else

                        Dim newRow As DataRow = tableBlockTmp.NewRow()
                        newRow("ID") = Sel_ID_Team
                        newRow("Abrev") = Abrev
                        newRow("Name") = Teamname
                        tableBlockTmp.Rows.InsertAt(newRow, itemIndexTarget)

                        Dim itemX(2) As String
                        itemX(0) = CStr(Sel_ID_Team)
                        itemX(1) = Abrev
                        itemX(2) = Teamname
                        Dim newItem As New ListViewItem(itemX)
                        ListView5.Items.Insert(itemIndexTarget, newItem)
                    End If

                ' The drop position is not used here; the team goes after the last row and the
                ' count grows by one.
                Case 2

                    'on insere la derniere equipe à la fin

                    listCount = listCount + 1

                    Dim newRow As DataRow = tableBlockTmp.NewRow()

                    newRow("ID") = Sel_ID_Team
                    newRow("Abrev") = Abrev
                    newRow("Name") = Teamname

                    tableBlockTmp.Rows.Add(newRow)
                    Dim itemX(2) As String
                    itemX(0) = CStr(Sel_ID_Team)
                    itemX(1) = Abrev
                    itemX(2) = Teamname
                    Dim newItem As New ListViewItem(itemX)
                    ListView5.Items.Add(newItem)

            End Select

            'Get the Offset of the inserted team 

            Dim Block_Index_Group As Integer = ComboBox_Countries_Groups.SelectedIndex
            ' Lenght holds the group's size in bytes as last written; comparing it with the new
            ' size gives how far later groups must move.
            Dim Old_TeamList_Lenght As Integer = CInt(Main_Form.Table_Nationalities_DB.Rows(Block_Index_Group).Item("Lenght"))

            ' Each team ID takes two bytes. Example: inserting into a 14-team group gives
            ' listCount 15 and Block_Lenght 30; with a stored length of 28, Offset_To_Add is 2.
            Dim Block_Lenght As Integer = listCount * 2
            Dim Offset_To_Add As Integer = Block_Lenght - Old_TeamList_Lenght

            'MODIFIER  DANS LA TABLE DES OFFSETS DES NATIONALITES

            Main_Form.Table_Nationalities_DB.Rows(Block_Index_Group).Item("Lenght") = Block_Lenght

            ' Every group after this one starts Offset_To_Add bytes later, or earlier when
            ' negative, so the groups stay packed end to end; groups before this one keep their
            ' offsets.
            For k = Block_Index_Group + 1 To Nb_Nationalities_Block - 1
                Main_Form.Table_Nationalities_DB.Rows(k).Item("Offset") += Offset_To_Add
            Next
            'MAJ BLOC DES EQUIPES
            ReDim Block_Nationalities_Groups(Block_Index_Group)(Block_Lenght - 1)
            ' The ReDim above replaces the group's array with a fresh one of Block_Lenght elements
            ' and drops the old content, so every ID is rewritten here. GetBytes gives the ID's
            ' bytes in machine order and the first two, the low 16 bits on little-endian hardware,
            ' go to byte offset j*2; ID 260 in row 3 writes 4 and 1 at offsets 6 and 7.
            For j = 0 To tableBlockTmp.Rows.Count - 1
                Buffer.BlockCopy(BitConverter.GetBytes(tableBlockTmp.Rows(j).Item("ID")), 0, Block_Nationalities_Groups(Block_Index_Group), j * 2, 2)
            Next
        End If
    End Sub

#End Region

    Private Sub ListView5_ItemDrag(sender As Object, e As System.Windows.Forms.ItemDragEventArgs) Handles ListView5.ItemDrag

    End Sub

    ''' <summary>
    ''' Removes the selected team from table and list at the same position, then runs the same
    ''' length, offset and block resync as a drop. Example: going from 15 teams to 14 sets the
    ''' length to 28 and, with a stored length of 30, moves every later group back by 2 bytes.
    ''' </summary>
    Private Sub RemoveSelectedTeamToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveSelectedTeamToolStripMenuItem.Click

        Dim listCount As Integer = ListView5.Items.Count
        Dim vue = New DataView(tableBlockTmp)
        Dim RowCount As Integer = vue.Count

        ' The table row goes first because the list item still holds the selection; once the item
        ' is removed, SelectedIndices no longer points at that position.
        tableBlockTmp.Rows.RemoveAt(ListView5.SelectedIndices(0))
        ListView5.Items.RemoveAt(ListView5.SelectedIndices(0))

        listCount -= 1

        'Get the Offset of the inserted team 

        Dim Block_Index_Group As Integer = ComboBox_Countries_Groups.SelectedIndex
        Dim Old_TeamList_Lenght As Integer = CInt(Main_Form.Table_Nationalities_DB.Rows(Block_Index_Group).Item("Lenght"))

        Dim Block_Lenght As Integer = listCount * 2
        Dim Offset_To_Add As Integer = Block_Lenght - Old_TeamList_Lenght

        'MODIFIER  DANS LA TABLE DES OFFSETS DES NATIONALITES

        Main_Form.Table_Nationalities_DB.Rows(Block_Index_Group).Item("Lenght") = Block_Lenght

        For k = Block_Index_Group + 1 To Nb_Nationalities_Block - 1
            Main_Form.Table_Nationalities_DB.Rows(k).Item("Offset") += Offset_To_Add
        Next
        'MAJ BLOC DES EQUIPES
        ReDim Block_Nationalities_Groups(Block_Index_Group)(Block_Lenght - 1)
        For j = 0 To tableBlockTmp.Rows.Count - 1
            Buffer.BlockCopy(BitConverter.GetBytes(tableBlockTmp.Rows(j).Item("ID")), 0, Block_Nationalities_Groups(Block_Index_Group), j * 2, 2)
        Next

    End Sub

    ''' <summary>
    ''' Blanks the selected slot instead of removing it: the ID becomes 0 and the name a dash line,
    ''' while Abrev is left as it was. The count is unchanged, so later offsets move only if the
    ''' stored length was out of step with the list, and the block rebuild writes zero bytes for
    ''' that slot.
    ''' </summary>
    Private Sub DeleteSelectedTeamToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteSelectedTeamToolStripMenuItem.Click

        'Set the fields Id  to zero  ....and name to "-------------"

        Dim listCount As Integer = ListView5.Items.Count
        Dim vue = New DataView(tableBlockTmp)
        Dim RowCount As Integer = vue.Count

        tableBlockTmp.Rows(ListView5.SelectedIndices(0)).Item("ID") = 0
        tableBlockTmp.Rows(ListView5.SelectedIndices(0)).Item("Name") = "-----------"

        ListView5.Items(ListView5.SelectedIndices(0)).SubItems(0).Text = CStr(0)
        ListView5.Items(ListView5.SelectedIndices(0)).SubItems(2).Text = "-----------"

        'Get the Offset of the inserted team 

        Dim Block_Index_Group As Integer = ComboBox_Countries_Groups.SelectedIndex
        Dim Old_TeamList_Lenght As Integer = CInt(Main_Form.Table_Nationalities_DB.Rows(Block_Index_Group).Item("Lenght"))

        Dim Block_Lenght As Integer = listCount * 2
        Dim Offset_To_Add As Integer = Block_Lenght - Old_TeamList_Lenght

        'MODIFIER  DANS LA TABLE DES OFFSETS DES NATIONALITES

        Main_Form.Table_Nationalities_DB.Rows(Block_Index_Group).Item("Lenght") = Block_Lenght

        For k = Block_Index_Group + 1 To Nb_Nationalities_Block - 1
            Main_Form.Table_Nationalities_DB.Rows(k).Item("Offset") += Offset_To_Add
        Next
        'MAJ BLOC DES EQUIPES
        ReDim Block_Nationalities_Groups(Block_Index_Group)(Block_Lenght - 1)
        For j = 0 To tableBlockTmp.Rows.Count - 1
            Buffer.BlockCopy(BitConverter.GetBytes(tableBlockTmp.Rows(j).Item("ID")), 0, Block_Nationalities_Groups(Block_Index_Group), j * 2, 2)
        Next

    End Sub

    Private Sub ImportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportToolStripMenuItem.Click

    End Sub

    Private Sub CountriesAstxtFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CountriesAstxtFileToolStripMenuItem.Click

        Export_Countries_As_Txt()

    End Sub

    Private Sub CountriesAscsvFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CountriesAscsvFileToolStripMenuItem.Click

        Export_Countries_As_CSV()

    End Sub

    ''' <summary>
    ''' Writes Table_Nationalites_2014 as a readable list: lines starting with '#' give the tool's
    ''' title and version, the current time and the game DLC and version, then an unprefixed column
    ''' header, then one separator-joined line per country. The file is overwritten each time, in
    ''' UTF-8.
    ''' </summary>
    Public Sub Export_Countries_As_Txt()

        Dim TextFile As String

        ' The literal "Default" selects the Docs folder under the startup path; any other value is
        ' taken as a directory and the fixed file name is appended.
        If Output_Directory = "Default" Then
            TextFile = Application.StartupPath + "\Docs\PES2014_Countries.txt"
        Else

            TextFile = Output_Directory + "\PES2014_Countries.txt"
        End If

        Dim FileWriter As StreamWriter
        FileWriter = New StreamWriter(TextFile, False, System.Text.Encoding.UTF8)

        ' The embedded vbCrLf makes this call write two lines, the second holding a single space.
        FileWriter.WriteLine("# Countries List" + vbCrLf + " ")
        FileWriter.WriteLine("# " & My.Application.Info.Title.ToString)
        FileWriter.WriteLine("# " & My.Application.Info.Version.ToString)
        FileWriter.WriteLine("# " & Date.Now)
        FileWriter.WriteLine("# Game DLC : " & DLC_Version_OF2014)
        FileWriter.WriteLine("# Game Version : " & Game_Version_OF2014)
        FileWriter.WriteLine(" ")
        FileWriter.WriteLine("# *******************************************")
        ' The column header has no '#' prefix, so a reader that skips '#' lines meets it as the
        ' first row.
        FileWriter.WriteLine("ID" & CsvSeparator & "English" & CsvSeparator & "Nationalite PSD" & CsvSeparator & "Flag PSD")
        FileWriter.WriteLine("# *******************************************")
        FileWriter.WriteLine(" ")

        ' Fields go out in the header's order, ID, Name_English, Nationalite_PSD, Flag_PSD, each
        ' in its text form with no quoting.
        For i = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
            FileWriter.Write(Main_Form.Table_Nationalites_2014.Rows(i).Item("ID"))
            FileWriter.Write(CsvSeparator)
            FileWriter.Write(Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English"))
            FileWriter.Write(CsvSeparator)
            FileWriter.Write(Main_Form.Table_Nationalites_2014.Rows(i).Item("Nationalite_PSD"))
            FileWriter.Write(CsvSeparator)
            FileWriter.WriteLine(Main_Form.Table_Nationalites_2014.Rows(i).Item("Flag_PSD"))

        Next
        ' The writer is closed before the prompt, so the file is complete and released when the
        ' user chooses to open it.
        FileWriter.Close()

        Dim Reply As DialogResult

        Reply = MessageBox.Show("Countries File List has been saved here :" & vbNewLine _
                                                & vbNewLine & TextFile & vbNewLine _
                                                & vbNewLine & "Do you want to open it now ?", _
                                                "PEES Export", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        ' Only Yes acts; No closes the prompt and leaves the saved file as it is.
        Select Case Reply

            Case Windows.Forms.DialogResult.Yes

                Dim MyProc As New Process()
                MyProc.StartInfo.FileName = TextFile
                MyProc.Start()

        End Select

    End Sub

    ''' <summary>
    ''' Same data and column order as the text export but with no '#' preamble: the header row comes
    ''' first and one row per country follows, so the file reads as plain CSV split on CsvSeparator.
    ''' </summary>
    Public Sub Export_Countries_As_CSV()

        Dim TextFile As String

        If Output_Directory = "Default" Then
            TextFile = Application.StartupPath + "\Docs\PES2014_Countries.csv"
        Else

            TextFile = Output_Directory + "\PES2014_Countries.csv"
        End If

        Dim FileWriter As StreamWriter
        FileWriter = New StreamWriter(TextFile, False, System.Text.Encoding.UTF8)

        FileWriter.WriteLine("ID" & CsvSeparator & "English" & CsvSeparator & "Nationalite PSD" & CsvSeparator & "Flag PSD")

        For i = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
            FileWriter.Write(Main_Form.Table_Nationalites_2014.Rows(i).Item("ID"))
            FileWriter.Write(CsvSeparator)
            FileWriter.Write(Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English"))
            FileWriter.Write(CsvSeparator)
            FileWriter.Write(Main_Form.Table_Nationalites_2014.Rows(i).Item("Nationalite_PSD"))
            FileWriter.Write(CsvSeparator)
            FileWriter.WriteLine(Main_Form.Table_Nationalites_2014.Rows(i).Item("Flag_PSD"))
        Next
        FileWriter.Close()

        Dim Reply As DialogResult

        Reply = MessageBox.Show("Countries File List has been saved here :" & vbNewLine _
                                                & vbNewLine & TextFile & vbNewLine _
                                                & vbNewLine & "Do you want to open it now ?", _
                                                "PEES Export", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        Select Case Reply

            Case Windows.Forms.DialogResult.Yes

                Dim MyProc As New Process()
                MyProc.StartInfo.FileName = TextFile
                MyProc.Start()

        End Select

    End Sub

    ''' <summary>
    ''' Clearing the box on a mode change keeps an old query from being read under the new mode.
    ''' Only mode 0, the live search, uses the exact, contains, starts-with and case-sensitive
    ''' buttons; modes 1 and 2 search on Enter and disable them.
    ''' </summary>
    Private Sub ToolStripComboBox_Search_Mode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
    Handles ToolStripComboBox_Search_Mode.SelectedIndexChanged

        ToolStripTextRecherche.Clear()

        Select Case ToolStripComboBox_Search_Mode.SelectedIndex

            Case 0

                ToolStripButtonCaseSensitive.Enabled = True
                ToolStripButtonSearchContains.Enabled = True
                ToolStripButtonSearchStartWith.Enabled = True
                ToolStripButtonSearchExact.Enabled = True

            Case 1

                ToolStripButtonCaseSensitive.Enabled = False
                ToolStripButtonSearchContains.Enabled = False
                ToolStripButtonSearchStartWith.Enabled = False
                ToolStripButtonSearchExact.Enabled = False

            Case 2

                ToolStripButtonCaseSensitive.Enabled = False
                ToolStripButtonSearchContains.Enabled = False
                ToolStripButtonSearchStartWith.Enabled = False
                ToolStripButtonSearchExact.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Runs on every edit of the search box. It searches only when none of the four option buttons
    ''' is checked and the mode is 0; the box then acts as a prefix finder over
    ''' ToolStripList_Countries.
    ''' </summary>
    Private Sub ToolStripTextRecherche_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripTextRecherche.TextChanged

        If ToolStripButtonSearchExact.Checked = True Then

            Exit Sub

        ElseIf ToolStripButtonSearchContains.Checked = True Then

            Exit Sub

        ElseIf ToolStripButtonSearchStartWith.Checked = True Then

            Exit Sub

        ElseIf ToolStripButtonCaseSensitive.Checked = True Then

            Exit Sub

        End If

        Select Case ToolStripComboBox_Search_Mode.SelectedIndex

            Case 0

                Dim indexsearch As Integer

                ' FindString returns the index of the first item whose text begins with the typed
                ' text, ignoring case, or -1 when none does.
                indexsearch = ToolStripList_Countries.FindString(ToolStripTextRecherche.Text)

                If indexsearch <> -1 Then

                    ToolStripList_Countries.SelectedIndex = indexsearch

                Else

                    ' Clearing the box raises TextChanged again with empty text, so after the
                    ' warning the user starts over.
                    MessageBox.Show("No Country find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ToolStripTextRecherche.Clear()

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Exact, contains and starts-with act as one exclusive group: checking one unchecks the other
    ''' two. Those unchecks raise the other buttons' CheckedChanged, which act only when Checked is
    ''' True, so the calls do not loop; case sensitivity stays independent.
    ''' </summary>
    Private Sub ToolStripButtonSearchExact_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged

        If Me.ToolStripButtonSearchExact.Checked = True Then

            Me.ToolStripButtonSearchContains.Checked = False
            Me.ToolStripButtonSearchStartWith.Checked = False

        End If

    End Sub

    Private Sub ToolStripButtonSearchContains_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged

        If Me.ToolStripButtonSearchContains.Checked = True Then

            Me.ToolStripButtonSearchExact.Checked = False
            Me.ToolStripButtonSearchStartWith.Checked = False

        End If

    End Sub

    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged

        If Me.ToolStripButtonSearchStartWith.Checked = True Then

            Me.ToolStripButtonSearchExact.Checked = False
            Me.ToolStripButtonSearchContains.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Enter runs the search for modes 1 and 2; mode 0 already searches while typing and does
    ''' nothing here, and other keys are ignored. ToolStripComboBox1 then picks between a row scan
    ''' and a sorted Find, in an order that differs between the two modes.
    ''' </summary>
    Private Sub ToolStripTextRecherche_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextRecherche.KeyUp
        Dim myValue As String
        Dim find As Boolean
        Dim index As Integer

        If e.KeyCode = Keys.Enter Then
            Select Case ToolStripComboBox_Search_Mode.SelectedIndex
                Case 0

                Case 1
                    index = vue_triee.Count
                    myValue = ToolStripTextRecherche.Text
                    Dim myValue2 As String = ""
                    Dim indexsearch As Integer
                    find = False
                    Select Case Me.ToolStripComboBox1.SelectedIndex

                        Case 0 'ID

                            ' Scans every view row comparing the stored ID's text with the typed
                            ' text, so the typed text must match that string form exactly, leading
                            ' zeros included. The combo index comes from the row's Index column,
                            ' and since the loop does not stop at a match, repeated IDs leave the
                            ' last matching row selected.
                            For j = 0 To index - 1

                                myValue2 = CStr(vue_triee.Item(j).Item("ID"))
                                indexsearch = CInt(vue_triee.Item(j).Item("Index"))

                                If (myValue2 = myValue) Then ''si on trouve une valeur

                                    ToolStripList_Countries.SelectedIndex = indexsearch
                                    find = True

                                End If

                            Next

                        Case 1 ' Name  
                            ' Find searches the view's sort key and returns the row's position in
                            ' the view, which is used here as the combo index, so the view must be
                            ' ordered like the combo. On no match it returns -1 and find stays
                            ' False, so the message shows. The view is sorted by ID here, and Find
                            ' throws on text that is no ID (empty, letters), so that is no match.
                            indexsearch = If(UShort.TryParse(myValue, Nothing), vue_triee.Find(myValue), -1)
                            If indexsearch <> -1 Then
                                ToolStripList_Countries.SelectedIndex = indexsearch
                                find = True
                            End If
                    End Select
                    ' find stays False when no lookup above hit, including when ToolStripComboBox1
                    ' holds an index other than 0 or 1; the warning shows and the box is cleared.
                    If find = False Then
                        MessageBox.Show("No Country find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ToolStripTextRecherche.Clear()
                    End If
                Case 2
                    ' IDs
                    index = vue_triee.Count
                    myValue = ToolStripTextRecherche.Text
                    Dim myValue2 As String = ""
                    Dim indexsearch As Integer
                    find = False
                    Select Case Me.ToolStripComboBox1.SelectedIndex

                        Case 0 ' Name           

                            ' The view is sorted by Index here; text that is no Index is no match.
                            indexsearch = If(Short.TryParse(myValue, Nothing), vue_triee.Find(myValue), -1)
                            If indexsearch <> -1 Then
                                ToolStripList_Countries.SelectedIndex = indexsearch
                                find = True
                            End If

                        Case 1 'ID

                            ' Compares the typed text with each row's Index column as text; every
                            ' row is visited, so with repeated values the last match decides the
                            ' selection.
                            For j = 0 To index - 1

                                myValue2 = CStr(vue_triee.Item(j).Item("Index"))
                                ' The list is sorted by ID here, so the item's place is the view row j.
                                indexsearch = j

                                If (myValue2 = myValue) Then ''si on trouve une valeur

                                    ToolStripList_Countries.SelectedIndex = indexsearch
                                    find = True

                                End If
                            Next

                    End Select
                    If find = False Then
                        MessageBox.Show("No Country find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ToolStripTextRecherche.Clear()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clicking into the box selects all its text when one of the three match buttons is checked,
    ''' so the next keystroke replaces the previous query instead of adding to it; with none checked
    ''' the caret stays where the user clicked.
    ''' </summary>
    Private Sub ToolStripTextRecherche_Click(sender As System.Object, e As System.EventArgs) _
    Handles ToolStripTextRecherche.Click

        If Me.ToolStripButtonSearchExact.Checked = True Then

            Me.ToolStripTextRecherche.Select(0, Me.ToolStripTextRecherche.Text.Length)

        ElseIf Me.ToolStripButtonSearchContains.Checked = True Then

            Me.ToolStripTextRecherche.Select(0, Me.ToolStripTextRecherche.Text.Length)

        ElseIf Me.ToolStripButtonSearchStartWith.Checked = True Then

            Me.ToolStripTextRecherche.Select(0, Me.ToolStripTextRecherche.Text.Length)

        End If

    End Sub

    Private Sub ToolStripButton_Refresh_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton_Refresh.Click

    End Sub

End Class
