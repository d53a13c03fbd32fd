''' <summary>
''' The start-up readers of Main_Load fill the program's tables from the cfg files shipped beside it.
''' </summary>
<Collection("Main window")>
Public Class StartupTests

    ''' <summary>
    ''' Sets each cfg path, runs the start-up readers on the shared main window and checks the row
    ''' counts and a few values of the tables they fill.
    ''' </summary>
    <Fact>
    Public Sub StartupReadersFillTheTablesFromTheShippedCfgFiles()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Parametres_Generaux.Path_Nationalities_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Countries.cfg")
        Parametres_Generaux.Path_Nationalities_Konami_DB_cfg = MainWindowFixture.InFolder("cfg", "PES2013", "PES2013_Nationalities.cfg")
        Parametres_Generaux.Path_Logos_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Logos.cfg")
        Parametres_Generaux.Path_ID_Teams_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Teams.cfg")
        Parametres_Generaux.Path_Balls_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Balls.cfg")
        Parametres_Generaux.Path_Callnames_English_cfg = MainWindowFixture.InFolder("cfg", "PES2014_English_Callnames.cfg")

        ' Each reader takes its file from the path set above, so the paths must be set before
        ' these calls.
        Main.LireNationalite_Konami_DB()
        Main.LireNationalite()
        Main.LireLogos()
        Main.LireIDTeams()
        Main.LireBalls()
        ' The language argument matches the English callnames file set as its path.
        Main.Lire_Callnames_OF("English")

        ' Comment lines ("#") and the header lines are skipped; Index follows the kept lines.
        Assert.Equal(Parametres_2013.NB_Nationalities_DB_2013, Main.Table_Nationalites_2013.Rows.Count)
        ' The expected counts are the kept lines of the shipped cfg files; editing those files
        ' changes them.
        Assert.Equal(183, Main.Table_Nationalites_2014.Rows.Count)
        Assert.Equal("Country 5", Main.Table_Nationalites_2014.Rows(5)("Name_English"))
        Assert.Equal(559, Main.Table_Logos_2014.Rows.Count)
        Assert.Equal(478, Main.Table_ID_Teams_2014.Rows.Count)
        ' Index numbering starts at 0 with the first kept line.
        Assert.Equal(0, CInt(Main.Table_ID_Teams_2014.Rows(0)("Index")))
        Assert.Equal(32, Main.Table_Balls_2014.Rows.Count)
        Assert.Equal("Callname 7", Main.Table_Callnames_2014.Rows(7)("Callname"))
    End Sub

End Class
