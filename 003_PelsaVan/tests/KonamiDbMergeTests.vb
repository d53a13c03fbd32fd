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

End Class
