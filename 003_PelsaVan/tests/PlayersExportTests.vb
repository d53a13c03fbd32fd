''' <summary>
''' The Players window's Export as HTML to the clipboard, on a player of a loaded PES 2014 option file.
''' </summary>
<Collection("Main window")>
Public Class PlayersExportTests

    ''' <summary>
    ''' With no player selected nothing is exported. The club is the selected player's team found by
    ''' its Order_Base in the 2014 team table; the positions follow the registered one with those
    ''' graded A or B, not those graded C.
    ''' </summary>
    <Fact>
    Public Sub Html_export_gives_the_club_and_the_positions_by_grade()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        ModuleBase.src = PlayersTests.Small_OF()
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        Parametres_Generaux.Editing_Mode = "PC"

        Main.Table_Teams_2014.Clear()
        Dim Team = Main.Table_Teams_2014.NewRow()
        Team("Index") = 0 : Team("ID") = 100 : Team("Order_Base") = 42 : Team("Teamname1") = "Test Club"
        Main.Table_Teams_2014.Rows.Add(Team)

        Using Players As New Players_2014_Form()
            Main.Find_OF_Offsets_PC()
            Players.Read_data_players_OF()
            ' The player of row 1 is selected in the list; the export reads him.
            Dim Row = Main.Table_Players_2014.Rows(1)
            Row("Team") = 42
            For Each P In {"GK", "CB", "LB", "RB", "DMF", "CMF", "LMF", "RMF", "AMF", "LWF", "RWF", "SS", "CF"}
                Row(P) = "C"
            Next
            Row("Registered_Position") = "CB" : Row("CB") = "A" : Row("LB") = "B"
            Dim Nation = Main.Table_Nationalites_2014.NewRow()
            Nation("ID") = Row("Nationality") : Nation("Nationalite_PSD") = "Testland" : Nation("Flag_PSD") = ":tl:"
            Main.Table_Nationalites_2014.Rows.Add(Nation)
            ' With no player selected nothing is exported.
            Windows.Forms.Clipboard.SetText("Nothing exported")
            Players.ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem.PerformClick()
            Assert.Equal("Nothing exported", Windows.Forms.Clipboard.GetText())

            PlayersImportTests.List_By_Index(Players)
            Players.ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem.PerformClick()

            Dim Html = Windows.Forms.Clipboard.GetText()
            Assert.Contains("Club: [b]Test Club[/b]", Html)
            Assert.Contains("Positions: [b][color=blue]CB[/color][color=yellow]*[/color], [color=blue]LB[/color][/b]", Html)
        End Using
    End Sub

End Class
