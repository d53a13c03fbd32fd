' Fills the ComboLST2 list with the display names of the 2011 teams that fall within a given
' range, in the language chosen by Language_OF. It builds a sorted, filtered DataView over
' Main_Form.Table_Teams_2011 and walks that view by position. For each row it takes the Index
' value and uses it to read the name column for the current language from the underlying table.
' EDIT_MODE decides which column drives the sort and the range: Index in DB_MODE, and Order_Base
' in OF_MODE and OF_KITSERVER_MODE. A blank name is replaced by a placeholder that carries the
' row's index, so each walked row whose language matches a case adds one entry. The view is kept
' in the form-level field vue_triee_Teams_2, so it stays available after the call.
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Tri Teams 2 OF de 2011 vers 2011 "
    ''' <summary>
    ''' ID_Start and ID_End are inclusive bounds on the key column. The loop runs ID_End - ID_Start
    ''' + 1 times and reads view positions 0 up to that count minus one, so the filtered view must
    ''' hold at least that many rows. For example, ID_Start = 5 and ID_End = 9 gives five passes
    ''' over positions 0 to 4. If ID_End is below ID_Start, the loop body never runs and the list is
    ''' left empty after being cleared.
    ''' </summary>
    Public Sub Tri_Teams_2_OF2_2011(ByVal ID_Start As Integer, ByVal ID_End As Integer)
        ' The bounds are turned into text because the row filter is a string expression built by
        ' concatenation.
        Dim ID_Start_Requete_string As String
        Dim ID_End_Requete_string As String
        Dim Number_of_Rows As Integer
        ' Tel_index walks the requested key range itself, not the view. Subtracting ID_Start from
        ' it gives the zero-based view position.
        Dim Tel_index As Integer
        ' This holds the Index value read from the current view row. It serves both as the row
        ' position into Table_Teams_2011.Rows and as the number shown in the placeholder for an
        ' unnamed team.
        Dim index As Integer
        Dim Start_ID As String
        Dim End_ID As String

        ' Only DB_MODE and the two open-file modes fill the list. In KITSERVER_MODE, or with any
        ' other value, ComboLST2 is neither cleared nor refilled, so it keeps its earlier entries.
        If EDIT_MODE = "DB_MODE" Then

            ' The list is cleared before refilling so that repeated calls replace the entries
            ' instead of appending a second copy of the range.
            ComboLST2.Items.Clear()
            ' On établit une vue triée ascendante ds le DataView 
            vue_triee_Teams_2 = New DataView(Main_Form.Table_Teams_2011)
            ' The ascending sort on Index makes position 0 hold the lowest Index within the range.
            ' The positional reads in the loop depend on this order.
            vue_triee_Teams_2.Sort = "Index ASC"

            ID_Start_Requete_string = CStr(ID_Start)
            ID_End_Requete_string = CStr(ID_End)
            ' The filter keeps only rows whose Index lies between the two bounds, both ends
            ' included. For example, ID_Start = 0 and ID_End = 19 produces "Index >=  '0' and
            ' Index <=  '19' ".
            vue_triee_Teams_2.RowFilter = "Index >=  '" & ID_Start_Requete_string & "' and Index <=  '" & ID_End_Requete_string & "' "
            ' This records how many rows passed the filter. The loop bounds come from the
            ' parameters, not from this count.
            Number_of_Rows = vue_triee_Teams_2.Count

            For Tel_index = ID_Start To ID_End
                ' The loop counter is mapped to a view position and the row's Index is read back
                ' as an integer. For example, ID_Start = 20 and Tel_index = 23 select position 3,
                ' the fourth row of the filtered and sorted view.
                index = CInt(vue_triee_Teams_2(Tel_index - ID_Start).Item("Index"))

                ' Language_OF chooses which name column is read. There is no Case Else, so a value
                ' matching none of the listed languages adds nothing for that row, and the list
                ' ends up shorter than the range.
                Select Case Language_OF
                    Case "English"
                        ' English reads Teamname1 rather than a Teamname_ column. A blank name is
                        ' shown as "unnamed_team_ " followed by the index, so row 42 appears as
                        ' "unnamed_team_ 42", with a space after the underscore.
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname1") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname1"))
                        End If
                    Case "French"
                        ' French and German read columns spelled TeamName_, while the other
                        ' languages read columns spelled Teamname_. Each case follows the same
                        ' blank-or-name pattern as English.
                        If Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_French") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_French"))
                        End If

                    Case "German"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_German") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_German"))
                        End If
                    Case "Italian"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Italian") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Italian"))
                        End If
                    Case "Spanish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Spanish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Spanish"))
                        End If
                    Case "Japanese"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Japanese") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Japanese"))
                        End If
                    Case "Korean"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Korean") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Korean"))
                        End If
                    Case "Chinese"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Chinese") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Chinese"))
                        End If
                    ' USA, Mexican and Brasilian have their own columns, separate from English,
                    ' Spanish and Portugues, so a name can differ between them.
                    Case "USA"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_USA") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_USA"))
                        End If
                    Case "Polish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Polish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Polish"))
                        End If
                    Case "Portugues"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Portugues") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Portugues"))
                        End If
                    Case "Mexican"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Mexican") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Mexican"))
                        End If
                    Case "Russian"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Russian") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Russian"))
                        End If
                    Case "Greek"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Greek") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Greek"))
                        End If
                    Case "Swedish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Swedish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Swedish"))
                        End If
                    Case "Dutch"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Dutch") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Dutch"))
                        End If
                    Case "Brasilian"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Brasilian") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Brasilian"))
                        End If
                    Case "Turkish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Turkish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Turkish"))
                        End If
                    ' "Unknown" is handled like any other language value and reads its own
                    ' Teamname_Unknown column.
                    Case "Unknown"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Unknown") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Unknown"))
                        End If
                    ' Arabic is the last case listed. A language added to the table needs a new
                    ' case here and the same case in the open-file branch below.
                    Case "Arabic"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Arabic") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Arabic"))
                        End If
                End Select
            Next

            ' MODE KITSERVER
        ElseIf EDIT_MODE = "KITSERVER_MODE" Then

            ' MODE OPEN FILE 
        ElseIf EDIT_MODE = "OF_MODE" OrElse EDIT_MODE = "OF_KITSERVER_MODE" Then


            ' This branch repeats the DB_MODE steps, but it sorts and filters on Order_Base, so
            ' ID_Start and ID_End are read as Order_Base values.
            ComboLST2.Items.Clear()

            ' On établit une vue triée ascendante ds le DataView 
            vue_triee_Teams_2 = New DataView(Main_Form.Table_Teams_2011)
            ' Sorting on Order_Base makes the view positions follow Order_Base order. The names
            ' therefore appear in the list in that order, not in Index order.
            vue_triee_Teams_2.Sort = "Order_Base Asc"
            Start_ID = CStr(ID_Start)
            End_ID = CStr(ID_End)
            ' The filter keeps rows whose Order_Base lies between the bounds, both ends included.
            ' For example, bounds 40 and 59 keep Order_Base 40 to 59, which gives twenty positions
            ' when each value appears once.
            vue_triee_Teams_2.RowFilter = "Order_Base >=  '" & Start_ID & "' and Order_Base <=  '" & End_ID & "' "

            ' As in the DB_MODE branch, the count is stored but the loop bounds still come from
            ' ID_Start and ID_End.
            Number_of_Rows = vue_triee_Teams_2.Count

            For Tel_index = ID_Start To ID_End
                ' Even though the view is ordered by Order_Base, it is still the Index column that
                ' selects the table row whose name is read and that appears in any placeholder.
                ' For example, with ID_Start = 40, Tel_index = 42 takes view position 2 and then
                ' reads Rows at that row's Index.
                index = CInt(vue_triee_Teams_2(Tel_index - ID_Start).Item("Index"))

                ' The language-to-column mapping here must stay identical to the DB_MODE branch.
                ' Otherwise the same team would show different names depending on EDIT_MODE.
                Select Case Language_OF
                    Case "English"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname1") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname1"))
                        End If
                    Case "French"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_French") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_French"))
                        End If

                    Case "German"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_German") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("TeamName_German"))
                        End If
                    Case "Italian"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Italian") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Italian"))
                        End If
                    Case "Spanish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Spanish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Spanish"))
                        End If
                    Case "Japanese"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Japanese") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Japanese"))
                        End If
                    Case "Korean"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Korean") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Korean"))
                        End If
                    Case "Chinese"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Chinese") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Chinese"))
                        End If
                    Case "USA"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_USA") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_USA"))
                        End If
                    Case "Polish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Polish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Polish"))
                        End If
                    Case "Portugues"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Portugues") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Portugues"))
                        End If
                    Case "Mexican"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Mexican") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Mexican"))
                        End If
                    Case "Russian"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Russian") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Russian"))
                        End If
                    Case "Greek"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Greek") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Greek"))
                        End If
                    Case "Swedish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Swedish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Swedish"))
                        End If
                    Case "Dutch"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Dutch") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Dutch"))
                        End If
                    Case "Brasilian"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Brasilian") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Brasilian"))
                        End If
                    Case "Turkish"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Turkish") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Turkish"))
                        End If
                    Case "Unknown"
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Unknown") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Unknown"))
                        End If
                    Case "Arabic"
                        ' As in every other case, the placeholder uses the row's Index, not its
                        ' Order_Base, so it can differ from the bounds passed in.
                        If Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Arabic") = "" Then
                            ComboLST2.Items.Add("unnamed_team_ " & index)
                        Else
                            ComboLST2.Items.Add(Main_Form.Table_Teams_2011.Rows(index).Item("Teamname_Arabic"))
                        End If
                End Select
            Next
        End If
    End Sub
#End Region

End Class
