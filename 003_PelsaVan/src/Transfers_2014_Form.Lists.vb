Imports PES2014Lib

''' <summary>
''' The player list and the second team list of the transfer screen, and the writing of both teams
''' back into the option file's rosters. Players_2014_Form, PES2013_Import_OF2_Form and Editeur have
''' routines of the same names, but they fill their own forms' lists (a ListBox, or Editeur's 2011
''' tables), so this form has its own, built on its ListView items and its 2014 tables.
''' </summary>
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Player list"

    ''' <summary>
    ''' Adds row i of vue_triee_Players to ListPlayer, so list item k stands for view row k. A drop
    ''' on a team list reads the player back through that row.
    ''' </summary>
    Private Sub Afficher_ListPlayer(ByVal i As Integer)
        Afficher_ListPlayer(vue_triee_Players(i).Row)
    End Sub

    ''' <summary>
    ''' Adds one player of Table_Players_2014 to ListPlayer: his nationality flag, his registered
    ''' position in the colour of its line and his name.
    ''' </summary>
    Private Sub Afficher_ListPlayer(ByVal Player_Row As DataRow)
        Dim Player As New ListViewItem
        Player.UseItemStyleForSubItems = False

        Dim View_Nationalites_2014 As New DataView(Main_Form.Table_Nationalites_2014)
        View_Nationalites_2014.Sort = "ID"
        Dim index_nat As Integer = View_Nationalites_2014.Find(Player_Row("Nationality"))
        If index_nat >= 0 Then Player.ImageIndex = CInt(View_Nationalites_2014(index_nat)("Index"))

        Dim Position As String = Player_Row("Registered_Position").ToString
        Player.SubItems.Add(Position, Couleur_Position(Position), Color.Black, New System.Drawing.Font(Calibri_FF, 9, FontStyle.Bold))
        Player.SubItems.Add(Player_Row("Name").ToString, Color.Black, Color.Empty, New System.Drawing.Font(Calibri_FF, 9, FontStyle.Regular))

        ListPlayer.Items.Add(Player)
    End Sub

    ''' <summary>
    ''' The colour of a registered position, by line: goalkeeper, defence, midfield, attack.
    ''' </summary>
    Private Function Couleur_Position(ByVal Position As String) As Color
        Select Case Position
            Case "GK"
                Return Color.Orange
            Case "CB", "RB", "LB", "SB"
                Return Color.Turquoise
            Case "DMF", "WB", "CMF", "RMF", "LMF", "SMF", "AMF"
                Return Color.GreenYellow
            Case "LWF", "RWF", "WF", "SS", "CF"
                Return Color.Red
            Case Else
                Return Color.White
        End Select
    End Function

    ''' <summary>
    ''' The row of Table_Players_2014 that item Item of ListPlayer stands for, read from the table
    ''' the current listing mode filled the list from.
    ''' </summary>
    Private Function Index_ListPlayer(ByVal Item As Integer) As Integer
        Select Case ToolStripComboBox1.SelectedIndex
            Case 3
                Return CInt(TableFormationListPlayer_2014_Bis.Rows(Item)("Index"))
            Case 9
                Return CInt(tableDuplicate.Rows(Item)("Index"))
            Case 10
                Return CInt(tableDuplicate2.Rows(Item)("Index"))
            Case 11
                Return CInt(tableSearch.Rows(Item)("Index"))
            Case Else
                Return CInt(vue_triee_Players(Item)("Index"))
        End Select
    End Function

    ''' <summary>
    ''' Lists the squad of the team at position Index of dvTeam (the team list of the second
    ''' combo). Its filled roster slots are packed into the first rows of
    ''' TableFormationListPlayer_2014_Bis, so list item k is row k of that table.
    ''' </summary>
    Private Sub TriJoueursParEquipe(ByVal Index As Integer)
        ListPlayer.Items.Clear()
        For Each Slot As DataRow In TableFormationListPlayer_2014_Bis.Rows
            Slot("IDJoueur") = 0
            Slot("Index") = 0
            Slot("N°") = 0
        Next
        If Index < 0 Then Exit Sub

        Dim Roster As String = Find_Index_Rosters(CInt(dvTeam(Index)("ID")))
        If Roster = "" Then Exit Sub

        Dim vue_joueurs As New DataView(Main_Form.Table_Players_2014)
        vue_joueurs.Sort = "ID"
        Dim Ligne As Integer = 0
        For Slot_Roster As Integer = 0 To 31
            ' Slot k holds a 4-byte player ID at byte 4 * k and its shirt number at byte k.
            Dim IDJoueur As UInteger = BitConverter.ToUInt32(rosters_OF2014(CInt(Roster)), 4 * Slot_Roster)
            Dim Trouve As Integer = vue_joueurs.Find(IDJoueur)
            If IDJoueur > 0 AndAlso Trouve >= 0 Then
                Dim Slot As DataRow = TableFormationListPlayer_2014_Bis.Rows(Ligne)
                Slot("IDJoueur") = IDJoueur
                Slot("N°") = numbers_OF2014(CInt(Roster))(Slot_Roster)
                Slot("Index") = vue_joueurs(Trouve)("Index")
                Afficher_ListPlayer(vue_joueurs(Trouve).Row)
                Ligne += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists likely duplicate players as pairs, lower Index first. Names are always compared
    ''' (ignoring case); nationality, age, height, weight and registered position are compared too
    ''' when their search option is on. With the name option off, nothing is listed.
    ''' </summary>
    Private Sub TriJoueursDuplicate()
        tableDuplicate = Lister_Doublons(Function(a, b) CBool(Search_Name_Option) _
            AndAlso String.Equals(a("Name").ToString, b("Name").ToString, StringComparison.OrdinalIgnoreCase) _
            AndAlso (CBool(Search_Nationality_Option) = False OrElse a("Nationality") = b("Nationality")) _
            AndAlso (CBool(Search_Age_Option) = False OrElse a("Age") = b("Age")) _
            AndAlso (CBool(Search_Height_Option) = False OrElse a("Height") = b("Height")) _
            AndAlso (CBool(Search_Weight_Option) = False OrElse a("Weight") = b("Weight")) _
            AndAlso (CBool(Search_Position_Option) = False OrElse a("Registered_Position").ToString = b("Registered_Position").ToString))
    End Sub

    ''' <summary>
    ''' Lists as pairs the players whose six attacking and passing abilities are all equal.
    ''' </summary>
    Private Sub TriJoueursDuplicate2()
        tableDuplicate2 = Lister_Doublons(Function(a, b) a("Attacking_Prowess") = b("Attacking_Prowess") AndAlso a("Ball_Control") = b("Ball_Control") _
            AndAlso a("Dribbling") = b("Dribbling") AndAlso a("Low_Pass") = b("Low_Pass") _
            AndAlso a("Lofted_Pass") = b("Lofted_Pass") AndAlso a("Finishing") = b("Finishing"))
    End Sub

    ''' <summary>
    ''' Compares every pair of named players once, in Index order, and lists both players of each
    ''' pair that Pareil accepts. The returned table has one row (Name, Index) per list item, in
    ''' list order. The main window's progress bar advances one step per player.
    ''' </summary>
    Private Function Lister_Doublons(ByVal Pareil As Func(Of DataRowView, DataRowView, Boolean)) As DataTable
        Dim Doublons As New DataTable
        Doublons.Columns.Add("Name", GetType(String))
        Doublons.Columns.Add("Index", GetType(Integer))
        ListPlayer.Items.Clear()

        Dim vue_joueurs As New DataView(Main_Form.Table_Players_2014)
        vue_joueurs.Sort = "Index ASC"
        vue_joueurs.RowFilter = "ID > 0 and Name <> '' "
        Dim Nb_jr As Integer = vue_joueurs.Count
        Main_Form.ToolStripProgressBar1.Value = 0
        Main_Form.ToolStripProgressBar1.Maximum = Nb_jr

        For i As Integer = 0 To Nb_jr - 1
            For y As Integer = i + 1 To Nb_jr - 1
                If Pareil(vue_joueurs(i), vue_joueurs(y)) Then
                    For Each Joueur As DataRowView In {vue_joueurs(i), vue_joueurs(y)}
                        Doublons.Rows.Add(Joueur("Name"), Joueur("Index"))
                        Afficher_ListPlayer(Joueur.Row)
                    Next
                End If
            Next
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next
        Return Doublons
    End Function

    ''' <summary>
    ''' Lists the players linked to a special face, in face slot order.
    ''' </summary>
    Private Sub TriJoueursParSpecialFaces_Index()
        ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "FaceSlot ASC"
        vue_triee_Players.RowFilter = "ID > 0 and LinkingFace = True and FaceSlot <= " & NB_Faces_2014
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next
    End Sub

#End Region

#Region "Team 2"

    ''' <summary>
    ''' Shows in ListView2 the squad of the 2014 team at row index of Table_Teams_2014, as
    ''' ChargerTeamdansTableFormationTMP2_2014_OF1 loaded it into TableFormationTmp2_2014.
    ''' </summary>
    Private Sub AfficherListTeam2_2014_OF1(ByVal index As Integer)
        Afficher_ListTeam2(Main_Form.TableFormationTmp2_2014, Main_Form.Table_Players_2014, "Name", Main_Form.Table_Nationalites_2014)
    End Sub

    ''' <summary>
    ''' Shows in ListView2 the squad of the OF2 team at row index of Table_Teams_2013_OF2, as
    ''' ChargerTeamdansTableFormationTMP2_2013_OF2 loaded it into TableFormationTmp_OF2_2013.
    ''' </summary>
    Private Sub AfficherListTeam2_2013_OF2(ByVal index As Integer)
        Afficher_ListTeam2(Main_Form.TableFormationTmp_OF2_2013, Main_Form.Table_Players_2013_OF2, "Nom", Main_Form.Table_Nationalites_2013)
    End Sub

    ''' <summary>
    ''' Fills ListView2 with the 32 rows of Formation, as AfficherListTeam1 fills ListView1: flag,
    ''' position, name and number, the eleven starters in bold. An empty slot (Index 0) is a blank
    ''' line.
    ''' </summary>
    Private Sub Afficher_ListTeam2(ByVal Formation As DataTable, ByVal Players As DataTable, ByVal Name_Column As String, ByVal Nationalities As DataTable)
        Dim View_Nationalites As New DataView(Nationalities)
        View_Nationalites.Sort = "ID"

        ListView2.Items.Clear()
        If Font_List1_Bold Is Nothing Then Font_List1_Bold = New System.Drawing.Font(Calibri_FF, 9, FontStyle.Bold)
        If Font_List1_Regular Is Nothing Then Font_List1_Regular = New System.Drawing.Font(Calibri_FF, 9, FontStyle.Regular)
        For i As Integer = 0 To 31
            Dim index As Integer = CInt(Formation.Rows(i)("Index"))
            Dim Player As New ListViewItem
            Player.UseItemStyleForSubItems = False

            If index > 0 Then
                Dim index_nat As Integer = View_Nationalites.Find(Players.Rows(index)("Nationality"))
                If index_nat >= 0 Then Player.ImageIndex = CInt(View_Nationalites(index_nat)("Index"))
                Dim Position As String = Players.Rows(index)("Registered_Position").ToString
                Player.SubItems.Add(Position, Couleur_Position(Position), If(i < 11, Color.Black, Color.Gray), Font_List1_Bold)
                Player.SubItems.Add(Players.Rows(index)(Name_Column).ToString, Color.Black, Color.Empty, If(i < 11, Font_List1_Bold, Font_List1_Regular))
                Player.SubItems.Add(Formation.Rows(i)("N°").ToString, Color.Black, Color.Empty, If(i < 11, Font_List1_Bold, Font_List1_Regular))
            Else
                Player.SubItems.Add("")
                Player.SubItems.Add("")
                Player.SubItems.Add("")
            End If

            ListView2.Items.Add(Player)
        Next
    End Sub

    ''' <summary>
    ''' Shows how many of the 32 slots of the second team hold a player.
    ''' </summary>
    Private Sub AfficherNbJoueurListTeam2()
        Dim View2 As DataView
        If CStr(ComboBox_Show_OF2_ListTeam2.SelectedItem) = "[PES 2014] OF2" Then
            View2 = New DataView(Main_Form.TableFormationTmp_OF2_2013)
        Else
            View2 = New DataView(Main_Form.TableFormationTmp2_2014)
        End If
        ' Rows with IDJoueur 0 are empty slots and are not counted.
        View2.RowFilter = "IDJoueur > 0"
        Label197.Text = View2.Count & " players"
    End Sub

    ''' <summary>
    ''' Fills the 32 rows of TableFormationTmp_OF2_2013 with the numbers, player IDs, indexes,
    ''' names and registered positions of the OF2 team at row SI4 of Table_Teams_2013_OF2. A team
    ''' with no roster entry leaves the table as it was.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMP2_2013_OF2(ByVal SI4 As Integer)
        Dim Roster As String = Find_Index_Rosters_2013(CInt(Main_Form.Table_Teams_2013_OF2.Rows(SI4)("ID")))
        If Roster = "" Then Exit Sub

        Dim vue_joueurs As New DataView(Main_Form.Table_Players_2013_OF2)
        vue_joueurs.Sort = "ID"
        For Ligne As Integer = 0 To 31
            Dim Slot As DataRow = Main_Form.TableFormationTmp_OF2_2013.Rows(Ligne)
            Slot("IDLigne") = Ligne
            Slot("N°") = numbers_OF2_2013(CInt(Roster))(Ligne)
            Slot("IDJoueur") = BitConverter.ToUInt32(rosters_OF2_2013(CInt(Roster)), 4 * Ligne)
            Dim Trouve As Integer = vue_joueurs.Find(Slot("IDJoueur"))
            If CUInt(Slot("IDJoueur")) > 0 AndAlso Trouve >= 0 Then
                Slot("Index") = vue_joueurs(Trouve)("Index")
                Slot("Nom") = vue_joueurs(Trouve)("Nom")
                Slot("PositionEnre") = vue_joueurs(Trouve)("Registered_Position")
            Else
                Slot("Index") = 0
                Slot("Nom") = ""
            End If
        Next
    End Sub

#End Region

#Region "Rosters"

    ''' <summary>
    ''' Writes the 32 rows of TableFormationTmp1_2014 into the roster and numbers of the team at
    ''' row index of Table_Teams_2014. Saving the option file writes them into the file.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP1(ByVal index As Integer)
        Save_Team_Roster(Main_Form.TableFormationTmp1_2014, index)
    End Sub

    ''' <summary>
    ''' Same as SaveTeamdansTableFormationTMP1 for the second team, from TableFormationTmp2_2014.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP2(ByVal index As Integer)
        Save_Team_Roster(Main_Form.TableFormationTmp2_2014, index)
    End Sub

    ''' <summary>
    ''' Row i of Formation gives roster slot i: its shirt number (one byte at byte i) and its
    ''' player ID (4 bytes at byte 4 * i). A team with no roster entry is not written.
    ''' </summary>
    Private Sub Save_Team_Roster(ByVal Formation As DataTable, ByVal SI4 As Integer)
        Dim Roster As String = Find_Index_Rosters(CInt(Main_Form.Table_Teams_2014.Rows(SI4)("ID")))
        If Roster = "" Then Exit Sub

        For i As Integer = 0 To 31
            numbers_OF2014(CInt(Roster))(i) = CByte(Formation.Rows(i)("N°"))
            Buffer.BlockCopy(BitConverter.GetBytes(CUInt(Formation.Rows(i)("IDJoueur"))), 0, rosters_OF2014(CInt(Roster)), 4 * i, 4)
        Next
    End Sub

#End Region

End Class
