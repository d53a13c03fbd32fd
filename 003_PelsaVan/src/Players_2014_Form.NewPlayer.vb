' Menu handlers for the player form: one adds a player row by copying a template record into the
' shared player byte buffer and giving it the lowest free ID in a fixed range, and two open web
' searches for the player name.
Imports System.IO

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub CreateNewPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewPlayerToolStripMenuItem.Click

        Dim dv As DataView = New DataView(Main_Form.Table_Players_2014)

        dv.Sort = ("ID ASC")
        ' Sorting by ID is required for Find below, and the filter keeps only the 160 IDs from
        ' 1048576 to 1048735.
        dv.RowFilter = "ID >= 1048576 and ID <= 1048735"
        Dim value As Integer = 1048576
        Dim iMax As Integer
        Dim index As Integer
        Dim selectedclub As Integer
        Dim selectedposition As Integer
        Dim listclub As Integer
        Dim numenreg As Integer
        Dim data As Byte()

        iMax = dv.Count

        ' A new player is created only while fewer than 160 IDs in the range are used.
        If iMax >= 0 And iMax <= 159 Then

            row = Main_Form.Table_Players_2014.NewRow

            ' Index is set to the row count before Add, so it equals the new row's position, which
            ' is also numenreg.
            row("Index") = Main_Form.Table_Players_2014.Rows.Count
            Main_Form.Table_Players_2014.Rows.Add(row)
            listclub = ToolStripComboBox1.SelectedIndex
            selectedclub = ToolStripListPlayer.SelectedIndex
            selectedposition = ToolStripComboSelec.SelectedIndex
            numenreg = Main_Form.Table_Players_2014.Rows.Count - 1
            data = File.ReadAllBytes(Path_Dummy_Players_2014)
            ' Skips the template's first 4 bytes and writes the rest into slot numenreg. For
            ' example, numenreg 5 starts at 4 + 5 × Data_Players_Lenght_2014.
            Buffer.BlockCopy(data, 4, Players_Data_OF2014, 4 + Data_Players_Lenght_2014 * numenreg, Data_Players_Lenght_2014 - 4)
            LireDataPlayer_2014(numenreg)

            ' Takes the lowest unused ID. If 1048576 and 1048577 are taken, the new row gets
            ' 1048578.
            While True
                index = dv.Find(value)
                If index < 0 Then
                    Main_Form.Table_Players_2014.Rows(numenreg)("ID") = value
                    Exit While
                End If
                value += 1
            End While

            ' When club list 1 is selected, the player list is not redrawn.
            Select Case ToolStripComboBox1.SelectedIndex
                Case 1
                Case Else
                    AfficherListPlayer()
            End Select

            AfficherFreePlayer()
            ToolStripListPlayer.SelectedIndex = numenreg

        ElseIf iMax = 160 Then
            MessageBox.Show("You can't create more players" & vbCrLf & "You have to reset a player first or generate a new one", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub SearchOnPSDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchOnPSDToolStripMenuItem.Click
        ' Escapes the name text so spaces or symbols survive in the query string.
        System.Diagnostics.Process.Start("http://pesstatsdatabase.com/PSD/Search.php?q=" & Uri.EscapeDataString(TextNom.Text) & "&Submit=Search")
    End Sub

    Private Sub SearchOnPSDForumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchOnPSDForumToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://pesstatsdatabase.com/search.php?keywords=" & Uri.EscapeDataString(TextNom.Text) & "&terms=all&author=&fid[]=7&sc=1&sf=titleonly&sk=t&sd=d&sr=topics&st=0&ch=300&t=0&submit=Search")
    End Sub
End Class
