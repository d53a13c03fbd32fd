Imports System.Drawing.Imaging

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Rebuilds seven team lists from DtTeam in the chosen language. Item position always equals
    ''' the DtTeam row index, because every index from 0 to NB_Max_Teams_OF_2011 - 1 adds exactly
    ''' one entry to each list. Two teams with the same name give two identical entries, so only
    ''' position tells them apart.
    ''' </summary>
    Private Sub RefreshListTeam()
        ' All seven lists are emptied before refilling. Without this, a second call would append a
        ' new full set after the old one, and positions would no longer match row indexes. Any
        ' selection in these controls is lost here and is not restored by this method.
        ListTeam.Items.Clear()
        ' ComboLST1 and ComboLST2 are emptied here and refilled below with identical entries in
        ' identical order, so a given position names the same DtTeam row in both controls; for
        ' example, position 5 in each of them stands for row 5.
        ComboLST1.Items.Clear()
        ' The seven clears do not depend on one another, so their order among themselves does not
        ' matter; what matters is that all of them finish before the first Add in the loop below.
        ComboLST2.Items.Clear()
        CBoxStatTeam.Items.Clear()
        ' ToolStripComboBox1 sits on a tool strip rather than directly on the form, but its Items
        ' collection is cleared and refilled in the same way, so it keeps the same
        ' one-entry-per-row layout as the other six controls.
        ToolStripComboBox1.Items.Clear()
        ListBoxTeamStadium.Items.Clear()
        ' If NB_Max_Teams_OF_2011 is 0, the loop below runs from 0 to -1, so no pass runs and
        ' every list is left empty without any error; with a limit of 1, only row 0 is read.
        ListBoxTeamBalls.Items.Clear()
        ' DtTeam must hold at least NB_Max_Teams_OF_2011 rows, or Rows(index) throws partway
        ' through. The lists would then be left partly filled. With a limit of N, rows 0 through
        ' N-1 are read and any rows beyond are never listed.
        For index = 0 To Parametres_2011.NB_Max_Teams_OF_2011 - 1
            ' Language_OF picks which name column is read, and it is re-read on every pass of the
            ' loop. There is no Case Else, so a value matching none of the cases adds nothing for
            ' any index, and all seven lists stay empty after the clears above.
            Select Case Language_OF
                ' The English name comes from the column TeamName1, not from a TeamName_ column
                ' like the other languages.
                Case "English"
                    ' An empty name still gets an entry, so the one-entry-per-index rule holds and
                    ' later positions do not shift up.
                    If DtTeam.Rows(index).Item("TeamName1") = "" Then
                        ' The placeholder has a space before the number, so index 7 shows as
                        ' "unnamed_team_ 7". Including the index keeps each unnamed team's entry
                        ' distinct. The same placeholder text is used whatever language is
                        ' selected.
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ' Matching positions to rows also needs every one of these controls to
                        ' keep its Sorted property off, because a sorted ListBox or ComboBox
                        ' inserts each new item by its text instead of at the end; "unnamed_team_
                        ' 3" could then land ahead of the entry added for row 0.
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ' The adds for one index run in a fixed order, ListTeam first and
                        ' ComboLST2 last; if one of them threw, the lists filled before it would
                        ' hold one more entry than the lists after it.
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        ' The & operator turns the Integer index into plain decimal text, so row 0
                        ' gives "unnamed_team_ 0" and row 125 gives "unnamed_team_ 125", with no
                        ' padding to a fixed width.
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ' The placeholder text is not reserved, so a name stored as "unnamed_team_
                        ' 5" at some other row gives two identical entries; only their positions
                        ' still tell them apart.
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ' The cell value is added as it is rather than converted to a string, so
                        ' each list shows whatever that value's ToString returns. All seven lists
                        ' receive the same value for this index.
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                        ' A cell holding only spaces is not equal to "" in the test above, so it
                        ' takes this branch; a value of "  " at row 2 gives position 2 in every
                        ' list an entry that looks empty instead of the placeholder.
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                        ' Each of these seven calls looks the TeamName1 column up by name again;
                        ' nothing in this loop writes to DtTeam, so all seven read the same value
                        ' for this row.
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                        ' The lists are filled once and are not bound to DtTeam, so a name changed
                        ' in the table afterwards does not show in any of them until this method
                        ' runs again.
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                        ' When two rows share a name, say "FC" at rows 4 and 9, a text search such
                        ' as Items.IndexOf("FC") returns 4 only; row 9 can be reached through its
                        ' position alone.
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName1"))
                    End If
                ' Each language below follows the same pattern, reading only its own TeamName_
                ' column. An empty cell in that column gives the placeholder even when another
                ' language has a name for the team.
                Case "French"
                    ' Item returns Object, so this test against "" is an Object comparison
                    ' resolved at run time, which the compiler accepts only with Option Strict
                    ' Off. The same column is read here and in the adds below, so a column name
                    ' missing from DtTeam throws at this test, before any list gets an entry for
                    ' this index, and all seven lists keep the same length.
                    If DtTeam.Rows(index).Item("TeamName_French") = "" Then
                        ' Example: with NB_Max_Teams_OF_2011 at 3 and TeamName_French values "A",
                        ' "" and "C" in rows 0 to 2, each list ends up holding "A", "unnamed_team_
                        ' 1" and "C" at positions 0, 1 and 2.
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_French"))
                    End If
                ' Case texts are compared as strings; under the default Option Compare Binary the
                ' match is exact and case-sensitive, so a Language_OF of "german", or "German "
                ' with a trailing space, selects no branch at all.
                Case "German"
                    If DtTeam.Rows(index).Item("TeamName_German") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_German"))
                    End If
                ' All 19 Case texts differ from one another, so at most one branch runs for a
                ' given index, and no index can receive entries from two branches in the same
                ' pass.
                Case "Italian"
                    If DtTeam.Rows(index).Item("TeamName_Italian") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Italian"))
                    End If
                ' Example: with "Spanish" selected, a limit of 2 and TeamName_Spanish cells "" and
                ' "Real", each list holds "unnamed_team_ 0" at position 0 and "Real" at position
                ' 1.
                Case "Spanish"
                    If DtTeam.Rows(index).Item("TeamName_Spanish") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ' The Spanish cell is read once for the test and seven more times for the
                        ' adds, so there are eight lookups per index; with a limit of 3 that is 24
                        ' reads of the column.
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Spanish"))
                    End If
                ' The Japanese, Korean and Chinese branches add the stored cell value unchanged,
                ' with no trimming or conversion between the cell and the lists.
                Case "Japanese"
                    If DtTeam.Rows(index).Item("TeamName_Japanese") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Japanese"))
                    End If
                ' The placeholder is built from index alone, not from any value in the row, so
                ' each empty row still gets a distinct entry; rows 20 and 21 give "unnamed_team_
                ' 20" and "unnamed_team_ 21".
                Case "Korean"
                    If DtTeam.Rows(index).Item("TeamName_Korean") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Korean"))
                    End If
                ' Example: with "Chinese" selected and row 40's TeamName_Chinese empty, position
                ' 40 in each of the seven lists reads "unnamed_team_ 40", while positions 39 and
                ' 41 still show their own rows.
                Case "Chinese"
                    If DtTeam.Rows(index).Item("TeamName_Chinese") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Chinese"))
                    End If
                ' "USA" is a Case of its own with its own column, separate from "English" and its
                ' TeamName1 column.
                Case "USA"
                    ' The whole set is rebuilt from the one column that Language_OF selects, so
                    ' switching between "English" and "USA" changes every entry whose two columns
                    ' differ; code that changes Language_OF must call this method again before the
                    ' lists show the other column.
                    If DtTeam.Rows(index).Item("TeamName_USA") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_USA"))
                    End If
                ' No branch leaves the loop early, so every index up to the limit is visited
                ' whatever names are found, and each pass returns to the loop after its seven
                ' adds.
                Case "Polish"
                    If DtTeam.Rows(index).Item("TeamName_Polish") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Polish"))
                    End If
                ' The Case text "Portugues" and the column TeamName_Portugues are spelled as they
                ' stand. Language_OF must hold exactly this text for this branch to run.
                Case "Portugues"
                    ' Example: with "Portugues" selected and empty TeamName_Portugues cells at
                    ' rows 0 and 1, the lists get "unnamed_team_ 0" and "unnamed_team_ 1", two
                    ' distinct entries although neither row has a name.
                    If DtTeam.Rows(index).Item("TeamName_Portugues") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Portugues"))
                    End If
                ' "Mexican" has its own TeamName_Mexican column, separate from TeamName_Spanish.
                Case "Mexican"
                    ' The empty-name test runs once per index and decides for all seven lists
                    ' together, so for any index either all seven get the placeholder or all seven
                    ' get the cell value; they never differ in kind.
                    If DtTeam.Rows(index).Item("TeamName_Mexican") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Mexican"))
                    End If
                Case "Russian"
                    ' After the loop, each list holds exactly NB_Max_Teams_OF_2011 entries when
                    ' Language_OF matches one of the Case texts, and none when it matches no Case
                    ' text, unless a read throws partway through.
                    If DtTeam.Rows(index).Item("TeamName_Russian") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Russian"))
                    End If
                Case "Greek"
                    ' Items.Add returns the position of each new item, and that return value is
                    ' dropped here because the loop index already equals it while the lists fill
                    ' from empty.
                    If DtTeam.Rows(index).Item("TeamName_Greek") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Greek"))
                    End If
                Case "Swedish"
                    ' Example: with "Swedish" selected and TeamName_Swedish "IFK" at row 0,
                    ' ListTeam.Items(0), ComboLST1.Items(0) and the first entries of the other
                    ' five lists all hold "IFK".
                    If DtTeam.Rows(index).Item("TeamName_Swedish") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Swedish"))
                    End If
                Case "Dutch"
                    ' If the Dutch column were renamed in DtTeam but not here, the test above
                    ' would throw at index 0, so after the clears at the top no list would receive
                    ' any entry at all.
                    If DtTeam.Rows(index).Item("TeamName_Dutch") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Dutch"))
                    End If
                ' The Case text "Brasilian" and the column TeamName_Brasilian are spelled as they
                ' stand, and this column is separate from TeamName_Portugues.
                Case "Brasilian"
                    ' Example: with "Brasilian" selected, a limit of 4 and rows holding "B0", "",
                    ' "B2" and "", the lists read "B0", "unnamed_team_ 1", "B2" and "unnamed_team_
                    ' 3".
                    If DtTeam.Rows(index).Item("TeamName_Brasilian") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Brasilian"))
                    End If
                Case "Turkish"
                    ' A further language needs its own Case placed before End Select, with its
                    ' column name in eight places, one test and seven adds, and a Case text that
                    ' matches Language_OF exactly.
                    If DtTeam.Rows(index).Item("TeamName_Turkish") = "" Then
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Turkish"))
                    End If
                ' The Case text is "Unknown" but the column read is TeamName_Unk. The two names
                ' differ, so renaming either one alone breaks this branch.
                Case "Unknown"
                    ' As in every other branch, an empty cell falls back to the indexed
                    ' placeholder so that the positions still line up with the rows.
                    If DtTeam.Rows(index).Item("TeamName_Unk") = "" Then
                        ' Example: with "Unknown" selected and row 17 empty in TeamName_Unk, all
                        ' seven lists read "unnamed_team_ 17" at position 17.
                        ListTeam.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamStadium.Items.Add("unnamed_team_ " & index)
                        ListBoxTeamBalls.Items.Add("unnamed_team_ " & index)
                        CBoxStatTeam.Items.Add("unnamed_team_ " & index)
                        ToolStripComboBox1.Items.Add("unnamed_team_ " & index)
                        ComboLST1.Items.Add("unnamed_team_ " & index)
                        ComboLST2.Items.Add("unnamed_team_ " & index)
                    Else
                        ' TeamName_Unk appears in the test and in all seven adds, so renaming that
                        ' column means changing all eight occurrences together, or the test and
                        ' the adds would read different columns.
                        ListTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                        ListBoxTeamStadium.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                        ListBoxTeamBalls.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                        CBoxStatTeam.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                        ToolStripComboBox1.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                        ComboLST1.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                        ' ComboLST2 is the last control to receive an entry in every branch, so if
                        ' a read throws partway, its item count equals the number of indexes that
                        ' were fully completed.
                        ComboLST2.Items.Add(DtTeam.Rows(index).Item("TeamName_Unk"))
                    End If
            End Select
        Next
    End Sub

End Class
