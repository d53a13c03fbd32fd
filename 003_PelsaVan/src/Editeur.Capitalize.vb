' Capitalizes player and team names held in DataTables, and loads a second option file from disk.
' For players, BtnGoCAP_Click rewrites the "Nom" column of every row of table, or only the text in
' TextNom, then refreshes the list. For teams, BtnCapGoTeam_Click rewrites one or all name columns
' of DtTeam. AfficherListTeam then rebuilds ListTeam from the column chosen by
' Parametres_Generaux.Language_OF. The load path reads the file into src_OF2010 and accepts it
' only if its length equals OF2010_Lenght. It then records the path and version, runs the fill and
' read routines in a fixed order, and calls Initialisation_OF2010 last to enable the dependent
' controls.
Imports System.IO

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' These controls are only written here. PES2010PCToolStripMenuItem_Click puts the loaded
    ''' file's version in TextBox248 and its full path in Label1138, and only after the file passes
    ''' the size check.
    ''' </summary>
    Friend WithEvents TextBox248 As System.Windows.Forms.TextBox
    Friend WithEvents Label1138 As System.Windows.Forms.Label

    ''' <summary>
    ''' The mode given to Capitalize is ComboBoxCapitalize.SelectedIndex in both branches. The
    ''' all-players branch writes straight into the table rows. The other branch changes only the
    ''' TextNom edit box and does not touch the table here.
    ''' </summary>
    Private Sub BtnGoCAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoCAP.Click
        Dim NomCAP As String
        Dim n, i As Integer
        Dim NomSelect As String

        ' With the all-players option checked, each row's "Nom" cell is read, capitalized and
        ' written back in place.
        If RBtnCapAllplayer.Checked = True Then
            n = table.Rows.Count
            ' An empty table gives n = 0, so the loop body never runs, but the list is still
            ' refreshed and the confirmation is still shown.
            For i = 0 To n - 1
                ' The cell value is converted implicitly to String, so each "Nom" cell is expected
                ' to hold text.
                NomCAP = table.Rows(i)("Nom")
                table.Rows(i)("Nom") = Capitalize(NomCAP, ComboBoxCapitalize.SelectedIndex)
            Next
            ' The player list shows names from table, so it must be rebuilt or it would keep
            ' showing the old spelling.
            AfficherListPlayer()
        Else
            ' Only the text currently in the name box is rewritten; which player it belongs to is
            ' not checked here.
            NomSelect = TextNom.Text
            TextNom.Text = Capitalize(NomSelect, ComboBoxCapitalize.SelectedIndex)
        End If

        ' The confirmation appears in both branches, whether or not any name actually changed.
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The checked option is shown in bold Arial 9 and falls back to the form's font when
    ''' unchecked. Each check creates a new Font object.
    ''' </summary>
    Private Sub RBtnCapAllplayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnCapAllplayer.CheckedChanged
        If RBtnCapAllplayer.Checked = True Then
            RBtnCapAllplayer.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
        Else
            RBtnCapAllplayer.Font = Me.Font
        End If
    End Sub

    ''' <summary>
    ''' Same bold-when-checked pattern as RBtnCapAllplayer, so the two options look alike in each
    ''' state.
    ''' </summary>
    Private Sub RBtnCAPSelPlay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnCAPSelPlay.CheckedChanged
        If RBtnCAPSelPlay.Checked = True Then
            RBtnCAPSelPlay.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
        Else
            RBtnCAPSelPlay.Font = Me.Font
        End If

    End Sub
    ''' <summary>
    ''' ComboBox30.SelectedIndex chooses the target. Index 0 rewrites all nineteen name columns, and
    ''' indices 1 to 19 each rewrite one column, in the same order as the Case 0 list. Any other
    ''' index, such as -1 when nothing is selected, matches no Case: nothing changes, but the list
    ''' is still rebuilt and "Done !" still shows.
    ''' </summary>
    Private Sub BtnCapGoTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim NameTEam As String


        Select Case ComboBox30.SelectedIndex
            Case 0
                For i = 0 To DtTeam.Rows.Count - 1
                    ' Every row goes through the same nineteen columns one after another, each
                    ' with the mode from ComboBoxCAPTeam. For example, index 0 on a table of 50
                    ' teams makes 950 Capitalize calls.
                    DtTeam.Rows(i)("TeamName1") = Capitalize(DtTeam.Rows(i)("TeamName1"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_French") = Capitalize(DtTeam.Rows(i)("Teamname_French"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_German") = Capitalize(DtTeam.Rows(i)("Teamname_German"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Italian") = Capitalize(DtTeam.Rows(i)("Teamname_Italian"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Spanish") = Capitalize(DtTeam.Rows(i)("Teamname_Spanish"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Japanese") = Capitalize(DtTeam.Rows(i)("Teamname_Japanese"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Korean") = Capitalize(DtTeam.Rows(i)("Teamname_Korean"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Chinese") = Capitalize(DtTeam.Rows(i)("Teamname_Chinese"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_USA") = Capitalize(DtTeam.Rows(i)("Teamname_USA"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Polish") = Capitalize(DtTeam.Rows(i)("Teamname_Polish"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Portugues") = Capitalize(DtTeam.Rows(i)("Teamname_Portugues"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Mexican") = Capitalize(DtTeam.Rows(i)("Teamname_Mexican"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Russian") = Capitalize(DtTeam.Rows(i)("Teamname_Russian"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Greek") = Capitalize(DtTeam.Rows(i)("Teamname_Greek"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Swedish") = Capitalize(DtTeam.Rows(i)("Teamname_Swedish"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Dutch") = Capitalize(DtTeam.Rows(i)("Teamname_Dutch"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Brasilian") = Capitalize(DtTeam.Rows(i)("Teamname_Brasilian"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Turkish") = Capitalize(DtTeam.Rows(i)("Teamname_Turkish"), ComboBoxCAPTeam.SelectedIndex)
                    DtTeam.Rows(i)("Teamname_Unk") = Capitalize(DtTeam.Rows(i)("Teamname_Unk"), ComboBoxCAPTeam.SelectedIndex)
                Next

            ' Index 1 targets TeamName1, the first column of the Case 0 list; each following index
            ' moves one column further down that list.
            Case 1
                For i = 0 To DtTeam.Rows.Count - 1
                    ' The cell is copied into a String before the call, so the cell is expected to
                    ' hold text.
                    NameTEam = DtTeam.Rows(i)("TeamName1")
                    DtTeam.Rows(i)("TeamName1") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next
            Case 2
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_French")
                    DtTeam.Rows(i)("Teamname_French") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 3
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_German")
                    DtTeam.Rows(i)("Teamname_German") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 4
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Italian")
                    DtTeam.Rows(i)("Teamname_Italian") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 5
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Spanish")
                    DtTeam.Rows(i)("Teamname_Spanish") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 6
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Japanese")
                    DtTeam.Rows(i)("Teamname_Japanese") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 7
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Korean")
                    DtTeam.Rows(i)("Teamname_Korean") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 8
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Chinese")
                    DtTeam.Rows(i)("Teamname_Chinese") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 9
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_USA")
                    DtTeam.Rows(i)("Teamname_USA") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 10
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Polish")
                    DtTeam.Rows(i)("Teamname_Polish") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 11
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Portugues")
                    DtTeam.Rows(i)("Teamname_Portugues") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 12
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Mexican")
                    DtTeam.Rows(i)("Teamname_Mexican") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 13
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Russian")
                    DtTeam.Rows(i)("Teamname_Russian") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 14
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Greek")
                    DtTeam.Rows(i)("Teamname_Greek") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 15
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Swedish")
                    DtTeam.Rows(i)("Teamname_Swedish") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 16
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Dutch")
                    DtTeam.Rows(i)("Teamname_Dutch") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 17
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Brasilian")
                    DtTeam.Rows(i)("Teamname_Brasilian") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 18
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Turkish")
                    DtTeam.Rows(i)("Teamname_Turkish") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

            Case 19
                For i = 0 To DtTeam.Rows.Count - 1
                    NameTEam = DtTeam.Rows(i)("Teamname_Unk")
                    ' Index 19 is the last column, Teamname_Unk, which matches the "Unknown"
                    ' language in AfficherListTeam.
                    DtTeam.Rows(i)("Teamname_Unk") = Capitalize(NameTEam, ComboBoxCAPTeam.SelectedIndex)
                Next

        End Select
        ' The list is rebuilt after every choice, including the no-match case, so it always
        ' reflects the current DtTeam contents.
        AfficherListTeam()
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    ''' <summary>
    ''' Clears ListTeam and adds one item per DtTeam row, taken from the name column for the current
    ''' language. The item order follows the row order, so list index i corresponds to DtTeam row i.
    ''' </summary>
    Private Sub AfficherListTeam()
        Dim i As Integer

        ListTeam.Items.Clear()
        For i = 0 To DtTeam.Rows.Count - 1
            ' The language test is repeated for each row, though its value does not change during
            ' the loop. If Language_OF matches none of the listed strings, no row adds an item and
            ' the list ends up empty.
            Select Case Parametres_Generaux.Language_OF
                ' "English" reads Teamname1, the same column the capitalize handler writes as
                ' TeamName1.
                Case "English"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname1"))
                Case "French"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_French"))
                Case "German"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_German"))
                Case "Italian"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Italian"))
                Case "Spanish"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Spanish"))
                Case "Japanese"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Japanese"))
                Case "Korean"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Korean"))
                Case "Chinese"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Chinese"))
                Case "USA"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_USA"))
                Case "Polish"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Polish"))
                Case "Portugues"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Portugues"))
                Case "Mexican"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Mexican"))
                Case "Russian"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Russian"))
                Case "Greek"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Greek"))
                Case "Swedish"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Swedish"))
                Case "Dutch"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Dutch"))
                Case "Brasilian"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Brasilian"))
                Case "Turkish"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Turkish"))
                ' The language string "Unknown" maps to the Teamname_Unk column.
                Case "Unknown"
                    ListTeam.Items.Add(DtTeam.Rows(i)("Teamname_Unk"))
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Bolds the all-teams option while it is checked, matching the player options.
    ''' </summary>
    Private Sub RBtnCApAllTeam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBtnCApAllTeam.Checked = True Then
            RBtnCApAllTeam.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
        Else
            RBtnCApAllTeam.Font = Me.Font
        End If

    End Sub

#Region "[PES2010] Inject_Option_File_To_Exe"

    ''' <summary>
    ''' The user picks a file in the game's save folder under My Documents. Processing continues
    ''' only if the file's byte length matches OF2010_Lenght exactly. After that the path and
    ''' version are recorded, the data tables are filled from the file, and the option-file controls
    ''' are enabled.
    ''' </summary>
    Private Sub PES2010PCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PES2010PCToolStripMenuItem.Click
        Dim Lenght_Temp As String

        ' Charger OF2
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2010\save\"
        OpenFileDialog1.Title = "Open PES 2010 Option File as OF2"
        OpenFileDialog1.FileName = "PES2010_EDIT.bin"
        OpenFileDialog1.Filter = "PES 2010 Option File (*.bin)|*.bin|All files (*.*)|*.*"
        ' Cancelling exits before anything is read, so the previously loaded state stays as it
        ' was.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' The buffer is replaced before the length check. On a size mismatch, src_OF2010 therefore
        ' holds the rejected bytes, while Path_OF2010 and both display controls keep their earlier
        ' values.
        src_OF2010 = File.ReadAllBytes(OpenFileDialog1.FileName)

        ' The length is stored as a String and compared with OF2010_Lenght. Only an exact match
        ' passes, so a file just one byte longer or shorter is rejected.
        Lenght_Temp = src_OF2010.Length
        If (Lenght_Temp = OF2010_Lenght) = False Then
            ' Two dialogs follow one another: the error, then the expected size in bytes.
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] PES2010_EDIT.bin", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & OF2010_Lenght & " octets")
            Exit Sub
        End If

        ' The version is read only after the size check has passed, so the reader always receives
        ' a buffer of the expected length.
        Version_OF2 = Get_Version_OF2010(src_OF2010)

        Path_OF2010 = OpenFileDialog1.FileName
        Label1138.Text = OpenFileDialog1.FileName
        TextBox248.Text = Version_OF2

        ' Remplir_Table_Formation
        Remplir_Tables_Formations_OF2010()

        ' These readers run only after the file has passed the size check and the formation tables
        ' have been filled. Their order here is the order in which the data tables are populated.
        Read_data_players_OF2010()
        Lire_Teamname_OF2010()
        Lire_Rosters_Numbers_OF2010()

        Lire_Kits_OF2010()
        Lire_Formations_OF2010()

        ' The controls are enabled only after every read has finished, so they never act on a
        ' partly loaded file.
        Initialisation_OF2010()
    End Sub

    ''' <summary>
    ''' Turns on the controls that depend on the loaded file, reports success, and selects the first
    ''' entry of ComboBox1_OF2010.
    ''' </summary>
    Private Sub Initialisation_OF2010()
        ToolStripComboBox2.Enabled = True
        TabPage45.Enabled = True
        CheckBoxShowOF2.Enabled = True

        MessageBox.Show("[PES2010] Option File 2 imported !", "[PES2010] OF2 Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Setting index 0 requires the combo to contain at least one item; on an empty combo this
        ' assignment throws.
        ComboBox1_OF2010.SelectedIndex = 0

    End Sub

#End Region

End Class
