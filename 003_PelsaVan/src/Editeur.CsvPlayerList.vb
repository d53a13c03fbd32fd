' Imports player statistics from a semicolon- or comma-separated stats pack and applies them to
' the players of the currently selected team. BtnLoadFMStatsPack_Click reads the file into
' tableCSV, and ButtonImportPlayersCSV_Click copies rows of vuetrieeCSV onto the rows of the
' shared table that TableFormationListPlayer points to, optionally writing shirt numbers into the
' src byte buffer. After an import, AfficherListPlayer rebuilds ListPlayer according to the mode
' chosen in ComboBox1 and the sub-choice in ComboSelec, then AfficherFreePlayer refreshes the
' free-player count. TriJoueursParIndex and TriJoueursParOrdreAlpha replace the shared vuetriee
' view, so the positions in ListPlayer follow that view's order.
Imports PESLib.Player
Imports System.IO
Imports System.Text
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Partial Public Class Editeur
    Inherits FormExtended

    ''' <summary>
    ''' Imports only when the two count boxes hold equal numbers; otherwise it shows the difference
    ''' and changes nothing. For example, counts of 25 and 23 give delta 2 and the message "remove 2
    ''' ... in OF Team". CInt throws if either box holds non-numeric text.
    ''' </summary>
    Private Sub ButtonImportPlayersCSV_Click(sender As System.Object, e As System.EventArgs) Handles ButtonImportPlayersCSV.Click
        Dim Positioncsv As Integer
        Dim delta As Integer
        Dim delta2 As Integer
        Dim positiontactic As Integer
        Dim selec As Integer
        Dim score As Integer

        selec = ComboBox1.SelectedIndex
        positiontactic = ListPlayer.SelectedIndex

        ' score is the ComboSelec index. It serves as the DtTeam row, the item index in the three
        ' team lists, and the team slot in the src offset below.
        score = ComboSelec.SelectedIndex
        delta = CInt(TextBoxNbPlayerTeamCSV.Text) - CInt(TextBoxNbPlayerTeamOFCSV.Text)
        delta2 = CInt(TextBoxNbPlayerTeamOFCSV.Text) - CInt(TextBoxNbPlayerTeamCSV.Text)

        If CInt(TextBoxNbPlayerTeamOFCSV.Text) > CInt(TextBoxNbPlayerTeamCSV.Text) Then
            MsgBox("You have to remove " & delta2 & " players_OF2011 from OF Team !")
        ElseIf CInt(TextBoxNbPlayerTeamCSV.Text) > CInt(TextBoxNbPlayerTeamOFCSV.Text) Then
            MsgBox("You have to remove " & delta & " players_OF2011 in OF Team !")
        ElseIf CInt(TextBoxNbPlayerTeamCSV.Text) = CInt(TextBoxNbPlayerTeamOFCSV.Text) Then

            ' Renames the team in DtTeam and in ListTeam, ComboLST1 and ComboLST2 at the same
            ' index, so all four stay in step.
            If CheckBoxImportTeamNameCSV.Checked = True Then

                ComboSelec.Text = ComboSelecCSV.Text
                DtTeam.Rows(score).Item("Teamname1") = ComboSelecCSV.Text
                ListTeam.Items(score) = ComboSelecCSV.Text
                ComboLST1.Items(score) = ComboSelecCSV.Text
                ComboLST2.Items(score) = ComboSelecCSV.Text
            End If

            Dim x As Integer

            Dim tabposplayer(31)() As Byte

            Dim zonepos(1) As Byte
            Dim i As Integer
            Dim iindex As Integer

            ' ListPlayer's count sets how many players are copied. TableFormationListPlayer and
            ' vuetrieeCSV must each have at least that many rows, or the indexing below throws.
            x = ListPlayer.Items.Count

            For i = 0 To x - 1

                ' iindex is a row position in table, not a PlayerID. CSV row i therefore lands on
                ' the table row listed at position i of the formation list.
                iindex = TableFormationListPlayer.Rows(i).Item("Index")

                ' CSV column layout used below: 1 name, 2 back name, 4 age, 5 nationality text,
                ' 6–13 foot, side, height, weight, weak foot, endurance and injury values, 14
                ' registered position, 15–26 position flags, 27–52 abilities, 53–75 special
                ' abilities, 76–81 motion values, 85 shirt number.
                table.Rows(iindex).Item("Nom") = vuetrieeCSV(i)(1)
                table.Rows(iindex).Item("NomDos") = vuetrieeCSV(i)(2)
                table.Rows(iindex).Item("GB") = vuetrieeCSV(i)(15)
                table.Rows(iindex).Item("LAC") = vuetrieeCSV(i)(16)
                table.Rows(iindex).Item("SAC") = vuetrieeCSV(i)(17)
                table.Rows(iindex).Item("AR") = vuetrieeCSV(i)(18)
                table.Rows(iindex).Item("MDf") = vuetrieeCSV(i)(19)
                table.Rows(iindex).Item("AL") = vuetrieeCSV(i)(20)
                table.Rows(iindex).Item("MC") = vuetrieeCSV(i)(21)
                table.Rows(iindex).Item("ML") = vuetrieeCSV(i)(22)
                table.Rows(iindex).Item("MO") = vuetrieeCSV(i)(23)
                table.Rows(iindex).Item("AI") = vuetrieeCSV(i)(24)
                table.Rows(iindex).Item("SA") = vuetrieeCSV(i)(25)
                table.Rows(iindex).Item("AV") = vuetrieeCSV(i)(26)

                table.Rows(iindex).Item("Positionenregistree") = vuetrieeCSV(i)(14)
                table.Rows(iindex).Item("Taille") = vuetrieeCSV(i)(8)
                table.Rows(iindex).Item("PiedFort") = vuetrieeCSV(i)(6)
                table.Rows(iindex).Item("Coteprefere") = vuetrieeCSV(i)(7)
                table.Rows(iindex).Item("PrPiedFaible") = vuetrieeCSV(i)(10)
                table.Rows(iindex).Item("FrPiedFaible") = vuetrieeCSV(i)(11)

                table.Rows(iindex).Item("Attaque") = vuetrieeCSV(i)(27)
                table.Rows(iindex).Item("Defense") = vuetrieeCSV(i)(28)
                table.Rows(iindex).Item("Equilibre") = vuetrieeCSV(i)(29)
                table.Rows(iindex).Item("ConditionPhysique") = vuetrieeCSV(i)(30)
                table.Rows(iindex).Item("VitesseMaximum") = vuetrieeCSV(i)(31)
                table.Rows(iindex).Item("Acceleration") = vuetrieeCSV(i)(32)
                table.Rows(iindex).Item("Reaction") = vuetrieeCSV(i)(33)
                table.Rows(iindex).Item("Agilite") = vuetrieeCSV(i)(34)
                table.Rows(iindex).Item("PrDribble") = vuetrieeCSV(i)(35)
                table.Rows(iindex).Item("VtDribble") = vuetrieeCSV(i)(36)
                table.Rows(iindex).Item("PrPasseCourte") = vuetrieeCSV(i)(37)
                table.Rows(iindex).Item("VtPasseCourte") = vuetrieeCSV(i)(38)
                table.Rows(iindex).Item("PrPasseLongue") = vuetrieeCSV(i)(39)
                table.Rows(iindex).Item("VtPasseLongue") = vuetrieeCSV(i)(40)
                table.Rows(iindex).Item("PrecisionTir") = vuetrieeCSV(i)(41)
                table.Rows(iindex).Item("PuissanceTir") = vuetrieeCSV(i)(42)
                table.Rows(iindex).Item("TechniqueTir") = vuetrieeCSV(i)(43)
                table.Rows(iindex).Item("PrecisionCF") = vuetrieeCSV(i)(44)
                table.Rows(iindex).Item("Effet") = vuetrieeCSV(i)(45)
                table.Rows(iindex).Item("Tete") = vuetrieeCSV(i)(46)
                table.Rows(iindex).Item("Detente") = vuetrieeCSV(i)(47)
                table.Rows(iindex).Item("Technique") = vuetrieeCSV(i)(48)
                table.Rows(iindex).Item("Agressivite") = vuetrieeCSV(i)(49)
                table.Rows(iindex).Item("Mental") = vuetrieeCSV(i)(50)
                table.Rows(iindex).Item("TechniqueGardien") = vuetrieeCSV(i)(51)
                table.Rows(iindex).Item("Jeud'equipe") = vuetrieeCSV(i)(52)

                table.Rows(iindex).Item("Endurance") = vuetrieeCSV(i)(12)
                table.Rows(iindex).Item("Dribble") = vuetrieeCSV(i)(53)
                table.Rows(iindex).Item("GarderleBallonenDribble") = vuetrieeCSV(i)(54)
                table.Rows(iindex).Item("Placement") = vuetrieeCSV(i)(55)
                table.Rows(iindex).Item("Reflexe") = vuetrieeCSV(i)(56)
                table.Rows(iindex).Item("Leader") = vuetrieeCSV(i)(57)
                table.Rows(iindex).Item("Passeur") = vuetrieeCSV(i)(58)
                table.Rows(iindex).Item("Buteur") = vuetrieeCSV(i)(59)
                table.Rows(iindex).Item("Buteur1contre1") = vuetrieeCSV(i)(60)
                table.Rows(iindex).Item("JoueurdePointe") = vuetrieeCSV(i)(61)
                table.Rows(iindex).Item("Lignes") = vuetrieeCSV(i)(62)
                table.Rows(iindex).Item("Tiraucentre") = vuetrieeCSV(i)(63)
                table.Rows(iindex).Item("Cote") = vuetrieeCSV(i)(64)
                table.Rows(iindex).Item("Centre") = vuetrieeCSV(i)(65)
                table.Rows(iindex).Item("Penalty") = vuetrieeCSV(i)(66)
                table.Rows(iindex).Item("PasseSansControle") = vuetrieeCSV(i)(67)
                table.Rows(iindex).Item("Exterieur") = vuetrieeCSV(i)(68)
                table.Rows(iindex).Item("Marquage") = vuetrieeCSV(i)(69)
                table.Rows(iindex).Item("TacleGlisse") = vuetrieeCSV(i)(70)
                table.Rows(iindex).Item("Couverture") = vuetrieeCSV(i)(71)
                table.Rows(iindex).Item("DefenseenLigne") = vuetrieeCSV(i)(72)
                table.Rows(iindex).Item("GardiensurPenalty") = vuetrieeCSV(i)(73)
                table.Rows(iindex).Item("Gardien1contre1") = vuetrieeCSV(i)(74)
                table.Rows(iindex).Item("ToucheLongue") = vuetrieeCSV(i)(75)
                table.Rows(iindex).Item("FrequenceBlessure") = vuetrieeCSV(i)(13)

                ' Columns 76–81 are written only when column 76 is non-empty. When it is empty,
                ' the existing motion and celebration values in the table are kept.
                If vuetrieeCSV(i)(76) = "" Or vuetrieeCSV(i)(76) Is DBNull.Value Then
                Else

                    table.Rows(iindex).Item("MouvDribble") = vuetrieeCSV(i)(76)
                    table.Rows(iindex).Item("CoupFranc") = vuetrieeCSV(i)(77)
                    table.Rows(iindex).Item("TirauBut") = vuetrieeCSV(i)(78)
                    table.Rows(iindex).Item("Degagement") = vuetrieeCSV(i)(79)
                    table.Rows(iindex).Item("DanseapresBut1") = vuetrieeCSV(i)(80)
                    table.Rows(iindex).Item("DanseapresBut2") = vuetrieeCSV(i)(81)

                End If

                table.Rows(iindex).Item("Age") = vuetrieeCSV(i)(4)
                table.Rows(iindex).Item("Poids") = vuetrieeCSV(i)(9)
                ' Resolves nationality by setting ComboNation's text to the CSV string. When it
                ' matches an item, the ID at the same position in TableNationalite is stored,
                ' which requires the combo items and those rows to be in the same order. When it
                ' does not match, the player's nationality is left unchanged.
                ComboNation.Text = vuetrieeCSV(i)(5)
                If ComboNation.SelectedIndex >= 0 Then
                    table.Rows(iindex).Item("Nationalite") = TableNationalite.Rows(ComboNation.SelectedIndex).Item("ID")
                End If

                If CheckBoxImportPlayerNumberCSV.Checked = True Then
                    ' Writes only the lowest byte of the number, because a count of 1 is copied,
                    ' so values above 255 wrap. The offset gives each team 32 one-byte slots:
                    ' score 3 and i 5 give &H168100 + 96 + 5 = &H168165.
                    Positioncsv = CInt(vuetrieeCSV(i)(85))
                    Buffer.BlockCopy(BitConverter.GetBytes(Positioncsv), 0, src, &H168100 + (32 * score + 1 * i), 1)
                End If
            Next

            ' Rebuilds the visible list so it shows the imported names.
            AfficherListPlayer()

        End If

    End Sub

    ''' <summary>
    ''' Loads the fixed file FM09\FM Stats Pack.csv under the startup folder into a fresh tableCSV.
    ''' The file is read twice: first through FileSystemObject to count lines, then line by line
    ''' through a StreamReader in the chosen encoding. The header line is skipped.
    ''' </summary>
    Private Sub BtnLoadFMStatsPack_Click(sender As System.Object, e As System.EventArgs) Handles BtnLoadFMStatsPack.Click

        LoadCSV = 0
        tableCSV = New DataTable()

        Dim fs As Object
        Dim fPath As String = Application.StartupPath & "\FM09\" & "FM Stats Pack.csv"
        Label376.Text = fPath
        Dim a As Object
        Dim sToDisplay As String
        Dim sRead As StreamReader
        Dim ln As String

        ' Columns 0–85 receive the file fields, and column 86 receives the data row's ordinal.
        For x As Integer = 0 To 86
            tableCSV.Columns.Add(x)
        Next

        sRead = Nothing
        Dim Line As Integer
        Dim tableau As Object
        Dim i As Integer
        Dim i2 As Integer
        ' Import_Encoding values 0–3 select Default, ASCII, UTF-16 little-endian or UTF-8. Any
        ' other value leaves sRead Nothing, so the first ReadLine throws.
        Select Case Import_Encoding

            Case 0
                sRead = New StreamReader(fPath, Encoding.Default)
            Case 1
                sRead = New StreamReader(fPath, Encoding.ASCII)
            Case 2
                sRead = New StreamReader(fPath, Encoding.Unicode)
            Case 3
                sRead = New StreamReader(fPath, Encoding.UTF8)

        End Select
        Try
        ' Late-bound FileSystemObject, opened for reading (mode 1) as ASCII (0). After ReadAll,
        ' Line is one past the last line read. A trailing line feed adds an empty final line,
        ' which is subtracted: "h\nr1\nr2\n" leaves Line at 4 and gives maxLine 3.
        fs = CreateObject("Scripting.FileSystemObject")
        a = fs.opentextfile(fPath, 1, 0)
        Do While a.AtEndOfStream <> True
            ln = a.readall
            If ln.EndsWith(vbLf) Then
                maxLine = a.Line - 1
            Else
                maxLine = a.Line
            End If

        Loop
        a.Close()
        ToolStripProgressBar1.Step = 1
        ToolStripProgressBar1.Minimum = 0

        For Line = 0 To maxLine - 1

            ToolStripProgressBar1.Maximum = maxLine - 1
            sToDisplay = sRead.ReadLine()
            ' The separator is chosen per line: semicolon if the line contains one, otherwise
            ' comma. Each data line needs at least 86 fields, or tableau(i) is out of range.
            If sToDisplay.Contains(";") Then

                tableau = Split(sToDisplay, ";")

                If Line > 0 Then

                    rowCSV = tableCSV.NewRow

                    For i = 0 To 85

                        ' Apostrophes become spaces, so names copied into table cannot break
                        ' single-quoted literals in DataView RowFilter expressions such as the one
                        ' in AfficherFreePlayer.
                        rowCSV.Item(i) = tableau(i).ToString.Replace("'", " ")

                    Next

                    ' Stores the zero-based data row number, so the first line after the header
                    ' gets 0.
                    rowCSV.Item(86) = Line - 1

                    tableCSV.Rows.Add(rowCSV)

                End If
            Else
                tableau = Split(sToDisplay, ",")
                If Line > 0 Then

                    rowCSV = tableCSV.NewRow

                    For i2 = 0 To 85
                        rowCSV.Item(i2) = tableau(i2).ToString.Replace("'", " ")
                    Next

                    rowCSV.Item(86) = Line - 1

                    tableCSV.Rows.Add(rowCSV)

                End If
            End If
            ToolStripProgressBar1.PerformStep()

        Next
        Finally
            ' The reader is closed whether or not parsing threw.
            If sRead IsNot Nothing Then sRead.Close()
        End Try
        ' Shows the loaded table on the Show_Tables form's grid and resets ComboCSV to its first
        ' entry.
        Show_Tables.DataGridView1.DataSource = tableCSV
        MsgBox("Done !")
        ComboCSV.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Counts rows with a positive PlayerID whose name is exactly one space and shows that number
    ''' in the toolbar. The sort does not affect the count.
    ''' </summary>
    Sub AfficherFreePlayer()

        Dim dv As DataView = New DataView(table)
        Dim freeplayers As Integer

        dv.Sort = "Nom ASC"
        dv.RowFilter = "PlayerID >0 and Nom = ' '"

        freeplayers = dv.Count
        ToolStripTextBox_FreePlayers.Text = freeplayers

    End Sub
    ''' <summary>
    ''' Runs two passes over the ComboBox1 mode. The first sets whether ComboSelec is enabled and
    ''' either fills ListPlayer or refills ComboSelec. The second rebuilds the list from
    ''' ComboSelec's current choice for modes 2, 3, 4, 7 and 8. Modes 2 and 4 are therefore built
    ''' twice, and modes 7 and 8 build the list only in the second pass, after index 0 is selected.
    ''' </summary>
    Sub AfficherListPlayer()

        Dim selec As Integer
        Dim positiontactic As Integer
        Dim score As Integer
        Dim position As String
        Dim z As Integer

        selec = ComboBox1.SelectedIndex
        ' score is read before the first pass, and mode 2 uses it there. The second pass reads
        ' ComboSelec again.
        score = ComboSelec.SelectedIndex

        Select Case selec
            Case 0

                ComboSelec.Enabled = False

                TriJoueursParIndex()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 1

                ComboSelec.Enabled = False
                TriJoueursParOrdreAlpha()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 2
                ComboSelec.Enabled = True
                TriJoueursParNationalite(score)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 4
                ComboSelec.Enabled = True
                ' SelectedItem is converted implicitly to String and is Nothing when nothing is
                ' selected.
                position = ComboSelec.SelectedItem
                TriJoueursParPosition(position)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 5
                ComboSelec.Enabled = False
                TriJoueursSansClub()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 6
                ComboSelec.Enabled = False
                TriJoueursSansClubETselection()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 7
                ComboSelec.Enabled = True
                ComboSelec.Items.Clear()
                AfficherCapacitesComboSelec()
                ComboSelec.SelectedIndex = 0

                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 8
                ComboSelec.Enabled = True
                ComboSelec.Items.Clear()
                AfficherCapacitesSpecialesComboSelec()
                ComboSelec.SelectedIndex = 0
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            ' Modes 9–11 list names directly from tableDuplicate, tableDuplicate2 or tableSearch
            ' in row order, without the shared vuetriee view.
            Case 9
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                For z = 0 To tableDuplicate.Rows.Count - 1
                    ListPlayer.Items.Add(tableDuplicate.Rows(z).Item("Nom"))
                Next
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 10
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                For z = 0 To tableDuplicate2.Rows.Count - 1
                    ListPlayer.Items.Add(tableDuplicate2.Rows(z).Item("Nom"))
                Next
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 11
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                For z = 0 To tableSearch.Rows.Count - 1
                    ListPlayer.Items.Add(tableSearch.Rows(z).Item("Nom"))
                Next
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 12
                ComboSelec.Enabled = False
                TriJoueursParSpecialFaces_Index()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

        End Select


        ' Second pass: clears ListPlayer before each rebuild so results are not appended to what
        ' the first pass produced.
        Select Case selec
            Case 2
                score = ComboSelec.SelectedIndex
                ListPlayer.Items.Clear()
                TriJoueursParNationalite(score)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 3
                score = ComboSelec.SelectedIndex
                ListPlayer.Items.Clear()
                TriJoueursParEquipe(score)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 4
                ListPlayer.Items.Clear()
                position = ComboSelec.SelectedItem
                TriJoueursParPosition(position)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 7
                ListPlayer.Items.Clear()
                positiontactic = ComboSelec.SelectedIndex
                TriJoueursParCapacite(positiontactic)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "


            Case 8
                ListPlayer.Items.Clear()
                positiontactic = ComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(positiontactic)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

        End Select

        ' Recounts free players after every list rebuild.
        AfficherFreePlayer()

    End Sub

    ''' <summary>
    ''' Replaces vuetriee with table sorted by Index, excluding rows whose PlayerID is not positive.
    ''' ListPlayer item k shows view row k, so list positions map directly onto vuetriee.
    ''' </summary>
    Public Sub TriJoueursParIndex()

        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)
        vuetriee.Sort = "Index ASC"
        vuetriee.RowFilter = "PlayerID >0"

        Dim number As Integer
        Dim i As Integer

        number = vuetriee.Count

        For i = 0 To number - 1
            ListPlayer.Items.Add(vuetriee(i)("Nom"))
        Next

    End Sub


    ''' <summary>
    ''' Same as TriJoueursParIndex but sorted by name, so list positions follow alphabetical order
    ''' in the new vuetriee.
    ''' </summary>
    Private Sub TriJoueursParOrdreAlpha()

        ListPlayer.Items.Clear()

        vuetriee = New DataView(table)
        vuetriee.Sort = "Nom ASC"
        vuetriee.RowFilter = "PlayerID >0"

        Dim number As Integer
        Dim i As Integer

        number = vuetriee.Count

        For i = 0 To number - 1
            ListPlayer.Items.Add(vuetriee(i)("Nom"))
        Next


    End Sub


End Class
