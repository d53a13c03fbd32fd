' Fills the form's shared selection combo and player list from the 2014 tables held on Main_Form.
' The team routine clears the combo and lists the teams in Order_Base order, one entry per team,
' in the column for the current language. The position, ability and skill routines only append the
' contents of their arrays, so the caller must clear the combo first. The two sort routines clear
' ToolStripListPlayer and refill it, either with the players of one team or with players whose six
' attacking and passing stats are equal.
Imports System.Windows.Forms
Imports System.Data

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Combo Migration 2014"


    ''' <summary>
    ''' Combo index i matches row i of the sorted view only when Language_OF is one of the listed
    ''' values; otherwise no item is added for that row and later selections no longer line up.
    ''' </summary>
    Private Sub AfficherEquipesOF1()
        ToolStripComboSelec.Items.Clear()
        ' dvTeam is a form-level field, so the view sorted by Order_Base stays available to code
        ' that maps a combo index back to a team row.
        dvTeam = New DataView(Main_Form.Table_Teams_2014)
        dvTeam.Sort = "Order_Base Asc"
        Dim i As Integer
        Dim NB_Teams_DB_OF As Integer = dvTeam.Count


        ' Migration
        Select Case EDIT_MODE
            ' The count comes from the edit mode, not from the table size. In both DB modes the DB
            ' count is used, and in both OF modes the OF count. Any other mode leaves NB_Teams at
            ' its previous value.
            Case "DB_MODE"
                NB_Teams = NB_Teams_DB_2014
            Case "KITSERVER_MODE"
                NB_Teams = NB_Teams_DB_2014
            Case "OF_MODE"
                NB_Teams = NB_Teams_OF_2014
            Case "OF_KITSERVER_MODE"
                NB_Teams = NB_Teams_OF_2014
        End Select


        ' Reads dvTeam(i) up to NB_Teams - 1, so the view must hold at least NB_Teams rows.
        For i = 0 To NB_Teams - 1
            Select Case Language_OF
                Case "English"
                    ' In every language branch the blank test is made on Teamname1, even when
                    ' another column is shown. A team with a blank Teamname1 gets the placeholder
                    ' even if its translated name is filled in.
                    If dvTeam(i)("Teamname1") = "" Then
                        ' The placeholder keeps one entry per row so positions stay aligned; for i
                        ' = 7 it reads "unnamed_team_ 7", with a space before the number.
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname1"))
                    End If
                ' From here on each branch shows its own language column; only English shows
                ' Teamname1 directly.
                Case "French"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_French"))
                    End If
                Case "German"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_German"))
                    End If
                Case "Italian"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Italian"))
                    End If
                Case "Spanish"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Spanish"))
                    End If
                Case "Japanese"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Japanese"))
                    End If
                Case "Korean"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Korean"))
                    End If
                Case "Chinese"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Chinese"))
                    End If
                Case "USA"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_USA"))
                    End If
                Case "Polish"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Polish"))
                    End If
                Case "Portugues"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Portugues"))
                    End If
                Case "Mexican"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Mexican"))
                    End If
                Case "Russian"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Russian"))
                    End If
                Case "Greek"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Greek"))
                    End If
                Case "Swedish"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Swedish"))
                    End If
                Case "Dutch"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Dutch"))
                    End If
                Case "Brasilian"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Brasilian"))
                    End If
                Case "Turkish"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Turkish"))
                    End If
                ' The "Unknown" language reads the Teamname_Unk column.
                Case "Unknown"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Unk"))
                    End If

                Case "Arabic"
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & i) 'renvoi un nom d'equipe inconnu
                    Else
                        ' PES 2014
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Arabic"))
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Appends without clearing, so the item index equals the array index only if the combo was
    ''' empty when this was called.
    ''' </summary>
    Private Sub AfficherPositionComboSelec()
        For i As Integer = 0 To tb_pos_2014.Length - 1
            ToolStripComboSelec.Items.Add(tb_pos_2014(i))
        Next
    End Sub

    ''' <summary>
    ''' Same append-only pattern as the position list, fed by tb_abilities_2014.
    ''' </summary>
    Private Sub AfficherCapacitesComboSelec()
        For i As Integer = 0 To tb_abilities_2014.Length - 1
            ToolStripComboSelec.Items.Add(tb_abilities_2014(i))
        Next
    End Sub

    ''' <summary>
    ''' Same append-only pattern, fed by tb_skills_2014.
    ''' </summary>
    Private Sub AfficherCapacitesSpecialesComboSelec()
        For i As Integer = 0 To tb_skills_2014.Length - 1
            ToolStripComboSelec.Items.Add(tb_skills_2014(i))
        Next
    End Sub

#End Region

#Region "Onglet Trier Joueurs"

    ''' <summary>
    ''' A negative Index leaves the list empty, but the team-load call below still runs first with
    ''' that value.
    ''' </summary>
    Private Sub TriJoueursParEquipe(ByVal Index As Integer)
        ToolStripListPlayer.Items.Clear()
        ChargerTeamdansTableFormationListPlayer(Index)
        If Index >= 0 Then
            ' Always reads exactly rows 0 to 31, so TableFormationListPlayer_2014 must hold at
            ' least 32 rows.
            For InX As Integer = 0 To 31
                ' The Index column holds a row position in Table_Players_2014. That table's own
                ' order is used, not a sorted view.
                Dim j_ID As Integer = Main_Form.TableFormationListPlayer_2014.Rows(InX)("Index")
                Dim IDTeam As Integer = Main_Form.TableFormationListPlayer_2014.Rows(InX)("IDJoueur")
                ' The value named IDTeam is read from IDJoueur; zero or below marks an empty slot,
                ' which is skipped so only filled slots are listed.
                If IDTeam > 0 Then
                    '12/08/2011 Pour recup deuxieme option switch si besoin
                    ToolStripListPlayer.Items.Add(Main_Form.Table_Players_2014.Rows(j_ID).Item("Name"))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Compares every pair of filtered players once (i with each later y), so the work grows with
    ''' the square of the player count.
    ''' </summary>
    Private Sub TriJoueursDuplicate2() 'Triple?
        ' tableDuplicate2 is rebuilt on each call and gets two rows per matching pair, in the same
        ' order as the list entries.
        tableDuplicate2 = New DataTable()
        tableDuplicate2.Columns.Add("Name", Type.GetType("System.String"))
        ' Index is stored as Int16, so player indices above 32767 do not fit this column.
        tableDuplicate2.Columns.Add("Index", Type.GetType("System.Int16"))
        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Index ASC"
        ' Players with ID 0 or below, or with a blank name, are never compared. This also makes
        ' the later blank-name test always pass.
        vue_triee.RowFilter = "ID > 0 and Name <> '' "

        Dim i, y As Integer
        Dim iName, yName As String
        Dim Nb_jr As Integer = vue_triee.Count
        ' The bar restarts at 0 and takes one PerformStep per outer pass; Maximum is reset to the
        ' same count on every pass.
        Main_Form.ToolStripProgressBar1.Value = 0

        For i = 0 To Nb_jr - 1
            Main_Form.ToolStripProgressBar1.Maximum = vue_triee.Count
            iName = vue_triee(i)("Name")
            If iName <> "" Then
                ' Starting at i + 1 avoids comparing a player with itself and reporting each pair
                ' twice.
                For y = i + 1 To Nb_jr - 1
                    yName = vue_triee(y)("Name")
                    ' Only these six stats are compared; names and other attributes may differ. A
                    ' group of three identical players gives pairs AB, AC and BC, so each name is
                    ' listed twice, six entries in all.
                    If vue_triee(i)("Attacking_Prowess") = vue_triee(y)("Attacking_Prowess") AndAlso vue_triee(i)("Ball_Control") = vue_triee(y)("Ball_Control") AndAlso vue_triee(i)("Dribbling") = vue_triee(y)("Dribbling") AndAlso vue_triee(i)("Low_Pass") = vue_triee(y)("Low_Pass") AndAlso vue_triee(i)("Lofted_Pass") = vue_triee(y)("Lofted_Pass") AndAlso vue_triee(i)("Finishing") = vue_triee(y)("Finishing") Then
                        row = tableDuplicate2.NewRow
                        row("Name") = iName
                        row("Index") = vue_triee(i)("Index")
                        tableDuplicate2.Rows.Add(row)
                        row = tableDuplicate2.NewRow
                        row("Name") = yName
                        row("Index") = vue_triee(y)("Index")
                        tableDuplicate2.Rows.Add(row)
                        ' Both names are added for each match, so the list holds consecutive
                        ' pairs, and a player matching several others appears once per match.
                        ToolStripListPlayer.Items.Add(iName)
                        ToolStripListPlayer.Items.Add(yName)
                    End If
                Next
            End If
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next

    End Sub

#End Region

End Class
