' Fills the form's ListView1 with every team in Main_Form.Table_Teams_2014, ordered by the
' Order_Base column. Each row shows the team ID, its abbreviation and its name in the language
' held in Language_OF.
Imports Be.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports ListViewEx

Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Trier les équipes par ordre de la Terre 2014"
    ''' <summary>
    ''' Clears the list first, so repeated calls rebuild it instead of appending duplicates, then
    ''' adds one item per team row.
    ''' </summary>
    Public Sub Tri_All_Teams_DB()

        ' Efface
        ListView1.Items.Clear()

        ' Cache 
        vue_triee2_DB = New DataView(Main_Form.Table_Teams_2014)
        vue_triee2_DB.Sort = "Order_Base ASC"

        Dim j As Integer
        ' Index j walks the sorted view, so items appear in ascending Order_Base; an empty table
        ' leaves ListView1 empty because the loop runs from 0 to -1.
        For j = 0 To vue_triee2_DB.Count - 1

            Dim item As ListViewItem = New ListViewItem

            item.Text = vue_triee2_DB(j).Item("ID")

            item.SubItems.Add(vue_triee2_DB(j).Item("TeamAbrev"))

            ' Each language picks its own name column as the third column; a Language_OF value
            ' matching no Case adds nothing, leaving that row with only ID and abbreviation.
            Select Case Language_OF

                ' English reads TeamName1, not a TeamName_English column.
                Case "English"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName1"))

                Case "French"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_French"))

                Case "German"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_German"))

                Case "Italian"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Italian"))

                Case "Spanish"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Spanish"))

                Case "Japanese"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Japanese"))

                Case "Korean"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Korean"))

                Case "Chinese"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Chinese"))

                Case "USA"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_USA"))

                Case "Polish"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Polish"))

                Case "Portugues"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Portugues"))

                Case "Mexican"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Mexican"))

                Case "Russian"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Russian"))

                Case "Greek"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Greek"))

                Case "Swedish"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Swedish"))

                Case "Dutch"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Dutch"))

                Case "Brasilian"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Brasilian"))

                Case "Turkish"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Turkish"))

                ' Unknown maps to the TeamName_Unk column.
                Case "Unknown"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Unk"))

                Case "Arabic"
                    item.SubItems.Add(vue_triee2_DB(j).Item("TeamName_Arabic"))


            End Select

            ' Adding in loop order keeps the list order equal to the view order.
            ListView1.Items.Add(item)

        Next

    End Sub
#End Region

End Class
