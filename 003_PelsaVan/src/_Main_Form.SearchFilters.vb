' Search-box handlers that turn typed text into a DataView RowFilter and point a grid at the
' filtered view, or back at the full table when the box is empty. Name searches use a LIKE
' substring pattern built with EscapeLikeValue, and ID searches use equality with an "ID > 0"
' guard. The views are shared fields reused on every keystroke, so each must already be created
' over its table before its handler first runs.
Partial Public Class _Main_Form

#Region "Recherche (filter val)"

#Region "Joueur"

    ''' <summary>
    ''' Player_ID is compared as a string literal, with quotes doubled so that an apostrophe in the
    ''' box cannot end it. Fill_Player_Infos runs on both branches, so the detail panel refreshes
    ''' whether the grid is filtered or reset.
    ''' </summary>
    Private Sub txtSearch_ByPlayerID_TextChanged(sender As Object, e As EventArgs) Handles txtSearch_ByPlayerID.TextChanged
        With Me
            If .txtSearch_ByPlayerID.Text <> "" Then
                vueEquipesTriee6.RowFilter = "Player_ID = '" & txtSearch_ByPlayerID.Text.Replace("'", "''") & "' "
                Me.Grid_Equipes.DataSource = vueEquipesTriee6
            Else
                Me.Grid_Equipes.DataSource = Table_Players_Appearance_2014
            End If
        End With

        Fill_Player_Infos()

    End Sub

    ''' <summary>
    ''' Same pattern as the player search but filters on Team_ID, and it does not refresh the player
    ''' details.
    ''' </summary>
    Private Sub txtSearch_ByTeamID_TextChanged(sender As Object, e As EventArgs) Handles txtSearch_ByTeamID.TextChanged
        With Me
            If .txtSearch_ByTeamID.Text <> "" Then
                vueEquipesTriee_byTeam.RowFilter = "Team_ID = '" & txtSearch_ByTeamID.Text.Replace("'", "''") & "' "
                Me.Grid_Equipes.DataSource = vueEquipesTriee_byTeam
            Else
                Me.Grid_Equipes.DataSource = Table_Players_Appearance_2014
            End If
        End With

    End Sub

#Region "Face"

    ''' <summary>
    ''' The pattern is '%text%', so a name matches when it contains the typed text anywhere.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSearch_ByFace.TextChanged
        With Me
            If .txtSearch_ByFace.Text <> "" Then
                vueFaceTriee.RowFilter = "Name LIKE '%" & EscapeLikeValue(txtSearch_ByFace.Text) & "%' "
                Me.Grd_Face_Infos.DataSource = vueFaceTriee
            Else
                Me.Grd_Face_Infos.DataSource = tableFace
            End If
        End With
    End Sub

    ''' <summary>
    ''' The same control also raises TextChanged, handled above, so typing runs both the name filter
    ''' and this ID filter, and whichever runs last decides the grid's source. The "ID &gt; 0" term
    ''' means typing 0 shows an empty grid.
    ''' </summary>
    Private Sub txtSearch_ByFace_ValueChanged(sender As Object, e As EventArgs) Handles txtSearch_ByFace.ValueChanged
        With Me
            If .txtSearch_ByFace.Text <> "" Then
                vueFaceTriee2.RowFilter = "ID > 0 and ID =  '" & txtSearch_ByFace.Text & "' "
                Me.Grd_Face_Infos.DataSource = vueFaceTriee2
            Else
                Me.Grd_Face_Infos.DataSource = tableFace
            End If
        End With

    End Sub

    ''' <summary>
    ''' Reverse face search: same substring filter, but on the vueFaceTriee3 view and the
    ''' Grid_Images grid, with tableFace2 restored when the box is empty.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles txtSearch_ByFace_Reverse.TextChanged
        With Me
            If .txtSearch_ByFace_Reverse.Text <> "" Then
                vueFaceTriee3.RowFilter = "Name LIKE '%" & EscapeLikeValue(txtSearch_ByFace_Reverse.Text) & "%' "
                Me.Grid_Images.DataSource = vueFaceTriee3
            Else
                Me.Grid_Images.DataSource = tableFace2
            End If
        End With
    End Sub

    ''' <summary>
    ''' The equality filter leaves only rows with that ID, so the descending sort matters only when
    ''' several rows share it.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles txtSearch_ByFace_Reverse_Numeric.ValueChanged
        With Me
            If .txtSearch_ByFace_Reverse_Numeric.Text <> "" Then
                vueFaceTriee4.RowFilter = "ID > 0 and ID =  '" & txtSearch_ByFace_Reverse_Numeric.Text & "' "
                vueFaceTriee4.Sort = "ID desc"
                Me.Grid_Images.DataSource = vueFaceTriee4
            Else
                Me.Grid_Images.DataSource = tableFace2
            End If
        End With
    End Sub

#End Region

#Region "hair"

    ''' <summary>
    ''' Hair name search shows its results in Grd_Face_Infos, the same grid the face search uses.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles txtSearch_ByHair.TextChanged
        With Me
            If .txtSearch_ByHair.Text <> "" Then
                vueHairTriee.RowFilter = "Name LIKE '%" & EscapeLikeValue(txtSearch_ByHair.Text) & "%' "
                Me.Grd_Face_Infos.DataSource = vueHairTriee
            Else
                Me.Grd_Face_Infos.DataSource = tableFace
            End If
        End With
    End Sub

    ''' <summary>
    ''' Paired with the TextChanged handler on the same control, so both the name and the ID filter
    ''' run as the value changes.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles txtSearch_ByHair.ValueChanged
        With Me
            If .txtSearch_ByHair.Text <> "" Then
                vueHairTriee2.RowFilter = "ID > 0 and ID =  '" & txtSearch_ByHair.Text & "' "
                vueHairTriee2.Sort = "ID desc"
                Me.Grd_Face_Infos.DataSource = vueHairTriee2
            Else
                Me.Grd_Face_Infos.DataSource = tableFace
            End If
        End With
    End Sub

    ''' <summary>
    ''' Matches are listed by Name in descending order.
    ''' </summary>
    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles txtSearch_ByHair_Reverse.TextChanged
        With Me
            If .txtSearch_ByHair_Reverse.Text <> "" Then
                vueHairTriee3.RowFilter = "Name LIKE '%" & EscapeLikeValue(txtSearch_ByHair_Reverse.Text) & "%' "
                vueHairTriee3.Sort = "Name desc"
                Me.Grid_Images.DataSource = vueHairTriee3
            Else
                Me.Grid_Images.DataSource = tableFace2
            End If
        End With
    End Sub

    Private Sub NumericUpDown9_ValueChanged(sender As Object, e As EventArgs) Handles txtSearch_ByHair_Reverse_Numeric.ValueChanged
        With Me
            If .txtSearch_ByHair_Reverse_Numeric.Text <> "" Then
                vueHairTriee4.RowFilter = "ID > 0 and ID =  '" & txtSearch_ByHair_Reverse_Numeric.Text & "' "
                Me.Grid_Images.DataSource = vueHairTriee4
                Me.Grid_Images.DataSource = vueHairTriee4
            Else
                Me.Grid_Images.DataSource = tableFace2
            End If
        End With
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Filters the 2013 team-location grid by a substring of TeamName.
    ''' </summary>
    Private Sub TextBox1_TextChanged_2(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        With Me
            If .TextBox1.Text <> "" Then
                vueEquipesTriee2.RowFilter = "TeamName LIKE '%" & EscapeLikeValue(TextBox1.Text) & "%' "
                Me.Grid_Equipes_Location_2013.DataSource = vueEquipesTriee2
            Else
                Me.Grid_Equipes_Location_2013.DataSource = Table_Teams_Location_2013
            End If
        End With

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler; it filters the 2013
    ''' manager grid by a substring of TeamName.
    ''' </summary>
    Private Sub TextBox2_TextChanged_1(sender As Object, e As EventArgs)
        With Me
            If .TextBox2.Text <> "" Then
                vueEquipesTriee5.RowFilter = "TeamName LIKE '%" & EscapeLikeValue(TextBox2.Text) & "%' "
                Me.Grid_Equipes_Manager_2013.DataSource = vueEquipesTriee5
            Else
                Me.Grid_Equipes_Manager_2013.DataSource = Table_Teams_Manager_2013
            End If
        End With
    End Sub

#End Region
End Class
