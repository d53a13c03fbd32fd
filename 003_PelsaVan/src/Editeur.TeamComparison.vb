' Loads a second team into a scratch copy of the current formation table so the two teams can be
' compared on a radar chart. A check box unlocks the team combo box. Picking a team there fills
' TableFormationTmp_bis with that team's shirt numbers and player IDs. Each ID is then resolved to
' an index and a name through the player table. The radar is redrawn only after this load has
' finished.
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Imports EditFileUtility
Imports System.Windows.Forms
Imports Be.Windows.Forms
Imports ExcelLib


Imports nQuant

Imports System.Media
Imports Queens_ImageControl




Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports System.Windows.Forms.DataVisualization.Charting

Imports System.Security.AccessControl
Imports System.Runtime.InteropServices.Marshal

Imports Be.Windows.Forms.HexBox
Imports System.Drawing.Design


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Holds the comparison team's lineup. Each load replaces it with a fresh copy of
    ''' TableFormationTmp, so changes made here do not reach the main formation table.
    ''' </summary>
    Public TableFormationTmp_bis As System.Data.DataTable

#Region "Change Team"

	Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
		DB_League_Manager_Form.Show()
	End Sub

	Private Sub ComboBox_Teams_Comparison_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Teams_Comparison.SelectedIndexChanged
		' The guard reads ListTeam's selection, not the combo box's. Nothing is loaded while
		' ListTeam has no selection, even if the combo box has one.
		Dim Idx As Integer = ListTeam.SelectedIndex

		If Idx >= 0 Then
			ChargerTeamdansTableFormationTMP_Comparison(ComboBox_Teams_Comparison.SelectedIndex)

			' Called after the load so the chart is drawn from the table just built.
			Afficher_Radar_Team_Comparison()
		End If
	End Sub

	Private Sub CheckBox171_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox171.CheckedChanged
		' The bold, larger label shows that comparison mode is on. The combo box only accepts a
		' choice while this box is checked.
		If CheckBox171.Checked = True Then
			CheckBox171.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
			ComboBox_Teams_Comparison.Enabled = True
		Else
			CheckBox171.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular)
			ComboBox_Teams_Comparison.Enabled = False
		End If

	End Sub

	Public Sub ChargerTeamdansTableFormationTMP_Comparison(ByVal index As Integer)
		' Only indexes below NB_Max_Teams_OF_2011 do anything. Any other index, including -1 from
		' a cleared combo box, leaves TableFormationTmp_bis as it was after the last load.
		Select Case index
			Case 0 To NB_Max_Teams_OF_2011 - 1


				' Copying first keeps every column of the current formation, and the steps below
				' overwrite only N°, IDJoueur, Index and Nom. TableFormationTmp must have at least
				' 32 rows, or the row indexing below throws.
				TableFormationTmp_bis = TableFormationTmp.Copy

				' Assigning the raw data to the shared rost11 and numb11 objects exposes the
				' team's 32 slots as Pl1..Pl32 and NPl1..NPl32. Both arrays are read at the same
				' team index, so row i gets the number and the ID of the same slot.
				rost11.RosterData = rosters_OF2011(index)
				numb11.NumberData = numbers_OF2012(index)

				'-------------- NUMBER --------------

				TableFormationTmp_bis.Rows(0)("N°") = numb11.NPl1
				TableFormationTmp_bis.Rows(1)("N°") = numb11.NPl2
				TableFormationTmp_bis.Rows(2)("N°") = numb11.NPl3
				TableFormationTmp_bis.Rows(3)("N°") = numb11.NPl4
				TableFormationTmp_bis.Rows(4)("N°") = numb11.NPl5
				TableFormationTmp_bis.Rows(5)("N°") = numb11.NPl6
				TableFormationTmp_bis.Rows(6)("N°") = numb11.NPl7
				TableFormationTmp_bis.Rows(7)("N°") = numb11.NPl8
				TableFormationTmp_bis.Rows(8)("N°") = numb11.NPl9
				TableFormationTmp_bis.Rows(9)("N°") = numb11.NPl10
				TableFormationTmp_bis.Rows(10)("N°") = numb11.NPl11
				TableFormationTmp_bis.Rows(11)("N°") = numb11.NPl12
				TableFormationTmp_bis.Rows(12)("N°") = numb11.NPl13
				TableFormationTmp_bis.Rows(13)("N°") = numb11.NPl14
				TableFormationTmp_bis.Rows(14)("N°") = numb11.NPl15
				TableFormationTmp_bis.Rows(15)("N°") = numb11.NPl16
				TableFormationTmp_bis.Rows(16)("N°") = numb11.NPl17
				TableFormationTmp_bis.Rows(17)("N°") = numb11.NPl18
				TableFormationTmp_bis.Rows(18)("N°") = numb11.NPl19
				TableFormationTmp_bis.Rows(19)("N°") = numb11.NPl20
				TableFormationTmp_bis.Rows(20)("N°") = numb11.NPl21
				TableFormationTmp_bis.Rows(21)("N°") = numb11.NPl22
				TableFormationTmp_bis.Rows(22)("N°") = numb11.NPl23
				TableFormationTmp_bis.Rows(23)("N°") = numb11.NPl24
				TableFormationTmp_bis.Rows(24)("N°") = numb11.NPl25
				TableFormationTmp_bis.Rows(25)("N°") = numb11.NPl26
				TableFormationTmp_bis.Rows(26)("N°") = numb11.NPl27
				TableFormationTmp_bis.Rows(27)("N°") = numb11.NPl28
				TableFormationTmp_bis.Rows(28)("N°") = numb11.NPl29
				TableFormationTmp_bis.Rows(29)("N°") = numb11.NPl30
				TableFormationTmp_bis.Rows(30)("N°") = numb11.NPl31
				TableFormationTmp_bis.Rows(31)("N°") = numb11.NPl32

				'-------------- ROSTER --------------

				TableFormationTmp_bis.Rows(0)("IDJoueur") = rost11.Pl1
				TableFormationTmp_bis.Rows(1)("IDJoueur") = rost11.Pl2
				TableFormationTmp_bis.Rows(2)("IDJoueur") = rost11.Pl3
				TableFormationTmp_bis.Rows(3)("IDJoueur") = rost11.Pl4
				TableFormationTmp_bis.Rows(4)("IDJoueur") = rost11.Pl5
				TableFormationTmp_bis.Rows(5)("IDJoueur") = rost11.Pl6
				TableFormationTmp_bis.Rows(6)("IDJoueur") = rost11.Pl7
				TableFormationTmp_bis.Rows(7)("IDJoueur") = rost11.Pl8
				TableFormationTmp_bis.Rows(8)("IDJoueur") = rost11.Pl9
				TableFormationTmp_bis.Rows(9)("IDJoueur") = rost11.Pl10
				TableFormationTmp_bis.Rows(10)("IDJoueur") = rost11.Pl11
				TableFormationTmp_bis.Rows(11)("IDJoueur") = rost11.Pl12
				TableFormationTmp_bis.Rows(12)("IDJoueur") = rost11.Pl13
				TableFormationTmp_bis.Rows(13)("IDJoueur") = rost11.Pl14
				TableFormationTmp_bis.Rows(14)("IDJoueur") = rost11.Pl15
				TableFormationTmp_bis.Rows(15)("IDJoueur") = rost11.Pl16
				TableFormationTmp_bis.Rows(16)("IDJoueur") = rost11.Pl17
				TableFormationTmp_bis.Rows(17)("IDJoueur") = rost11.Pl18
				TableFormationTmp_bis.Rows(18)("IDJoueur") = rost11.Pl19
				TableFormationTmp_bis.Rows(19)("IDJoueur") = rost11.Pl20
				TableFormationTmp_bis.Rows(20)("IDJoueur") = rost11.Pl21
				TableFormationTmp_bis.Rows(21)("IDJoueur") = rost11.Pl22
				TableFormationTmp_bis.Rows(22)("IDJoueur") = rost11.Pl23
				TableFormationTmp_bis.Rows(23)("IDJoueur") = rost11.Pl24
				TableFormationTmp_bis.Rows(24)("IDJoueur") = rost11.Pl25
				TableFormationTmp_bis.Rows(25)("IDJoueur") = rost11.Pl26
				TableFormationTmp_bis.Rows(26)("IDJoueur") = rost11.Pl27
				TableFormationTmp_bis.Rows(27)("IDJoueur") = rost11.Pl28
				TableFormationTmp_bis.Rows(28)("IDJoueur") = rost11.Pl29
				TableFormationTmp_bis.Rows(29)("IDJoueur") = rost11.Pl30
				TableFormationTmp_bis.Rows(30)("IDJoueur") = rost11.Pl31
				TableFormationTmp_bis.Rows(31)("IDJoueur") = rost11.Pl32

				Dim tableview As New DataView
				tableview.Table = table

				' Resolves each of the 32 roster IDs to its Index and Nom in table, searching by
				' PlayerID through a sorted view.
				For i As Int32 = 0 To 31

					tableview.Sort = "PlayerID"
					Dim intFindRow As Integer = tableview.Find(TableFormationTmp_bis.Rows(i)("IDJoueur"))
					' Find returns -1 for an ID that is not in table, and that row then keeps the
					' Index and Nom copied from the current team. For example, if row 5 holds an
					' ID found at view position 12, row 5 takes Index and Nom from view row 12.
					If intFindRow >= 0 Then
						Dim valeur_Index As String = tableview(intFindRow)("Index").ToString
						Dim valeur_Nom As String = tableview(intFindRow)("Nom").ToString

						TableFormationTmp_bis.Rows(i)("Index") = valeur_Index
						TableFormationTmp_bis.Rows(i)("Nom") = valeur_Nom

					End If

				Next

		End Select
	End Sub

#End Region

End Class
