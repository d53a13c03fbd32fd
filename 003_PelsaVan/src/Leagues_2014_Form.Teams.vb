' Fills ListView11 with one row per team from Main_Form.Table_Teams_2014, taken in ascending
' Order_Base order. Each row shows the team's ID, its abbreviation and its name in the language
' held in Language_OF.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient


Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    Public Sub Tri_All_Teams()
        ' Clearing first makes each call rebuild the list instead of appending a second copy of
        ' every team.
        ListView11.Items.Clear()
        ' A new DataView over the shared table is stored in vue_triee2, so sorting here leaves the
        ' table's own row order untouched.
        vue_triee2 = New DataView(Main_Form.Table_Teams_2014)
        ' Rows with Order_Base 3, 1, 2 are listed as 1, 2, 3.
        vue_triee2.Sort = "Order_Base ASC"

        ' With an empty table Count is 0, so the loop never runs and the list stays empty.
        For i = 0 To vue_triee2.Count - 1

            Dim item As New ListViewItem()
            item.Text = vue_triee2(i)("ID")
            item.SubItems.Add(vue_triee2(i)("TeamAbrev"))

            ' Only the column for the matching language is read; if Language_OF matches no case,
            ' the row gets only the ID and abbreviation, with no name.
            Select Case Language_OF

                Case "English"

                    item.SubItems.Add(vue_triee2(i)("TeamName1"))

                Case "French"

                    item.SubItems.Add(vue_triee2(i)("TeamName_French"))

                Case "German"

                    item.SubItems.Add(vue_triee2(i)("TeamName_German"))

                Case "Italian"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Italian"))

                Case "Spanish"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Spanish"))

                Case "Japanese"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Japanese"))

                Case "Korean"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Korean"))

                Case "Chinese"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Chinese"))

                Case "USA"

                    item.SubItems.Add(vue_triee2(i)("TeamName_USA"))

                Case "Polish"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Polish"))

                Case "Portugues"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Portugues"))

                Case "Mexican"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Mexican"))

                Case "Russian"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Russian"))

                Case "Greek"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Greek"))

                Case "Swedish"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Swedish"))

                Case "Dutch"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Dutch"))

                Case "Brasilian"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Brasilian"))

                Case "Turkish"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Turkish"))

                ' The value "Unknown" reads the TeamName_Unk column.
                Case "Unknown"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Unk"))

                Case "Arabic"

                    item.SubItems.Add(vue_triee2(i)("TeamName_Arabic"))


            End Select
            ' Adding the item only after the Select keeps the columns in the order ID,
            ' abbreviation, name.
            ListView11.Items.Add(item)
        Next
    End Sub

End Class
