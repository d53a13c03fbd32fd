Imports System.Windows.Forms

''' <summary>
''' Players as CSV: Export all players in a CSV file, then Import, in the Players window and in the
''' PES 2013 OF2 importer, in the encoding and separator the options name.
''' </summary>
<Collection("Main window")>
Public Class PlayersCsvTests

    ''' <summary>
    ''' Each window writes its players in Unicode with "," between the fields; the second player's
    ''' name (with an accent) and, in the 2013 importer, S25/S26, edited in that file come back into
    ''' the player table by the import.
    ''' </summary>
    <Fact>
    Public Sub Players_exported_in_the_chosen_encoding_and_separator_come_back_edited()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        With_Csv_Options(
            Sub()
                Using Players As New Players_2014_Form()
                    Main.Find_OF_Offsets_PC()
                    Players.Read_data_players_OF()
                    ' The export leaves out players whose ID is 0, as the first (blank) record's is.
                    Main.Table_Players_2014.Rows(0)("ID") = 1
                    Add_Countries(Main.Table_Nationalites_2014, Main.Table_Players_2014, "Nationality")
                    Round_Trip(Players.ExportAllPlayersInCsvToolStripMenuItem, Players.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1,
                               Sub(Fields)
                                   Fields(1) = "Zoë Csv"
                                   Fields(3) = "30"
                               End Sub)
                End Using
                Assert.Equal("Zoë Csv", Main.Table_Players_2014.Rows(1)("Name"))
                Assert.Equal(30, CInt(Main.Table_Players_2014.Rows(1)("Age")))
                Assert.Equal(1, CInt(Main.Table_Players_2014.Rows(0)("ID")))

                ModuleBase.src_OF2013 = New Byte(Parametres_2013.OF_Lenght_2013 - 1) {}
                Using Import_2013 As New PES2013_Import_OF2_Form()
                    Import_2013.Read_data_players_OF2013()
                    Add_Countries(Main.Table_Nationalites_2013, Main.Table_Players_2013, "Nationalite")
                    Round_Trip(Import_2013.ExportAllPlayersInCsvToolStripMenuItem, Import_2013.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1,
                               Sub(Fields)
                                   Fields(1) = "Zoë Csv"
                                   Fields(96) = "True"
                                   Fields(97) = "True"
                               End Sub)
                End Using
                Dim Row = Main.Table_Players_2013.Rows(1)
                Assert.Equal("Zoë Csv", Row("Nom"))
                Assert.Equal({True, True, False, False}, {CBool(Row("S25")), CBool(Row("S26")), CBool(Row("S23")), CBool(Row("S24"))})
            End Sub)
    End Sub

    ''' <summary>
    ''' A player whose nationality the country table lacks is exported with that field empty and
    ''' keeps his nationality on import; an import whose line holds a value its column can't take
    ''' leaves every player as he was.
    ''' </summary>
    <Fact>
    Public Sub An_unknown_nationality_is_kept_and_an_unreadable_line_changes_no_player()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        With_Csv_Options(
            Sub()
                Using Players As New Players_2014_Form()
                    Main.Find_OF_Offsets_PC()
                    Players.Read_data_players_OF()
                    Main.Table_Players_2014.Rows(0)("ID") = 1
                    Add_Countries(Main.Table_Nationalites_2014, Main.Table_Players_2014, "Nationality")
                    Dim Unknown = Enumerable.Range(1, 30000).First(Function(ID) Main.Table_Nationalites_2014.Select("ID = " & ID).Length = 0)
                    Main.Table_Players_2014.Rows(1)("Nationality") = Unknown
                    Round_Trip(Players.ExportAllPlayersInCsvToolStripMenuItem, Players.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1,
                               Sub(Fields) Assert.Equal("", Fields(4)))
                    Assert.Equal(Unknown, CInt(Main.Table_Players_2014.Rows(1)("Nationality")))

                    Round_Trip(Players.ExportAllPlayersInCsvToolStripMenuItem, Players.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1,
                               Sub(Fields)
                                   Fields(1) = "Not Imported"
                                   Fields(3) = "thirty"
                               End Sub)
                    Assert.Equal("Test Player", Main.Table_Players_2014.Rows(1)("Name"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs Body on the small option file with the CSV options set to Unicode and ",", and puts the
    ''' options back after.
    ''' </summary>
    Private Shared Sub With_Csv_Options(Body As Action)
        Dim Settings = (Parametres_Generaux.Export_Encoding, Parametres_Generaux.Import_Encoding, Parametres_Generaux.CsvSeparator)
        Parametres_Generaux.Export_Encoding = "Unicode"
        Parametres_Generaux.Import_Encoding = "Unicode"
        Parametres_Generaux.CsvSeparator = ","
        Try
            ModuleBase.src = PlayersTests.Small_OF()
            Parametres_Generaux.EDIT_MODE = "OF_MODE"
            Parametres_Generaux.Editing_Mode = "PC"
            Body()
        Finally
            Parametres_Generaux.Export_Encoding = Settings.Item1
            Parametres_Generaux.Import_Encoding = Settings.Item2
            Parametres_Generaux.CsvSeparator = Settings.Item3
        End Try
    End Sub

    ''' <summary>
    ''' Export_Item writes a new file (UTF-16 with its byte order mark, fields split by ","), Edit
    ''' changes the second player's fields in it, and Import_Item reads it back.
    ''' </summary>
    Private Shared Sub Round_Trip(Export_Item As ToolStripItem, Import_Item As ToolStripItem, Edit As Action(Of String()))
        Dim Csv = Path.Combine(Path.GetTempPath(), "PlayersCsvTests.csv")
        File.Delete(Csv)
        Using Answer = Answer_Dialogs(Csv)
            Export_Item.PerformClick()
            Assert.Equal({CByte(&HFF), CByte(&HFE)}, File.ReadAllBytes(Csv).Take(2))
            Dim Lines = File.ReadAllLines(Csv, Text.Encoding.Unicode)
            Dim Fields = Lines(2).Split(","c)
            Edit(Fields)
            Lines(2) = String.Join(",", Fields)
            File.WriteAllLines(Csv, Lines, Text.Encoding.Unicode)
            Import_Item.PerformClick()
        End Using
        File.Delete(Csv)
    End Sub

    ''' <summary>
    ''' Answers as the user would: a file dialog gets File_Path typed as its file name and is
    ''' confirmed, a "PEES ..." message box is closed. Without Title, the file dialog is the one whose
    ''' name box holds the CSV export's default name; with it, the one whose title starts with Title.
    ''' </summary>
    Friend Shared Function Answer_Dialogs(File_Path As String, Optional Title As String = Nothing) As Timer
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form)().ToList()
                                        Dim Inside = All_Controls(Box).ToList()
                                        Dim Name = Inside.OfType(Of ComboBox)().FirstOrDefault(Function(c) If(Title Is Nothing, c.Text.EndsWith("_Players_export.csv"), Box.Text.StartsWith(Title) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown))
                                        If Name IsNot Nothing Then
                                            Name.Text = File_Path
                                            Inside.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                                        ElseIf Box.Text.StartsWith("PEES") Then
                                            Box.Close()
                                        End If
                                    Next
                                End Sub
        Answer.Start()
        Return Answer
    End Function

    Private Shared Function All_Controls(Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All_Controls(c)))
    End Function

    ''' <summary>Names each nationality the players hold that Table doesn't list yet.</summary>
    Private Shared Sub Add_Countries(Table As DataTable, Players As DataTable, Column As String)
        For Each ID In Players.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(Column))).Distinct().ToList()
            If Table.Select("ID = " & ID).Length = 0 Then
                Dim Country = Table.NewRow()
                Country("ID") = ID
                Country("Name_English") = "CSV country " & ID
                Table.Rows.Add(Country)
            End If
        Next
    End Sub

End Class
