' Fills the combo box ComboLST1 with the display names of a contiguous, inclusive range of teams
' taken from the shared Main_Form.Table_Teams_2014 table. EDIT_MODE decides whether the range is
' measured on the Index column or on the Order_Base column, and Language_OF decides which
' localised name column is read. Each call rebuilds a sorted, filtered view and keeps it in the
' form-level field vue_triee_Teams_1. Entries are added in view order, so the nth combo entry
' belongs to the nth view row. Each view row supplies an Index value, which is then used as a row
' position in Table_Teams_2014 to fetch the name.
Imports System.Data.OleDb

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both bounds are inclusive. The loop reads exactly ID_End - ID_Start + 1 view rows, whatever
    ''' the filter actually kept, so the range is expected to be fully populated. For example, 0 and
    ''' 19 give 20 entries. If ID_Start is greater than ID_End, the loop never runs and the combo is
    ''' only cleared.
    ''' </summary>
    Public Sub Tri_Teams_1(ByVal ID_Start As Integer, ByVal ID_End As Integer)

        ' Any EDIT_MODE value other than the four listed falls through without clearing ComboLST1
        ' or replacing the view, so the previous list and view stay as they were.
        Select Case EDIT_MODE

            ' The DB_MODE and KITSERVER_MODE branches are line for line the same and both take the
            ' range over Index, so a change to one has to be repeated in the other.
            Case "DB_MODE"

                ' Clearing first stops a previous range's names from staying in the list, so combo
                ' position 0 always corresponds to the first row of the new view.
                ComboLST1.Items.Clear()
                ' A fresh view replaces whatever the field held. Any other code reading
                ' vue_triee_Teams_1 afterwards sees this range and this ordering.
                vue_triee_Teams_1 = New Data.DataView(Main_Form.Table_Teams_2014)
                ' The ascending sort is needed because the loop reads rows by position. Offset 0
                ' must be the smallest Index in the range, offset 1 the next, and so on.
                vue_triee_Teams_1.Sort = "Index ASC"
                ' The Integer bounds are converted to strings here so they can be spliced into the
                ' filter text below.
                Dim v3 As String = ID_Start
                Dim v4 As String = ID_End
                ' Worked example: ID_Start 10 and ID_End 12 produce the filter Index >=  '10' and
                ' Index <=  '12', which keeps the rows whose Index lies from 10 to 12 with both
                ' ends included.
                vue_triee_Teams_1.RowFilter = "Index >=  '" & v3 & "' and Index <=  '" & v4 & "' "
                Dim ID_Equipe, compte As Integer
                compte = vue_triee_Teams_1.Count
                ' The counter runs over the requested values, not over the view. Subtracting
                ' ID_Start turns it into a zero-based view position, so for 10 to 12 the values i
                ' = 10, 11, 12 read view rows 0, 1, 2. If the filter kept fewer rows than that,
                ' reading past the end of the view raises an exception.
                For i = ID_Start To ID_End
                    ' The Index value from the view row is used below as a position in
                    ' Table_Teams_2014.Rows. The name therefore comes from the same team only
                    ' while each row's Index equals its position in the table.
                    ID_Equipe = vue_triee_Teams_1.Item(i - ID_Start)("Index")

                    ' Language_OF picks the name column. A value matched by no Case adds nothing
                    ' for this team, so the combo ends up shorter than the range and its positions
                    ' no longer line up with the view.
                    Select Case Language_OF
                        Case "English"
                            ' English reads Teamname1 rather than a Teamname_ column. An empty
                            ' name is shown as "unnamed_team_ " followed by the Index, for example
                            ' unnamed_team_ 11, so every team in the range still gets exactly one
                            ' entry.
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname1") = "" Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname1"))
                        Case "French"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_French") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_French"))
                        Case "German"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_German") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_German"))
                        Case "Italian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Italian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Italian"))
                        Case "Spanish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Spanish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Spanish"))
                        Case "Japanese"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Japanese") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Japanese"))
                        Case "Korean"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Korean") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Korean"))
                        Case "Chinese"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Chinese") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Chinese"))
                        Case "USA"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_USA") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_USA"))
                        Case "Polish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Polish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Polish"))
                        Case "Portugues"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Portugues") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Portugues"))
                        Case "Mexican"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Mexican") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Mexican"))
                        Case "Russian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Russian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Russian"))
                        Case "Greek"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Greek") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Greek"))
                        Case "Swedish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Swedish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Swedish"))
                        Case "Dutch"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Dutch") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Dutch"))
                        Case "Brasilian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Brasilian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Brasilian"))
                        Case "Turkish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Turkish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Turkish"))
                        ' Unknown is treated as an ordinary language value with its own
                        ' Teamname_Unknown column; it does not act as a fallback for unlisted
                        ' languages.
                        Case "Unknown"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Unknown") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Unknown"))

                        Case "Arabic"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Arabic") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Arabic"))
                    End Select

                Next

            ' The variables are declared again in this branch because each Case block has its own
            ' scope. Apart from that, this branch repeats DB_MODE exactly.
            Case "KITSERVER_MODE"

                ComboLST1.Items.Clear()
                vue_triee_Teams_1 = New Data.DataView(Main_Form.Table_Teams_2014)
                vue_triee_Teams_1.Sort = "Index ASC"
                Dim v3 As String = ID_Start
                Dim v4 As String = ID_End
                ' This is the same inclusive filter over Index as in DB_MODE. With bounds 3 and 5,
                ' it keeps Index 3, 4 and 5.
                vue_triee_Teams_1.RowFilter = "Index >=  '" & v3 & "' and Index <=  '" & v4 & "' "
                Dim ID_Equipe, compte As Integer
                compte = vue_triee_Teams_1.Count
                For i = ID_Start To ID_End
                    ' The same offset mapping applies: view row i - ID_Start gives the Index used
                    ' for the table lookup.
                    ID_Equipe = vue_triee_Teams_1.Item(i - ID_Start)("Index")

                    ' The language values and name columns here match the DB_MODE list one for
                    ' one.
                    Select Case Language_OF
                        Case "English"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname1") = "" Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname1"))
                        Case "French"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_French") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_French"))
                        Case "German"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_German") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_German"))
                        Case "Italian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Italian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Italian"))
                        Case "Spanish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Spanish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Spanish"))
                        Case "Japanese"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Japanese") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Japanese"))
                        Case "Korean"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Korean") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Korean"))
                        Case "Chinese"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Chinese") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Chinese"))
                        Case "USA"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_USA") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_USA"))
                        Case "Polish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Polish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Polish"))
                        Case "Portugues"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Portugues") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Portugues"))
                        Case "Mexican"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Mexican") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Mexican"))
                        Case "Russian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Russian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Russian"))
                        Case "Greek"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Greek") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Greek"))
                        Case "Swedish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Swedish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Swedish"))
                        Case "Dutch"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Dutch") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Dutch"))
                        Case "Brasilian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Brasilian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Brasilian"))
                        Case "Turkish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Turkish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Turkish"))
                        Case "Unknown"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Unknown") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Unknown"))

                        Case "Arabic"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Arabic") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Arabic"))

                    End Select

                Next

            ' Both OF modes share this branch. Here ID_Start and ID_End are Order_Base values, not
            ' Index values, and the combo lists the teams in Order_Base order.
            Case "OF_MODE", "OF_KITSERVER_MODE"

                ComboLST1.Items.Clear()
                vue_triee_Teams_1 = New Data.DataView(Main_Form.Table_Teams_2014)
                ' Sorting by Order_Base makes view offset 0 the team with the smallest Order_Base
                ' in the range, which the positional read in the loop relies on.
                vue_triee_Teams_1.Sort = "Order_Base Asc"
                Dim v3 As String = ID_Start
                Dim v4 As String = ID_End
                ' Worked example: bounds 5 and 7 give Order_Base >=  '5' and Order_Base <=  '7',
                ' keeping the teams whose Order_Base is 5, 6 or 7.
                vue_triee_Teams_1.RowFilter = "Order_Base >=  '" & v3 & "' and Order_Base <=  '" & v4 & "' "
                Dim ID_Equipe, compte As Integer
                compte = vue_triee_Teams_1.Count
                ' As in the other branches, the loop expects one view row per Order_Base value in
                ' the range. A gap in Order_Base makes the last reads run past the end of the
                ' view.
                For i = ID_Start To ID_End
                    ' Although the view is ordered and filtered by Order_Base, the table lookup
                    ' still uses the Index column. For example, if offset 0 has Order_Base 5 and
                    ' Index 42, the first entry is the name from Rows(42).
                    ID_Equipe = vue_triee_Teams_1.Item(i - ID_Start)("Index")

                    ' The same language selection is used, so the column chosen depends only on
                    ' Language_OF and not on the mode.
                    Select Case Language_OF
                        Case "English"
                            ' In this branch the placeholder for an empty name also shows the
                            ' Index, for example unnamed_team_ 42, not the Order_Base value the
                            ' caller passed.
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname1") = "" Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname1"))
                        Case "French"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_French") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_French"))
                        Case "German"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_German") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("TeamName_German"))
                        Case "Italian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Italian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Italian"))
                        Case "Spanish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Spanish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Spanish"))
                        Case "Japanese"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Japanese") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Japanese"))
                        Case "Korean"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Korean") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Korean"))
                        Case "Chinese"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Chinese") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Chinese"))
                        Case "USA"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_USA") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_USA"))
                        Case "Polish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Polish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Polish"))
                        Case "Portugues"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Portugues") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Portugues"))
                        Case "Mexican"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Mexican") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Mexican"))
                        Case "Russian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Russian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Russian"))
                        Case "Greek"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Greek") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Greek"))
                        Case "Swedish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Swedish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Swedish"))
                        Case "Dutch"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Dutch") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Dutch"))
                        Case "Brasilian"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Brasilian") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Brasilian"))
                        Case "Turkish"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Turkish") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Turkish"))
                        Case "Unknown"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Unknown") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Unknown"))

                        ' Arabic is the last case in every branch. A further language needs a Case
                        ' in all three branches, otherwise that mode lists nothing when it is
                        ' selected.
                        Case "Arabic"
                            If Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Arabic") = ("") Then ComboLST1.Items.Add("unnamed_team_ " & (ID_Equipe)) Else ComboLST1.Items.Add(Main_Form.Table_Teams_2014.Rows(ID_Equipe)("Teamname_Arabic"))

                    End Select

                Next


        End Select


    End Sub


End Class
