Imports System.IO

''' <summary>
''' Handlers of Editeur's controls: each does what its control's name and the routines beside it
''' call for.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Shows the player selected in ListPlayer. ComboBox1 decides which source backs the list, and
    ''' the "Index" column of that source gives the player's row in table, as in TextBoxID_KeyUp.
    ''' </summary>
    Private Sub ListPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPlayer.SelectedIndexChanged, ListPlayer.Click
        Dim List_Index As Integer = ListPlayer.SelectedIndex
        If List_Index < 0 Then Exit Sub

        Dim SI As Integer = -1
        Select Case ComboBox1.SelectedIndex
            Case 0 To 2, 4 To 8, 12
                SI = vuetriee(List_Index)("Index")
            Case 3
                SI = TableFormationListPlayer.Rows(List_Index)("Index")
            Case 9
                SI = tableDuplicate.Rows(List_Index)("Index")
            Case 10
                SI = tableDuplicate2.Rows(List_Index)("Index")
            Case 11
                SI = tableSearch.Rows(List_Index)("Index")
        End Select

        If SI >= 0 Then
            ListIndex = List_Index
            Afficher_Player(SI)
        End If
    End Sub

    ''' <summary>
    ''' Transfer tab, first team: shows the player selected in ListView1 (row of TableFormationTmp1),
    ''' as ListView2_SelectedIndexChanged does for the second team.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.SelectedIndexChanged
        For Each Item As Integer In ListView1.SelectedIndices
            Dim Slot As Integer = TableFormationTmp1.Rows(Item)("Index")
            Afficher_Infos_Transferts_Tab(Slot)
            Afficher_Radar_Player1(Slot)
        Next
    End Sub

    Private Sub Button_Merge_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Merge_DB.Click
        Merge_DB()
    End Sub

    Private Sub CheckUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdateToolStripMenuItem.Click
        Parametres_Generaux.Main_Form.New_Check_For_Update(True)
    End Sub

    Private Sub ChecksumUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChecksumUtilityToolStripMenuItem.Click
        Checksum_2014.Show()
    End Sub

    ''' <summary>
    ''' Asks where to write the option file, then saves it there as Save does.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim Save1 As New SaveFileDialog
        Save1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Save1.Title = "Save Your Option File where you want"
        Save1.FileName = Original_OF_Name
        Save1.Filter = "Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Save1.ShowDialog(Me) = DialogResult.OK Then
            Path_OF = Save1.FileName
            ToolStripStatusLabel2.Text = Path_OF
            SaveToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub CheckBox140_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox140.CheckedChanged
        If CheckBox140.Checked Then
            CheckBox140.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox140.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Teams_Data_DB_2013) & " loaded (datas)"
        Else
            CheckBox140.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
            CheckBox140.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Teams_Data_DB_2013) & " not loaded (datas)"
        End If
    End Sub

#Region "Kit colours"

    Private Sub PictureBoxShirtColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBoxShirtColor.Click
        Choose_Kit_Color(PictureBoxShirtColor, "ShirtColor")
    End Sub

    Private Sub PictureBox_Second_Shirt_Color_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_Second_Shirt_Color.Click
        Choose_Kit_Color(PictureBox_Second_Shirt_Color, "SecondShirtColor")
    End Sub

    Private Sub PictureBoxShortColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBoxShortColor.Click
        Choose_Kit_Color(PictureBoxShortColor, "ShortColor")
    End Sub

    Private Sub PictureBoxSocksColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBoxSocksColor.Click
        Choose_Kit_Color(PictureBoxSocksColor, "SocksColor")
    End Sub

    ''' <summary>
    ''' Picks a colour for one part of the kit shown (the checked kit button gives the GKHome,
    ''' GKAway, PlHome or PlAway columns of DtTeam) and stores it with the 16-bit encoding of the
    ''' team colours (PictureBoxPlHomeColor_Click): 1 bit set, then 5 bits each of blue, green, red.
    ''' </summary>
    Private Sub Choose_Kit_Color(ByVal Picture As PictureBox, ByVal Part As String)
        Dim ID As Integer = ListTeam.SelectedIndex
        If ID < 0 Then Exit Sub

        Dim Kit As String
        If RdioBtnKitGKHome.Checked Then
            Kit = "GKHome"
        ElseIf RdioBtnKitGKAway.Checked Then
            Kit = "GKAway"
        ElseIf RdioBtnKitAway.Checked Then
            Kit = "PlAway"
        Else
            Kit = "PlHome"
        End If

        ColorDialog1.Color = Color.FromArgb(Picture.BackColor.R, Picture.BackColor.G, Picture.BackColor.B)
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Picture.BackColor = ColorDialog1.Color
        Dim R As Integer = CInt(Picture.BackColor.R / 255 * 31)
        Dim G As Integer = CInt(Picture.BackColor.G / 255 * 31)
        Dim B As Integer = CInt(Picture.BackColor.B / 255 * 31)
        DtTeam.Rows(ID).Item(Kit & Part) = CStr(&H8000 Or (B << 10) Or (G << 5) Or R)
    End Sub

#End Region

#Region "Players as .csv"

    Private Sub ExportAllPlayersIncsvFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportAllPlayersIncsvFileToolStripMenuItem.Click
        Dim Rows As New List(Of DataRow)
        For Each Player_Row As DataRow In table.Rows
            Rows.Add(Player_Row)
        Next
        Export_Players_csv(Rows, "All_Players.csv")
    End Sub

    ''' <summary>
    ''' Exports the players listed in ListPlayer, in list order, through the same source mapping as
    ''' ListPlayer_SelectedIndexChanged.
    ''' </summary>
    Private Sub ExportCurrentListPlayersAscsvFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportCurrentListPlayersAscsvFileToolStripMenuItem.Click
        Dim Rows As New List(Of DataRow)
        For List_Index As Integer = 0 To ListPlayer.Items.Count - 1
            Dim SI As Integer = -1
            Select Case ComboBox1.SelectedIndex
                Case 0 To 2, 4 To 8, 12
                    SI = vuetriee(List_Index)("Index")
                Case 3
                    SI = TableFormationListPlayer.Rows(List_Index)("Index")
                Case 9
                    SI = tableDuplicate.Rows(List_Index)("Index")
                Case 10
                    SI = tableDuplicate2.Rows(List_Index)("Index")
                Case 11
                    SI = tableSearch.Rows(List_Index)("Index")
            End Select
            If SI >= 0 Then Rows.Add(table.Rows(SI))
        Next
        Export_Players_csv(Rows, "Players_List.csv")
    End Sub

    ''' <summary>
    ''' Writes one header line with the columns of table, then one line per player, each field
    ''' followed by CsvSeparator, in the encoding the options set (Export_Encoding).
    ''' </summary>
    Private Sub Export_Players_csv(ByVal Rows As List(Of DataRow), ByVal File_Name As String)
        Dim SaveDialog As New SaveFileDialog()
        SaveDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveDialog.Title = "Export players in .csv format file"
        SaveDialog.FileName = File_Name
        SaveDialog.Filter = "(*.csv)|*.csv"
        If SaveDialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        Dim File_Encoding As System.Text.Encoding
        Select Case Export_Encoding
            Case "ASCII"
                File_Encoding = System.Text.Encoding.ASCII
            Case "Unicode"
                File_Encoding = System.Text.Encoding.Unicode
            Case "UTF8"
                File_Encoding = System.Text.Encoding.UTF8
            Case Else
                File_Encoding = System.Text.Encoding.Default
        End Select

        Using sw As New StreamWriter(SaveDialog.FileName, False, File_Encoding)
            For Each Column As DataColumn In table.Columns
                sw.Write(Column.ColumnName)
                sw.Write(CsvSeparator)
            Next
            sw.WriteLine()
            For Each Player_Row As DataRow In Rows
                For Each Column As DataColumn In table.Columns
                    sw.Write(Player_Row(Column).ToString)
                    sw.Write(CsvSeparator)
                Next
                sw.WriteLine()
            Next
        End Using
        MessageBox.Show(Rows.Count & " players exported", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
