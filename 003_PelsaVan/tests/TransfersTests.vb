Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The transfer screen on an option file: a player of team 2 dropped on team 1 moves in both
''' teams' rosters, and the team filter lists team 1's choices by Order_Base.
''' </summary>
<Collection("Main window")>
Public Class TransfersTests

    ''' <summary>
    ''' N teams (row i: ID 700 + i, "Team i") listed in reverse (Order_Base N - 1 - i), so team 1
    ''' (Order_Base 0) is row N - 1 and team 2 (Order_Base 1) row N - 2. Roster 0 is team 1's:
    ''' A1 (ID 11, #7), A2 (ID 12, #8); roster 1 team 2's: B1 (ID 21, #1), B2 (ID 22, #9).
    ''' </summary>
    Private Shared Sub Teams_and_rosters(ByVal N As Integer)
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        ' The lists' font, which Main_Load takes from calibri.ttf.
        If ModuleBase.Calibri_FF Is Nothing Then ModuleBase.Calibri_FF = Drawing.FontFamily.GenericSansSerif
        If Main.TableFormationTmp_2014.Rows.Count < 32 Then ModuleBase.Remplir_Tables_Formations()
        Main.Table_Nationalites_2014.Clear()
        Main.Table_Nationalites_2014.Rows.Add(Main.Table_Nationalites_2014.NewRow())
        Main.Table_Nationalites_2014.Rows(0)("ID") = 0
        Main.Table_Nationalites_2014.Rows(0)("Index") = 0
        Main.Table_Players_2014.Clear()
        For Each P In {Tuple.Create(0, "", "GK"), Tuple.Create(11, "A1", "CB"), Tuple.Create(12, "A2", "CF"), Tuple.Create(21, "B1", "GK"), Tuple.Create(22, "B2", "CF")}
            Dim Row = Main.Table_Players_2014.NewRow()
            ' Every value the player details show starts at zero.
            For Each Column As DataColumn In Main.Table_Players_2014.Columns
                Row(Column) = If(Column.DataType.IsValueType, Activator.CreateInstance(Column.DataType), CObj(""))
            Next
            Row("Index") = Main.Table_Players_2014.Rows.Count
            Row("ID") = P.Item1
            Row("Name") = P.Item2
            Row("Registered_Position") = P.Item3
            Row("Nationality") = 0
            Main.Table_Players_2014.Rows.Add(Row)
        Next
        Main.Table_Teams_2014.Clear()
        For i As Integer = 0 To N - 1
            Dim Row = Main.Table_Teams_2014.NewRow()
            Row("Index") = i
            Row("ID") = 700 + i
            Row("Order_Base") = N - 1 - i
            Row("Teamname1") = "Team " & i
            Main.Table_Teams_2014.Rows.Add(Row)
        Next
        Main.Table_Rosters_2014.Clear()
        For r As Integer = 0 To 1
            Main.Table_Rosters_2014.Rows.Add(Main.Table_Rosters_2014.NewRow())
            Main.Table_Rosters_2014.Rows(r)("Index") = r
            Main.Table_Rosters_2014.Rows(r)("ID") = 700 + N - 1 - r
            Parametres_2014.rosters_OF2014(r) = New Byte(127) {}
            Parametres_2014.numbers_OF2014(r) = Enumerable.Repeat(CByte(255), 32).ToArray()
        Next
        Roster_Slot(0, 0, 11, 7) : Roster_Slot(0, 1, 12, 8)
        Roster_Slot(1, 0, 21, 1) : Roster_Slot(1, 1, 22, 9)
    End Sub

    Private Shared Sub Roster_Slot(ByVal Roster As Integer, ByVal Slot As Integer, ByVal ID As Integer, ByVal Number As Byte)
        BitConverter.GetBytes(ID).CopyTo(Parametres_2014.rosters_OF2014(Roster), 4 * Slot)
        Parametres_2014.numbers_OF2014(Roster)(Slot) = Number
    End Sub

    Private Shared Function Slot_Of(ByVal Roster As Integer, ByVal Slot As Integer) As Integer()
        Return {BitConverter.ToInt32(Parametres_2014.rosters_OF2014(Roster), 4 * Slot), Parametres_2014.numbers_OF2014(Roster)(Slot)}
    End Function

    ''' <summary>
    ''' A drag of team 2's item Item onto team 1's first item, dropped as the program gets it:
    ''' team 1's target selected, team 2 (the source) focused, ListView1's DragDrop raised.
    ''' </summary>
    Private Shared Sub Drop_From_Team_2(ByVal Form As Transfers_2014_Form, ByVal Item As Integer)
        Form.ListView1.Items(0).Selected = True
        Form.ListView2.Focus()
        Application.DoEvents()
        Dim Drag As New DragEventArgs(New DataObject(Form.ListView2.Items(Item)), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form.ListView1, {Drag})
    End Sub

    ''' <summary>
    ''' Exchange swaps B1 and A1 with their numbers in both rosters; Add (auto substitution off)
    ''' puts B2 after team 1's last player and empties his slot in team 2. Team 1 is reloaded from
    ''' its roster after each drop.
    ''' </summary>
    <Fact>
    Public Sub A_drop_from_team_2_writes_both_rosters_and_team_1_reads_them_back()
        Teams_and_rosters(2)
        Using Form As New Transfers_2014_Form()
            Form.Show()
            Assert.Equal("A1", Form.ListView1.Items(0).SubItems(2).Text)
            Assert.Equal("B1", Form.ListView2.Items(0).SubItems(2).Text)

            Drop_From_Team_2(Form, 0)
            Assert.Equal({21, 1}, Slot_Of(0, 0))
            Assert.Equal({11, 7}, Slot_Of(1, 0))
            Assert.Equal("B1", Form.ListView1.Items(0).SubItems(2).Text)

            Form.RBtnAjout.Checked = True
            Drop_From_Team_2(Form, 1)
            Assert.Equal({22, 9}, Slot_Of(0, 2))
            Assert.Equal({0, 255}, Slot_Of(1, 1))
            Assert.Equal("B2", Form.ListView1.Items(2).SubItems(2).Text)
            Assert.Equal("3 players", Form.Label190.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Replace with auto substitution on: B2, a starter of team 2 whose bench is empty, takes team
    ''' 1's first slot and his slot in team 2 is emptied. The position notice is closed if shown.
    ''' </summary>
    <Fact>
    Public Sub Auto_substitution_with_an_empty_bench_empties_the_slot()
        Teams_and_rosters(2)
        Using Form As New Transfers_2014_Form(), Answer As New Timer With {.Interval = 200}
            AddHandler Answer.Tick, Sub()
                                        For Each Box In Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(f) f.Text = "Player's position error").ToList()
                                            Box.Close()
                                        Next
                                    End Sub
            Answer.Start()
            Form.Show()
            Form.RBtnRemplace.Checked = True
            Form.CheckBoxAS.Checked = True
            Drop_From_Team_2(Form, 1)
            Assert.Equal({22, 9}, Slot_Of(0, 0))
            Assert.Equal({0, 255}, Slot_Of(1, 1))
        End Using
    End Sub

    ''' <summary>
    ''' Edit Player in team 1's menu, opened with no player of team 1 selected or on an empty slot,
    ''' opens no player.
    ''' </summary>
    <Fact>
    Public Sub Edit_player_with_no_player_selected_opens_nothing()
        Teams_and_rosters(2)
        Using Form As New Transfers_2014_Form()
            Form.Show()
            Assert.Equal(0, Form.ListView1.SelectedIndices.Count)
            Form.EditPlayerToolStripMenuItem.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of Players_2014_Form)())
            ' Nor does an empty slot of team 1's roster.
            Form.ListView1.Items(5).Selected = True
            Form.EditPlayerToolStripMenuItem.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of Players_2014_Form)())
        End Using
    End Sub

    ''' <summary>
    ''' Filter entry 1 lists Order_Base 0 to 19 (entry 0 all teams) by their names, and loads the
    ''' first of them as team 1.
    ''' </summary>
    <Fact>
    Public Sub The_team_filter_lists_its_Order_Base_range_and_loads_its_first_team()
        Teams_and_rosters(21)
        Using Form As New Transfers_2014_Form()
            Form.Show()
            Assert.Equal(21, Form.ComboLST1.Items.Count)
            Form.ComboBox_Filter_1.SelectedIndex = 1
            Assert.Equal(20, Form.ComboLST1.Items.Count)
            Assert.Equal("Team 20", Form.ComboLST1.Items(0))
            Assert.Equal("Team 1", Form.ComboLST1.Items(19))
            Assert.Equal("A1", Form.ListView1.Items(0).SubItems(2).Text)
        End Using
    End Sub

    ''' <summary>
    ''' Enter in a team's number box writes the number into the selected slot; a number that does
    ''' not fit its byte (300) is refused before the list or the roster changes, and the next
    ''' player's number is then written.
    ''' </summary>
    <Fact>
    Public Sub A_shirt_number_typed_for_a_player_is_written_and_one_above_255_is_refused()
        Teams_and_rosters(2)
        Using Form As New Transfers_2014_Form(), Answer As New Timer With {.Interval = 200}
            AddHandler Answer.Tick, Sub()
                                        For Each Box In Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(f) f.Modal).ToList()
                                            Box.Close()
                                        Next
                                    End Sub
            Answer.Start()
            Form.Show()
            For Each Team In {Tuple.Create(Form.ListView1, Form.TextBox_Nb_Player_1, "TextBox_Nb_Player_1_KeyUp", 0), Tuple.Create(Form.ListView2, Form.TextBox_Nb_Player_2, "TextBox_Nb_Player_2_KeyUp", 1)}
                Team.Item1.Items(0).Selected = True
                Team.Item2.Text = "300"
                GetType(Transfers_2014_Form).GetMethod(Team.Item3, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Nothing, New KeyEventArgs(Keys.Enter)})
                Assert.Equal({"7", "1"}(Team.Item4), Team.Item1.Items(0).SubItems(3).Text)
                ' The next player's number is written.
                Team.Item1.Items(0).Selected = False
                Team.Item1.Items(1).Selected = True
                Team.Item2.Text = "10"
                GetType(Transfers_2014_Form).GetMethod(Team.Item3, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Nothing, New KeyEventArgs(Keys.Enter)})
                Assert.Equal(10, Parametres_2014.numbers_OF2014(Team.Item4)(1))
                Assert.Equal("10", Team.Item1.Items(1).SubItems(3).Text)
            Next
        End Using
    End Sub

End Class
