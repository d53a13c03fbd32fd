' Adds CSV import and export of team rosters to the Editeur form, driven by two menu handlers that
' both take the selected ListTeam index as a row index into DtTeam. The import reads a
' semicolon-separated file into tableCSVTeam, one row per line after the header, and shows it in
' the Show_Tables grid. It then compares that row count with the filled slots in TableFormationTmp
' and with the blank-named players in table, and opens the ImportTeamCSV dialog with the results.
' The export writes a team block, built from the selected DtTeam row and the first
' TableFormationTmp row, followed by 32 player rows from TableFormationTmp. Neither handler loads
' TableFormationTmp; both read it as it stands when clicked.
Imports System.Runtime.InteropServices
Imports System.Text
Imports PelsaVan.ChangeMapMode
Imports System.IO
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports System.IO.File
Imports System.Xml.Serialization
Imports PESLib
Imports PESLib.Player
Imports PESLib.Common
Imports PESLib.Selection
Imports System.Media
Imports PESLib.IDPlayers
Imports PESLib.Graphics
Imports PelsaVan.modFDBProEvo
Imports PelsaVan.ConstantsFDB

Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' After an import this still points at the last row that was added to tableCSVTeam.
    ''' </summary>
    Public rowCSV As DataRow
    ''' <summary>
    ''' Replaced by a new table on every import. It has 87 columns, 86 CSV fields plus a data-row
    ''' index, and is bound to the Show_Tables grid; its row count feeds the dialog labels.
    ''' </summary>
    Public tableCSVTeam As DataTable

#Region " Front Stadium "
#End Region

#Region "ImportTeamCSV"

    ''' <summary>
    ''' Fills tableCSVTeam from the chosen file, then sets Label4, Label5, Label6 and Label8 on
    ''' ImportTeamCSV before showing it modally.
    ''' </summary>
    Private Sub ImportTeamRostersFromcsvFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportTeamRostersFromcsvFileToolStripMenuItem.Click

        ' A team must be selected. With no selection the index is -1 and nothing is imported.
        Dim i = ListTeam.SelectedIndex
        If i < 0 Then Exit Sub

        Dim filePath As String = ""
        Dim TeamName1 As String = DtTeam.Rows(i)("TeamName1")
        tableCSVTeam = New DataTable
        OpenFileDialog10.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog10.Title = "Import Team Rosers in .csv format file"
        OpenFileDialog10.FileName = ""
        OpenFileDialog10.Filter = "(*.csv)|*.csv"
        filePath = OpenFileDialog10.FileName

        If OpenFileDialog10.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' With Integer arguments the String overload of Add is used, so the columns are named "0"
        ' through "86".
        For j As Integer = 0 To 86
            tableCSVTeam.Columns.Add(j)
        Next
        Dim Reader As StreamReader = Nothing

        ' Encoding choice: 0 is the system default code page, 1 ASCII, 2 UTF-16 little-endian, 3
        ' UTF-8.
        Select Case Import_Encoding
            Case 0
                Reader = New StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.Default)
            Case 1
                Reader = New StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.ASCII)
            Case 2
                Reader = New StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.Unicode)
            Case 3
                Reader = New StreamReader(OpenFileDialog10.FileName, System.Text.Encoding.UTF8)
        End Select

        ' The late-bound FileSystemObject is used only to count lines. Mode 1 opens it for reading
        ' and format 0 reads it as ASCII. The StreamReader above does the actual parsing.
        Dim FSO = CreateObject("Scripting.FileSystemObject")
        Dim MyTextFile = FSO.opentextfile(OpenFileDialog10.FileName, 1, 0)
        Dim szReader As String
        While MyTextFile.AtEndOfStream <> True
            szReader = MyTextFile.readall
            maxLine = MyTextFile.Line - 1
            If szReader.Length > 0 AndAlso Not (szReader.EndsWith(vbLf) OrElse szReader.EndsWith(vbCr)) Then maxLine = MyTextFile.Line
        End While

        MyTextFile.Close()
        ' The bar advances by one per file line, header included.
        ToolStripProgressBar1.Step = 1
        ToolStripProgressBar1.Minimum = 0

        Dim Line As String
        Dim array As Object

        Try
        ' Pass 0 consumes the header line, and passes 1 to maxLine - 1 become rows. Each data line
        ' needs at least 86 fields; a shorter one makes array(j) throw, and the Finally still
        ' closes the reader. Extra fields are ignored.
        For a As Integer = 0 To maxLine - 1

            ' Maximum gets the same value on every pass, so after maxLine steps from 0 the bar is
            ' full.
            ToolStripProgressBar1.Maximum = maxLine - 1
            Line = Reader.ReadLine
            ' Split on a semicolon gives an array of strings, so every column value is stored as
            ' text.
            array = Split(Line, ";")
            If a > 0 Then
                rowCSV = tableCSVTeam.NewRow
                For j As Integer = 0 To 85
                    rowCSV(j) = array(j)
                Next
                ' Zero-based position among data lines; for example, the third line of the file (a
                ' = 2) is stored as 1.
                rowCSV(86) = a - 1
                tableCSVTeam.Rows.Add(rowCSV)

            End If

            ToolStripProgressBar1.PerformStep()
        Next

        ' The grid shows the imported table before the counts are computed.
        Show_Tables.DataGridView1.DataSource = tableCSVTeam
        Finally
        Reader.Close()
        End Try


        ' CountTmp is the number of slots in the current formation that hold a player ID above
        ' zero.
        Dim TeamTmp As DataView
        Dim CountTmp As Integer
        TeamTmp = New DataView(TableFormationTmp)
        TeamTmp.RowFilter = "IDJoueur > 0"

        CountTmp = TeamTmp.Count
        ImportTeamCSV.Label4.Text = CountTmp & " players_OF2011 - " & DtTeam.Rows(i)("Teamname1")

        Dim Team As DataView
        Dim Count As Integer
        ' This view has no filter, so Count is every imported row.
        Team = New DataView(tableCSVTeam)


        Count = Team.Count
        ImportTeamCSV.Label5.Text = Count & " players_OF2011 "
        Dim FreeEd As Integer

        Dim tmpdataView2 As DataView
        ' Counts rows of table whose PlayerID is above zero and whose Nom is exactly one space.
        ' The sort order does not affect the count.
        tmpdataView2 = New DataView(table)
        tmpdataView2.Sort = "Nom ASC"
        tmpdataView2.RowFilter = "PlayerID >0 and Nom = ' '"

        FreeEd = tmpdataView2.Count
        ImportTeamCSV.Label6.Text = "You have " & FreeEd & " Free Edited Players !"

        Dim ResultDif As Object
        ' For example, 25 imported rows against 22 filled slots shows "need 3". 20 against 22
        ' gives -2 and takes the second message. Equal counts show "need 0".
        ResultDif = Count - CountTmp


        If ResultDif >= 0 Then
            ImportTeamCSV.Label8.Text = "You need " & ResultDif & " Free Edited Players to do this transfer !"
        Else
            ImportTeamCSV.Label8.Text = "You don't need more free edited players_OF2011 do this transfer !"
        End If

        ' Modal, so this handler returns only after the dialog closes.
        ImportTeamCSV.ShowDialog()

    End Sub

    ''' <summary>
    ''' Writes the selected team to a CSV file. The file has a header and value line for team
    ''' settings, a blank line, then a header and 32 player lines, all joined by CsvSeparator.
    ''' </summary>
    Private Sub ExportTeamAsTeamfiletmToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportTeamAsTeamfiletmToolStripMenuItem.Click

        Dim i = ListTeam.SelectedIndex
        If i < 0 Then Exit Sub
        Dim TeamName1 As String = DtTeam.Rows(i)("TeamName1")

        Dim DialogSave As New SaveFileDialog
        DialogSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        DialogSave.Title = "Export Team as Teamfile in .csv format file"
        ' Proposes the team name as the file name. False below truncates any existing file instead
        ' of appending.
        DialogSave.FileName = TeamName1 & ".csv"
        DialogSave.Filter = "(*.csv)|*.csv"

        If DialogSave.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim Path = DialogSave.FileName


            Dim oWrite As StreamWriter = Nothing

            ' Same mapping as the import: 0 default code page, 1 ASCII, 2 UTF-16, 3 UTF-8.
            Select Case Export_Encoding
                Case 0
                    oWrite = New StreamWriter(DialogSave.FileName, False, System.Text.Encoding.Default)
                Case 1
                    oWrite = New StreamWriter(DialogSave.FileName, False, System.Text.Encoding.ASCII)
                Case 2
                    oWrite = New StreamWriter(DialogSave.FileName, False, System.Text.Encoding.Unicode)
                Case 3
                    oWrite = New StreamWriter(DialogSave.FileName, False, System.Text.Encoding.UTF8)
            End Select

            'entete des champs
            oWrite.Write("Team Name") : oWrite.Write(CsvSeparator)
            oWrite.Write("Team Abrev") : oWrite.Write(CsvSeparator)
            oWrite.Write("Stadium") : oWrite.Write(CsvSeparator)
            oWrite.Write("Chants") : oWrite.Write(CsvSeparator)
            oWrite.Write("Banner") : oWrite.Write(CsvSeparator)
            oWrite.Write("Fan Color 1") : oWrite.Write(CsvSeparator)
            oWrite.Write("Fan Color 2") : oWrite.Write(CsvSeparator)
            oWrite.Write("Fan Color 3") : oWrite.Write(CsvSeparator)
            oWrite.Write("FKL") : oWrite.Write(CsvSeparator)
            oWrite.Write("FKS") : oWrite.Write(CsvSeparator)
            oWrite.Write("FK2") : oWrite.Write(CsvSeparator)
            oWrite.Write("CKL") : oWrite.Write(CsvSeparator)
            oWrite.Write("CKR") : oWrite.Write(CsvSeparator)
            oWrite.Write("Pen") : oWrite.Write(CsvSeparator)
            oWrite.Write("Cap") : oWrite.Write(CsvSeparator)
            oWrite.Write("GamePlanB") : oWrite.Write(CsvSeparator)
            oWrite.Write("GamePlanA") : oWrite.Write(CsvSeparator)
            oWrite.Write("GamePlanY") : oWrite.Write(CsvSeparator)
            oWrite.Write("GamePlanX") : oWrite.Write(CsvSeparator)
            oWrite.Write("JoueurMontantAttaque") : oWrite.Write(CsvSeparator)
            oWrite.Write("JoueurMontantAttaque2") : oWrite.Write(CsvSeparator)
            oWrite.Write("JoueurMontantAttaque3") : oWrite.Write(CsvSeparator)
            oWrite.Write("OverlapCB") : oWrite.Write(CsvSeparator)
            oWrite.Write("ModifierPlanJeu") : oWrite.Write(CsvSeparator)
            oWrite.Write("ChgtAD") : oWrite.Write(CsvSeparator)
            oWrite.Write("LigneArriereN") : oWrite.Write(CsvSeparator)
            oWrite.Write("HorsJeuN") : oWrite.Write(CsvSeparator)
            oWrite.Write("LigneArriereA") : oWrite.Write(CsvSeparator)
            oWrite.Write("HorsJeuA") : oWrite.Write(CsvSeparator)
            oWrite.Write("LigneArriereB") : oWrite.Write(CsvSeparator)
            ' WriteLine(CsvSeparator) writes the separator and then the line break, so every line
            ' ends with a trailing separator.
            oWrite.Write("HorsJeuB") : oWrite.WriteLine(CsvSeparator)

            ' Values follow the header order. Team fields come from DtTeam row i, and set-piece
            ' and tactic fields come from TableFormationTmp row 0.
            oWrite.Write(DtTeam.Rows(i)("TeamName1")) : oWrite.Write(CsvSeparator)
            oWrite.Write(DtTeam.Rows(i)("TeamAbrev")) : oWrite.Write(CsvSeparator)
            oWrite.Write(DtTeam.Rows(i)("Stadium")) : oWrite.Write(CsvSeparator)
            oWrite.Write(DtTeam.Rows(i)("Chants")) : oWrite.Write(CsvSeparator)
            ' The Banner column is always written as the literal "0", not read from a table.
            oWrite.Write("0") : oWrite.Write(CsvSeparator)
            oWrite.Write(DtTeam.Rows(i)("Color1")) : oWrite.Write(CsvSeparator)
            oWrite.Write(DtTeam.Rows(i)("Color2")) : oWrite.Write(CsvSeparator)
            oWrite.Write(DtTeam.Rows(i)("Color3")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("FKL")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("FKS")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("FK2")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("CKL")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("CKR")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("Pen")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("Cap")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("GamePlanB")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("GamePlanA")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("GamePlanY")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("GamePlanX")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("JoueurMontantAttaque")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("JoueurMontantAttaque2")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("JoueurMontantAttaque3")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("OverlapCB")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("ModifierPlanJeu")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("ChgtAD")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("LigneArriereN")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("HorsJeuN")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("LigneArriereA")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("HorsJeuA")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("LigneArriereB")) : oWrite.Write(CsvSeparator)
            oWrite.Write(TableFormationTmp.Rows(0)("HorsJeuB")) : oWrite.WriteLine(CsvSeparator)

            ' An empty line separates the team block from the player block.
            oWrite.WriteLine()
            ' Player header with 19 columns, matching the per-player writes below.
            oWrite.Write("N°") : oWrite.Write(CsvSeparator)
            oWrite.Write("Nom") : oWrite.Write(CsvSeparator)
            oWrite.Write("IDJoueur") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerOrder") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPosition") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionX") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionY") : oWrite.Write(CsvSeparator)
            oWrite.Write("AttackArrow") : oWrite.Write(CsvSeparator)
            oWrite.Write("Defence") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionPA") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionXPA") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionYPA") : oWrite.Write(CsvSeparator)
            oWrite.Write("AttackArrowPA") : oWrite.Write(CsvSeparator)
            oWrite.Write("DefencePA") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionPB") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionXPB") : oWrite.Write(CsvSeparator)
            oWrite.Write("PlayerPositionYPB") : oWrite.Write(CsvSeparator)
            oWrite.Write("AttackArrowPB") : oWrite.Write(CsvSeparator)
            oWrite.Write("DefencePB") : oWrite.WriteLine(CsvSeparator)

            ' Writes exactly 32 player rows; if TableFormationTmp has fewer than 32 rows, Rows(j)
            ' throws.
            For j As Integer = 0 To 31

                'Ecriture des données du joueur en cours
                oWrite.Write(TableFormationTmp.Rows(j)("N°")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("Nom")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("IDJoueur")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerOrder")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPosition")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionX")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionY")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("AttackArrow")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("Defence")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionPA")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionXPA")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionYPA")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("AttackArrowPA")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("DefencePA")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionPB")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionXPB")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("PlayerPositionYPB")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("AttackArrowPB")) : oWrite.Write(CsvSeparator)
                oWrite.Write(TableFormationTmp.Rows(j)("DefencePB")) : oWrite.WriteLine(CsvSeparator)

            Next

            ' Closing flushes the buffered writer, so the file is complete only once this runs.
            oWrite.Close()

        End If
    End Sub


#End Region

#Region " Query update "
#End Region


#Region "List Club Team"

#End Region
End Class
