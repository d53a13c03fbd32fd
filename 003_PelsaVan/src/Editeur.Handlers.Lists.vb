Imports System.IO

''' <summary>
''' Handlers of Editeur's lists: the players ID database tab (ListView12 and the boxes of the player
''' shown, TabPage66), the league structure list and the banner preview.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Players ID database (TabPage66)"

    ''' <summary>
    ''' Lists TableIDPlayers in ListView12 in row order (Name, Index, ID, Real_Name), as Merge_DB
    ''' does after a merge, so a list row is the table row of the same position.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        ListView12.Items.Clear()
        For Each Row As DataRow In TableIDPlayers.Rows
            ListView12.Items.Add(New ListViewItem(New String() {Row("Name").ToString, Row("Index").ToString, Row("ID").ToString, Row("Real_Name").ToString}))
        Next
    End Sub

    ''' <summary>
    ''' Gives the player shown (TextBox258 holds his row in table) the real name of the entry
    ''' selected in ListView12, as ButtonCheckFakePlayers renames fakes: name, and shirt name in
    ''' upper case.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        If ListView12.SelectedIndices.Count = 0 OrElse TextBox258.Text = "" Then Exit Sub

        Dim Real_Name As String = TableIDPlayers.Rows(ListView12.SelectedIndices(0))("Real_Name").ToString
        Dim SI As Integer = CInt(TextBox258.Text)
        table.Rows(SI)("Nom") = Real_Name
        table.Rows(SI)("NomDos") = Real_Name.ToUpper
        TextBox261.Text = Real_Name
        AfficherListPlayer()
    End Sub

    ''' <summary>
    ''' Selects and scrolls to the player shown (PlayerID in TextBox260) in ListView12: what
    ''' CheckBox130 does on each display, on demand. An ID missing from the list selects nothing.
    ''' </summary>
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        For Each Item As ListViewItem In ListView12.Items
            If Item.SubItems(2).Text = TextBox260.Text Then
                Item.Selected = True
                ListView12.TopItem = Item
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the real name of the entry selected in ListView12 in TextBox226, to be edited there.
    ''' </summary>
    Private Sub ListView12_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView12.SelectedIndexChanged
        If ListView12.SelectedIndices.Count = 0 Then Exit Sub
        TextBox226.Text = TableIDPlayers.Rows(ListView12.SelectedIndices(0))("Real_Name").ToString
    End Sub

    ''' <summary>
    ''' On Enter, stores the text as the selected entry's Real_Name and updates its column in the
    ''' list, as TextBox_Player_Real_Name_KeyUp does in PES_DB_2014_Form.
    ''' </summary>
    Private Sub TextBox226_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox226.KeyUp
        If e.KeyCode = Keys.Enter AndAlso ListView12.SelectedIndices.Count > 0 Then
            Dim Index As Integer = ListView12.SelectedIndices(0)
            TableIDPlayers.Rows(Index)("Real_Name") = TextBox226.Text
            ListView12.Items(Index).SubItems(3).Text = TextBox226.Text
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Lists in ListBox19 the teams of the league chosen in ComboBox32. Table_Leagues_OF holds the
    ''' 176 slots back to back in the 2013 order (Parametres_2011), so league k takes
    ''' tb_Leagues_2013(k) slots after those of the leagues before it, as
    ''' Leagues_2014_Form.ComboBox_Leagues_OF_SelectedIndexChanged lists one block.
    ''' </summary>
    Private Sub ComboBox32_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox32.SelectedIndexChanged
        Dim League As Integer = ComboBox32.SelectedIndex
        If League < 0 OrElse League >= tb_Leagues_2013.Length Then Exit Sub

        Dim First As Integer = 0
        For k As Integer = 0 To League - 1
            First += tb_Leagues_2013(k)
        Next

        ListBox19.Items.Clear()
        For Slot As Integer = First To Math.Min(First + tb_Leagues_2013(League), Table_Leagues_OF.Rows.Count) - 1
            ListBox19.Items.Add(Table_Leagues_OF.Rows(Slot)("Name"))
        Next
    End Sub

    ''' <summary>
    ''' Shows the banner of the slot chosen in ComboBox29 from the banners preview file that
    ''' Button_Open_Banners_Flags picked (unpacked as LoadUnnamed_2306 does), through
    ''' Lire_Banners_Data_OF.
    ''' </summary>
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Dim Index As Integer = ComboBox29.SelectedIndex
        If Index < 0 OrElse Not ExistFile(Path_Banners_Preview_File) Then Exit Sub

        Banners_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Banners_Preview_File))
        Lire_Banners_Data_OF(Index)
    End Sub

End Class
