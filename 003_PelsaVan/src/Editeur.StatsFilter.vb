' Rebuilds the player statistics grid each time the team or position combo box changes. The
' selected team index picks a filter column by range: national teams, classic teams, clubs and
' extra clubs, the combo's last entry, and all other indices. A position choice from 1 to 12
' narrows the rows further. A fresh DataView over table is then stored in tableStats and bound to
' DataGridView10.
Imports PESInfo.Lecture
Imports PESInfo.Sauvegarde
Imports PESInfo.FileIO
Imports PESInfo.SpecialChars
Imports PES2008
Imports FifaLib
Imports System.Data.OleDb
Imports System.Reflection
Imports Excel = Microsoft.Office.Interop.Excel
Imports PESTeam = PES2014Lib.Team
Imports PESPlayer = PES2014Lib.Player
Imports PESTraduction = PES2014Lib.Traduction
Imports PESConvert = PES2014Lib.PESConvert
Imports DataClass = PelsaVan.Data
Imports PES2008Lib.SpecialChars
Imports PESCommentaire = PES2014Lib.Player.CommentaireJoueur
Imports DataTableNames = PelsaVan.Data.DataClass.TableNames
Imports PROEVODatabase2014
Imports System.Object
Imports PESInfo.Comments
Imports Pointer = PelsaVan.Pointeur

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Editeur
    Inherits Global.PESLib.Player.FormExtended

    ''' <summary>
    ''' Holds the most recent filtered view, which is replaced on every selection change rather than
    ''' being refiltered in place.
    ''' </summary>
    Public tableStats As DataView

    Private Sub CBoxStatTeam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxStatPoste.SelectedIndexChanged, CBoxStatTeam.SelectedIndexChanged
        Dim teamKey, posteName As String
        Dim posteIndex As Integer
        Dim teamIndex As Integer = CBoxStatTeam.SelectedIndex
        ' Filters compare the column against this index as a quoted string, so team 5 gives
        ' "SelNat = '5'".
        teamKey = teamIndex.ToString()
        posteIndex = CBoxStatPoste.SelectedIndex
        ' The position filter matches on the item's displayed text, not on its index.
        posteName = CStr(CBoxStatPoste.SelectedItem)

        ' Ranges are tested in order, so the Items.Count - 1 case only applies when that index
        ' lies outside every range above it.
        Select Case teamIndex
            Case 0 To Parametres_2011.Last_National_Team
                tableStats = New DataView(table)
                tableStats.RowFilter = "SelNat =  '" & teamKey & "' "
                Select Case posteIndex
                    ' Index 0 means all positions and only sorts by Index. Indices above 12 keep
                    ' the team filter and set no sort.
                    Case 0
                        tableStats.Sort = "Index ASC"
                    Case 1 To 12
                        ' This replaces the team-only filter set just above rather than adding to
                        ' it.
                        tableStats.RowFilter = "SelNat =  '" & teamKey & "' And PositionEnregistree =  '" & posteName & "' "
                End Select
            Case Parametres_2011.First_Classic To Parametres_2011.Last_Classic
                tableStats = New DataView(table)
                tableStats.RowFilter = "Classic =  '" & teamKey & "' "
                Select Case posteIndex
                    Case 0
                        tableStats.Sort = "Index ASC"
                    Case 1 To 12
                        tableStats.RowFilter = "Classic =  '" & teamKey & "' And PositionEnregistree =  '" & posteName & "' "
                End Select
            Case Parametres_2011.First_Club To Parametres_2011.Last_Club
                tableStats = New DataView(table)
                tableStats.RowFilter = "Team =  '" & teamKey & "' "
                Select Case posteIndex
                    Case 0
                        tableStats.Sort = "Index ASC"
                    Case 1 To 12
                        tableStats.RowFilter = "Team =  '" & teamKey & "' And PositionEnregistree =  '" & posteName & "' "
                End Select
            ' Extra clubs filter on the same Team column as regular clubs.
            Case Parametres_2011.First_Extra_Club To Parametres_2011.Last_Extra_Club
                tableStats = New DataView(table)
                tableStats.RowFilter = "Team =  '" & teamKey & "' "
                Select Case posteIndex
                    Case 0
                        tableStats.Sort = "Index ASC"
                    Case 1 To 12
                        tableStats.RowFilter = "Team =  '" & teamKey & "' And PositionEnregistree =  '" & posteName & "' "
                End Select
            ' The last combo entry lists every player, so this branch applies no team filter.
            Case CBoxStatTeam.Items.Count - 1
                tableStats = New DataView(table)
                tableStats.Sort = "Index ASC"
                Select Case posteIndex
                    Case 0
                        tableStats.Sort = "Index ASC"
                    Case 1 To 12
                        tableStats.RowFilter = "Positionenregistree =  '" & posteName & "' "
                End Select
            Case Else
                tableStats = New DataView(table)
                ' Any index outside the named ranges is matched against the Other column.
                tableStats.RowFilter = "Other =  '" & teamKey & "' "
                Select Case posteIndex
                    Case 0
                        tableStats.Sort = "Index ASC"
                    Case 1 To 12
                        tableStats.RowFilter = "Other =  '" & teamKey & "' And PositionEnregistree =  '" & posteName & "' "
                End Select
        End Select

        ' Binding the new view replaces the grid's previous data source.
        DataGridView10.DataSource = tableStats
    End Sub

End Class
