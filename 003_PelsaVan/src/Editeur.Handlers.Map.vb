Imports System.IO

''' <summary>
''' Team location map (Panel_Team_Location): the selected team's entry of Table_Teams_Location_2013
''' on the world map (Map_Texture 0) or on a region map (Map_Texture = the region's texture, shown
''' from Ressources\Maps\N.png as Editeur_Load shows 0.png), found by ModuleBase's
''' Find_Index_Team_Location_World_Map / _Region_Map. Position_X / Position_Y are pixels of the map
''' texture, which Panel_Map stretches over its size; the marker Panel7 stands on them. Entries are
''' added and removed at the table's end and rows keep Index = row number, as
''' Main_2014_Form.Save_Teams_Locations_DB reads them.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>Set while an entry is shown, so that the controls' events write nothing back.</summary>
    Dim Showing_Team_Location As Boolean

    ''' <summary>Size of Panel_Map before Button_Enlarge_Map gave it the map's own size.</summary>
    Dim Map_Normal_Size As Size

    ''' <summary>
    ''' Row of Table_Teams_Location_2013 holding the selected team on the map chosen by the radio
    ''' buttons, or -1.
    ''' </summary>
    Private Function Team_Location_Index() As Integer
        If ListTeam.SelectedIndex < 0 Then Return -1
        Dim ID As Integer = CInt(DtTeam.Rows(ListTeam.SelectedIndex)("ID"))
        Dim Index As String
        If RadioButton_World_Map.Checked Then
            Index = Find_Index_Team_Location_World_Map(ID)
        Else
            Index = Find_Index_Team_Location_Region_Map(ID)
        End If
        Return If(Index = "", -1, CInt(Index))
    End Function

    ''' <summary>
    ''' Shows the chosen map (the entry's texture; with no entry on the regions map, the region of
    ''' ComboBox41) and the team's entry on it: marker, X and Y, texture.
    ''' </summary>
    Private Sub Afficher_Team_Location_Map()
        Dim Index As Integer = Team_Location_Index()
        Dim Map_Texture As Integer = 0
        If Index >= 0 Then
            Map_Texture = CInt(Parametres_Generaux.Main_Form.Table_Teams_Location_2013.Rows(Index)("Map_Texture"))
        ElseIf RadioButton_Regions_Map.Checked And ComboBox41.SelectedIndex > 0 Then
            Map_Texture = ComboBox41.SelectedIndex
        End If

        Dim Map_File As String = Path.Combine(Application.StartupPath, "Ressources", "Maps", Map_Texture & ".png")
        If File.Exists(Map_File) Then
            Panel_Map.BackgroundImage = Image.FromStream(New MemoryStream(File.ReadAllBytes(Map_File)))
            Panel_Map.BackgroundImageLayout = ImageLayout.Stretch
        End If
        Show_Team_Location(Index)
    End Sub

    Private Sub Show_Team_Location(ByVal Index As Integer)
        Panel7.Visible = Index >= 0
        If Index < 0 Then Exit Sub
        Dim Location_Row As DataRow = Parametres_Generaux.Main_Form.Table_Teams_Location_2013.Rows(Index)
        Dim X As Integer = CInt(Location_Row("Position_X"))
        Dim Y As Integer = CInt(Location_Row("Position_Y"))

        Showing_Team_Location = True
        NumericUpDown122.Value = Math.Min(Math.Max(X, NumericUpDown122.Minimum), NumericUpDown122.Maximum)
        NumericUpDown123.Value = Math.Min(Math.Max(Y, NumericUpDown123.Minimum), NumericUpDown123.Maximum)
        If CInt(Location_Row("Map_Texture")) < ComboBox41.Items.Count Then ComboBox41.SelectedIndex = CInt(Location_Row("Map_Texture"))
        Showing_Team_Location = False

        Dim Scale As SizeF = Map_Scale()
        Panel7.Left = CInt(X * Scale.Width) - Panel7.Width \ 2
        Panel7.Top = CInt(Y * Scale.Height) - Panel7.Height \ 2
    End Sub

    ''' <summary>Panel_Map pixels per map texture pixel, across and down.</summary>
    Private Function Map_Scale() As SizeF
        If Panel_Map.BackgroundImage Is Nothing Then Return New SizeF(1, 1)
        Return New SizeF(CSng(Panel_Map.ClientSize.Width / Panel_Map.BackgroundImage.Width), CSng(Panel_Map.ClientSize.Height / Panel_Map.BackgroundImage.Height))
    End Function

    ''' <summary>
    ''' Writes a point of Panel_Map into the team's entry as map texture pixels (0 at least: the
    ''' fields are unsigned) and shows it.
    ''' </summary>
    Private Sub Set_Team_Location(ByVal Map_Point As Point)
        Dim Index As Integer = Team_Location_Index()
        If Index < 0 Then Exit Sub
        Dim Scale As SizeF = Map_Scale()
        Dim Location_Row As DataRow = Parametres_Generaux.Main_Form.Table_Teams_Location_2013.Rows(Index)
        Location_Row("Position_X") = Math.Max(0, CInt(Map_Point.X / Scale.Width))
        Location_Row("Position_Y") = Math.Max(0, CInt(Map_Point.Y / Scale.Height))
        Show_Team_Location(Index)
    End Sub

    Private Sub Panel_Map_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel_Map.Click
        Set_Team_Location(Panel_Map.PointToClient(Cursor.Position))
    End Sub

    Private Sub RadioButton_World_Map_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton_World_Map.CheckedChanged
        If RadioButton_World_Map.Checked Then Afficher_Team_Location_Map()
    End Sub

    Private Sub RadioButton_Regions_Map_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton_Regions_Map.CheckedChanged
        If RadioButton_Regions_Map.Checked Then Afficher_Team_Location_Map()
    End Sub

    ''' <summary>
    ''' Shows the map at the texture's own size (one panel pixel per map pixel), or back at the
    ''' panel's size.
    ''' </summary>
    Private Sub Button_Enlarge_Map_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Enlarge_Map.Click
        If Panel_Map.BackgroundImage Is Nothing Then Exit Sub
        If Map_Normal_Size.IsEmpty Then
            Map_Normal_Size = Panel_Map.Size
            Panel_Map.Size = Panel_Map.BackgroundImage.Size
            Panel_Map.BringToFront()
        Else
            Panel_Map.Size = Map_Normal_Size
            Map_Normal_Size = Size.Empty
        End If
        Show_Team_Location(Team_Location_Index())
    End Sub

#Region "Marker"

    ''' <summary>Drags the team marker as the formation markers are dragged (isDragging, currentX/Y).</summary>
    Private Sub Panel7_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel7.MouseDown
        isDragging = True
        currentX = e.X
        currentY = e.Y
    End Sub

    Private Sub Panel7_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel7.MouseMove
        If isDragging Then
            Panel7.Left = Panel7.Left + (e.X - currentX)
            Panel7.Top = Panel7.Top + (e.Y - currentY)
        End If
    End Sub

    ''' <summary>The drop writes the marker's centre into the team's entry.</summary>
    Private Sub Panel7_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel7.MouseUp
        isDragging = False
        Set_Team_Location(New Point(Panel7.Left + Panel7.Width \ 2, Panel7.Top + Panel7.Height \ 2))
    End Sub

#End Region

    Private Sub NumericUpDown122_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown122.ValueChanged
        If Showing_Team_Location Then Exit Sub
        Set_Team_Location(Map_Point(NumericUpDown122.Value, NumericUpDown123.Value))
    End Sub

    Private Sub NumericUpDown123_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown123.ValueChanged
        If Showing_Team_Location Then Exit Sub
        Set_Team_Location(Map_Point(NumericUpDown122.Value, NumericUpDown123.Value))
    End Sub

    ''' <summary>Panel_Map point of map texture pixels X, Y.</summary>
    Private Function Map_Point(ByVal X As Decimal, ByVal Y As Decimal) As Point
        Dim Scale As SizeF = Map_Scale()
        Return New Point(CInt(X * Scale.Width), CInt(Y * Scale.Height))
    End Function

    ''' <summary>
    ''' On the regions map, the region chosen becomes the texture of the team's region entry
    ''' (index = Map_Texture; 0 is the world map), and its map is shown.
    ''' </summary>
    Private Sub ComboBox41_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox41.SelectedIndexChanged
        If Showing_Team_Location Or Not RadioButton_Regions_Map.Checked Or ComboBox41.SelectedIndex < 1 Then Exit Sub
        Dim Index As Integer = Team_Location_Index()
        If Index >= 0 Then Parametres_Generaux.Main_Form.Table_Teams_Location_2013.Rows(Index)("Map_Texture") = ComboBox41.SelectedIndex
        Afficher_Team_Location_Map()
    End Sub

    ''' <summary>
    ''' Puts the selected team on the chosen map when it is not there yet: a new entry at the end of
    ''' Table_Teams_Location_2013 with an empty record, at the map's corner (the world map, or the
    ''' region chosen in ComboBox41).
    ''' </summary>
    Private Sub Button_Create_Team_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Create_Team.Click
        If ListTeam.SelectedIndex < 0 OrElse Team_Location_Index() >= 0 Then Exit Sub
        Dim Map_Texture As Integer = 0
        If RadioButton_Regions_Map.Checked Then
            Map_Texture = ComboBox41.SelectedIndex
            If Map_Texture < 1 Then Exit Sub
        End If

        Dim Table As DataTable = Parametres_Generaux.Main_Form.Table_Teams_Location_2013
        Dim Index As Integer = Table.Rows.Count
        Parametres_2013.Teams_Location_OF2013(Index) = New Byte(Parametres_2013.Data_Teams_Location_Lenght_2013 - 1) {}
        Dim Location_Row As DataRow = Table.NewRow()
        Location_Row("ID_Team") = DtTeam.Rows(ListTeam.SelectedIndex)("ID")
        Location_Row("Map_Texture") = Map_Texture
        Location_Row("Position_X") = 0
        Location_Row("Position_Y") = 0
        Location_Row("Index") = Index
        Table.Rows.Add(Location_Row)
        Afficher_Team_Location_Map()
    End Sub

    ''' <summary>
    ''' Takes the selected team off the chosen map: its entry goes, and the later entries and their
    ''' records move up one so that each row's Index stays its row number.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button48.Click
        Dim Index As Integer = Team_Location_Index()
        If Index < 0 Then Exit Sub
        Dim Table As DataTable = Parametres_Generaux.Main_Form.Table_Teams_Location_2013
        Table.Rows.RemoveAt(Index)
        For i As Integer = Index To Table.Rows.Count - 1
            Parametres_2013.Teams_Location_OF2013(i) = Parametres_2013.Teams_Location_OF2013(i + 1)
            Table.Rows(i)("Index") = i
        Next
        Parametres_2013.Teams_Location_OF2013(Table.Rows.Count) = Nothing
        Afficher_Team_Location_Map()
    End Sub

    ''' <summary>Shows whether the teams locations file is loaded, as CheckBox140 does for the teams data.</summary>
    Private Sub CheckBox132_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox132.CheckedChanged
        CheckBox132.Font = New Font("Trebuchet MS", If(CheckBox132.Checked, 9, 8), If(CheckBox132.Checked, FontStyle.Bold, FontStyle.Regular))
        CheckBox132.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Teams_Location_Data_DB) & If(CheckBox132.Checked, " loaded (locations)", " not loaded (locations)")
    End Sub

    ''' <summary>
    ''' Teams manager beside the manager panel: opens Add_Teams_Manager_2013 (whose country list
    ''' LireNationalite fills), as Teams_2014_Form's AddTeamsManagerToolStripMenuItem does, then shows
    ''' the team's manager entry again.
    ''' </summary>
    Private Sub Button84_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button84.Click
        Add_Teams_Manager_2013.ShowDialog(Me)
        Afficher_Teams_Manager()
    End Sub

    ''' <summary>Writes the locations, as edited on the map, into the teams locations file (Main_2014_Form's save).</summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button21.Click
        Parametres_Generaux.Main_Form.Save_Teams_Locations_DB()
    End Sub

    ''' <summary>
    ''' Accepts the manager fields beside it (country, continent, license, rank) into the team's
    ''' entry of Table_Teams_Manager_2013, as Teams_2014_Form's accept does. ComboBoxCountry's items
    ''' are "ID | name" (LireNationalite), its last one a separator.
    ''' </summary>
    Private Sub Button70_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button70.Click
        If ListTeam.SelectedIndex < 0 Then Exit Sub
        Dim Manager As String = Find_Index_Team_Manager_DB(CInt(DtTeam.Rows(ListTeam.SelectedIndex)("ID")))
        If Manager = "" Then Exit Sub
        Dim Manager_Row As DataRow = Parametres_Generaux.Main_Form.Table_Teams_Manager_2013.Rows(CInt(Manager))
        If ComboBoxCountry.Text.Contains(" | ") Then Manager_Row("Country") = CInt(Split(ComboBoxCountry.Text, " | ")(0))
        If ComboBoxContinent.SelectedIndex >= 0 Then Manager_Row("Continent") = ComboBoxContinent.SelectedIndex
        If ComboBoxLicense.SelectedIndex >= 0 Then Manager_Row("License") = ComboBoxLicense.SelectedIndex
        Manager_Row("Rank") = CInt(NumericUpDown_Team_Rank.Value)
        Afficher_Teams_Manager()
    End Sub

End Class
