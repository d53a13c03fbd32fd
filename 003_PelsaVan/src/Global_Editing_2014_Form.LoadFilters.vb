Partial Public Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

    Private Sub Global_Editing_2014_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized

        MyLog.Write("Global Editing Form Open", cLog.LEVEL._EVENT)
        Global_Editing_Form = Me

        ComboBox_Abilities.SelectedIndex = 0
        ComboBox_Abilities_Method.SelectedIndex = 2
        ComboBox_Player_Index.SelectedIndex = 0
        ComboBox_GE_Others.SelectedIndex = 0
        ComboBox_Team_Style.SelectedIndex = 0
        ComboBox_Methode_Team_Style.SelectedIndex = 2
        ComboBox_Capitalize_Players.SelectedIndex = 2
        ComboBox_Capitalize_Teams.SelectedIndex = 2
        ComboBox30.SelectedIndex = 0

        ' The position test is read by Tri_Players, and the team filter must be set before the
        ' players filter so that the first Tri_Players call builds tableStats.
        ToolStripComboBox_Filter_Pos.SelectedIndex = 0
        ToolStripComboBox_Teams_Filter.SelectedIndex = 0
        ToolStripComboBox_Players_Filter.SelectedIndex = 0

        MyLog.Write("Global Editing Form Loaded", cLog.LEVEL._NORMAL)

    End Sub

    ''' <summary>
    ''' Lists the teams of the chosen group and shows their players. Entry 1 lists every team and
    ''' lets ToolStripListTeam pick one. Entries 2 to 26 are blocks of Order_Base values, in the
    ''' order of the combo items (clubs, then national teams, classic and hidden teams).
    ''' </summary>
    Private Sub ToolStripComboBox_Teams_Filter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Teams_Filter.SelectedIndexChanged

        Dim Filter_Index As Integer = ToolStripComboBox_Teams_Filter.SelectedIndex

        Select Case Filter_Index
            Case 0
                Tri_All_Teams()
            Case 1
                Tri_All_Teams()
                ' Selecting the first team raises ToolStripListTeam.SelectedIndexChanged, which
                ' lists that team's players.
                If ToolStripListTeam.Items.Count > 0 Then ToolStripListTeam.SelectedIndex = 0
            Case 2 To 26
                Tri_Teams(Teams_Filter_Start(Filter_Index), Teams_Filter_End(Filter_Index))
        End Select

        ToolStripStatusLabelNumberTeams.Text = vue_triee.Count & " teams"

        If Filter_Index <> 1 Then Refresh_Players_Filter()

    End Sub

    Private Sub ToolStripListTeam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripListTeam.SelectedIndexChanged

        If ToolStripComboBox_Teams_Filter.SelectedIndex = 1 Then Refresh_Players_Filter()

    End Sub

    Private Sub ToolStripComboBox_Players_Filter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Players_Filter.SelectedIndexChanged

        Refresh_Players_Filter()

    End Sub

    ''' <summary>
    ''' Calls Tri_Players with the range of the current team filter. For the selected team (entry
    ''' 1) the range is that team's Order_Base, which is what the player team columns hold.
    ''' </summary>
    Private Sub Refresh_Players_Filter()

        Dim Filter_Index As Integer = ToolStripComboBox_Teams_Filter.SelectedIndex

        Select Case Filter_Index
            Case 0
                Tri_Players(0, Parametres_2014.NB_Teams_OF_2014 - 1)
            Case 1
                If ToolStripListTeam.SelectedIndex >= 0 Then
                    Dim Order_Base As Integer = vue_triee.Item(ToolStripListTeam.SelectedIndex)("Order_Base")
                    Tri_Players(Order_Base, Order_Base)
                End If
            Case 2 To 26
                Tri_Players(Teams_Filter_Start(Filter_Index), Teams_Filter_End(Filter_Index))
        End Select

    End Sub

    ''' <summary>
    ''' First Order_Base of the team block of filter entries 2 to 26. Each block starts one after
    ''' the end of the previous one (see Teams_Filter_End).
    ''' </summary>
    Private Function Teams_Filter_Start(ByVal Filter_Index As Integer) As Integer

        If Filter_Index = 2 Then Return 0
        Return Teams_Filter_End(Filter_Index - 1) + 1

    End Function

    ''' <summary>
    ''' Last Order_Base of the team block of filter entries 2 to 26: English Premier League 0-19,
    ''' French Ligue 1 20-39, ... PDII League 326-343, Europe NT 344-377, ... Asia / Oceania NT
    ''' 408-424, Classic Teams 425-426 and Hidden Teams up to the last team of the OF.
    ''' </summary>
    Private Function Teams_Filter_End(ByVal Filter_Index As Integer) As Integer

        Select Case Filter_Index
            Case 2 : Return 19          ' English Premier League
            Case 3 : Return 39          ' French Ligue 1
            Case 4 : Return 59          ' Italian Serie A
            Case 5 : Return 77          ' Dutch Eredivisie
            Case 6 : Return 97          ' Spanish Liga BBVA
            Case 7 : Return 113         ' Portugues Liga Zon Sagres
            Case 8 : Return 133         ' PEU League
            Case 9 : Return 151         ' Other European Teams
            Case 10 : Return 189        ' Copa Libertadores
            Case 11 : Return 209        ' Brasilian League
            Case 12 : Return 229        ' Primera Division (ARG)
            Case 13 : Return 247        ' Primera Division (CHL)
            Case 14 : Return 267        ' PLA League
            Case 15 : Return 271        ' Other Latin American Teams
            Case 16 : Return 303        ' AFC Champions League
            Case 17 : Return 323        ' PAS League
            Case 18 : Return 325        ' Other Clubs (Asia)
            Case 19 : Return Parametres_2014.Last_Club_2014              ' PDII League
            Case 20 : Return 377        ' Europe NT
            Case 21 : Return 391        ' Africa NT
            Case 22 : Return 397        ' North & Central America NT
            Case 23 : Return 407        ' South America NT
            Case 24 : Return Parametres_2014.Last_National_Team_2014     ' Asia / Oceania NT
            Case 25 : Return Parametres_2014.Last_Classic_2014           ' Classic Teams
            Case Else : Return Parametres_2014.NB_Teams_OF_2014 - 1       ' Hidden Teams
        End Select

    End Function

End Class
