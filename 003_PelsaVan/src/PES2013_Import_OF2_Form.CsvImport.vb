' Replaces the values of every existing player row in the main form's 2013 player table with the
' lines of a CSV file the user picks. The menu click handler opens a file dialog, builds a reader
' in the encoding named by Import_Encoding, then reads a header plus one line per table row,
' writing line n into row n - 1 by position. Each line is split on semicolons if it has any,
' otherwise on commas, and its fields are copied by fixed index into named columns. The
' nationality name is turned into an ID through a sorted view of the nationality table. The main
' form's progress bar advances once per line, and AfficherListPlayer runs at the end.
Imports System.IO
Imports PelsaVan.Parametres_2013
Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the menu item click. No rows are added or removed: the table's row count decides how
    ''' many lines are read, and any line past that count is ignored. The file needs a header line
    ''' followed by at least as many data lines as the table has rows, and each data line needs at
    ''' least 117 fields (indices 0 to 116).
    ''' </summary>
    Private Sub ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Open .csv file"
        ' The suggested name joins the game version from Parametres_2013 with
        ' "_Players_export.csv", so a file saved under that name is offered first. The starting
        ' folder is My Documents.
        OpenFileDialog1.FileName = Parametres_2013.Original_Game_Version_2013 & "_Players_export.csv"
        OpenFileDialog1.Filter = "(*.csv)|*.csv"
        Dim fname As String = OpenFileDialog1.FileName
        ' Cancel leaves the table and the progress bar untouched. Only OK goes on, with
        ' OpenFileDialog1.FileName holding the file the user chose.
        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub

        ' Resets the main form's progress bar before the loop. Its Maximum is set inside the loop.
        Parametres_Generaux.Main_Form.ToolStripProgressBar1.Minimum = 0
        Parametres_Generaux.Main_Form.ToolStripProgressBar1.Value = 0


        Dim REader As System.IO.StreamReader = Nothing
        ' Import_Encoding selects how the file's bytes are read: "ASCII", "Unicode" (UTF-16
        ' little-endian), "UTF8", any other value the system ANSI code page. ASCII turns every
        ' non-ASCII byte into '?', so accented names only survive with the others when they match
        ' how the file was saved.
        Select Case Parametres_Generaux.Import_Encoding
            Case "ASCII"
                REader = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.ASCII) 'ANSI encoding
            Case "Unicode"
                REader = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Unicode) 'UNICODE encoding
            Case "UTF8"
                REader = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.UTF8) 'UTF-8 encoding
            Case Else
                REader = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Default) 'default system

        End Select

        ' The view wraps the nationality table so a row can be found by its English name. It is
        ' built once and reused for every player line.
        Dim NationaliteView As DataView = New DataView(Parametres_Generaux.Main_Form.Table_Nationalites_2013)
        Dim index As Integer
        Dim nationNbr As Integer
        Dim ligne As String
        Dim a As Object
        For i = 0 To Parametres_Generaux.Main_Form.Table_Players_2013.Rows.Count()
            ' Maximum is set to the row count on every pass. The loop never adds rows, so the
            ' value is the same each time.
            Parametres_Generaux.Main_Form.ToolStripProgressBar1.Maximum = Parametres_Generaux.Main_Form.Table_Players_2013.Rows.Count()
            ligne = REader.ReadLine
            ' The separator is chosen per line. A line holding any semicolon is split on
            ' semicolons only, so commas inside its text stay within their fields. Any other line
            ' is split on commas.
            If ligne.Contains(";") Then
                a = Split(ligne, ";")
            Else
                a = Split(ligne, ",")
            End If
            ' When i = 0 the header line is read and split but never written. Every later line
            ' writes to row i - 1.
            If i > 0 Then
                ' Rows are matched by position, not by ID. PlayerID itself is overwritten with the
                ' first field, so the file's line order must follow the table's row order. Each
                ' value is the split text, which the row converts to the column's type when it is
                ' assigned.
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PlayerID") = a(0)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Nom") = a(1)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("NomDos") = a(2)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("EspacementLettre") = a(3)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Age") = a(4)

                ' Find searches on the view's sort column, so the sort must be Name_English before
                ' the call. It is set again on each pass with the same value.
                NationaliteView.Sort = "Name_English"
                ' Find returns the position of the row whose Name_English equals field 5, or -1
                ' when no row does.
                index = NationaliteView.Find(a(5))
                If index >= 0 Then
                    ' The ID is turned into text with ToString and then converted to Integer when
                    ' it is stored in nationNbr.
                    nationNbr = NationaliteView(index)("ID").ToString()
                    ' The nationality column stores the numeric ID found from the English name,
                    ' not the name text from the file; a name not in the table keeps the old ID.
                    Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Nationalite") = nationNbr
                End If
                ' From here every field is copied straight across, with the field index and the
                ' column advancing together up to field 103 (Danseapresbut2).
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PiedFort") = a(6)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Coteprefere") = a(7)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Taille") = a(8)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Poids") = a(9)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Positionenregistree") = a(10)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("GK") = a(11)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("SW") = a(12)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("CB") = a(13)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("LB") = a(14)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("RB") = a(15)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("DMF") = a(16)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("CMF") = a(17)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("LMF") = a(18)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("RMF") = a(19)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("AMF") = a(20)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("LWF") = a(21)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("RWF") = a(22)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("SS") = a(23)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("CF") = a(24)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Attaque") = a(25)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Defense") = a(26)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Tete") = a(27)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PrDribble") = a(28)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PrPasseCourte") = a(29)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("VtPasseCourte") = a(30)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PrPasseLongue") = a(31)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("VtPasseLongue") = a(32)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PrecisionTir") = a(33)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PrecisionCF") = a(34)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Effet") = a(35)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Technique") = a(36)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PrPiedFaible") = a(37)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("FrPiedFaible") = a(38)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("TechniqueGardien") = a(39)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Reaction") = a(40)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Agilite") = a(41)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("VtDribble") = a(42)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("VitesseMaximum") = a(43)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Equilibre") = a(44)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("ConditionPhysique") = a(45)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("PuissanceTir") = a(46)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Detente") = a(47)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("FrequenceBlessure") = a(48)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Agressivite") = a(49)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Acceleration") = a(50)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Endurance") = a(51)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Mental") = a(52)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Jeud'equipe") = a(53)
                ' P01 to P18 take fields 54 to 71 in order.
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P01") = a(54)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P02") = a(55)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P03") = a(56)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P04") = a(57)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P05") = a(58)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P06") = a(59)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P07") = a(60)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P08") = a(61)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P09") = a(62)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P10") = a(63)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P11") = a(64)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P12") = a(65)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P13") = a(66)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P14") = a(67)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P15") = a(68)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P16") = a(69)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P17") = a(70)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("P18") = a(71)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Passesanscontrole") = a(72)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Exterieur") = a(73)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("ToucheLongue") = a(74)
                ' S04 to S26 take fields 75 to 97 in order. No S01 to S03 column is set by this
                ' method.
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S04") = a(75)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S05") = a(76)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S06") = a(77)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S07") = a(78)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S08") = a(79)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S09") = a(80)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S10") = a(81)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S11") = a(82)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S12") = a(83)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S13") = a(84)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S14") = a(85)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S15") = a(86)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S16") = a(87)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S17") = a(88)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S18") = a(89)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S19") = a(90)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S20") = a(91)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S21") = a(92)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S22") = a(93)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S23") = a(94)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S24") = a(95)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S25") = a(96)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("S26") = a(97)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("MouvDribble") = a(98)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("CoupFranc") = a(99)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("TirauBut") = a(100)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Degagement") = a(101)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Danseapresbut1") = a(102)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Danseapresbut2") = a(103)
                ' Fields 104 to 107 are skipped, because Untucked reads field 108. Those four
                ' positions must still be present in the line, or every later column takes the
                ' wrong value.
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Untucked") = a(108)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Tight_kit") = a(109)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("FaceMode") = a(110)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("FaceSlot") = a(111)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("HairMode") = a(112)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("HairSlot") = a(113)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Reputation") = a(114)
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("Boots") = a(115)
                ' Field 116 is the last one read, so any field after it in a line is ignored.
                Parametres_Generaux.Main_Form.Table_Players_2013.Rows(i - 1)("TypedeProgression") = a(116)

            End If

            ' Steps once for each line read, header included.
            Parametres_Generaux.Main_Form.ToolStripProgressBar1.PerformStep()
        Next i

        ' The reader is closed only after the last expected line has been read.
        REader.Close()
        MessageBox.Show(OpenFileDialog1.SafeFileName & " have been imported !", "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' AfficherListPlayer is called only after every row has been written and the file closed.
        Call AfficherListPlayer()

    End Sub

End Class
