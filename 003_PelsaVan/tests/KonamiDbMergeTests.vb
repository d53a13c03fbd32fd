Imports System.Windows.Forms

''' <summary>
''' KONAMI PES DB: the merge of the loaded option file's teams into the Konami teams database.
''' </summary>
<Collection("Main window")>
Public Class KonamiDbMergeTests

    ''' <summary>
    ''' Teams > Merge DB: the option file's teams (read as the Teams screen reads them) are added,
    ''' then updated with their country's name and Fake = not licensed, and the database is written
    ''' as Ressources\DB\Konami_Teams_DB_2014_0.00.csv.
    ''' </summary>
    <Fact>
    Public Sub Merging_the_teams_writes_the_option_file_teams_fake_when_unlicensed()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        TeamsTests.Teams_OF(2, Edit:=Sub(i)
                                         Parametres_2014.team14.Country = 7
                                         Parametres_2014.team14.Licensed = (i = 1)
                                     End Sub)
        Using Teams As New Teams_2014_Form()
            Teams.Lire_Teamname_OF()
        End Using
        Main.Table_Nationalites_2014.Clear()
        Main.Table_Nationalites_2014.Rows.Add(EditorsTests.Country(0, 7, "Zembla", "ZEM"))
        Main.Table_PES_Teams_Database_2014.Clear()
        Parametres_Generaux.Output_Directory = Path.GetTempPath()
        Dim Csv = Path.Combine(Application.StartupPath, "Ressources", "DB", "Konami_Teams_DB_2014_0.00.csv")
        Directory.CreateDirectory(Path.GetDirectoryName(Csv))
        If ModuleBase.Calibri_FF Is Nothing Then ModuleBase.Calibri_FF = Drawing.FontFamily.GenericSansSerif

        Using Form As New PES_DB_2014_Form()
            Form.Show()
            Form.TabControl1.SelectedTab = Form.TabPage2
            ' The new teams' list is offered to open: the user declines.
            EditorsTests.Answer_Message("Error(s)found")
            Form.Button_Merge_DB_Teams.PerformClick()
        End Using

        Assert.Equal(New String() {
            "0;700;Team 0;;;1;True;Zembla;False;False;False;False;False;False;False;False;True;700",
            "1;701;Team 1;;;1;False;Zembla;False;False;False;False;False;False;False;False;True;701"},
            File.ReadAllLines(Csv).Skip(1).ToArray())
        File.Delete(Csv)
    End Sub

    ''' <summary>
    ''' Teams tab, all editions sorted by name: a renamed team moves in the sorted data but not in
    ''' the list, so the next edit and the next selection still go to the listed team. A team with
    ''' no country clears the country box.
    ''' </summary>
    <Fact>
    Public Sub Team_edits_and_selection_follow_the_listed_team_after_a_rename()
        Dim Teams = Teams_DB()
        Using Form As New PES_DB_2014_Form()
            Form.Show()
            Form.TabControl1.SelectedTab = Form.TabPage2
            Form.ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 1
            Form.List_Teams.Items(2).Selected = True
            Assert.Equal(18, Form.ImageComboBox_Country_Teams.SelectedIndex)
            Form.List_Teams.Items(1).Selected = True
            Assert.Equal(-1, Form.ImageComboBox_Country_Teams.SelectedIndex)
            Form.List_Teams.Items(0).Selected = True

            Form.TextBox_Team_Name.Text = "Zulu"
            Press_Enter(Form.TextBox_Team_Name)
            Form.TextBox_Team_Abrev.Text = "zul"
            Press_Enter(Form.TextBox_Team_Abrev)
            Form.List_Teams.Items(1).Selected = True
            Assert.Equal("Bravo", Form.TextBox_Team_Name.Text)
        End Using

        Assert.Equal({"Charlie", "Zulu", "Bravo"}, Teams.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))))
        Assert.Equal({"CHA", "ZUL", "BRA"}, Teams.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Abrev"))))
    End Sub

    ''' <summary>
    ''' Teams tab, edition PES2010 1.00: a new sort or a new country keeps listing the 2010 teams.
    ''' </summary>
    <Fact>
    Public Sub The_2010_team_list_takes_a_new_sort_and_a_country()
        Teams_DB()
        Using Form As New PES_DB_2014_Form()
            Form.Show()
            Form.TabControl1.SelectedTab = Form.TabPage2
            Form.ToolStripComboBox_Teams.SelectedIndex = 3
            Form.ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 1
            Assert.Equal({"Alpha", "Charlie"}, Form.List_Teams.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text))
            Form.ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 3
            Form.ToolStripComboBox5.SelectedIndex = 1
            Form.ToolStripComboBox5.SelectedIndex = 18
            Assert.Equal({"Charlie"}, Form.List_Teams.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text))
        End Using
    End Sub

    ''' <summary>
    ''' The Konami teams database of three teams, row = Index: Charlie (of the 19th country) and
    ''' Alpha are in PES2010, Bravo has no country; and 19 countries.
    ''' </summary>
    Private Shared Function Teams_DB() As DataTable
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Main.Table_Nationalites_2013.Clear()
        For i = 0 To 18
            Dim Country = Main.Table_Nationalites_2013.NewRow()
            Country("Index") = i : Country("ID") = i : Country("Name_English") = "Country " & i
            Main.Table_Nationalites_2013.Rows.Add(Country)
        Next
        Dim Teams = Main.Table_PES_Teams_Database_2014
        Teams.Clear()
        For Each Team In {"Charlie;Country 18;True", "Alpha;Country 5;True", "Bravo;;False"}
            Dim Fields = Team.Split(";"c), Row = Teams.NewRow()
            For Each Column As DataColumn In Teams.Columns
                If Column.DataType Is GetType(Boolean) Then Row(Column) = False
            Next
            Row("Index") = Teams.Rows.Count : Row("ID") = 100 + Teams.Rows.Count : Row("Real_ID") = 0 : Row("Update") = 0
            Row("Name") = Fields(0) : Row("Abrev") = Fields(0).Substring(0, 3).ToUpper() : Row("Fake_Name") = "" : Row("Country") = Fields(1)
            Row("PES2010_1.00") = CBool(Fields(2))
            Teams.Rows.Add(Row)
        Next
        If ModuleBase.Calibri_FF Is Nothing Then ModuleBase.Calibri_FF = Drawing.FontFamily.GenericSansSerif
        Return Teams
    End Function

    Private Shared Sub Press_Enter(Box As Control)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Box, {New KeyEventArgs(Keys.Enter)})
    End Sub

End Class
