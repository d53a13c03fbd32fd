' Replaces the attributes of the players in the in-memory player table with the values from a CSV
' file the user picks, matching each data line to a table row purely by its position. The click
' handler opens the file in the encoding chosen by Import_Encoding and skips the header line. It
' splits each following line into fields and writes fixed field indexes into named columns of
' table, turning the nationality text into its ID through TableNationalite. It stops at end of
' file or after NB_Max_Players_OF_2011 data lines, whichever comes first, then closes the reader
' and refreshes the player list.
Imports PES2014Lib
Imports System.IO
Imports System.Text

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended



    ''' <summary>
    ''' Overwrites existing rows only and never adds or removes any, so the table must already hold
    ''' at least as many rows as the file has data lines that get read.
    ''' </summary>
    Private Sub ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem.Click
        OpenFileDialog10.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Me.OpenFileDialog10.Title = "Open .csv file"
        ' Proposes the file name an export for the same game version would use, so importing such
        ' an export back only needs a confirm.
        OpenFileDialog10.FileName = Original_Game_Version & "_Players_export.csv"
        Me.OpenFileDialog10.Filter = "(*.csv)|*.csv"
        Dim File As String = Me.OpenFileDialog10.FileName
        ' Cancelling leaves the table untouched, since no reader has been opened yet.
        If OpenFileDialog10.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Me.ToolStripProgressBar1.Minimum = 0
        Me.ToolStripProgressBar1.Value = 0


        Dim Data As String
        Dim TabInfo As Object
        Dim i As Integer
        Dim NationID As Integer
        Dim NationRowIndex As Integer
        Dim DvNationalite As DataView
        Dim SR As StreamReader = Nothing
        ' Values 0 to 3 pick Encoding.Default, ASCII, UTF-16 little endian or UTF-8. This
        ' StreamReader constructor still lets a byte order mark in the file override the choice,
        ' but a file without one must be read in the encoding it was written in, or accented names
        ' come out garbled.
        Select Case Import_Encoding
            Case 0
                SR = New StreamReader(Me.OpenFileDialog10.FileName, Encoding.Default)
            Case 1
                SR = New StreamReader(Me.OpenFileDialog10.FileName, Encoding.ASCII)
            Case 2
                SR = New StreamReader(Me.OpenFileDialog10.FileName, Encoding.Unicode)
            Case 3
                SR = New StreamReader(Me.OpenFileDialog10.FileName, Encoding.UTF8)
        End Select
        ' The view is built once and reused for every line's nationality lookup.
        DvNationalite = New DataView(TableNationalite)
        'add the exact number of players of the game +1
        For i = 0 To NB_Max_Players_OF_2011
            Me.ToolStripProgressBar1.Maximum = NB_Max_Players_OF_2011
            Data = SR.ReadLine
            ' A file shorter than the limit ends the loop early, and rows past its last data line
            ' keep their current values.
            If Data Is Nothing Then Exit For
            'Use semicolon to split values if the line contains one, else use comma.
            If Data.Contains(";") Then
                TabInfo = Split(Data, ";")
            Else
                TabInfo = Split(Data, ",")
            End If

            'Do not overwrite first line of CSV file (corresponding to headers)
            If i > 0 Then
                table.Rows((i) - 1).Item("Nom") = TabInfo(1)
                table.Rows((i) - 1).Item("NomDos") = TabInfo(2)
                table.Rows((i) - 1).Item("EspacementLettre") = TabInfo(3)
                table.Rows((i) - 1).Item("Age") = TabInfo(4)
                ' Find searches on the sort key, so the sort must be set to Nationalite before the
                ' lookup. Setting it again on each line gives the same result.
                DvNationalite.Sort = "Nationalite"
                ' Returns the index of the row whose Nationalite equals the text exactly, or -1
                ' when none matches.
                NationRowIndex = DvNationalite.Find(TabInfo(5))
                ' If the nationality text is not found, the player keeps his nationality.
                If NationRowIndex >= 0 Then NationID = CInt(DvNationalite(NationRowIndex)("ID").ToString)

                ' Repeating the same test keeps a NationID left over from an earlier line from
                ' being copied onto this player.
                If NationRowIndex >= 0 Then table.Rows((i) - 1).Item("Nationalite") = NationID
                ' Values are assigned as text and the DataTable converts each one to its column
                ' type. A text that can't be converted, or a line with fewer than 126 fields,
                ' raises an exception mid-import, and rows written before it stay overwritten.
                table.Rows((i) - 1).Item("PiedFort") = TabInfo(6)
                table.Rows((i) - 1).Item("Coteprefere") = TabInfo(7)
                table.Rows((i) - 1).Item("Taille") = TabInfo(8)
                table.Rows((i) - 1).Item("Poids") = TabInfo(9)
                table.Rows((i) - 1).Item("PrPiedFaible") = TabInfo(10)
                table.Rows((i) - 1).Item("FrPiedFaible") = TabInfo(11)
                table.Rows((i) - 1).Item("Endurance") = TabInfo(12)
                table.Rows((i) - 1).Item("FrequenceBlessure") = TabInfo(13)
                table.Rows((i) - 1).Item("Positionenregistree") = TabInfo(14)
                table.Rows((i) - 1).Item("GB") = TabInfo(15)
                table.Rows((i) - 1).Item("LAC") = TabInfo(16)
                table.Rows((i) - 1).Item("SAC") = TabInfo(17)
                table.Rows((i) - 1).Item("AR") = TabInfo(18)
                table.Rows((i) - 1).Item("MdF") = TabInfo(19)
                table.Rows((i) - 1).Item("AL") = TabInfo(20)
                table.Rows((i) - 1).Item("MC") = TabInfo(21)
                table.Rows((i) - 1).Item("ML") = TabInfo(22)
                table.Rows((i) - 1).Item("MO") = TabInfo(23)
                table.Rows((i) - 1).Item("AI") = TabInfo(24)
                table.Rows((i) - 1).Item("SA") = TabInfo(25)
                table.Rows((i) - 1).Item("AV") = TabInfo(26)
                table.Rows((i) - 1).Item("Attaque") = TabInfo(27)
                table.Rows((i) - 1).Item("Defense") = TabInfo(28)
                table.Rows((i) - 1).Item("Equilibre") = TabInfo(29)
                table.Rows((i) - 1).Item("ConditionPhysique") = TabInfo(30)
                table.Rows((i) - 1).Item("VitesseMaximum") = TabInfo(31)
                table.Rows((i) - 1).Item("Acceleration") = TabInfo(32)
                table.Rows((i) - 1).Item("Reaction") = TabInfo(33)
                table.Rows((i) - 1).Item("Agilite") = TabInfo(34)
                table.Rows((i) - 1).Item("PrDribble") = TabInfo(35)
                table.Rows((i) - 1).Item("VtDribble") = TabInfo(36)
                table.Rows((i) - 1).Item("PrPasseCourte") = TabInfo(37)
                table.Rows((i) - 1).Item("VtPasseCourte") = TabInfo(38)
                table.Rows((i) - 1).Item("PrPasseLongue") = TabInfo(39)
                table.Rows((i) - 1).Item("VtPasseLongue") = TabInfo(40)
                table.Rows((i) - 1).Item("PrecisionTir") = TabInfo(41)
                table.Rows((i) - 1).Item("PuissanceTir") = TabInfo(42)
                table.Rows((i) - 1).Item("TechniqueTir") = TabInfo(43)
                table.Rows((i) - 1).Item("PrecisionCF") = TabInfo(44)
                table.Rows((i) - 1).Item("Effet") = TabInfo(45)
                table.Rows((i) - 1).Item("Tete") = TabInfo(46)
                table.Rows((i) - 1).Item("Detente") = TabInfo(47)
                table.Rows((i) - 1).Item("Technique") = TabInfo(48)
                table.Rows((i) - 1).Item("Agressivite") = TabInfo(49)
                table.Rows((i) - 1).Item("Mental") = TabInfo(50)
                table.Rows((i) - 1).Item("TechniqueGardien") = TabInfo(51)
                table.Rows((i) - 1).Item("Jeud'equipe") = TabInfo(52)
                table.Rows((i) - 1).Item("Attack_Level") = TabInfo(53)
                table.Rows((i) - 1).Item("Reflexe") = TabInfo(54)
                table.Rows((i) - 1).Item("Passeur") = TabInfo(55)
                table.Rows((i) - 1).Item("Buteur1contre1") = TabInfo(56)
                table.Rows((i) - 1).Item("Penalty") = TabInfo(57)
                table.Rows((i) - 1).Item("Passesanscontrole") = TabInfo(58)
                table.Rows((i) - 1).Item("Exterieur") = TabInfo(59)
                table.Rows((i) - 1).Item("Marquage") = TabInfo(60)
                table.Rows((i) - 1).Item("TacleGlisse") = TabInfo(61)
                table.Rows((i) - 1).Item("Couverture") = TabInfo(62)
                table.Rows((i) - 1).Item("Defenseenligne") = TabInfo(63)
                table.Rows((i) - 1).Item("Gardiensurpenalty") = TabInfo(64)
                table.Rows((i) - 1).Item("Gardien1contre1") = TabInfo(65)
                table.Rows((i) - 1).Item("ToucheLongue") = TabInfo(66)
                table.Rows((i) - 1).Item("S14") = TabInfo(67)
                table.Rows((i) - 1).Item("S15") = TabInfo(68)
                table.Rows((i) - 1).Item("S16") = TabInfo(69)
                table.Rows((i) - 1).Item("S17") = TabInfo(70)
                table.Rows((i) - 1).Item("S18") = TabInfo(71)
                table.Rows((i) - 1).Item("S19") = TabInfo(72)
                table.Rows((i) - 1).Item("S20") = TabInfo(73)
                table.Rows((i) - 1).Item("S21") = TabInfo(74)
                table.Rows((i) - 1).Item("S22") = TabInfo(75)
                table.Rows((i) - 1).Item("S23") = TabInfo(76)
                table.Rows((i) - 1).Item("P01") = TabInfo(77)
                table.Rows((i) - 1).Item("P02") = TabInfo(78)
                table.Rows((i) - 1).Item("P03") = TabInfo(79)
                table.Rows((i) - 1).Item("P04") = TabInfo(80)
                table.Rows((i) - 1).Item("P05") = TabInfo(81)
                table.Rows((i) - 1).Item("P06") = TabInfo(82)
                table.Rows((i) - 1).Item("P07") = TabInfo(83)
                table.Rows((i) - 1).Item("P08") = TabInfo(84)
                table.Rows((i) - 1).Item("P09") = TabInfo(85)
                table.Rows((i) - 1).Item("P10") = TabInfo(86)
                table.Rows((i) - 1).Item("P11") = TabInfo(87)
                table.Rows((i) - 1).Item("P12") = TabInfo(88)
                table.Rows((i) - 1).Item("P13") = TabInfo(89)
                table.Rows((i) - 1).Item("P14") = TabInfo(90)
                table.Rows((i) - 1).Item("P15") = TabInfo(91)
                table.Rows((i) - 1).Item("P16") = TabInfo(92)
                table.Rows((i) - 1).Item("P17") = TabInfo(93)
                table.Rows((i) - 1).Item("P18") = TabInfo(94)
                table.Rows((i) - 1).Item("P19") = TabInfo(95)
                table.Rows((i) - 1).Item("Dribble") = TabInfo(96)
                table.Rows((i) - 1).Item("Garderleballonendribble") = TabInfo(97)
                table.Rows((i) - 1).Item("Placement") = TabInfo(98)
                table.Rows((i) - 1).Item("Leader") = TabInfo(99)
                table.Rows((i) - 1).Item("Buteur") = TabInfo(100)
                table.Rows((i) - 1).Item("Joueurdepointe") = TabInfo(101)
                table.Rows((i) - 1).Item("Lignes") = TabInfo(102)
                table.Rows((i) - 1).Item("Tiraucentre") = TabInfo(103)
                table.Rows((i) - 1).Item("Cote") = TabInfo(104)
                table.Rows((i) - 1).Item("Centre") = TabInfo(105)
                table.Rows((i) - 1).Item("SpecialCurling") = TabInfo(106)
                table.Rows((i) - 1).Item("MouvDribble") = TabInfo(107)
                table.Rows((i) - 1).Item("CoupFranc") = TabInfo(108)
                table.Rows((i) - 1).Item("TirauBut") = TabInfo(109)
                table.Rows((i) - 1).Item("Degagement") = TabInfo(110)
                table.Rows((i) - 1).Item("Danseapresbut1") = TabInfo(111)
                table.Rows((i) - 1).Item("Danseapresbut2") = TabInfo(112)
                ' Fields 113 to 116 are skipped, so whatever the file holds there never reaches
                ' the table.
                table.Rows((i) - 1).Item("Untucked") = TabInfo(117)
                table.Rows((i) - 1).Item("Tight_kit") = TabInfo(118)
                table.Rows((i) - 1).Item("FaceMode") = TabInfo(119)
                table.Rows((i) - 1).Item("FaceSlot") = TabInfo(120)
                table.Rows((i) - 1).Item("HairMode") = TabInfo(121)
                table.Rows((i) - 1).Item("HairSlot") = TabInfo(122)
                table.Rows((i) - 1).Item("Reputation") = TabInfo(123)
                table.Rows((i) - 1).Item("Boots") = TabInfo(124)
                ' Field 125 is the last one read, and any extra trailing fields on the line are
                ' ignored.
                table.Rows((i) - 1).Item("TypedeProgression") = TabInfo(125)
            End If


            ' Steps once for each line read, the header included, against a maximum of
            ' NB_Max_Players_OF_2011.
            Me.ToolStripProgressBar1.PerformStep()
        Next
        ' Releases the file handle once the last line has been read.
        SR.Close()
        ' SafeFileName shows only the file name, without its folder.
        MessageBox.Show(Me.OpenFileDialog10.SafeFileName & " have been imported !", "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        'Call the refresh of the player list
        AfficherListPlayer()
    End Sub




End Class
