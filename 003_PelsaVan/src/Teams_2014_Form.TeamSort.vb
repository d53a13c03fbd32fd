' Fills the team list control with the names of a contiguous range of teams from the main form's
' 2014 team table, shown in the language chosen in the general settings. Tri_Teams clears the list
' and builds a sorted, range-filtered DataView over that table, which it keeps in the form's
' vue_triee field. It then walks the view in order, finds each team's table row through its Index
' value, and adds either the localized name or a placeholder. The sort and filter key depends on
' the edit mode: the database and kit-server modes use Index, and the two OF modes use Order_Base.
' Items are appended in view order, so an entry's position in the list follows its team's position
' in the filtered, sorted range.
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.CompilerServices
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the team list for the teams whose key (Index or Order_Base, depending on the edit
    ''' mode) lies between ID_Start and ID_End inclusive. Each branch reads exactly ID_End -
    ''' ID_Start + 1 rows from the view, so the filter must keep at least that many rows. When
    ''' ID_Start is greater than ID_End the loops run zero times, and the list is left cleared and
    ''' empty.
    ''' </summary>
    Public Sub Tri_Teams(ByVal ID_Start As Integer, ByVal ID_End As Integer)


        ' The three groups of locals serve the same roles in the three branches: the bounds as
        ' text for the filter, the filtered row count, the loop counter, and the table row
        ' position read from the view.
        Dim ID_Item_End As String
        Dim count_Item As Integer
        Dim ID_Item_Start As String
        Dim nb_item As Integer
        Dim index As Integer

        Dim ID_Item_start_kit_server As String
        Dim ID_Item_End_kit_server As String
        Dim count_Item_server As Integer
        Dim nb_item_server As Integer
        Dim index_server As Integer

        Dim ID_Item_start_of As String
        Dim ID_Item_End_of As String
        Dim count_Item_of As Integer
        Dim nb_item_of As Integer
        Dim index_of As Integer

        ' Only the four mode strings below are handled. Any other EDIT_MODE value skips every
        ' branch, so the list keeps what it showed before and vue_triee is not replaced.
        Select Case Parametres_Generaux.EDIT_MODE

            Case "DB_MODE"

                ' Clearing first makes the list hold only the requested range. Without it, each
                ' call would append another block of names after the previous ones, and list
                ' positions would no longer start at the first team of the range.
                ToolStripListTeam.Items.Clear()
                ' A new view is created on every call and stored in the form-level vue_triee
                ' field, so it remains available after the call and replaces any view built
                ' earlier. Sorting or filtering the view does not reorder or remove rows in the
                ' table itself.
                vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)
                ' Sorting ascending by Index puts the team with the smallest Index in the range at
                ' view offset 0, the next one at offset 1, and so on. The loop depends on this
                ' order to walk the teams.
                vue_triee.Sort = "Index ASC"
                ID_Item_Start = CStr(ID_Start)
                ID_Item_End = CStr(ID_End)
                ' The filter keeps rows with ID_Start <= Index <= ID_End, both ends included. When
                ' Index is a numeric column, the quoted bounds are converted to its type, so
                ' ID_Start 64 and ID_End 71 keep the rows with Index 64 through 71.
                vue_triee.RowFilter = "Index >=  '" & ID_Item_Start & "' and Index <=  '" & ID_Item_End & "' "
                count_Item = vue_triee.Count


                ' Runs once per key in the range, ID_End - ID_Start + 1 times; for 64 to 71 that
                ' is eight passes, reading view offsets 0 through 7. If the filter kept fewer
                ' rows, reading the first missing offset throws, and the entries added before it
                ' stay in the list.
                For nb_item = ID_Start To ID_End

                    ' Subtracting ID_Start turns the key counter into a zero-based view offset.
                    ' The Index value read at that offset is then used as a row position in
                    ' Table_Teams_2014.Rows, not looked up as a key. The row shown is therefore
                    ' the same team only while each row's Index equals its position in the table.
                    index = CInt(vue_triee.Item(nb_item - ID_Start).Item("Index"))

                    ' Language_OF selects the one name column read for this team. A value that
                    ' matches none of the cases adds nothing for this team, so the list ends up
                    ' shorter than the range and later teams move up one position.
                    Select Case Parametres_Generaux.Language_OF

                        ' English reads the Teamname1 column, while each of the other languages
                        ' reads a column carrying its own name.
                        Case "English"

                            ' An empty name is replaced by a placeholder numbered with the table
                            ' row position, so blank teams stay visible and can be told apart. For
                            ' example, row 37 with an empty English name is listed as
                            ' "unnamed_team_ 37", with a space before the number.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname1") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ' The cell value is added as it is read from the row, without
                                ' first converting it to a String.
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname1"))
                            End If

                        ' Each language case below repeats the English pattern with its own
                        ' column: test the cell against an empty string, then add either the
                        ' placeholder or the cell value.
                        Case "French"

                            ' French and German use the TeamName_ prefix here, while most other
                            ' languages use Teamname_. Renaming a column means changing it in all
                            ' three branches, because each branch repeats the same lookups.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("TeamName_French") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("TeamName_French"))
                            End If

                        Case "German"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("TeamName_German") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("TeamName_German"))
                            End If

                        Case "Italian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Italian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Italian"))
                            End If

                        Case "Spanish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Spanish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Spanish"))
                            End If

                        Case "Japanese"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Japanese") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Japanese"))
                            End If

                        Case "Korean"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Korean") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Korean"))
                            End If

                        Case "Chinese"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Chinese") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Chinese"))
                            End If

                        ' USA, Mexican and Brasilian are separate cases with their own columns,
                        ' apart from English, Spanish and Portugues.
                        Case "USA"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_USA") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_USA"))
                            End If

                        Case "Polish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Polish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Polish"))
                            End If

                        ' Case labels must match the exact text held in Language_OF, including the
                        ' spellings "Portugues" and "Brasilian"; any other spelling adds no name
                        ' for the team.
                        Case "Portugues"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Portugues") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Portugues"))
                            End If

                        Case "Mexican"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Mexican") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Mexican"))
                            End If

                        Case "Russian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Russian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Russian"))
                            End If

                        Case "Greek"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Greek") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Greek"))
                            End If

                        Case "Swedish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Swedish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Swedish"))
                            End If

                        Case "Dutch"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Dutch") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Dutch"))
                            End If

                        Case "Brasilian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Brasilian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Brasilian"))
                            End If

                        Case "Turkish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Turkish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Turkish"))
                            End If

                        ' "Unknown" is handled as a language of its own: it reads the TeamName_Unk
                        ' column and does not fall back to the English name.
                        Case "Unknown"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("TeamName_Unk") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("TeamName_Unk"))
                            End If

                        ' Arabic is the last handled language. A new language needs a case here
                        ' and in each of the two branches below, all reading the same column name.
                        Case "Arabic"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Arabic") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index).Item("Teamname_Arabic"))
                            End If

                    End Select

                Next

            ' The kit-server branch repeats the database branch step for step with its own locals:
            ' the same Index sort, range filter and name lookup. For the same range and language,
            ' both modes produce the same list.
            Case "KITSERVER_MODE"

                ToolStripListTeam.Items.Clear()
                ' This branch also replaces vue_triee, so code that reads it afterwards sees this
                ' call's Index-sorted, range-filtered rows.
                vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)
                vue_triee.Sort = "Index ASC"
                ID_Item_start_kit_server = CStr(ID_Start)
                ID_Item_End_kit_server = CStr(ID_End)
                ' Both ends are inclusive. Calling with ID_Start and ID_End both 10 keeps the
                ' single row with Index 10, and the loop adds one entry.
                vue_triee.RowFilter = "Index >=  '" & ID_Item_start_kit_server & "' and Index <=  '" & ID_Item_End_kit_server & "' "
                count_Item_server = vue_triee.Count

                ' The counter runs over the keys in the range, not over count_Item_server, so the
                ' view must hold at least one row per key.
                For nb_item_server = ID_Start To ID_End

                    ' With unique, contiguous Index values, offset nb_item_server - ID_Start holds
                    ' Index nb_item_server, so index_server equals the loop counter. A gap in
                    ' Index shifts later teams forward and leaves too few rows for the last
                    ' passes.
                    index_server = CInt(vue_triee.Item(nb_item_server - ID_Start).Item("Index"))

                    ' The language is read on each pass, and every team in the range goes through
                    ' the same case selection as in the database branch.
                    Select Case Parametres_Generaux.Language_OF

                        Case "English"

                            ' index_server both picks the table row and numbers the placeholder,
                            ' so an unnamed entry shows the row position it was read from.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname1") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname1"))
                            End If

                        Case "French"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("TeamName_French") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("TeamName_French"))
                            End If

                        Case "German"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("TeamName_German") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("TeamName_German"))
                            End If

                        Case "Italian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Italian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Italian"))
                            End If

                        Case "Spanish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Spanish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Spanish"))
                            End If

                        Case "Japanese"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Japanese") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Japanese"))
                            End If

                        Case "Korean"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Korean") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Korean"))
                            End If

                        Case "Chinese"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Chinese") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Chinese"))
                            End If

                        Case "USA"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_USA") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_USA"))
                            End If

                        Case "Polish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Polish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Polish"))
                            End If

                        Case "Portugues"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Portugues") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Portugues"))
                            End If

                        Case "Mexican"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Mexican") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Mexican"))
                            End If

                        Case "Russian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Russian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Russian"))
                            End If

                        Case "Greek"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Greek") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Greek"))
                            End If

                        Case "Swedish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Swedish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Swedish"))
                            End If

                        Case "Dutch"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Dutch") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Dutch"))
                            End If

                        Case "Brasilian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Brasilian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Brasilian"))
                            End If

                        Case "Turkish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Turkish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Turkish"))
                            End If

                        Case "Unknown"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("TeamName_Unk") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("TeamName_Unk"))
                            End If

                        Case "Arabic"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Arabic") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_server)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_server).Item("Teamname_Arabic"))
                            End If

                    End Select

                Next

            ' The OF and OF kit-server modes share one branch. Unlike the two branches above, they
            ' take the range and order from Order_Base, while the row to display is still found
            ' through Index.
            Case "OF_MODE", "OF_KITSERVER_MODE"

                ' The list is cleared before the view is built, so if building or reading the view
                ' throws, the list is left empty or partly filled.
                ToolStripListTeam.Items.Clear()
                vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)
                ' Sorting by Order_Base puts teams in the list in Order_Base order, which need not
                ' match their Index order.
                vue_triee.Sort = "Order_Base ASC"
                ID_Item_start_of = CStr(ID_Start)
                ID_Item_End_of = CStr(ID_End)
                ' Here ID_Start and ID_End are Order_Base values, not Index values. For example, 0
                ' to 19 keeps the teams whose Order_Base lies from 0 to 19, whatever their Index.
                vue_triee.RowFilter = "Order_Base >=  '" & ID_Item_start_of & "' and Order_Base <=  '" & ID_Item_End_of & "' "
                count_Item_of = vue_triee.Count

                ' One pass per Order_Base value in the range, so every value must be present or
                ' the view runs out of rows in the last passes. If two rows share an Order_Base,
                ' the view holds more rows than passes, and the rows sorted last are never listed.
                For nb_item_of = ID_Start To ID_End

                    ' The Index column, not Order_Base, picks the table row. If the team with
                    ' Order_Base 5 has Index 12 and ID_Start is 5, the first list entry is the
                    ' name from table row 12.
                    index_of = CInt(vue_triee.Item(nb_item_of - ID_Start).Item("Index"))

                    ' Language selection matches the two branches above, so a given language reads
                    ' the same column whichever mode is active.
                    Select Case Parametres_Generaux.Language_OF

                        Case "English"

                            ' The placeholder number here is the Index value, so an unnamed team
                            ' at list position 0 can read "unnamed_team_ 12" rather than a number
                            ' matching its Order_Base.
                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname1") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname1"))
                            End If

                        Case "French"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("TeamName_French") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("TeamName_French"))
                            End If

                        Case "German"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("TeamName_German") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("TeamName_German"))
                            End If

                        Case "Italian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Italian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Italian"))
                            End If

                        Case "Spanish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Spanish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Spanish"))
                            End If

                        Case "Japanese"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Japanese") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Japanese"))
                            End If

                        Case "Korean"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Korean") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Korean"))
                            End If

                        Case "Chinese"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Chinese") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Chinese"))
                            End If

                        Case "USA"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_USA") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_USA"))
                            End If

                        Case "Polish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Polish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Polish"))
                            End If

                        Case "Portugues"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Portugues") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Portugues"))
                            End If

                        Case "Mexican"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Mexican") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Mexican"))
                            End If

                        Case "Russian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Russian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Russian"))
                            End If

                        Case "Greek"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Greek") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Greek"))
                            End If

                        Case "Swedish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Swedish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Swedish"))
                            End If

                        Case "Dutch"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Dutch") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Dutch"))
                            End If

                        Case "Brasilian"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Brasilian") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Brasilian"))
                            End If

                        Case "Turkish"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Turkish") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Turkish"))
                            End If

                        Case "Unknown"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("TeamName_Unk") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("TeamName_Unk"))
                            End If

                        ' Arabic closes the handled languages in this branch too. When Language_OF
                        ' matches no case, nothing is added for any pass, so the list stays empty
                        ' after the clear.
                        Case "Arabic"

                            If Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Arabic") = "" Then
                                ToolStripListTeam.Items.Add("unnamed_team_ " & index_of)
                            Else
                                ToolStripListTeam.Items.Add(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(index_of).Item("Teamname_Arabic"))
                            End If

                    End Select

                Next


        End Select


    End Sub

End Class
