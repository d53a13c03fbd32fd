' Checks and repairs player data held in the form's shared `table`, and loads a game database from
' a chosen folder. Each of the three check handlers writes a text report to Output_Directory or to
' the Docs folder beside the executable, overwriting any earlier one, and then offers to open it.
' The duplicate and fake handlers change data only when the user answers Yes. The duplicate check
' pairs fake rows with real ones in a scratch table, then rewrites player IDs in the 500 roster
' records of Rosters_Numbers_Data_2011. The fake check renames rows from TableIDPlayers. The load
' handler sets the image file paths, runs the readers in a fixed order, closes the five image
' streams and initialises the database.
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Row of DtTmp under construction in the duplicate check; it is filled with a real ID and a
    ''' fake ID and then added, so after the handler it refers to the last pair added.
    ''' </summary>
    Public rowBlockTmp As DataRow

    ''' <summary>
    ''' Normalises NomDos for the first NB_Players_Max rows: apostrophes become spaces, and each
    ''' listed accented capital becomes its plain letter, or two letters for Æ and ß. Only those
    ''' exact characters are matched, so lowercase or unlisted accented letters pass through
    ''' unchanged. Each changed row is written as the old name padded or cut to 20 characters, then
    ''' " =&gt; ", a tab and the new name. The table is changed in place whether or not the report
    ''' is read.
    ''' </summary>
    Private Sub ButtonCheckShirtNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCheckShirtNames.Click

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0

        Dim path As String = ""

        ' An empty Output_Directory sends the report to the Docs folder under the start-up path.
        ' Either way an existing report of the same name is overwritten, and text is written in
        ' the system's default ANSI code page, so characters outside it may not survive in the
        ' file.
        If Output_Directory = "" Then
            path = Application.StartupPath & "\Docs\" & "Shirt Name Changes.txt"
        Else
            path = Output_Directory & "\" & "Shirt Name Changes.txt"
        End If


        'Chemin, append=false
        Dim file As New StreamWriter(path, False, System.Text.Encoding.Default)

        ' The header records the application title and version, the current local time and
        ' Version_DLC_OF_2013; the embedded vbCrLf makes this first WriteLine produce two lines.
        file.WriteLine("# Shirt Name Changes List" & vbCrLf & " ")
        file.WriteLine("# " & My.Application.Info.Title.ToString)
        file.WriteLine("# " & My.Application.Info.Version.ToString)
        file.WriteLine("# " & DateTime.Now)
        file.WriteLine("# Version OF : " & Version_DLC_OF_2013)
        file.WriteLine(" ")
        file.WriteLine("# ***************************************")
        file.WriteLine(" ")

        Dim NomDos As String = ""
        Dim AccentsFound As Integer = 0
        ' TempFile becomes 1 once any row is changed and stays so; it picks the closing message.
        ' AccentsFound is the per-row flag, reset to 0 at the top of each iteration.
        Dim TempFile As Integer = 0

        ' table must hold at least NB_Players_Max rows, since Rows(j) throws for an index past the
        ' end; setting Maximum inside the loop gives it the same value every time.
        For j As Integer = 0 To NB_Players_Max - 1

            ToolStripProgressBar1.Maximum = NB_Players_Max

            AccentsFound = 0

            ' NomDos holds the name as it was before any replacement. Every test below reads from
            ' this copy, while each Replace works on the row so earlier replacements are kept.
            NomDos = table.Rows(j)("NomDos")

            'On remplace les ' par des espaces
            If NomDos.Contains("'") = True Then
                ' VB's Replace changes every occurrence in the current row value, so "O'NEIL'L"
                ' becomes "O NEIL L" in one call.
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "'", " ")
                AccentsFound = 1
            End If


            'On remplace les Ä par des A
            If NomDos.Contains("Ä") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ä", "A")
                AccentsFound = 1
            End If

            'On remplace les À par des A
            If NomDos.Contains("À") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "À", "A")
                AccentsFound = 1
            End If

            'On remplace les Á par des A
            If NomDos.Contains("Á") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Á", "A")
                AccentsFound = 1
            End If

            'On remplace les Ã par des A
            If NomDos.Contains("Ã") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ã", "A")
                AccentsFound = 1
            End If

            'On remplace les Æ par des AE
            If NomDos.Contains("Æ") = True Then
                ' Æ and ß expand to two letters, so the stored name can grow longer than the
                ' original; nothing here limits its length.
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Æ", "AE")
                AccentsFound = 1
            End If

            'On remplace les É par des E
            If NomDos.Contains("É") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "É", "E")
                AccentsFound = 1
            End If

            'On remplace les È par des E
            If NomDos.Contains("È") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "È", "E")
                AccentsFound = 1
            End If

            'On remplace les Ě par des E
            If NomDos.Contains("Ě") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ě", "E")
                AccentsFound = 1
            End If

            'On remplace les Ì par des I
            If NomDos.Contains("Ì") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ì", "I")
                AccentsFound = 1
            End If

            'On remplace les Í par des I
            If NomDos.Contains("Í") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Í", "I")
                AccentsFound = 1
            End If

            'On remplace les Ï par des I
            If NomDos.Contains("Ï") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ï", "I")
                AccentsFound = 1
            End If

            'On remplace les Ö par des O
            If NomDos.Contains("Ö") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ö", "O")
                AccentsFound = 1
            End If

            'On remplace les Õ par des O
            If NomDos.Contains("Õ") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Õ", "O")
                AccentsFound = 1
            End If

            'On remplace les Ò par des O
            If NomDos.Contains("Ò") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ò", "O")
                AccentsFound = 1
            End If

            'On remplace les Ó par des O
            If NomDos.Contains("Ó") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ó", "O")
                AccentsFound = 1
            End If

            'On remplace les Ü par des U
            If NomDos.Contains("Ü") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ü", "U")
                AccentsFound = 1
            End If

            'On remplace les Ú par des U
            If NomDos.Contains("Ú") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ú", "U")
                AccentsFound = 1
            End If

            'On remplace les Ù par des U
            If NomDos.Contains("Ù") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ù", "U")
                AccentsFound = 1
            End If

            'On remplace les Ý par des Y
            If NomDos.Contains("Ý") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ý", "Y")
                AccentsFound = 1
            End If

            'On remplace les Č par des C
            If NomDos.Contains("Č") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Č", "C")
                AccentsFound = 1
            End If

            'On remplace les Ç par des C
            If NomDos.Contains("Ç") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ç", "C")
                AccentsFound = 1
            End If

            'On remplace les Ć par des C
            If NomDos.Contains("Ć") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ć", "C")
                AccentsFound = 1
            End If

            'On remplace les Ď par des D
            If NomDos.Contains("Ď") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ď", "D")
                AccentsFound = 1
            End If

            'On remplace les Ľ par des L
            If NomDos.Contains("Ľ") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ľ", "L")
                AccentsFound = 1
            End If

            'On remplace les Ĺ par des L
            If NomDos.Contains("Ĺ") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ĺ", "L")
                AccentsFound = 1
            End If

            'On remplace les Ł par des L
            If NomDos.Contains("Ł") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ł", "L")
                AccentsFound = 1
            End If

            'On remplace les Ň par des N
            If NomDos.Contains("Ň") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ň", "N")
                AccentsFound = 1
            End If

            'On remplace les Ń par des N
            If NomDos.Contains("Ń") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ń", "N")
                AccentsFound = 1
            End If

            'On remplace les Ñ par des N
            If NomDos.Contains("Ñ") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ñ", "N")
                AccentsFound = 1
            End If

            'On remplace les Ř par des R
            If NomDos.Contains("Ř") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ř", "R")
                AccentsFound = 1
            End If

            'On remplace les Ŕ par des R
            If NomDos.Contains("Ŕ") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ŕ", "R")
                AccentsFound = 1
            End If

            'On remplace les Š par des S
            If NomDos.Contains("Š") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Š", "S")
                AccentsFound = 1
            End If

            'On remplace les Ś par des S
            If NomDos.Contains("Ś") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ś", "S")
                AccentsFound = 1
            End If

            'On remplace les Ť par des T
            If NomDos.Contains("Ť") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ť", "T")
                AccentsFound = 1
            End If

            'On remplace les Ž par des Z
            If NomDos.Contains("Ž") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ž", "Z")
                AccentsFound = 1
            End If

            'On remplace les Ø par des O
            If NomDos.Contains("Ø") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "Ø", "O")
                AccentsFound = 1
            End If

            'On remplace les ß par des SS
            If NomDos.Contains("ß") = True Then
                table.Rows(j)("NomDos") = Replace(CStr(table.Rows(j)("NomDos")), "ß", "SS")
                AccentsFound = 1
            End If

            ' Case 0 leaves the row out of the report; Case 1 logs it and marks that the file has
            ' content.
            Select Case AccentsFound

                Case 0

                Case 1

                    TempFile = 1

                    ' Example: "MÜLLER'S" matches the apostrophe and Ü tests, so the row becomes
                    ' "MULLER S". The line is "MÜLLER'S" padded with 12 spaces to 20 characters,
                    ' then " => ", a tab and "MULLER S". A name longer than 20 characters is cut
                    ' in the old-name column only.
                    file.WriteLine(LSet(NomDos, 20) & " => " & vbTab & table.Rows(j)("NomDos"))

            End Select

            ToolStripProgressBar1.PerformStep()

        Next

        ' The writer is closed before any message so the report is flushed and complete by the
        ' time the user can open it.
        file.Close()

        Select Case TempFile

            Case 0

                MessageBox.Show("No errors were found with Shirt Names", "No error", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case 1

                ' The report is launched by its path alone, with no program named. When no row
                ' changed, the file still exists but holds only its header.
                If MessageBox.Show("File with Shirt Names changed has been saved here :" & vbCrLf & vbCrLf & path & vbCrLf & vbCrLf & "Do you want to open it now ?", "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                    Dim exe As New Process

                    exe.StartInfo.FileName = path

                    ' lancement du fichier

                    exe.Start()


                End If

        End Select

    End Sub

    ''' <summary>
    ''' Finds rows flagged Fake_ID = 1 whose First_ID matches another row's PlayerID, records each
    ''' such pair in DtTmp and reports it. If the user accepts, each of the 32 ID slots in each of
    ''' 500 roster records that holds a fake ID is overwritten with the real ID, and
    ''' FindPlayerInTeamAndClub is then called.
    ''' </summary>
    Private Sub ButtonCheckDuplicatePlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCheckDuplicatePlayers.Click

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0

        Dim path As String = ""

        Dim num As Integer

        ' ID holds the real player's PlayerID and Fake_ID the fake row's own PlayerID; this
        ' Fake_ID is unrelated to the 0/1 flag column of the same name in table.
        Dim DtTmp As New DataTable

        DtTmp.Columns.Add("ID", Type.GetType("System.Int32"))
        DtTmp.Columns.Add("Fake_ID", Type.GetType("System.Int32"))

        Dim NbPlayersOK As Integer

        If Output_Directory = "" Then
            path = Application.StartupPath & "\Docs\" & "Duplicate_Players.txt"
        Else
            path = Output_Directory & "\" & "Duplicate_Players.txt"
        End If

        'Chemin, append=false
        Dim file As New StreamWriter(path, False, System.Text.Encoding.Default)

        file.WriteLine("# Duplicate Players List" & vbCrLf & " ")
        file.WriteLine("# " & My.Application.Info.Title.ToString)
        file.WriteLine("# " & My.Application.Info.Version.ToString)
        file.WriteLine("# " & DateTime.Now)
        file.WriteLine("# Version OF : " & Version_DLC_OF_2013)
        file.WriteLine(" ")
        file.WriteLine("# *******************************************************")
        file.WriteLine(LSet("ID", 10) & LSet("Player Name", 20) & " => " & vbTab & LSet("ID", 10) & "Duplicate Player Name")
        file.WriteLine("# *******************************************************")
        file.WriteLine(" ")

        Dim dv As DataView

        dv = New DataView(table)

        ' The view is live over table, so values written through dv(j) land in the underlying rows
        ' of table.
        dv.RowFilter = "Fake_ID = 1"

        NbPlayersOK = 0


        'On parcourt chaque faux joueur un par un
        For j As Integer = 0 To dv.Count - 1

            ToolStripProgressBar1.Maximum = dv.Count

            ' Only the first NB_Max_Players_OF_2011 rows of table are searched by index, so a real
            ' player stored further down is never paired; the comparison is late-bound on the two
            ' column values. Example: a fake row with PlayerID 70000 and First_ID 1234, matched
            ' against the row with PlayerID 1234, adds the pair ID 1234, Fake_ID 70000.
            For num = 0 To NB_Max_Players_OF_2011 - 1

                'To get Reference ID from general table
                '-------------------------------------------
                If dv(j)("First_ID") = table.Rows(num)("PlayerID") Then

                    rowBlockTmp = DtTmp.NewRow

                    rowBlockTmp("ID") = table.Rows(num)("PlayerID")
                    rowBlockTmp("Fake_ID") = dv(j)("PlayerID")

                    ' LSet converts the ID and name to text and pads or cuts them to 10 and 20
                    ' characters, so the columns line up with the header written above.
                    file.WriteLine(LSet(table.Rows(num)("PlayerID"), 10) & LSet(table.Rows(num)("Nom"), 20) & " => " & vbTab & LSet(dv(j)("PlayerID"), 10) & dv(j)("Nom"))

                    ' Counts pairs, not fake rows: if PlayerID 1234 appears in more than one
                    ' scanned row, one fake yields several pairs.
                    NbPlayersOK = NbPlayersOK + 1

                    DtTmp.Rows.Add(rowBlockTmp)

                    'no longer tested
                    dv(j)("Nom") = ""

                End If

            Next

            ToolStripProgressBar1.PerformStep()

        Next

        file.WriteLine(" ")
        file.WriteLine(CStr(NbPlayersOK) & " duplicate players_OF2011 found !")

        file.Close()

        ' Nothing in the rosters is changed unless the answer is Yes; the report is written either
        ' way.
        If MessageBox.Show("File with Duplicate Players List has been saved here :" & vbCrLf & vbCrLf & path & vbCrLf & vbCrLf & "Do you want to open it now and put reals players_OF2011 in teams instead of fakes ones ?", "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            Dim exe As New Process

            exe.StartInfo.FileName = path

            ' lancement du fichier

            exe.Start()

            ToolStripProgressBar1.Minimum = 0
            ToolStripProgressBar1.Value = 0

            Dim RosterCountOF2011 As Integer

            Dim data_To_Adjust As Byte()()

            Dim number As Integer


            RosterCountOF2011 = 0


            ' The roster buffer is read as a 4-byte header followed by 164-byte records, the first
            ' 128 bytes of each being 32 four-byte player IDs; the remaining bytes of each record
            ' are not touched. Example: roster 2, slot 5 sits at 4 + 164×2 + 4×5 = 352.
            Do

                ToolStripProgressBar1.Maximum = 500

                ' A fresh array of 32 slot buffers is built for every roster.
                data_To_Adjust = New Byte(31)() {}


                For j As Integer = 0 To 31

                    ' Byte(4) gives five bytes in VB; only the first four are filled and read.
                    data_To_Adjust(j) = New Byte(4) {}

                    'Copie des 4 octets du numéro
                    Buffer.BlockCopy(Rosters_Numbers_Data_2011, 4 + (164 * RosterCountOF2011) + (4 * j), data_To_Adjust(j), 0, 4)

                    ' BitConverter reads the ID in the machine's byte order, which matches how the
                    ' same bytes are written back below.
                    number = BitConverter.ToInt32(data_To_Adjust(j), 0)

                    'On recherche chaque joueur au sein du roster
                    For i As Integer = 0 To DtTmp.Rows.Count - 1

                        ' number keeps the original slot value, so if several pairs share this
                        ' fake ID each one matches, and the last of them in DtTmp decides what is
                        ' written.
                        If DtTmp.Rows(i)("Fake_ID") = number Then

                            ' GetBytes receives the boxed Int32 from the ID column, so the
                            ' late-bound call yields four bytes that replace the slot; the slot is
                            ' then copied back to the same offset it was read from.
                            Buffer.BlockCopy(BitConverter.GetBytes(DtTmp.Rows(i)("ID")), 0, data_To_Adjust(j), 0, 4)

                            'report de ma modif ds le roster data
                            Buffer.BlockCopy(data_To_Adjust(j), 0, Rosters_Numbers_Data_2011, 4 + (164 * RosterCountOF2011) + (4 * j), 4)

                        End If

                    Next

                Next

                ' Maximum is 500 here, one step per roster record.
                ToolStripProgressBar1.PerformStep()

                RosterCountOF2011 = RosterCountOF2011 + 1

            Loop While RosterCountOF2011 < 500

            'On met tous les noms à leur place

            FindPlayerInTeamAndClub()


            ' Shown after the roster rewrite and the call to FindPlayerInTeamAndClub have both
            ' returned.
            MessageBox.Show("Fakes Players have been replaced by their originals ones in Teams", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


        End If


    End Sub


    ''' <summary>
    ''' Lists every row flagged Fake_ID = 1 with each team it belongs to. If the user accepts, it
    ''' copies real names from TableIDPlayers onto rows whose PlayerID lies between 65537 and
    ''' 107999, then calls AfficherListPlayer.
    ''' </summary>
    Private Sub ButtonCheckFakePlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCheckFakePlayers.Click

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0

        Dim path As String = ""

        If Output_Directory = "" Then
            path = Application.StartupPath & "\Docs\" & "Fakes_Players.txt"
        Else
            path = Output_Directory & "\" & "Fakes_Players.txt"
        End If

        Dim SelNat As Integer
        Dim Clubteam As Integer
        Dim Classic As Integer
        Dim Other As Integer

        'Chemin, append=false
        Dim file As New StreamWriter(path, False, System.Text.Encoding.Default)
        file.WriteLine("# Fakes Players List" & vbCrLf & " ")
        file.WriteLine("# " & My.Application.Info.Title.ToString)
        file.WriteLine("# " & My.Application.Info.Version.ToString)
        file.WriteLine("# " & DateTime.Now)
        file.WriteLine("# Version OF : " & Version_DLC_OF_2013)
        file.WriteLine(" ")
        file.WriteLine("# ***************************************************")
        file.WriteLine(LSet("ID", 10) & "Fake Player Name")
        file.WriteLine("# ***************************************************")
        file.WriteLine(" ")

        Dim dv As DataView
        Dim Count As Integer

        dv = New DataView(table)
        dv.RowFilter = "Fake_ID = 1"

        ' Count is taken once before the loop and is the total printed at the end, so it counts
        ' fake rows, not report lines.
        Count = dv.Count

        For i As Integer = 0 To Count - 1

            ToolStripProgressBar1.Maximum = Count

            ' SelNat, Team, Classic and Other are row indexes into DtTeam, with a negative value
            ' meaning no team of that kind. One report line is written for each non-negative
            ' index, so a fake in two teams appears twice and a fake in none does not appear.
            ' Example: SelNat 3 with the rest -1 gives one line ending with Teamname1 of DtTeam
            ' row 3.
            SelNat = CInt(dv(i)("SelNat"))
            Clubteam = CInt(dv(i)("Team"))
            Classic = CInt(dv(i)("Classic"))
            Other = CInt(dv(i)("Other"))

            'TEAMS ONLY
            'National teams
            If SelNat >= 0 Then

                file.WriteLine(LSet(dv(i)("PlayerID"), 10) & LSet(dv(i)("Nom"), 20) & DtTeam.Rows(SelNat)("Teamname1"))

            End If

            'Clubs
            If Clubteam >= 0 Then

                file.WriteLine(LSet(dv(i)("PlayerID"), 10) & LSet(dv(i)("Nom"), 20) & DtTeam.Rows(Clubteam)("Teamname1"))

            End If

            'Classic teams
            If Classic >= 0 Then

                file.WriteLine(LSet(dv(i)("PlayerID"), 10) & LSet(dv(i)("Nom"), 20) & DtTeam.Rows(Classic)("Teamname1"))

            End If

            'Other teams
            If Other >= 0 Then

                file.WriteLine(LSet(dv(i)("PlayerID"), 10) & LSet(dv(i)("Nom"), 20) & DtTeam.Rows(Other)("Teamname1"))

            End If

            ToolStripProgressBar1.PerformStep()

        Next

        file.WriteLine(" ")
        file.WriteLine(CStr(Count) & " fakes players_OF2011 found !")
        file.Close()


        If MessageBox.Show("File with Fakes Players List has been saved here :" & vbCrLf & vbCrLf & path & vbCrLf & vbCrLf & "Do you want to open it now and rename players_OF2011 with their real names ?", "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            Dim exe As New Process

            exe.StartInfo.FileName = path

            ' lancement du fichier

            exe.Start()

            ToolStripProgressBar1.Minimum = 0
            ToolStripProgressBar1.Value = 0

            Dim dvTransfer, dvReference As DataView

            Dim count_Transfer, count_Ref As Integer


            dvTransfer = New DataView()
            dvTransfer.Table = table
            ' Both views use the same bounds, 65537 to 107999 inclusive, so only IDs in that band
            ' can be renamed; the renaming loop is not limited to rows flagged as fake.
            dvTransfer.RowFilter = "PlayerID > 65536 and PlayerID < 108000"   'OF2009,OF2010,OF2011
            dvTransfer.Sort = "PlayerID ASC"
            count_Transfer = dvTransfer.Count

            dvReference = New DataView()
            dvReference.Table = TableIDPlayers
            dvReference.RowFilter = "ID > 65536 and ID < 108000"   'OF2009,OF2010,OF2011
            ' Find searches on the sort key, so dvReference must be sorted by ID for the lookup
            ' below; it returns a position in the view or -1.
            dvReference.Sort = "ID ASC"
            count_Ref = dvReference.Count

            Dim j As Integer

            Dim ID, Find As Integer
            Dim nomTransfer As String

            For j = 0 To count_Transfer - 1

                ToolStripProgressBar1.Maximum = count_Transfer

                '----------------------------
                'Dans dv datview qui trie par ID, on récupère l'ID
                'il vaut mieux trier l'autre table pr optimiser la recherche
                ID = dvTransfer(j)("PlayerID")

                ' Example: if PlayerID 70000 sits at position 12 of dvReference, Find returns 12
                ' and Real_Name of that row is used; an ID absent from TableIDPlayers returns -1
                ' and the row keeps its names.
                Find = dvReference.Find(ID)

                'si on trouve
                If Find >= 0 Then

                    'on change le nom du joueur dans la data_view en récupérant dans l'autre table

                    nomTransfer = CStr(dvReference(Find)("Real_Name"))

                    ' Nom and NomDos change but PlayerID, the sort key of dvTransfer, does not, so
                    ' position j keeps pointing at the same row while the loop runs.
                    dvTransfer(j)("Nom") = nomTransfer
                    ' ToUpper keeps accents, so a renamed NomDos can still hold letters that the
                    ' shirt name check later replaces.
                    dvTransfer(j)("NomDos") = nomTransfer.ToUpper

                End If

                ToolStripProgressBar1.PerformStep()

            Next

            ' Shown after every row in the transfer view has been looked up, whether or not any
            ' name changed.
            MessageBox.Show("Fakes Players have been renamed by their originals names !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


            AfficherListPlayer()

        End If


    End Sub


    ''' <summary>
    ''' Asks for a game folder, records the executable's version, sets the five image file paths and
    ''' runs the readers in sequence, then closes the image streams and calls Initialisation_DB.
    ''' </summary>
    Private Sub OpenSelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSelectAllToolStripMenuItem.Click

        Dim myFileDialog As New FolderBrowserDialog

        myFileDialog.Description = "Select the root folder of PES 2010"
        ' When the dialog is not confirmed with OK, nothing is loaded and Path_PES is left as it
        ' was.
        If myFileDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Path_PES = myFileDialog.SelectedPath
        Path_PES_EXE = Path_PES & "\" & "pes2010.exe"

        ' FileVersion comes from the executable's version resource; when pes2010.exe is absent,
        ' "None" is stored and shown instead.
        If My.Computer.FileSystem.FileExists(Path_PES_EXE) Then
            Dim myFileVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Path_PES_EXE)
            Version_Game_OF_2013 = myFileVersionInfo.FileVersion
        Else
            Version_Game_OF_2013 = "None"
        End If

        ' DB_Load_TMP and the status text are set before any reader below runs.
        DB_Load_TMP = True
        ToolStripStatusLabel2.Text = "Database loaded !"

        PictureBoxDVD.Image = My.Resources.DVD
        PictureBoxPES.Image = My.Resources.pes2011
        Label826.Text = "DB"

        TextBoxPESVersion.Text = Version_Game_OF_2013

        ' All five paths are built under the img subfolder of the chosen folder and are assigned
        ' here, ahead of the Read_dt calls that follow.
        Path_dt03 = Path_PES & "\img\" & "dt03.img"
        Path_dt04 = Path_PES & "\img\" & "dt04.img"
        Path_dt06 = Path_PES & "\img\" & "dt06.img"
        Path_dt07 = Path_PES & "\img\" & "dt07.img"
        Path_dt0c = Path_PES & "\img\" & "dt0c.img"

        Read_dt03()
        Read_dt04()
        Read_dt06()
        Read_dt07()
        Read_dt0c()

        Add_Players_Manager_2013.Load_Locked_Players_Data()
        Parametres_Generaux.Leagues_Form.Lire_Leagues_Data_DB()
        LireChants()
        LireKits()

        Parametres_Generaux.Main_Form.Lire_Stadiums_DB()
        Lire_Callnames_DB()
        Lire_DB_Version()
        Lire_Nationalite_DB()
        Lire_Boots_DB()
        Lire_Balls_DB()
        Lire_Nb_Players_DB()
        Parametres_Generaux.Teams_Form.Lire_Formations_DB()

        Read_data_players_DB()
        Parametres_Generaux.Players_Form.Lire_Rosters_Numbers_DB()

        Parametres_Generaux.Teams_Form.Lire_Teamname_DB()

        Parametres_Generaux.Teams_Form.Lire_Kits_DB()

        ' The five Stream_dt fields are closed only after every Read and Lire call above, so any
        ' new call that reads them belongs before this block.
        Stream_dt03.Close()
        Stream_dt04.Close()
        Stream_dt06.Close()
        Stream_dt07.Close()
        Stream_dt0c.Close()


        ' Initialisation_DB runs after the streams are closed, and the version box then shows
        ' DB_Version as it stands once all loading calls have returned.
        Initialisation_DB()

        TextBoxOFVersion.Text = DB_Version


    End Sub


End Class
