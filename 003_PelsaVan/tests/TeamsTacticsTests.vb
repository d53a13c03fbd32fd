''' <summary>
''' Teams screen, Formation tab: a team-style slider moved on a shown team reaches the team's
''' Table_Formations_2014 row, and File > Save's formation save writes it into the formation record.
''' </summary>
<Collection("Main window")>
Public Class TeamsTacticsTests

    <Fact>
    Public Sub A_moved_tactics_slider_is_written_into_the_formation_record()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim FL As Integer = Parametres_2014.Data_Formations_Lenght_2014
        ' Formations start right after the block of NB_Max_Teams_OF_2014 team records, where
        ' Teams_OF(1, FL) leaves FL extra bytes: room for one formation record.
        Parametres_2014.Offset_OF_Formations_2014 = Parametres_2014.NB_Max_Teams_OF_2014 * Parametres_2014.Data_TeamNames_Lenght_2014
        TeamsTests.Teams_OF(1, FL)
        Parametres_2014.Formations_Data_OF2014 = New Byte(FL - 1) {}
        Parametres_2014.formation_OF2014(0) = New Byte(FL - 1) {}
        ' The template tables live on the shared main window, so they are filled only when a test
        ' has not filled them yet.
        If Main.TableFormationTmp_2014.Rows.Count < 32 Then ModuleBase.Remplir_Tables_Formations()
        ' The team's formation: index 0, every value 1.
        Dim Formation As DataRow = Main.Table_Formations_2014.NewRow
        ' Every non-string column is 1, the value the slider must show before it is moved.
        For Each Column As DataColumn In Main.Table_Formations_2014.Columns
            If Column.DataType IsNot GetType(String) Then Formation(Column) = 1
        Next
        Formation("Index") = 0
        Formation("ID") = 700
        Main.Table_Formations_2014.Rows.Add(Formation)

        Dim Teams As New Teams_2014_Form()
        Teams.Lire_Teamname_OF()
        Teams.Show()
        Try
            Teams.ToolStripListTeam.SelectedIndex = 0
            Assert.Equal(1, Teams.TrackBar_Defensive_Line.Value)
            ' With preset 1 selected, the slider writes the PT2 column while PT1 keeps its 1.
            Teams.ComboBox_Change_Preset_Tactics.SelectedIndex = 1
            Teams.TrackBar_Defensive_Line.Value = 7
            Assert.Equal(7, CInt(Formation("Defensive_Line_PT2")))
            Assert.Equal(1, CInt(Formation("Defensive_Line_PT1")))

            Teams.Save_Formations_OF()
            Dim Saved As Byte() = New Byte(FL - 1) {}
            Buffer.BlockCopy(ModuleBase.src, Parametres_2014.Offset_OF_Formations_2014, Saved, 0, FL)
            ' The saved bytes at the formation offset are read back through the formation record
            ' to check both presets.
            Parametres_2014.form14_OF.formationData = Saved
            Assert.Equal(7, Parametres_2014.form14_OF.Defensive_Line_PT2)
            Assert.Equal(1, Parametres_2014.form14_OF.Defensive_Line_PT1)
        Finally
            Teams.Close()
        End Try
    End Sub

End Class
