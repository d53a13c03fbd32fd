' Fills the second team combo box (ComboLST2) of the transfers form with localized team names for
' a contiguous range of teams read from the main form's Table_Teams_2013_OF2. The single method
' builds a sorted, range-filtered DataView and stores it in the form field vue_triee_Teams_2. It
' then walks the range in order and adds one combo entry per view row, taking the name column from
' the current language setting. The editing mode decides two things: whether the range is matched
' against the Index column or the Order_Base column, and which language setting is read. Each view
' row's Index value is then used as a row position in the underlying table, so the table's row
' order has to agree with its Index column.
Imports ListViewEx
Imports PES2014Lib

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds ComboLST2 for teams ID_Start through ID_End inclusive, so after a complete run item
    ''' k corresponds to the team whose key equals ID_Start + k. Example: ID_Start = 10 and ID_End =
    ''' 12 gives three items, and item 1 is the team keyed 11. The view must hold at least ID_End -
    ''' ID_Start + 1 rows, otherwise indexing it at index - ID_Start goes past its last row and
    ''' throws. A range with ID_End below ID_Start leaves the combo empty in the handled modes,
    ''' because it is cleared and the loop body never runs.
    ''' </summary>
    Public Sub Tri_Teams_2_OF2_2013(ByVal ID_Start As Integer, ByVal ID_End As Integer)
        ' The mode text is compared against the listed literals. Any other value matches no Case,
        ' so the combo is neither cleared nor refilled and keeps what it showed before, and
        ' vue_triee_Teams_2 is not replaced.
        Select Case Parametres_Generaux.EDIT_MODE
            ' DB_MODE treats the range as values of the Index column and labels entries using the
            ' Language_OF setting.
            Case "DB_MODE"
                ' Clearing first keeps item positions aligned with index - ID_Start; leftover
                ' items from an earlier range would shift every new entry.
                ComboLST2.Items.Clear()
                ' A new view over the shared table replaces the form field on each call, so any
                ' code in the form that reads vue_triee_Teams_2 afterwards sees only this sort and
                ' filter. The table itself is not modified.
                vue_triee_Teams_2 = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2)
                ' Sorting by Index ascending is what lets the loop address rows by offset:
                ' position 0 holds the smallest Index in the range, position 1 the next, and so
                ' on. Without it the view would follow the table's own row order.
                vue_triee_Teams_2.Sort = "Index ASC"
                ' The integer bounds are turned into their decimal text, so 10 becomes "10", to be
                ' spliced into the filter expression.
                Dim valeur_Start As String = ID_Start
                Dim valeur_End As String = ID_End
                ' Both bounds are inclusive. With ID_Start = 10 and ID_End = 12 the expression
                ' reads Index >= '10' and Index <= '12', which keeps the rows whose Index is 10,
                ' 11 or 12.
                vue_triee_Teams_2.RowFilter = "Index >=  '" & valeur_Start & "' and Index <=  '" & valeur_End & "' "
                Dim nbteams As Integer = vue_triee_Teams_2.Count
                Dim index As Integer
                Dim index2 As Integer
                ' The loop counter runs over key values rather than positions, and subtracting
                ' ID_Start turns each key into a view position: 10 to 0, 11 to 1, 12 to 2. This
                ' assumes each key in the range occurs exactly once. A missing key leaves the view
                ' one row short, so the last offset lies past its end, and a duplicate shifts
                ' every following position by one.
                For index = ID_Start To ID_End
                    ' index2 is the Index value read back from the view row and is then used as a
                    ' zero-based row position in Table_Teams_2013_OF2.Rows. The name therefore
                    ' comes from the intended team only while the row at position n carries Index
                    ' n.
                    index2 = vue_triee_Teams_2(index - ID_Start).Item("Index")
                    ' The language setting picks which name column feeds the label. A value not
                    ' listed below adds nothing for this key, so the combo ends up shorter than
                    ' the range and later items no longer sit at index - ID_Start.
                    Select Case Parametres_Generaux.Language_OF
                        Case "English"
                            ' English is the only language whose column does not follow the
                            ' Teamname_<Language> pattern; it reads Teamname1.
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname1") = "" Then
                                ' An empty name is replaced by a placeholder built from the table
                                ' position, with a space after the final underscore: index2 = 11
                                ' gives "unnamed_team_ 11". The placeholder keeps exactly one item
                                ' per key, so positions stay aligned.
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname1"))
                            End If
                        Case "French"
                            ' The French and German columns are written TeamName_ rather than
                            ' Teamname_. Each branch carries its own literal, so renaming a column
                            ' means editing it in all three mode blocks.
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_French") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_French"))
                            End If
                        Case "German"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_German") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_German"))
                            End If
                        Case "Italian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Italian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Italian"))
                            End If
                        Case "Spanish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Spanish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Spanish"))
                            End If
                        ' Japanese, Korean and Chinese each read their own column, and the cell
                        ' value is added as it is.
                        Case "Japanese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Japanese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Japanese"))
                            End If
                        Case "Korean"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Korean") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Korean"))
                            End If
                        Case "Chinese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Chinese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Chinese"))
                            End If
                        ' USA and Mexican are separate settings with their own columns, distinct
                        ' from English and Spanish.
                        Case "USA"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_USA") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_USA"))
                            End If
                        Case "Polish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Polish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Polish"))
                            End If
                        ' Case values must equal the stored setting text as spelled here,
                        ' including "Portugues" and, further down, "Brasilian". A differently
                        ' spelled setting falls through every Case and adds no item.
                        Case "Portugues"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Portugues") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Portugues"))
                            End If
                        Case "Mexican"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Mexican") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Mexican"))
                            End If
                        Case "Russian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Russian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Russian"))
                            End If
                        Case "Greek"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Greek") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Greek"))
                            End If
                        Case "Swedish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Swedish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Swedish"))
                            End If
                        Case "Dutch"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Dutch") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Dutch"))
                            End If
                        Case "Brasilian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Brasilian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Brasilian"))
                            End If
                        Case "Turkish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Turkish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Turkish"))
                            End If
                        ' Unknown is an ordinary case that reads its own Teamname_Unknown column;
                        ' it is not a fallback for unmatched settings, which still add nothing.
                        Case "Unknown"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Unknown") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Unknown"))
                            End If
                        ' The list ends without Case Else. The same set of languages and columns
                        ' is repeated in each of the three mode blocks, so adding a language means
                        ' adding a Case to every block.
                        Case "Arabic"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Arabic") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Arabic"))
                            End If
                    End Select
                Next


            ' KITSERVER_MODE runs the same steps as DB_MODE: it filters and sorts on Index and
            ' labels with Language_OF. Both modes therefore produce identical combo contents for
            ' the same range and settings.
            Case "KITSERVER_MODE"
                ' The combo is emptied here as well so that item k again corresponds to key
                ' ID_Start + k.
                ComboLST2.Items.Clear()
                ' As in DB_MODE, the shared form field is overwritten with a fresh view over the
                ' same table.
                vue_triee_Teams_2 = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2)
                vue_triee_Teams_2.Sort = "Index ASC"
                Dim valeur_Start As String = ID_Start
                Dim valeur_End As String = ID_End
                ' This is again an inclusive Index range: ID_Start = 0 and ID_End = 4 keeps the
                ' rows with Index 0 through 4, five rows in all.
                vue_triee_Teams_2.RowFilter = "Index >=  '" & valeur_Start & "' and Index <=  '" & valeur_End & "' "
                Dim nbteams As Integer = vue_triee_Teams_2.Count
                Dim index As Integer
                Dim index2 As Integer
                For index = ID_Start To ID_End
                    ' The offset index - ID_Start runs from 0 to ID_End - ID_Start. In the 0..4
                    ' example it addresses view rows 0 to 4, and index2 then names the table row
                    ' read for the label.
                    index2 = vue_triee_Teams_2(index - ID_Start).Item("Index")
                    ' This block reads Language_OF, like DB_MODE; only the OF modes below read
                    ' Language_OF2.
                    Select Case Parametres_Generaux.Language_OF
                        Case "English"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname1") = "" Then
                                ' The placeholder ends in the table position, for example
                                ' "unnamed_team_ 3" for row 3, so unnamed teams stay
                                ' distinguishable in the list.
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname1"))
                            End If
                        Case "French"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_French") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_French"))
                            End If
                        Case "German"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_German") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_German"))
                            End If
                        Case "Italian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Italian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Italian"))
                            End If
                        Case "Spanish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Spanish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Spanish"))
                            End If
                        Case "Japanese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Japanese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Japanese"))
                            End If
                        Case "Korean"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Korean") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Korean"))
                            End If
                        Case "Chinese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Chinese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Chinese"))
                            End If
                        Case "USA"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_USA") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_USA"))
                            End If
                        Case "Polish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Polish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Polish"))
                            End If
                        Case "Portugues"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Portugues") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Portugues"))
                            End If
                        Case "Mexican"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Mexican") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Mexican"))
                            End If
                        Case "Russian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Russian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Russian"))
                            End If
                        Case "Greek"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Greek") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Greek"))
                            End If
                        Case "Swedish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Swedish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Swedish"))
                            End If
                        Case "Dutch"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Dutch") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Dutch"))
                            End If
                        Case "Brasilian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Brasilian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Brasilian"))
                            End If
                        Case "Turkish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Turkish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Turkish"))
                            End If
                        ' Here too, Unknown selects the Teamname_Unknown column like any other
                        ' language value.
                        Case "Unknown"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Unknown") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Unknown"))
                            End If
                        Case "Arabic"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Arabic") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Arabic"))
                            End If
                    End Select
                Next

            ' Both OF modes share one block that addresses teams by Order_Base instead of Index.
            ' The range, the sort and the loop counter all refer to Order_Base values, while
            ' labels still come from the table row whose position equals the view row's Index.
            Case "OF_MODE", "OF_KITSERVER_MODE"

                ' Clearing keeps items aligned with view positions, here measured as index -
                ' ID_Start in Order_Base terms.
                ComboLST2.Items.Clear()
                vue_triee_Teams_2 = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2)
                ' Sorting on Order_Base puts the row with the lowest Order_Base in the range at
                ' view position 0. The combo therefore lists teams in that order even when their
                ' Index values are scattered.
                vue_triee_Teams_2.Sort = "Order_Base Asc"
                Dim valeur_Start As String = ID_Start
                Dim valeur_End As String = ID_End
                ' This is an inclusive Order_Base window: ID_Start = 5 and ID_End = 7 keeps rows
                ' whose Order_Base is 5, 6 or 7, whatever their Index.
                vue_triee_Teams_2.RowFilter = "Order_Base >=  '" & valeur_Start & "' and Order_Base <=  '" & valeur_End & "' "
                Dim nbteams As Integer = vue_triee_Teams_2.Count
                Dim index As Integer
                Dim index2 As Integer

                ' The precondition matches the other modes but applies to Order_Base: each value
                ' from ID_Start to ID_End has to occur once, or the offsets run past the view or
                ' drift.
                For index = ID_Start To ID_End
                    ' Worked case: if the row with Order_Base 5 has Index 40, the first iteration
                    ' sets index2 = 40 and reads row 40 of the table. Item 0 then shows that
                    ' team's name, or "unnamed_team_ 40" when the name is empty, so the
                    ' placeholder number is the Index, not the Order_Base.
                    index2 = vue_triee_Teams_2(index - ID_Start).Item("Index")
                    ' This block reads Language_OF2, a setting separate from the Language_OF used
                    ' in DB_MODE and KITSERVER_MODE, so the two can name teams in different
                    ' languages.
                    Select Case Parametres_Generaux.Language_OF2
                        Case "English"
                            ' The column choice is the same as in the other blocks: English maps
                            ' to Teamname1 and every other language to its own column.
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname1") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname1"))
                            End If
                        Case "French"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_French") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_French"))
                            End If
                        Case "German"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_German") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("TeamName_German"))
                            End If
                        Case "Italian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Italian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Italian"))
                            End If
                        Case "Spanish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Spanish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Spanish"))
                            End If
                        Case "Japanese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Japanese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Japanese"))
                            End If
                        Case "Korean"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Korean") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Korean"))
                            End If
                        Case "Chinese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Chinese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Chinese"))
                            End If
                        Case "USA"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_USA") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_USA"))
                            End If
                        Case "Polish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Polish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Polish"))
                            End If
                        Case "Portugues"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Portugues") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Portugues"))
                            End If
                        Case "Mexican"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Mexican") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Mexican"))
                            End If
                        Case "Russian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Russian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Russian"))
                            End If
                        Case "Greek"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Greek") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Greek"))
                            End If
                        Case "Swedish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Swedish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Swedish"))
                            End If
                        Case "Dutch"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Dutch") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Dutch"))
                            End If
                        Case "Brasilian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Brasilian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Brasilian"))
                            End If
                        Case "Turkish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Turkish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Turkish"))
                            End If
                        Case "Unknown"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Unknown") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Unknown"))
                            End If
                        ' This is the last case. An unmatched Language_OF2 value adds no item, so
                        ' the combo can end shorter than the Order_Base range and later items
                        ' shift up.
                        Case "Arabic"
                            If Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Arabic") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2013_OF2.Rows(index2).Item("Teamname_Arabic"))
                            End If
                    End Select
                Next
        End Select
    End Sub

End Class
