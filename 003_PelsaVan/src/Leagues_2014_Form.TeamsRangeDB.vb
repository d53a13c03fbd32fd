' Fills the form's ListView1 with the teams of Main_Form.Table_Teams_2014 whose position lies in a
' given inclusive range, one row per team showing its ID, its abbreviation and its name in the
' language held in Language_OF. Tri_Teams_DB reads EDIT_MODE to choose which column the range
' applies to: Index in DB_MODE, Order_Base in OF_MODE and OF_KITSERVER_MODE. Each call builds a
' fresh DataView over the team table, stores it in vue_triee2_DB, then copies the filtered rows
' into the list.
Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ID_Start and ID_End are both inclusive bounds; if ID_Start is greater than ID_End the filter
    ''' matches no row and the list ends up empty in the modes that clear it.
    ''' </summary>
    Public Sub Tri_Teams_DB(ByVal ID_Start As Integer, ByVal ID_End As Integer)

        Dim ordre_index As Integer
        Dim k As Integer
        Dim New_Item As ListViewItem
        Dim Fin_range As String
        Dim Debut_range As String

        ' Any EDIT_MODE value other than the four listed leaves ListView1 and vue_triee2_DB
        ' untouched.
        Select Case EDIT_MODE

            Case "DB_MODE"

                'Tri et affichage sur le PES2014_DB

                ListView1.Items.Clear()


                ' A new view replaces any earlier one, so a filter or sort from a previous call
                ' does not carry over; no Sort is set here, so matching rows keep the view's
                ' default order rather than being ordered by Index.
                vue_triee2_DB = New DataView(Main_Form.Table_Teams_2014)

                ' The bounds are turned into text and quoted in the filter expression; for example
                ' ID_Start 5 and ID_End 8 give Index >= '5' and Index <= '8'. If the Index column
                ' holds text, that comparison is by characters, so '10' falls below '5'.
                Debut_range = CStr(ID_Start)
                Fin_range = CStr(ID_End)

                ' On filtre pour avoir toutes les équipes de la division k
                vue_triee2_DB.RowFilter = "Index >=  '" & Debut_range & "' and Index <=  '" & Fin_range & "' "


                ' Count reflects only the rows that passed RowFilter, so the loop below visits
                ' exactly the filtered teams; with none it does not run.
                ordre_index = vue_triee2_DB.Count


                For k = 0 To ordre_index - 1
                    New_Item = New ListViewItem
                    ' Column one is the ID, column two the abbreviation; the name added below
                    ' becomes column three.
                    New_Item.Text = vue_triee2_DB.Item(k).Item("ID")
                    New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamAbrev"))

                    ' Language_OF picks the name column; a value matching none of these spellings
                    ' adds no name, leaving the row with two columns.
                    Select Case Language_OF

                        Case "English"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName1"))
                        Case "French"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_French"))
                        Case "German"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_German"))
                        Case "Italian"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Italian"))
                        Case "Spanish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Spanish"))

                        Case "Japanese"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Japanese"))

                        Case "Korean"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Korean"))

                        Case "Chinese"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Chinese"))

                        Case "USA"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_USA"))

                        Case "Polish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Polish"))

                        Case "Portugues"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Portugues"))

                        Case "Mexican"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Mexican"))

                        Case "Russian"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Russian"))

                        Case "Greek"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Greek"))

                        Case "Swedish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Swedish"))

                        Case "Dutch"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Dutch"))

                        Case "Brasilian"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Brasilian"))

                        Case "Turkish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Turkish"))

                        Case "Unknown"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Unk"))

                        Case "Arabic"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Arabic"))

                    End Select


                    ListView1.Items.Add(New_Item)
                Next

            ' Kit server mode on its own does nothing: the list is not cleared and keeps whatever
            ' was shown before.
            Case "KITSERVER_MODE"


            ' Same row building as DB_MODE, but both the range and the ordering use Order_Base
            ' instead of Index.
            Case "OF_MODE", "OF_KITSERVER_MODE"

                ListView1.Items.Clear()

                vue_triee2_DB = New DataView(Main_Form.Table_Teams_2014)
                ' Setting Sort makes the filtered rows come out in ascending Order_Base order, so
                ' the list follows that order whatever the row order in the table.
                vue_triee2_DB.Sort = ("Order_Base ASC")

                ' As above, bounds 1 and 20 give Order_Base >= '1' and Order_Base <= '20', so only
                ' teams whose Order_Base falls in that inclusive range are listed.
                Debut_range = CStr(ID_Start)
                Fin_range = CStr(ID_End)

                ' On filtre pour avoir toutes les équipes de la division k
                vue_triee2_DB.RowFilter = "Order_Base >=  '" & Debut_range & "' and Order_Base <=  '" & Fin_range & "' "


                ordre_index = vue_triee2_DB.Count


                For k = 0 To ordre_index - 1
                    New_Item = New ListViewItem
                    New_Item.Text = vue_triee2_DB.Item(k).Item("ID")
                    New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamAbrev"))

                    ' Same language-to-column mapping as the DB_MODE branch; a change to one list
                    ' of cases must be made in both to keep the two modes consistent.
                    Select Case Language_OF

                        Case "English"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName1"))
                        Case "French"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_French"))
                        Case "German"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_German"))
                        Case "Italian"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Italian"))
                        Case "Spanish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Spanish"))

                        Case "Japanese"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Japanese"))

                        Case "Korean"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Korean"))

                        Case "Chinese"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Chinese"))

                        Case "USA"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_USA"))

                        Case "Polish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Polish"))

                        Case "Portugues"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Portugues"))

                        Case "Mexican"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Mexican"))

                        Case "Russian"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Russian"))

                        Case "Greek"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Greek"))

                        Case "Swedish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Swedish"))

                        Case "Dutch"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Dutch"))

                        Case "Brasilian"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Brasilian"))

                        Case "Turkish"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Turkish"))

                        Case "Unknown"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Unk"))

                        Case "Arabic"
                            New_Item.SubItems.Add(vue_triee2_DB.Item(k).Item("TeamName_Arabic"))

                    End Select


                    ' Each item is added as soon as it is built, so the display order matches the
                    ' sorted view order.
                    ListView1.Items.Add(New_Item)
                Next

        End Select

    End Sub

End Class
