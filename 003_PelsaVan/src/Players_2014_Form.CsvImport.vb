' Lets the user pick a CSV file and overwrites the 2014 player table on Main_Form with its
' contents, one data line per existing row and in row order. The click handler opens two readers
' on the file with the chosen encoding. The first counts the lines so files with more players than
' NB_Players_OF_2014 are refused before any row changes. The second feeds the import loop. Each
' line's fields are written into the row in a fixed column order, with the nationality name turned
' into an ID. A snapshot of the table lets a failed line roll every row back, and the player list
' is redrawn at the end.
#Region "Imports"

Imports System.IO
Imports System.Text

#End Region

Partial Public Class Players_2014_Form

#Region "PEES Import"
    '+++++++++++++++++++++++++  Import ALL $_Players/List from CSV file  ++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.Click
        '--------------Afficher la boite de dialogue Ouverture d'un fichier -------------------------
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The file name and filter are set before the dialog opens, so it starts in My Documents
        ' with the export name proposed and only .csv files listed.
        OpenFileDialog1.Title = "Open .csv file"
        OpenFileDialog1.FileName = Original_Game_Version & "_Players_export.csv"
        OpenFileDialog1.Filter = "(*.csv)|*.csv"

        Dim openfile As String = OpenFileDialog1.FileName

        ' Cancelling leaves before any reader is created, so nothing needs closing and the table
        ' is untouched.
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then

            Exit Sub
        End If

        ' The progress bar is reset here and its Maximum is set inside the loop, once the row
        ' count is read from the table.
        Main_Form.ToolStripProgressBar1.Value = 0

        '--------------Nombre de Lignes dans le fichier csv = Nombre de Joueurs de l'editeur---------------------
        Dim Nb_lignes As Integer
        Dim strextrait As String
        Dim Readcsv As StreamReader = Nothing
        Dim ReadcsvTotal As StreamReader = Nothing

        ' Both readers use the same encoding, so the line count matches the lines read later.
        ' Import_Encoding holds the name Options keeps; any other value is the system ANSI code page.
        Select Case Import_Encoding
            ' Every branch gives both readers the same file name, read back from the dialog after
            ' it closed, so both see the same bytes.
            Case "ASCII"
                Readcsv = New StreamReader(OpenFileDialog1.FileName, Encoding.ASCII)
                ReadcsvTotal = New StreamReader(OpenFileDialog1.FileName, Encoding.ASCII)
            Case "Unicode"
                Readcsv = New StreamReader(OpenFileDialog1.FileName, Encoding.Unicode)
                ReadcsvTotal = New StreamReader(OpenFileDialog1.FileName, Encoding.Unicode)
            Case "UTF8"
                Readcsv = New StreamReader(OpenFileDialog1.FileName, Encoding.UTF8)
                ReadcsvTotal = New StreamReader(OpenFileDialog1.FileName, Encoding.UTF8)
            Case Else 'ANSI
                Readcsv = New StreamReader(OpenFileDialog1.FileName, Encoding.Default)
                ReadcsvTotal = New StreamReader(OpenFileDialog1.FileName, Encoding.Default)
        End Select

        Dim intLignes As Integer = 0

        ' This pass reads the whole file only to count lines, and its reader is closed at once;
        ' Readcsv is still at the start of the file for the import.
        While Not ReadcsvTotal.EndOfStream
            strextrait = ReadcsvTotal.ReadLine
            intLignes = intLignes + 1
        End While

        ReadcsvTotal.Close()

        ' The first line is a header, so a file of 101 lines gives 100 players. An empty file
        ' gives -1, which passes the check below; the first ReadLine then returns Nothing and no
        ' row is changed.
        Nb_lignes = intLignes - 1

        ' Too many lines blocks the import entirely. Fewer lines than rows is allowed: the loop
        ' stops at the end of the file and the remaining rows keep their values.
        If Nb_lignes <= NB_Players_OF_2014 Then

            '--------------------------------------------------------------------------------------------------
            Dim View_nationalities As New DataView(Main_Form.Table_Nationalites_2014)

            Dim strread As String
            Dim strcolumn As Object
            Dim intnationality As Integer
            Dim intRow As Integer

            ' The loop runs Rows.Count + 1 times because the first pass reads the header line.
            ' Line i fills row i - 1, so with 3 rows, i = 0 is the header and i = 1 to 3 fill rows
            ' 0 to 2.
            ' A copy of the rows is kept so that a line that cannot be read leaves the table as it was.
            Dim Backup_Players As DataTable = Main_Form.Table_Players_2014.Copy()

            Try
            ' At most Rows.Count data lines are read, so lines past the last row of the table are
            ' ignored even when the count check passed.
            For i = 0 To Main_Form.Table_Players_2014.Rows.Count
                Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_Players_2014.Rows.Count
                strread = Readcsv.ReadLine
                ' ReadLine returns Nothing at the end of the stream, which ends the import early
                ' without error.
                If strread Is Nothing Then Exit For

                '-----------------Virgule comme separateur-----------------------------
                If strread.Contains(";") Then
                    strcolumn = Split(strread, ";")
                Else
                    strcolumn = Split(strread, ",")
                End If

                If i > 0 Then

                    ' Fields are taken by position, not by header name, so the file must keep this
                    ' exact column order. A line with fewer than 80 fields throws when a missing
                    ' index is read, and a text value the column cannot hold throws too; both end
                    ' in the Catch below.
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("ID") = strcolumn(0)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Name") = strcolumn(1)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Shirt_Name") = strcolumn(2)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Age") = strcolumn(3)

                    '-------------Nationality-------------------------------
                    View_nationalities.Sort = "Name_English"

                    ' The nationality is stored by ID, matched from its English name. Find returns
                    ' -1 when no nationality has that name, and the current nationality is then kept.
                    intRow = View_nationalities.Find(strcolumn(4))

                    If intRow >= 0 Then
                        ' The ID is read through its text form and converted with CInt, so the row
                        ' stores an Integer whatever type the nationality table uses for ID.
                        intnationality = CInt(View_nationalities(intRow).Item("ID").ToString())
                        Main_Form.Table_Players_2014.Rows(i - 1).Item("Nationality") = intnationality
                    End If
                    '--------------------------------------------     

                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Stronger_Foot") = strcolumn(5)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Height") = strcolumn(6)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Weight") = strcolumn(7)

                    ' Field 8 holds the registered position, and fields 9 to 21 fill one column
                    ' for each position code from GK to CF.
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Registered_Position") = strcolumn(8)

                    Main_Form.Table_Players_2014.Rows(i - 1).Item("GK") = strcolumn(9)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("CB") = strcolumn(10)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("LB") = strcolumn(11)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("RB") = strcolumn(12)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("DMF") = strcolumn(13)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("CMF") = strcolumn(14)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("LMF") = strcolumn(15)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("RMF") = strcolumn(16)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("AMF") = strcolumn(17)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("LWF") = strcolumn(18)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("RWF") = strcolumn(19)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("SS") = strcolumn(20)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("CF") = strcolumn(21)

                    ' Fields 22 to 45 fill the ability columns in the order the export writes
                    ' them.
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Attacking_Prowess") = strcolumn(22)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Ball_Control") = strcolumn(23)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Dribbling") = strcolumn(24)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Low_Pass") = strcolumn(25)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Lofted_Pass") = strcolumn(26)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Finishing") = strcolumn(27)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Place_Kicking") = strcolumn(28)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Controlled_Spin") = strcolumn(29)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Header") = strcolumn(30)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Defensive_Prowess") = strcolumn(31)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Ball_Winning") = strcolumn(32)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Kicking_Power") = strcolumn(33)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Speed") = strcolumn(34)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Explosive_Power") = strcolumn(35)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Body_Balance") = strcolumn(36)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Jump") = strcolumn(37)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Goalkeeping") = strcolumn(38)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Saving") = strcolumn(39)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Tenacity") = strcolumn(40)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Stamina") = strcolumn(41)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Form") = strcolumn(42)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Injury_Resistance") = strcolumn(43)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Weak_Foot_Usage") = strcolumn(44)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Weak_Foot_Accuracy") = strcolumn(45)
                    ' Fields 46 to 73 fill the playing style and skill columns, each written as
                    ' the raw text from the file.
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Playing_Styles") = strcolumn(46)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Trickster") = strcolumn(47)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Mazing_Run") = strcolumn(48)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Speeding_Bullet") = strcolumn(49)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Incisive_Run") = strcolumn(50)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Long_Ball_Expert") = strcolumn(51)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Early_Cross") = strcolumn(52)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Long_Ranger") = strcolumn(53)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Scissors_Feint") = strcolumn(54)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Flip_Flap") = strcolumn(55)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Marseille_Turn") = strcolumn(56)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Sombrero") = strcolumn(57)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Precise_Touch") = strcolumn(58)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Long_Range_Drive") = strcolumn(59)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Knuckle_Shot") = strcolumn(60)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Acrobatic_Finishing") = strcolumn(61)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("First_Time_Shot") = strcolumn(62)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("One_Touch_Pass") = strcolumn(63)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Weighted_Pass") = strcolumn(64)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Pinpoint_Crossing") = strcolumn(65)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Outside_Curler") = strcolumn(66)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Low_Punt_Trajectory") = strcolumn(67)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Long_Throw") = strcolumn(68)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("GK_Long_Throw") = strcolumn(69)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Man_Marking") = strcolumn(70)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Track_Back") = strcolumn(71)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Captaincy") = strcolumn(72)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Super_Sub") = strcolumn(73)
                    ' Fields 74 to 79 are the last ones read, so any extra fields on the line are
                    ' ignored.
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("MouvDribble") = strcolumn(74)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("CoupFranc") = strcolumn(75)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("TirauBut") = strcolumn(76)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Degagement") = strcolumn(77)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Danseapresbut1") = strcolumn(78)
                    Main_Form.Table_Players_2014.Rows(i - 1).Item("Danseapresbut2") = strcolumn(79)

                End If

                ' One step is taken for every line read, the header included.
                Main_Form.ToolStripProgressBar1.PerformStep()

            Next
            Catch ex As Exception
                ' Rows are restored by index from the copy taken before the loop. This is possible
                ' because the import changes values only and never adds or removes rows, so row r
                ' of the copy matches row r of the table.
                For r = 0 To Backup_Players.Rows.Count - 1
                    Main_Form.Table_Players_2014.Rows(r).ItemArray = Backup_Players.Rows(r).ItemArray
                Next
                ' The reader is closed here because Exit Sub below skips the normal close.
                Readcsv.Close()
                MessageBox.Show("The CSV file could not be imported : " & ex.Message, "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The list is redrawn so it shows the restored values. Leaving right after skips
                ' the success message and the redraw at the end of the method.
                AfficherListPlayer()
                Exit Sub
            End Try

            ' Only the success path reaches this close; the Catch branch closed the reader itself.
            Readcsv.Close()

            ' The success message also appears when the file had fewer data lines than the table
            ' has rows.
            MessageBox.Show(OpenFileDialog1.SafeFileName & " have been imported !", "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ToolStripStatusLabel1.Text = "All players from CSV file imported"

        Else

            ' Refusal happens before the backup and the loop, so no row has changed and only the
            ' reader needs closing.
            Readcsv.Close()
            MessageBox.Show("There are too much players in your CSV file !", "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        '========================AFFICHAGE DES JOUEURS==================================================
        AfficherListPlayer()

    End Sub

#End Region

End Class
