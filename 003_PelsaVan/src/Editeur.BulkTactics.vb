' Applies one bulk edit to the seven tactic values of a single team and writes the result back.
' The click handler takes the team from CBoxStatTeam, the target column from ComboBox37 (all seven
' or one of them), the operation from ComboBox36 and the amount from NumericUpDown101. Each path
' first calls ChargerTeamdansTableFormationTMP to fill the shared TableFormationTmp table, then
' edits only its first row in place and clamps the result. It then saves through
' Save_Tactics_Data_OF or Save_Tactics_Data_DB, depending on Parametres_Generaux.DB_Load_TMP. The
' load must come first, because the edit reads and overwrites whatever the load placed in row 0.
Imports System.Drawing.Imaging
Imports System.Diagnostics
Imports System.Windows.Forms
Imports checksum
Imports PESLib
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


#Region "Stats"
    ''' <summary>
    ''' Handles the bulk-edit button by dispatching on three UI selections. When all of them match a
    ''' case, a click does one load, one edit of row 0 and a save, for one team only. The arithmetic
    ''' mixes Integer locals with NumericUpDown101.Value, which is a Decimal, so intermediate
    ''' results are Decimal and may be fractional before they go back into the DataRow. Depending on
    ''' ComboBox36, the amount is used as a number of units, a percentage, an exact value or a
    ''' bound.
    ''' </summary>
    Private Sub BtnStats6_Click(sender As Object, e As EventArgs) Handles BtnStats6.Click
        ' Reload stays True throughout; it is only the comparison value that routes the save to
        ' Save_Tactics_Data_DB when Parametres_Generaux.DB_Load_TMP equals True.
        Dim Reload As Boolean = True
        ' These locals keep a column's value as read before the edit, so the arithmetic starts
        ' from the loaded value and not from the one being overwritten. A branch fills only the
        ' locals of the column or columns it handles.
        Dim PS, SR, PSW, ATS, P, DL, CO As Integer
        ' TeamIndex is the selected row of CBoxStatTeam and is passed unchanged to both the load
        ' and the save routine, so the same index must identify the team for reading and for
        ' writing.
        Dim TeamIndex = CBoxStatTeam.SelectedIndex
        Dim PosteIndex = CBoxStatPoste.SelectedIndex
        Dim StatsIndex = CBoxStats.SelectedIndex
        Dim MethodeIndex = CBoxMethode.SelectedIndex
        ' Indices 0 through NB_Max_Teams_OF_2011 - 1 are single teams, and the index equal to
        ' NB_Max_Teams_OF_2011 only shows a message. Any other index, including -1 when nothing is
        ' selected, matches no case, so the click loads nothing, saves nothing and shows no
        ' message.
        Select Case CBoxStatTeam.SelectedIndex
            ' Case 0 To n is inclusive at both ends, so the last team index handled here is
            ' NB_Max_Teams_OF_2011 - 1. Everything below works on this one team only; there is no
            ' loop over teams.
            Case 0 To Parametres_2011.NB_Max_Teams_OF_2011 - 1
                'PES 2014' Team Tactics
                Select Case ComboBox37.SelectedIndex
                    ' Selection 0 of ComboBox37 applies the chosen operation to all seven columns
                    ' of row 0, while selections 1 to 7 each touch a single column and leave the
                    ' other six in row 0 as loaded. Here each column is computed and clamped on
                    ' its own, so a column already at a bound does not limit the others.
                    Case 0 'All
                        ' ComboBox36 picks the operation, with the same numbering inside every
                        ' column branch: 0 subtract units, 1 add units, 2 set, 3 subtract a
                        ' percentage, 4 add a percentage, 5 cap at a maximum, 6 raise to a
                        ' minimum. An index outside 0 to 6 edits and saves nothing, yet the Done
                        ' message further down still appears.
                        Select Case ComboBox36.SelectedIndex
                            ' Subtracting units: every column loses the same amount, then any
                            ' result under 1 is raised to 1. Example: PlayerSupport 5 and Pressing
                            ' 40 with amount 10 give -5 and 30, and the clamp turns -5 into 1
                            ' while 30 is kept.
                            Case 0 'De' Une unite
                                ' The load has to run first in every branch because it refills
                                ' TableFormationTmp for TeamIndex, and everything after it reads
                                ' and writes Rows(0) of that table. Skipping it would make the
                                ' edit act on whatever the table last held.
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ' All seven originals are read before any column is written, so
                                ' each new value is derived from the loaded value. The DataRow
                                ' item is an Object that is converted implicitly to Integer on
                                ' each of these assignments.
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Integer minus Decimal gives a Decimal, so a fractional amount
                                ' gives a fractional result. The write happens before the range
                                ' checks, so the row briefly holds values such as 0 or negatives
                                ' until the checks below correct them.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS - NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR - NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW - NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS - NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("Pressing") = P - NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL - NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("Compactness") = CO - NumericUpDown101.Value

                                ' Lower bound only: values under 1 become 1. The comparison reads
                                ' the value back from the row, so it tests what was actually
                                ' stored after the column's own conversion. With a positive amount
                                ' a subtraction cannot rise above its start, so no upper check is
                                ' made on this path.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("SupportRange") < 1 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") < 1 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("Pressing") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") < 1 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("Compactness") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 1
                                End If

                                ' The save target follows Parametres_Generaux.DB_Load_TMP: False
                                ' sends the edited row through Save_Tactics_Data_OF, and True (the
                                ' value held in Reload) through Save_Tactics_Data_DB. Both receive
                                ' the same TeamIndex that was used for the load. This same two-way
                                ' choice ends every operation branch in the method.
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            ' Adding units mirrors case 0 with the opposite bound: every column
                            ' gains the amount and anything over 100 is lowered to 100. Example:
                            ' SupportRange 95 and Compactness 50 with amount 10 give 105 and 60,
                            ' then 105 becomes 100 and 60 is kept.
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' The sums are written first and capped afterwards. Only the upper
                                ' bound of 100 is checked on this path, so a result under 1 stays
                                ' as computed.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS + NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR + NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW + NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS + NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("Pressing") = P + NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL + NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("Compactness") = CO + NumericUpDown101.Value

                                ' Each column is capped separately against 100 by reading back its
                                ' stored value; a column that stayed within range keeps its exact
                                ' sum.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("SupportRange") > 100 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") > 100 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("Pressing") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") > 100 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("Compactness") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 100
                                End If

                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            ' Set replaces all seven columns with the same amount. No bound is
                            ' applied here, so the only limits are the Minimum and Maximum
                            ' configured on NumericUpDown101. Example: amount 65 turns every
                            ' column into 65, whatever it held before.
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("SupportRange") = NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("Pressing") = NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = NumericUpDown101.Value
                                TableFormationTmp.Rows(0).Item("Compactness") = NumericUpDown101.Value
                                ' The row is saved even when every column already equalled the
                                ' amount; nothing checks for a change before the write.
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            ' Percentage decrease: each column loses amount percent of its own
                            ' value, so larger values drop by more. Example: amount 25 turns
                            ' PlayerSupport 80 into 80 - 20 = 60 and Pressing 40 into 40 - 10 =
                            ' 30.
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' (value * amount) / 100 is evaluated in Decimal, so the result
                                ' can be fractional; for example, 7 at 15 percent gives 7 - 1.05 =
                                ' 5.95, and how that is kept depends on the column it is stored
                                ' in. An amount of 100 gives 0 for every column.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS - ((PS * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR - ((SR * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW - ((PSW * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS - ((ATS * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("Pressing") = P - ((P * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL - ((DL * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("Compactness") = CO - ((CO * NumericUpDown101.Value) / 100)

                                ' Same lower bound as case 0. Because the cut is proportional, a
                                ' value of 1 at 50 percent gives 0.5, and a value of 0 stays 0;
                                ' whatever ends up stored under 1 is raised to 1. Example: amount
                                ' 100 sends every column to 0 and then to 1.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("SupportRange") < 1 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") < 1 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("Pressing") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") < 1 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 1
                                End If
                                If TableFormationTmp.Rows(0).Item("Compactness") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 1
                                End If

                                ' Save choice identical to the other branches, again for the same
                                ' TeamIndex that was loaded.
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            ' Percentage increase: each column gains amount percent of its own
                            ' value. Example: amount 30 turns DefensiveLine 80 into 80 + 24 = 104,
                            ' which is capped to 100, and Compactness 50 into 65. A column at 0
                            ' stays at 0, because a percentage of 0 adds nothing.
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' As in case 3, the Decimal result may be fractional; for example,
                                ' 45 at 10 percent gives 49.5 before it is written and checked
                                ' against 100.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS + ((PS * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR + ((SR * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW + ((PSW * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS + ((ATS * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("Pressing") = P + ((P * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL + ((DL * NumericUpDown101.Value) / 100)
                                TableFormationTmp.Rows(0).Item("Compactness") = CO + ((CO * NumericUpDown101.Value) / 100)

                                ' Upper bound only, as in case 1: values over 100 become 100 and
                                ' nothing is raised.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("SupportRange") > 100 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") > 100 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("Pressing") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") > 100 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 100
                                End If
                                If TableFormationTmp.Rows(0).Item("Compactness") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 100
                                End If

                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            ' Maximum: the amount acts as a ceiling that lowers only columns above
                            ' it. Example: amount 70 turns Pressing 85 into 70 and leaves
                            ' SupportRange 50 at 50. A column equal to the amount is not
                            ' rewritten, because the test is strictly greater.
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' The test reads the stored row value rather than the local read
                                ' above; both hold the same number at this point, because nothing
                                ' has been written yet in this branch.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("SupportRange") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("Pressing") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("Compactness") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            ' Minimum: the amount acts as a floor that raises only columns below
                            ' it. Example: amount 30 turns PositionSwitch 20 into 30 and leaves
                            ' AttackingStyle 45 at 45. No 1 to 100 clamp follows, so the result
                            ' stays within whatever range NumericUpDown101 allows.
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' The test is strictly less, so a column equal to the amount is
                                ' left alone; each of the seven columns is checked on its own.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("SupportRange") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("Pressing") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = NumericUpDown101.Value
                                End If
                                If TableFormationTmp.Rows(0).Item("Compactness") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = NumericUpDown101.Value
                                End If
                                ' The row is saved even when no column was below the amount.
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 1 edits PlayerSupport alone and leaves the other six columns of
                    ' row 0 as loaded. The seven operations use the same numbering and the same
                    ' bounds as in the all-columns branch.
                    Case 1 'Player Support
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Example: PlayerSupport 12 with amount 5 gives 7; with amount 20
                                ' it gives -8, which the next check lifts to 1.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS - NumericUpDown101.Value
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Example: PlayerSupport 96 with amount 7 gives 103, which the
                                ' next check lowers to 100; 40 with amount 7 gives 47, which is
                                ' kept.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS + NumericUpDown101.Value
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Direct assignment with no bound check: amount 55 makes
                                ' PlayerSupport 55, whatever it was before.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Example: 60 at 20 percent gives 60 - 12 = 48; at 100 percent it
                                ' gives 0, which the check below lifts to 1.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS - ((PS * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Example: 60 at 50 percent gives 90; 80 at 50 percent gives 120,
                                ' which the following check caps to 100.
                                TableFormationTmp.Rows(0).Item("PlayerSupport") = PS + ((PS * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Ceiling: with amount 70, a value of 85 becomes 70 and a value of
                                ' 60 is left as is.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PS = TableFormationTmp.Rows(0).Item("PlayerSupport")
                                ' Floor: with amount 30, a value of 20 becomes 30 and a value of
                                ' 45 is left as is.
                                If TableFormationTmp.Rows(0).Item("PlayerSupport") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PlayerSupport") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 2 edits only SupportRange, with the same seven operations and the
                    ' same bounds: 1 after subtractions, 100 after additions, and none for set,
                    ' maximum and minimum.
                    Case 2 'Range
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Example: SupportRange 3 minus amount 5 gives -2, which the check
                                ' below lifts to 1.
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR - NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("SupportRange") < 1 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Example: SupportRange 98 plus amount 5 gives 103, which is
                                ' lowered to 100 below.
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR + NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("SupportRange") > 100 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Set writes the amount as it is; no 1 to 100 check follows on
                                ' this path.
                                TableFormationTmp.Rows(0).Item("SupportRange") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Example: SupportRange 40 at 25 percent loses 10 and becomes 30.
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR - ((SR * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("SupportRange") < 1 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Example: SupportRange 70 at 50 percent gains 35, giving 105 and
                                ' then 100.
                                TableFormationTmp.Rows(0).Item("SupportRange") = SR + ((SR * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("SupportRange") > 100 Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Lowers only: amount 60 changes 75 to 60, while values of 60 or
                                ' below stay.
                                If TableFormationTmp.Rows(0).Item("SupportRange") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                SR = TableFormationTmp.Rows(0).Item("SupportRange")
                                ' Raises only: amount 20 changes 15 to 20, while values of 20 or
                                ' above stay.
                                If TableFormationTmp.Rows(0).Item("SupportRange") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("SupportRange") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 3 edits only PositionSwitch; operations and bounds match the other
                    ' single-column branches.
                    Case 3 'Position Switch
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Example: PositionSwitch 10 minus 4 gives 6; minus 15 gives -5,
                                ' which becomes 1.
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW - NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("PositionSwitch") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Example: PositionSwitch 90 plus 15 gives 105, which becomes 100.
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW + NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("PositionSwitch") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Set on this column is also unchecked; the amount reaches the row
                                ' exactly as NumericUpDown101 holds it.
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Example: PositionSwitch 50 at 10 percent gives 45; 3 at 90
                                ' percent gives 0.3, which is under 1 however it is stored, so the
                                ' check lifts it to 1.
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW - ((PSW * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") < 1 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Example: PositionSwitch 50 at 10 percent gives 55; 95 at 10
                                ' percent gives 104.5, which is above 100 and lowered to 100.
                                TableFormationTmp.Rows(0).Item("PositionSwitch") = PSW + ((PSW * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") > 100 Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Ceiling as in the other branches: only values above the amount
                                ' change.
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                PSW = TableFormationTmp.Rows(0).Item("PositionSwitch")
                                ' Floor as in the other branches: only values below the amount
                                ' change.
                                If TableFormationTmp.Rows(0).Item("PositionSwitch") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("PositionSwitch") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 4 edits only AttackingStyle with the shared set of operations and
                    ' bounds.
                    Case 4 'Attacking Style
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                ' Example: AttackingStyle 8 minus amount 8 gives 0, which is under
                                ' 1 and becomes 1.
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS - NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("AttackingStyle") < 1 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                ' Example: AttackingStyle 100 plus any positive amount goes over
                                ' 100 and comes back to 100, so repeated clicks cannot push the
                                ' column past the cap.
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS + NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("AttackingStyle") > 100 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                ' Assigned without any bound; the limits set on NumericUpDown101
                                ' decide what values can reach this column.
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                ' Example: AttackingStyle 20 at 50 percent gives 10; a value of 0
                                ' gives 0 at any percentage and is lifted to 1.
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS - ((ATS * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") < 1 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                ' Example: AttackingStyle 20 at 50 percent gives 30; a value of 0
                                ' stays 0, since the increase is proportional to the current
                                ' value.
                                TableFormationTmp.Rows(0).Item("AttackingStyle") = ATS + ((ATS * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") > 100 Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")

                                ' Ceiling: amount 50 turns 64 into 50.
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                ATS = TableFormationTmp.Rows(0).Item("AttackingStyle")
                                ' Floor: amount 50 turns 36 into 50.
                                If TableFormationTmp.Rows(0).Item("AttackingStyle") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("AttackingStyle") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 5 edits only Pressing and leaves the other six columns of row 0 as
                    ' loaded.
                    Case 5 'Pressing
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Example: Pressing 30 minus 10 gives 20, which is kept because it
                                ' is at least 1.
                                TableFormationTmp.Rows(0).Item("Pressing") = P - NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("Pressing") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Example: Pressing 30 plus 10 gives 40; Pressing 99 plus 10 gives
                                ' 109, which is lowered to 100.
                                TableFormationTmp.Rows(0).Item("Pressing") = P + NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("Pressing") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Set: amount 1, for instance, makes Pressing 1 with no further
                                ' check.
                                TableFormationTmp.Rows(0).Item("Pressing") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Example: Pressing 30 at 10 percent gives 30 - 3 = 27.
                                TableFormationTmp.Rows(0).Item("Pressing") = P - ((P * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("Pressing") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Example: Pressing 30 at 10 percent gives 30 + 3 = 33.
                                TableFormationTmp.Rows(0).Item("Pressing") = P + ((P * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("Pressing") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Ceiling: amount 25 turns Pressing 30 into 25.
                                If TableFormationTmp.Rows(0).Item("Pressing") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                P = TableFormationTmp.Rows(0).Item("Pressing")
                                ' Floor: amount 35 turns Pressing 30 into 35.
                                If TableFormationTmp.Rows(0).Item("Pressing") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Pressing") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 6 edits only DefensiveLine with the shared operations and bounds.
                    Case 6 'Defensive Line
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                ' Example: DefensiveLine 50 minus 49 gives 1, which is kept; minus
                                ' 50 gives 0, which the check makes 1.
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL - NumericUpDown101.Value
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") < 1 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                ' Example: DefensiveLine 90 plus 10 gives exactly 100, which
                                ' passes the strictly-greater check unchanged.
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL + NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("DefensiveLine") > 100 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                ' Example: DefensiveLine 50 at 50 percent gives 25.
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL - ((DL * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") < 1 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                ' Example: DefensiveLine 50 at 100 percent doubles to 100 and is
                                ' left as is; 60 at 100 percent gives 120, which is capped to 100.
                                TableFormationTmp.Rows(0).Item("DefensiveLine") = DL + ((DL * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") > 100 Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                ' Ceiling: an equal value is not rewritten, because the test is
                                ' strictly greater.
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                DL = TableFormationTmp.Rows(0).Item("DefensiveLine")
                                ' Floor: an equal value is not rewritten, because the test is
                                ' strictly less.
                                If TableFormationTmp.Rows(0).Item("DefensiveLine") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("DefensiveLine") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                    ' Selection 7 edits only Compactness. Any other ComboBox37 index matches no
                    ' case, so nothing is loaded or saved, yet the Done message still appears.
                    Case 7 'Compactness
                        Select Case ComboBox36.SelectedIndex
                            Case 0 'De' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Example: Compactness 15 minus 5 gives 10, which is kept.
                                TableFormationTmp.Rows(0).Item("Compactness") = CO - NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("Compactness") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 1 'A' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Example: Compactness 15 plus 5 gives 20, which is kept.
                                TableFormationTmp.Rows(0).Item("Compactness") = CO + NumericUpDown101.Value

                                If TableFormationTmp.Rows(0).Item("Compactness") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 2 'Set' Une unite
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Set with no bound check, as in every set branch.
                                TableFormationTmp.Rows(0).Item("Compactness") = NumericUpDown101.Value
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 3 'De' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Example: Compactness 80 at 75 percent gives 80 - 60 = 20.
                                TableFormationTmp.Rows(0).Item("Compactness") = CO - ((CO * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("Compactness") < 1 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 1
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 4 'A' pourcentage
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Example: Compactness 80 at 75 percent gives 80 + 60 = 140, which
                                ' is capped to 100.
                                TableFormationTmp.Rows(0).Item("Compactness") = CO + ((CO * NumericUpDown101.Value) / 100)
                                If TableFormationTmp.Rows(0).Item("Compactness") > 100 Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = 100
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 5 'Max. value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Ceiling: amount 40 turns Compactness 80 into 40.
                                If TableFormationTmp.Rows(0).Item("Compactness") > NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = NumericUpDown101.Value
                                End If
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                            Case 6 'Min. Value
                                ChargerTeamdansTableFormationTMP(TeamIndex)
                                CO = TableFormationTmp.Rows(0).Item("Compactness")
                                ' Floor: amount 40 turns Compactness 15 into 40.
                                If TableFormationTmp.Rows(0).Item("Compactness") < NumericUpDown101.Value Then
                                    TableFormationTmp.Rows(0).Item("Compactness") = NumericUpDown101.Value
                                End If
                                ' Last save in the method; like every other, it runs at most once
                                ' per click and only for the selected team.
                                If Parametres_Generaux.DB_Load_TMP = False Then
                                    Save_Tactics_Data_OF(TeamIndex)
                                ElseIf Parametres_Generaux.DB_Load_TMP = Reload Then
                                    Save_Tactics_Data_DB(TeamIndex)
                                End If
                        End Select
                End Select

                ' Shown after the ComboBox37 dispatch whatever that dispatch matched, so it
                ' confirms that the click ran, not that a value changed or a save happened. It is
                ' reached only for the team indices handled by the range case above.
                MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The index just after the last single team only gets a message: nothing is loaded,
            ' edited or saved for it.
            Case Parametres_2011.NB_Max_Teams_OF_2011
                MessageBox.Show("Not implemented yet !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select

    End Sub
#End Region

End Class
