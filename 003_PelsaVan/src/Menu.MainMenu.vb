' Imports a semicolon- or comma-separated player table into the shared tableCSV DataTable and
' binds it to the grid on Show_Tables. The click handler picks a reader encoding from the general
' settings, counts lines in a separate FileSystemObject pass, then reads the header to learn the
' column count. Rows from an 87-field file are padded with "FALSE", and rows from a 119-field file
' are reordered. Both end up in the same 121-column layout, with the zero-based row number in
' column 118. Afterwards it reports the detected format and resets LoadCSV and ComboCSV.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Set back to 0 at the end of the import handler, whichever format was loaded.
    ''' </summary>
    Public LoadCSV As Integer


    Private Sub LoadcsvFilegeneratedByPROEVOEditingStudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadcsvFilegeneratedByPROEVOEditingStudioToolStripMenuItem.Click
        OpenFileDialog10.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog10.Title = "Load .csv file (made by PRO EVO Editing Studio 2008/2009/2010/2011)"
        OpenFileDialog10.FileName = ""
        OpenFileDialog10.Filter = "(*.csv)|*.csv"
        Dim fname As String = OpenFileDialog10.FileName

        ' Cancelling returns before tableCSV is replaced, so the previously loaded table stays in
        ' place.
        If OpenFileDialog10.ShowDialog() = Windows.Forms.DialogResult.Cancel Then : Exit Sub
        End If
        tableCSV = New DataTable

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0
        Label376.Text = OpenFileDialog10.FileName


        Dim fichier As System.IO.StreamReader = Nothing
        Dim encode As String = parametres_Generaux.Import_Encoding

        ' Import_Encoding is compared against 0 to 3: 0 uses the system ANSI code page, 1 ASCII, 2
        ' UTF-16 little-endian, 3 UTF-8.
        Select Case encode
            Case 0
                fichier = New System.IO.StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.Default)
            Case 1
                fichier = New System.IO.StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.ASCII)
            Case 2
                fichier = New System.IO.StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.Unicode)
            Case 3
                fichier = New System.IO.StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.UTF8)
        End Select


        'Gets the count of number of lines before for loop in order to end inner loop using do-until loop
        Dim objfile1
        objfile1 = CreateObject("Scripting.FileSystemObject")
        Dim objFile
        ' Mode 1 opens for reading and format 0 reads as ASCII; this pass only counts lines, apart
        ' from the reader opened above.
        objFile = objfile1.opentextfile(OpenFileDialog10.FileName, 1, 0)

        Do Until objFile.AtEndOfStream = True
            Dim fileContents As String
            fileContents = objFile.readall
            maxLine = objFile.Line - 1
            If fileContents.Length > 0 AndAlso Not (fileContents.EndsWith(vbLf) OrElse fileContents.EndsWith(vbCr)) Then maxLine = objFile.Line
        Loop
        objFile.Close()

        ' Every import builds the same 121-column table, whatever width the header has.
        Dim thecolumnvalue As Integer = 121
        Dim maxc As Integer = 0


        ''Formatage
        '119 elements pour DB 2010 , 87 pour 2009 et moins
        Try
        ' maxLine includes the header, so i = 0 is the header and i = 1 to maxLine - 1 are the
        ' data lines.
        For i As Integer = 0 To maxLine - 1 'nombre de lignes
            Dim lne As String
            ToolStripProgressBar1.Maximum = maxLine - 1
            Select Case i

                Case 0 ''Si c'est la premiere ligne on compte le nombre de colonne , et on detecte si le fichier est de la version 2009 ou 2010
                    lne = fichier.ReadLine
                    Dim colonnes As Object
                    ' Each line picks its own separator: semicolon if the line contains one,
                    ' otherwise comma.
                    If lne.Contains(";") Then '' En fonction du charactere qui separe les colonnes
                        colonnes = Split(lne, ";")
                        maxc = colonnes.length
                    Else
                        colonnes = Split(lne, ",")
                        maxc = colonnes.length
                    End If

                    ' Columns are named "0" to "120", so later code addresses them by index in
                    ' both formats.
                    For count As Integer = 0 To thecolumnvalue - 1
                        tableCSV.Columns.Add(CStr(count)) ' ajout des colonnes
                    Next
                Case Else
                    ' A header width other than 87 or 119 matches neither case, so no further
                    ' lines are read and the table keeps its columns but gets no rows.
                    Select Case maxc

                        Case Is = 87

                            lne = fichier.ReadLine

                            Dim lgnc As Object

                            If lne.Contains(";") Then
                                lgnc = Split(lne, ";")
                            Else
                                lgnc = Split(lne, ",")
                            End If

                            rowCSV = tableCSV.NewRow
                            For v As Integer = 0 To 85
                                rowCSV.Item(v) = lgnc(v)
                            Next

                            ' Column 86 and columns 87 to 117 have no source in the 87-field
                            ' format and get the text "FALSE"; source field 86 is not copied.
                            rowCSV.Item(86) = "FALSE"

                            For b As Integer = 87 To 117
                                rowCSV.Item(b) = "FALSE"
                            Next

                            ' Column 118 holds the zero-based data row index: the first data line,
                            ' i = 1, gets 0.
                            rowCSV.Item(118) = i - 1
                            tableCSV.Rows.Add(rowCSV) ''ajout d'objet ligne
                        Case Is = 119

                            lne = fichier.ReadLine

                            Dim lgnc As Object

                            If lne.Contains(";") Then
                                lgnc = Split(lne, ";")
                            Else
                                lgnc = Split(lne, ",")
                            End If

                            rowCSV = tableCSV.NewRow


                            ' Fields 0 to 52 keep their positions, while columns 53 to 86 are
                            ' gathered from scattered source fields to match the 87-field layout.
                            For v As Integer = 0 To 52
                                rowCSV.Item(v) = lgnc(v)
                            Next
                            rowCSV.Item(53) = lgnc(96)
                            rowCSV.Item(54) = lgnc(97)
                            rowCSV.Item(55) = lgnc(98)
                            rowCSV.Item(56) = lgnc(54)
                            rowCSV.Item(57) = lgnc(99)
                            rowCSV.Item(58) = lgnc(55)
                            rowCSV.Item(59) = lgnc(100)
                            rowCSV.Item(60) = lgnc(56)
                            rowCSV.Item(61) = lgnc(101)
                            rowCSV.Item(62) = lgnc(102)
                            rowCSV.Item(63) = lgnc(103)
                            rowCSV.Item(64) = lgnc(104)
                            rowCSV.Item(65) = lgnc(105)
                            rowCSV.Item(66) = lgnc(57)
                            rowCSV.Item(67) = lgnc(58)
                            rowCSV.Item(68) = lgnc(59)
                            rowCSV.Item(69) = lgnc(60)
                            rowCSV.Item(70) = lgnc(61)
                            rowCSV.Item(71) = lgnc(62)
                            rowCSV.Item(72) = lgnc(63)
                            rowCSV.Item(73) = lgnc(64)
                            rowCSV.Item(74) = lgnc(65)
                            rowCSV.Item(75) = lgnc(66)
                            rowCSV.Item(76) = lgnc(107)
                            rowCSV.Item(77) = lgnc(108)
                            rowCSV.Item(78) = lgnc(109)
                            rowCSV.Item(79) = lgnc(110)
                            rowCSV.Item(80) = lgnc(111)
                            rowCSV.Item(81) = lgnc(112)
                            rowCSV.Item(82) = lgnc(113)
                            rowCSV.Item(83) = lgnc(114)
                            rowCSV.Item(84) = lgnc(115)
                            rowCSV.Item(85) = lgnc(116)
                            rowCSV.Item(86) = lgnc(53)

                            ' Column 87 takes field 67 and column 117 takes field 97.
                            For b As Integer = 87 To 117
                                rowCSV.Item(b) = lgnc(b - 20) ''De 87 a 117
                            Next

                            ' maxc - 1 is 118 here, the same row-index column as in the 87-field
                            ' branch.
                            rowCSV.Item(maxc - 1) = i - 1
                            tableCSV.Rows.Add(rowCSV) ''ajout d'objet ligne
                    End Select

            End Select

            ' Maximum is reassigned on every pass but stays maxLine - 1; PerformStep advances by
            ' the bar's Step value.
            ToolStripProgressBar1.PerformStep()
        Next
        Show_Tables.DataGridView1.DataSource = tableCSV
        Finally
        ' This runs even when a short row makes an index lookup throw, so the StreamReader is
        ' closed before the exception leaves the handler.
        fichier.Close()
        End Try

        ' Other column counts show no message, though the grid is still bound to the row-less
        ' table.
        Select Case maxc ''Si il s'agit d'un fichier 2009 ou 2010 on affiche une alerte
            Case 87
                MessageBox.Show(OpenFileDialog10.SafeFileName + " have been imported !" & vbCrLf & "[CSV Version 2009]", "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 119
                MessageBox.Show(OpenFileDialog10.SafeFileName + " have been imported !" & vbCrLf & "[CSV Version 2010]", "PEES Import Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select

        LoadCSV = 0
        ' Setting SelectedIndex may raise ComboCSV's selection-change handlers.
        ComboCSV.SelectedIndex = 0


    End Sub

End Class
