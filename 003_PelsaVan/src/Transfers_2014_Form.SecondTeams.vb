' Fills the ComboLST2 list with team names for a window of teams taken from
' Main_Form.Table_Teams_2014 through a DataView that is sorted and filtered on a numeric range.
' Parametres_Generaux.EDIT_MODE picks the key column: the database and kitserver modes range over
' Index, and the OF modes range over Order_Base. For each offset in the range, the code reads that
' view row's Index value. It then uses that value as a row position in the same table to fetch the
' name column that matches Parametres_Generaux.Language_OF. Blank names become a numbered
' placeholder, so when the language matches a Case, combo item k stands for view row k.
Imports PES2014Lib.Stadiums_2014
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports PES2014Lib.nQuant
Imports PES2014Lib.Players_2014
Imports PES2014Lib.Team_2014
Imports PES2014Lib.Game_2014
Imports PES2014Lib.Coach_2014
Imports PES2014Lib.Stadium_2014
Imports System.Data
Imports PES2014Lib.ManagerName_2014
Imports PES2014Lib.team_kit_2014

Partial Public Class Transfers_2014_Form
    Inherits Form

    ''' <summary>
    ''' Rebuilds ComboLST2 so that its items follow, in order, the teams whose key lies between
    ''' ID_Start and ID_End inclusive. The filtered view must hold at least ID_End - ID_Start + 1
    ''' rows, because the loop reads one view row per offset without checking the view's count. For
    ''' example, ID_Start 10 and ID_End 14 read view positions 0 to 4 and add five items. If
    ''' ID_Start is greater than ID_End, the loop does not run and the combo is left empty after the
    ''' Clear.
    ''' </summary>
    Public Sub Tri_Teams_2(ByVal ID_Start As Integer, ByVal ID_End As Integer)

        ' variables pour conditions de filtrage par rapport aux Indexs 
        Dim ID_End_String As String
        ' The bounds are kept as text because they are concatenated into the RowFilter expression
        ' string; the database and kitserver modes each use their own pair.
        Dim ID_Start_String As String
        Dim ID_End_String2 As String
        Dim ID_Start_String2 As String


        ' Variables pour conditions de filtrage par rapport  a l'ordre progressif No_Index
        Dim ID_End_progressif_No As String
        ' Bounds for the OF modes, which filter on Order_Base rather than Index.
        Dim ID_Start_progressif_No As String

        'variables pour boucles de filtrage
        Dim Count_ID_max As Integer
        Dim Count_ID_max2 As Integer
        Dim Count_ID_max3 As Integer
        ' Loop counters, one per mode; only their offset from ID_Start is ever used to reach a
        ' row.
        Dim Count2 As Integer
        Dim Count As Integer
        Dim Count3 As Integer

        'variable de filtre
        Dim Index As Integer
        ' Like Index, index2 and index3 each hold, in one mode, the Index column value of the
        ' current view row, and that value is then used as a row position in
        ' Table_Teams_2014.Rows.
        Dim index2 As Integer
        Dim index3 As Integer

        ' The mode decides both the sort and filter column and which loop runs. A value matching
        ' none of the four strings skips everything, so the combo is not even cleared and keeps
        ' its old items.
        Select Case Parametres_Generaux.EDIT_MODE
            Case "DB_MODE"


                ' Cleared first so the new items do not follow old ones and item k lines up with
                ' view position k.
                ComboLST2.Items.Clear()
                ' A new DataView over the shared team table is built on every call and stored in
                ' the form field vue_triee_Teams_2, replacing the previous one; the view only
                ' filters and orders the table's rows.
                vue_triee_Teams_2 = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)

                'Application du filtre croissant
                vue_triee_Teams_2.Sort = "Index ASC"

                ' Implicit Integer-to-String conversion, so 25 becomes "25" inside the filter
                ' text.
                ID_Start_String = ID_Start
                ID_End_String = ID_End
                ' Both bounds are inclusive: with ID_Start 3 and ID_End 6 the expression becomes
                ' Index >=  '3' and Index <=  '6'. The Sort set just before fixes the order in
                ' which the loop meets the kept rows.
                vue_triee_Teams_2.RowFilter = "Index >=  '" & ID_Start_String & "' and Index <=  '" & ID_End_String & "' "

                'Filtrage de l'affichage progressif par rapport aux Index
                Count_ID_max = vue_triee_Teams_2.Count

                ' Count2 walks the key range only to produce offsets: Count2 - ID_Start gives view
                ' positions 0 to ID_End - ID_Start, so the counter itself is never compared with a
                ' row's Index.
                For Count2 = ID_Start To ID_End

                    ' The view's own row at that offset gives the Index value; for ID_Start 3 and
                    ' Count2 5 this reads view position 2. That value then addresses
                    ' Table_Teams_2014.Rows by position, so the lookup reaches the same row only
                    ' while each row's Index equals its position in the table.
                    Index = vue_triee_Teams_2(Count2 - ID_Start).Item("Index")


                    'verification du format ; on incrémente le combo par la valeur ( index) selectionnée dans une queue first in first out
                    Select Case Parametres_Generaux.Language_OF
                        ' English reads the column Teamname1, while each other language reads a
                        ' column named after that language.
                        Case "English"
                            ' A blank name is replaced by a placeholder built from the table
                            ' position, so each offset still gets exactly one item and the combo
                            ' stays aligned with the view.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname1") = "" Then
                                ' For Index 12 this adds "unnamed_team_ 12", with a space before
                                ' the number.
                                ComboLST2.Items.Add("unnamed_team_ " & Index)

                            Else
                                ' The cell value itself is added as the item, and the combo shows
                                ' its text.
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname1"))

                            End If
                        ' French and German use the column spelling TeamName_ with a capital N,
                        ' while the remaining languages use Teamname_.
                        Case "French"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("TeamName_French") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ' There is no fallback to the English name when the French one is
                                ' blank; only the placeholder replaces it.
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("TeamName_French"))
                            End If
                        Case "German"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("TeamName_German") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("TeamName_German"))
                            End If

                        Case "Italian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Italian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Italian"))
                            End If
                        Case "Spanish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Spanish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Spanish"))
                            End If
                        ' Each Case repeats the same test-then-add pair with only the column name
                        ' changing. Adding a language therefore means adding a Case here and in
                        ' the two matching blocks for the other modes further down.
                        Case "Japanese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Japanese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Japanese"))
                            End If
                        Case "Korean"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Korean") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Korean"))
                            End If
                        Case "Chinese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Chinese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Chinese"))
                            End If
                        ' USA and Mexican read columns of their own, separate from the English and
                        ' Spanish ones.
                        Case "USA"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_USA") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_USA"))
                            End If
                        Case "Polish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Polish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Polish"))
                            End If
                        ' Portugues and Brasilian are spelled this way both in the Case value and
                        ' in the column name, so Language_OF must carry these exact spellings.
                        Case "Portugues"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Portugues") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Portugues"))
                            End If
                        Case "Mexican"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Mexican") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Mexican"))
                            End If
                        Case "Russian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Russian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Russian"))
                            End If
                        Case "Greek"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Greek") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Greek"))
                            End If
                        Case "Swedish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Swedish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Swedish"))
                            End If
                        Case "Dutch"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Dutch") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Dutch"))
                            End If
                        Case "Brasilian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Brasilian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Brasilian"))
                            End If
                        Case "Turkish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Turkish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Turkish"))
                            End If
                        ' "Unknown" is an ordinary Language_OF value with its own column, not a
                        ' fallback. Language_OF does not change during the loop, so a value
                        ' matching no Case adds nothing at any offset and the combo ends up empty.
                        Case "Unknown"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Unknown") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Unknown"))
                            End If
                        ' Last language case; after it the loop moves to the next offset.
                        Case "Arabic"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Arabic") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & Index)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(Index).Item("Teamname_Arabic"))
                            End If
                    End Select

                Next

            ' Kitserver mode repeats the database-mode steps, sorting and filtering on Index, with
            ' its own set of local variables.
            Case "KITSERVER_MODE"
                'Chargement du combobox avec un item par rapport à un filtre
                ComboLST2.Items.Clear()
                ' A fresh view over the shared table, again stored in vue_triee_Teams_2 in place
                ' of any earlier view.
                vue_triee_Teams_2 = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)

                'Application du filtre croissant
                vue_triee_Teams_2.Sort = "Index ASC"

                ' Bounds converted to text for the filter, as in database mode.
                ID_Start_String2 = ID_Start
                ID_End_String2 = ID_End
                ' An inclusive range on Index, with the same expression shape as in database mode.
                vue_triee_Teams_2.RowFilter = "Index >=  '" & ID_Start_String2 & "' and Index <=  '" & ID_End_String2 & "' "

                'Filtrage de l'affichage progressif par rapport aux Index
                Count_ID_max2 = vue_triee_Teams_2.Count

                ' For ID_Start 0 and ID_End 2, Count takes 0, 1 and 2 and reads view positions 0,
                ' 1 and 2. The view must hold at least three rows, or the row access throws.
                For Count = ID_Start To ID_End

                    ' index2 is again the view row's Index, reused as a position in
                    ' Table_Teams_2014.Rows.
                    index2 = vue_triee_Teams_2(Count - ID_Start).Item("Index")


                    'verification du format ; on incrémente le combo par la valeur ( index) selectionnée dans une queue first in first out
                    Select Case Parametres_Generaux.Language_OF
                        ' The same language dispatch as in database mode, here writing names read
                        ' from the row at index2.
                        Case "English"
                            ' The placeholder text uses index2, the table position, not the loop
                            ' counter Count.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname1") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname1"))

                            End If
                        ' French and German again use the TeamName_ spelling, matching the
                        ' database-mode block.
                        Case "French"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("TeamName_French") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("TeamName_French"))
                            End If
                        Case "German"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("TeamName_German") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("TeamName_German"))
                            End If

                        Case "Italian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Italian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Italian"))
                            End If
                        Case "Spanish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Spanish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Spanish"))
                            End If
                        Case "Japanese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Japanese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Japanese"))
                            End If
                        Case "Korean"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Korean") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Korean"))
                            End If
                        Case "Chinese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Chinese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Chinese"))
                            End If
                        Case "USA"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_USA") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_USA"))
                            End If
                        Case "Polish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Polish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Polish"))
                            End If
                        Case "Portugues"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Portugues") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Portugues"))
                            End If
                        Case "Mexican"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Mexican") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Mexican"))
                            End If
                        Case "Russian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Russian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Russian"))
                            End If
                        Case "Greek"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Greek") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Greek"))
                            End If
                        Case "Swedish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Swedish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Swedish"))
                            End If
                        Case "Dutch"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Dutch") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Dutch"))
                            End If
                        Case "Brasilian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Brasilian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Brasilian"))
                            End If
                        Case "Turkish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Turkish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Turkish"))
                            End If
                        ' As above, an unmatched Language_OF adds nothing, and the combo stays
                        ' empty after the Clear.
                        Case "Unknown"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Unknown") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Unknown"))
                            End If
                        Case "Arabic"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Arabic") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index2)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index2).Item("Teamname_Arabic"))
                            End If
                    End Select

                Next

            ' Both OF modes share one branch that orders and filters on Order_Base instead of
            ' Index. The item text still comes from the row found through the Index column, so the
            ' combo follows Order_Base order while names are fetched by Index position.
            Case "OF_MODE", "OF_KITSERVER_MODE"
                'Chargement du combobox avec un item par rapport à un filtre
                ComboLST2.Items.Clear()
                ' A fresh view, built and stored as in the other modes.
                vue_triee_Teams_2 = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)


                'Application du filtre croissant
                vue_triee_Teams_2.Sort = "Order_Base Asc"

                ' Here the bounds are Order_Base values, so in OF modes ID_Start and ID_End
                ' describe a range in that column rather than in Index.
                ID_Start_progressif_No = ID_Start
                ID_End_progressif_No = ID_End
                ' With ID_Start 20 and ID_End 22 the expression becomes Order_Base >=  '20' and
                ' Order_Base <=  '22'. The ascending Order_Base sort set above fixes which row
                ' sits at each view position.
                vue_triee_Teams_2.RowFilter = "Order_Base >=  '" & ID_Start_progressif_No & "' and Order_Base <=  '" & ID_End_progressif_No & "' "

                'Filtrage de l'affichage progressif par rapport à l'ordre croissant des positions de l'enregistrement
                Count_ID_max3 = vue_triee_Teams_2.Count

                ' Count3 only produces offsets 0 to ID_End - ID_Start into the Order_Base-sorted
                ' view. A row whose Order_Base is 21 need not have Index 21, which is why the
                ' Index column is read next.
                For Count3 = ID_Start To ID_End

                    ' index3 is the Index of the view row at this offset, for example offset 1
                    ' when Count3 is 21 and ID_Start is 20. It then addresses
                    ' Table_Teams_2014.Rows by position.
                    index3 = vue_triee_Teams_2(Count3 - ID_Start).Item("Index")

                    'verification du format ; on incrémente le combo par la valeur ( index) selectionnée dans une queue first in first out
                    Select Case Parametres_Generaux.Language_OF
                        ' The same per-language column choice as in the other two blocks.
                        Case "English"
                            ' A blank English name gives the placeholder built with index3, the
                            ' table position, not the Order_Base value.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname1") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname1"))

                            End If
                        ' French and German keep the TeamName_ spelling in this block too.
                        Case "French"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("TeamName_French") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("TeamName_French"))
                            End If
                        Case "German"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("TeamName_German") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("TeamName_German"))
                            End If

                        Case "Italian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Italian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Italian"))
                            End If
                        Case "Spanish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Spanish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Spanish"))
                            End If
                        Case "Japanese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Japanese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Japanese"))
                            End If
                        Case "Korean"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Korean") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Korean"))
                            End If
                        Case "Chinese"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Chinese") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Chinese"))
                            End If
                        Case "USA"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_USA") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_USA"))
                            End If
                        Case "Polish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Polish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Polish"))
                            End If
                        ' Column names here match those in the other two blocks, so every mode
                        ' shows the same text for the same row.
                        Case "Portugues"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Portugues") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Portugues"))
                            End If
                        Case "Mexican"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Mexican") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Mexican"))
                            End If
                        Case "Russian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Russian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Russian"))
                            End If
                        Case "Greek"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Greek") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Greek"))
                            End If
                        Case "Swedish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Swedish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Swedish"))
                            End If
                        Case "Dutch"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Dutch") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Dutch"))
                            End If
                        Case "Brasilian"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Brasilian") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Brasilian"))
                            End If
                        Case "Turkish"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Turkish") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Turkish"))
                            End If
                        ' "Unknown" is again just one more language with its own column.
                        Case "Unknown"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Unknown") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Unknown"))
                            End If
                        ' Last case of the OF block; the loop then moves to the next offset, and
                        ' the method ends once the whole range is done.
                        Case "Arabic"
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Arabic") = "" Then
                                ComboLST2.Items.Add("unnamed_team_ " & index3)
                            Else
                                ComboLST2.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index3).Item("Teamname_Arabic"))
                            End If
                    End Select

                Next

        End Select
    End Sub

End Class
