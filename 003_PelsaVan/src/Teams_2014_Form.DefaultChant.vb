' Shows a text summary of the current team's chant setup in the chants combo box whenever the
' default-chant radio button changes. The form-wide EDIT_MODE string chooses where that summary
' comes from. Three modes find the team's row in Main_Form.Table_Chants_2013 through
' Find_Index_Team_Chants and list that row's slot names as .adx files. The fourth mode reads the
' team row's own Chants and ActivChant columns instead. The handler only writes combo box text or
' a selected index, and it changes no table data.
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Imports System.Drawing.Color
Imports DevExpress.XtraEditors
Imports PES2008Lib
Imports PES2014Lib
Imports FreeImageAPI
Imports System.Windows.Forms

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form


#Region " Chants Group "


    ''' <summary>
    ''' Neither parameter is used, so the result depends only on EDIT_MODE, Current_Team_Index,
    ''' ToolStripListTeam and the shared tables on Main_Form. An EDIT_MODE value other than the four
    ''' string cases below matches nothing, so the combo box is left exactly as it was.
    ''' </summary>
    Private Sub RadioButtonDefaultChant_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Select Case EDIT_MODE
            Case "DB_MODE"

                ' Clearing the items means the box in this mode shows only the free text written
                ' below, not a pick list. If no team is selected or no chants row is found, the
                ' box keeps an empty list and no new text is written.
                ComboBox_Teams_Chants.Items.Clear()

                ' A negative SelectedIndex means no team is chosen in the toolbar list, so nothing
                ' more is shown. When a team is chosen, the team row is still read through
                ' Current_Team_Index, so that index must already refer to the selected team.
                If (ToolStripListTeam.SelectedIndex >= 0) Then
                    ' The team's ID column is the key for its chants row. The DataRow value is
                    ' implicitly converted to Integer, and that conversion throws if the column
                    ' holds DBNull.
                    Dim ID_Chants As Integer = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")

                    ' An empty return from Find_Index_Team_Chants means the team has no chants
                    ' row, and the whole summary is skipped. Otherwise the same lookup runs a
                    ' second time on the next line, and its result is converted to the Integer row
                    ' index.
                    If Find_Index_Team_Chants(ID_Chants) <> "" Then
                        Dim Chants_index As Integer = Find_Index_Team_Chants(ID_Chants)
                        Dim Result2 As String = ""
                        ' Nb_Slots decides how many consecutive Slot_n columns, starting at
                        ' Slot_0, are joined together. Each name gets ".adx" appended, and the
                        ' names are separated by " | ". A count outside 0 to 9 matches no case, so
                        ' Result2 stays empty.
                        Select Case Main_Form.Table_Chants_2013.Rows(Chants_index)("Nb_Slots")
                            ' A row with zero slots shows the literal words "No slots" instead of
                            ' file names.
                            Case 0
                                Result2 = "No slots"
                            Case 1
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx"

                            Case 2
                                ' With Nb_Slots = 2, Slot_0 = "a" and Slot_1 = "b", Result2
                                ' becomes "a.adx | b.adx".
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx"

                            Case 3
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx"

                            Case 4
                                ' Each later case repeats the previous one and adds one more
                                ' column. Slot columns at or beyond Nb_Slots are never read, so
                                ' their contents do not affect the text.
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx"

                            Case 5
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx"

                            Case 6
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx"

                            Case 7
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx"

                            Case 8
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_7") & ".adx"

                            Case 9
                                ' Nine is the largest count handled here, so Slot_8 is the highest
                                ' column ever read.
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_7") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_8") & ".adx"

                        End Select
                        ' The raw count comes first, followed by "| " and the joined list. For
                        ' example, Nb_Slots = 2 gives "2| a.adx | b.adx", Nb_Slots = 0 gives "0|
                        ' No slots", and an unmatched count such as 12 gives just "12| ".
                        ComboBox_Teams_Chants.Text = Main_Form.Table_Chants_2013.Rows(Chants_index)("Nb_Slots") & "| " & Result2


                    End If
                End If


            ' This mode repeats the DB_MODE steps line for line. Any change to the summary format
            ' has to be made in all three copies, or the modes will show different text for the
            ' same row.
            Case "KITSERVER_MODE"


                ' As in DB_MODE, clearing the items leaves only the free text written further
                ' down.
                ComboBox_Teams_Chants.Items.Clear()

                If (ToolStripListTeam.SelectedIndex >= 0) Then
                    Dim ID_Chants As Integer = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")

                    ' The lookup runs twice here as well: once for the emptiness check and once
                    ' for the row index.
                    If Find_Index_Team_Chants(ID_Chants) <> "" Then
                        Dim Chants_index As Integer = Find_Index_Team_Chants(ID_Chants)
                        Dim Result2 As String = ""
                        ' The slot-count rules match DB_MODE: 0 gives "No slots", 1 to 9 join that
                        ' many columns, and any other count leaves the list empty.
                        Select Case Main_Form.Table_Chants_2013.Rows(Chants_index)("Nb_Slots")
                            Case 0
                                Result2 = "No slots"
                            Case 1
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx"

                            Case 2
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx"

                            Case 3
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx"

                            Case 4
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx"

                            Case 5
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx"

                            Case 6
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx"

                            Case 7
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx"

                            Case 8
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_7") & ".adx"

                            Case 9
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_7") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_8") & ".adx"

                        End Select
                        ' The output has the same "count| files" shape as the DB_MODE text.
                        ComboBox_Teams_Chants.Text = Main_Form.Table_Chants_2013.Rows(Chants_index)("Nb_Slots") & "| " & Result2


                    End If
                End If

            ' This mode differs from the two above only in its Else branch, which writes fallback
            ' text when no team is selected in the list.
            Case "OF_KITSERVER_MODE"

                ComboBox_Teams_Chants.Items.Clear()

                ' When a team is selected, the steps are the same as in the other slot-listing
                ' modes.
                If (ToolStripListTeam.SelectedIndex >= 0) Then
                    Dim ID_Chants As Integer = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")

                    If Find_Index_Team_Chants(ID_Chants) <> "" Then
                        Dim Chants_index As Integer = Find_Index_Team_Chants(ID_Chants)
                        Dim Result2 As String = ""
                        Select Case Main_Form.Table_Chants_2013.Rows(Chants_index)("Nb_Slots")
                            Case 0
                                Result2 = "No slots"
                            Case 1
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx"

                            Case 2
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx"

                            Case 3
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx"

                            Case 4
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx"

                            Case 5
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx"

                            Case 6
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx"

                            Case 7
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx"

                            Case 8
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_7") & ".adx"

                            Case 9
                                Result2 = Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_0") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_1") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_2") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_3") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_4") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_5") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_6") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_7") & ".adx | " & Main_Form.Table_Chants_2013.Rows(Chants_index)("Slot_8") & ".adx"

                        End Select
                        ' The summary format is identical to the other two slot-listing modes.
                        ComboBox_Teams_Chants.Text = Main_Form.Table_Chants_2013.Rows(Chants_index)("Nb_Slots") & "| " & Result2


                    End If
                Else
                    ' With no team selected, the text falls back to the Chants value from the row
                    ' at Current_Team_Index, with no chants-table lookup. That value is followed
                    ' by " | -1 | Info about slots relink not available ...", so Chants = 3 gives
                    ' "3 | -1 | Info about slots relink not available ...". The items were already
                    ' cleared above.
                    ComboBox_Teams_Chants.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Chants") & " | -1 | Info about slots relink not available ..."
                End If

            ' This mode uses only the team row. It neither checks the ToolStripListTeam selection
            ' nor consults Table_Chants_2013.
            Case "OF_MODE"

                ' When ActivChant is False, the list is emptied and the same fallback text as in
                ' OF_KITSERVER_MODE is shown. This happens whatever number Chants holds.
                If Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ActivChant") = False Then
                    ComboBox_Teams_Chants.Items.Clear()
                    ComboBox_Teams_Chants.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Chants") & " | -1 | Info about slots relink not available ..."
                Else

                    ' When ActivChant is set, the Chants value picks an existing list entry.
                    ' Values 0 to 15 select the item at that position, and any other value,
                    ' including negatives, selects item 16. So Chants = 4 selects the fifth item
                    ' and Chants = 20 selects the seventeenth. The list is not refilled here, so
                    ' it must already hold at least 17 items, because setting SelectedIndex past
                    ' the end throws ArgumentOutOfRangeException.
                    Select Case Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Chants")
                        Case 0 To 15
                            ' The Chants value is implicitly converted to Integer for
                            ' SelectedIndex. Setting the index also replaces the combo box text
                            ' with that item's text.
                            ComboBox_Teams_Chants.SelectedIndex = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Chants")
                        Case Else
                            ' Every value outside 0 to 15 shares this single last entry, so
                            ' different out-of-range Chants values look the same in the box.
                            ComboBox_Teams_Chants.SelectedIndex = 16
                    End Select
                End If

        End Select
    End Sub

#End Region


End Class
