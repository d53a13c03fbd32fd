Imports PES2014Lib
Imports Be.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports Bass.Net
Imports PES2014Lib.RulesMatch
Imports PES2014Lib.RulesGame
Imports PES2014Lib.CupItem
Imports PES2014Lib.ManageTabPage
Imports PES2014Lib.Player
Imports System.Drawing.Drawing2D
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Restyles 28 display fields, one per ability, by comparing two numeric text boxes for that
    ''' ability. The left box runs from TextBox134 (Stamina) down to TextBox106 (GK Kicking). Its
    ''' counterpart is always 29 numbers higher, so TextBox134 pairs with TextBox163 and TextBox106
    ''' with TextBox135. The styled field follows no such pattern, so keep each block's three boxes
    ''' together when editing one ability.
    ''' </summary>
    Private Sub AffichageCompareTextboxPlayer()

        'Stamina
        If CInt(TextBox134.Text) > CInt(TextBox163.Text) Then
            ' The comparison is numeric, not textual: "9" against "10" gives 9 < 10 and the lower
            ' branch, whereas a string compare would rank "9" higher. Decimal text is rounded
            ' first, with halves going to the even integer, so "70.5" and "70" both become 70 and
            ' count as equal.
            TextBox23.Font = New Font("Verdana", 8, FontStyle.Bold)
            ' Every branch sets both Font and ForeColor, so one call fully replaces whatever style
            ' an earlier call left on TextBox23. The order of the two assignments inside a branch
            ' does not matter, because neither property depends on the other.
            TextBox23.ForeColor = Color.Red
        ElseIf CInt(TextBox134.Text) = CInt(TextBox163.Text) Then
            ' Equality is shown by size as well as colour: 7 point instead of 8, so unchanged
            ' abilities look smaller than the rest.
            TextBox23.Font = New Font("Verdana", 7, FontStyle.Regular)
            ' Trace: 75 in TextBox134 and 75 in TextBox163 fail the first test and pass the
            ' equality test, so TextBox23 ends up black, regular and 7 point.
            TextBox23.ForeColor = Color.Black
        Else
            ' Lower uses the same 8 point size as higher, but in regular weight and blue, so
            ' weight and colour both set it apart from the higher case.
            TextBox23.Font = New Font("Verdana", 8, FontStyle.Regular)
            ' Trace: 68 in TextBox134 against 75 in TextBox163 fails both tests and lands here. No
            ' separate less-than test is made, so any pair that is neither greater nor equal takes
            ' this branch.
            TextBox23.ForeColor = Color.Blue
        End If
        'Aggression
        If CInt(TextBox133.Text) > CInt(TextBox162.Text) Then
            ' The compared boxes TextBox133 and TextBox162 are only read. This method never writes
            ' to either one, so running it changes how TextBox59 looks and leaves both values as
            ' they were.
            TextBox59.Font = New Font("Verdana", 8, FontStyle.Bold)
            ' Red marks the case where the first, higher-numbered box of the pair holds the larger
            ' value. For example, 80 in TextBox133 against 72 in TextBox162 gives bold red.
            TextBox59.ForeColor = Color.Red
        ElseIf CInt(TextBox133.Text) = CInt(TextBox162.Text) Then
            ' When the first test fails, both boxes are converted again for the equality test.
            ' Each pair can therefore be parsed twice, and both reads must succeed for this block
            ' to finish.
            TextBox59.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox59.ForeColor = Color.Black
        Else
            ' If either box holds text that CInt cannot convert, such as an empty string or
            ' letters, the call throws and the method stops at that block. Blocks above it keep
            ' their new styles, and blocks below keep whatever style they had before.
            TextBox59.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox59.ForeColor = Color.Blue
        End If
        'Consistency
        If CInt(TextBox132.Text) > CInt(TextBox161.Text) Then
            TextBox62.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox62.ForeColor = Color.Red
        ElseIf CInt(TextBox132.Text) = CInt(TextBox161.Text) Then
            ' A value outside the Integer range, such as 3000000000, makes CInt throw an
            ' OverflowException instead of comparing. The result is the same partial update as
            ' with any other conversion failure.
            TextBox62.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox62.ForeColor = Color.Black
        Else
            TextBox62.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox62.ForeColor = Color.Blue
        End If
        'Condition
        If CInt(TextBox131.Text) > CInt(TextBox160.Text) Then
            TextBox61.Font = New Font("Verdana", 8, FontStyle.Bold)
            ' The styled fields do not follow the ability order. Condition styles TextBox61, which
            ' is one below TextBox62 for Consistency, so find each display field by reading its
            ' block rather than counting.
            TextBox61.ForeColor = Color.Red
        ElseIf CInt(TextBox131.Text) = CInt(TextBox160.Text) Then
            TextBox61.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox61.ForeColor = Color.Black
        Else
            TextBox61.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox61.ForeColor = Color.Blue
        End If
        'Agility
        If CInt(TextBox130.Text) > CInt(TextBox159.Text) Then
            TextBox66.Font = New Font("Verdana", 8, FontStyle.Bold)
            ' Rounding can turn a tie into a difference. "71.5" rounds to 72 because halves go to
            ' the even integer, so "71.5" against "71" counts as higher and gives bold red.
            TextBox66.ForeColor = Color.Red
        ElseIf CInt(TextBox130.Text) = CInt(TextBox159.Text) Then
            TextBox66.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox66.ForeColor = Color.Black
        Else
            TextBox66.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox66.ForeColor = Color.Blue
        End If
        'Balance
        If CInt(TextBox129.Text) > CInt(TextBox158.Text) Then
            TextBox65.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox65.ForeColor = Color.Red
        ElseIf CInt(TextBox129.Text) = CInt(TextBox158.Text) Then
            ' Negative text also converts. "-3" against "0" becomes -3 against 0, which takes the
            ' lower branch and gives blue.
            TextBox65.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox65.ForeColor = Color.Black
        Else
            TextBox65.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox65.ForeColor = Color.Blue
        End If
        'Jump
        If CInt(TextBox128.Text) > CInt(TextBox157.Text) Then
            TextBox64.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox64.ForeColor = Color.Red
        ElseIf CInt(TextBox128.Text) = CInt(TextBox157.Text) Then
            ' Jump compares TextBox128 with TextBox157 (128 + 29) and styles TextBox64. Changing
            ' either compared box without its partner breaks the offset that every other block
            ' keeps.
            TextBox64.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox64.ForeColor = Color.Black
        Else
            TextBox64.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox64.ForeColor = Color.Blue
        End If
        'Speed
        If CInt(TextBox127.Text) > CInt(TextBox156.Text) Then
            TextBox63.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox63.ForeColor = Color.Red
        ElseIf CInt(TextBox127.Text) = CInt(TextBox156.Text) Then
            ' The blocks run strictly from top to bottom, Stamina first and GK Kicking last. That
            ' order matters only when a conversion fails partway, because it decides which fields
            ' have already been restyled.
            TextBox63.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox63.ForeColor = Color.Black
        Else
            TextBox63.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox63.ForeColor = Color.Blue
        End If
        'Accel
        If CInt(TextBox126.Text) > CInt(TextBox155.Text) Then
            ' From Accel onward the styled fields break from the earlier run: after TextBox63 for
            ' Speed comes TextBox74, then the numbers count down one per block to TextBox67 for
            ' Lofted Pass.
            TextBox74.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox74.ForeColor = Color.Red
        ElseIf CInt(TextBox126.Text) = CInt(TextBox155.Text) Then
            ' No block reads another block's boxes or results. Each outcome depends only on its
            ' own pair, so one ability can be added, removed or moved without affecting the
            ' others.
            TextBox74.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox74.ForeColor = Color.Black
        Else
            TextBox74.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox74.ForeColor = Color.Blue
        End If
        'Response
        If CInt(TextBox125.Text) > CInt(TextBox154.Text) Then
            TextBox73.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox73.ForeColor = Color.Red
        ElseIf CInt(TextBox125.Text) = CInt(TextBox154.Text) Then
            TextBox73.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox73.ForeColor = Color.Black
        Else
            TextBox73.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox73.ForeColor = Color.Blue
        End If
        'Off the Ball
        If CInt(TextBox124.Text) > CInt(TextBox153.Text) Then
            ' Trace: 60 in TextBox124 against 60 in TextBox153 gives black 7 point text in
            ' TextBox72, the same look as every other equal pair.
            TextBox72.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox72.ForeColor = Color.Red
        ElseIf CInt(TextBox124.Text) = CInt(TextBox153.Text) Then
            TextBox72.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox72.ForeColor = Color.Black
        Else
            TextBox72.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox72.ForeColor = Color.Blue
        End If
        'Ball Control
        If CInt(TextBox123.Text) > CInt(TextBox152.Text) Then
            TextBox71.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox71.ForeColor = Color.Red
        ElseIf CInt(TextBox123.Text) = CInt(TextBox152.Text) Then
            ' Each branch creates a new Font object rather than sharing one. The three styles are
            ' therefore defined again in every block, and changing a style means editing every
            ' block that uses it.
            TextBox71.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox71.ForeColor = Color.Black
        Else
            TextBox71.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox71.ForeColor = Color.Blue
        End If
        'Dribbling
        If CInt(TextBox122.Text) > CInt(TextBox151.Text) Then
            TextBox70.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox70.ForeColor = Color.Red
        ElseIf CInt(TextBox122.Text) = CInt(TextBox151.Text) Then
            TextBox70.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox70.ForeColor = Color.Black
        Else
            TextBox70.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox70.ForeColor = Color.Blue
        End If
        'Tight Possession
        If CInt(TextBox121.Text) > CInt(TextBox150.Text) Then
            ' Tight Possession pairs TextBox121 with TextBox150 and styles TextBox69. All three
            ' numbers must change together if the layout changes.
            TextBox69.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox69.ForeColor = Color.Red
        ElseIf CInt(TextBox121.Text) = CInt(TextBox150.Text) Then
            TextBox69.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox69.ForeColor = Color.Black
        Else
            TextBox69.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox69.ForeColor = Color.Blue
        End If
        'Low Pass
        If CInt(TextBox120.Text) > CInt(TextBox149.Text) Then
            TextBox68.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox68.ForeColor = Color.Red
        ElseIf CInt(TextBox120.Text) = CInt(TextBox149.Text) Then
            TextBox68.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox68.ForeColor = Color.Black
        Else
            TextBox68.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox68.ForeColor = Color.Blue
        End If
        'Lofted Pass
        If CInt(TextBox119.Text) > CInt(TextBox148.Text) Then
            ' Lofted Pass closes the run that began at TextBox74. The next block jumps up to
            ' TextBox90, so the styled numbers do not continue in one sequence across sections.
            TextBox67.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox67.ForeColor = Color.Red
        ElseIf CInt(TextBox119.Text) = CInt(TextBox148.Text) Then
            TextBox67.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox67.ForeColor = Color.Black
        Else
            TextBox67.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox67.ForeColor = Color.Blue
        End If
        'GK Catching
        If CInt(TextBox118.Text) > CInt(TextBox147.Text) Then
            ' From GK Catching to GK Kicking the styled fields run from TextBox90 down to
            ' TextBox78, one per block, while each compared pair keeps its offset of 29.
            TextBox90.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox90.ForeColor = Color.Red
        ElseIf CInt(TextBox118.Text) = CInt(TextBox147.Text) Then
            TextBox90.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox90.ForeColor = Color.Black
        Else
            TextBox90.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox90.ForeColor = Color.Blue
        End If
        'GK Parrying
        If CInt(TextBox117.Text) > CInt(TextBox146.Text) Then
            ' Trace: 90 in TextBox117 against 85 in TextBox146 gives bold red in TextBox89.
            ' Swapping the two values gives regular blue in the same 8 point size.
            TextBox89.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox89.ForeColor = Color.Red
        ElseIf CInt(TextBox117.Text) = CInt(TextBox146.Text) Then
            TextBox89.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox89.ForeColor = Color.Black
        Else
            TextBox89.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox89.ForeColor = Color.Blue
        End If
        'GK Reflex
        If CInt(TextBox116.Text) > CInt(TextBox145.Text) Then
            TextBox88.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox88.ForeColor = Color.Red
        ElseIf CInt(TextBox116.Text) = CInt(TextBox145.Text) Then
            TextBox88.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox88.ForeColor = Color.Black
        Else
            TextBox88.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox88.ForeColor = Color.Blue
        End If
        'Defence Marking
        If CInt(TextBox115.Text) > CInt(TextBox144.Text) Then
            ' The label comment above each block ties nothing to the code. Which ability a block
            ' handles is decided only by the three boxes it names, so a mislabelled block still
            ' compares the boxes it names.
            TextBox87.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox87.ForeColor = Color.Red
        ElseIf CInt(TextBox115.Text) = CInt(TextBox144.Text) Then
            TextBox87.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox87.ForeColor = Color.Black
        Else
            TextBox87.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox87.ForeColor = Color.Blue
        End If
        'Defence Intercept
        If CInt(TextBox114.Text) > CInt(TextBox143.Text) Then
            TextBox86.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox86.ForeColor = Color.Red
        ElseIf CInt(TextBox114.Text) = CInt(TextBox143.Text) Then
            TextBox86.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox86.ForeColor = Color.Black
        Else
            TextBox86.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox86.ForeColor = Color.Blue
        End If
        'Defensive Engage
        If CInt(TextBox113.Text) > CInt(TextBox142.Text) Then
            ' Defensive Engage compares TextBox113 with TextBox142 (113 + 29) and styles
            ' TextBox85, which is one below TextBox86 for the block above.
            TextBox85.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox85.ForeColor = Color.Red
        ElseIf CInt(TextBox113.Text) = CInt(TextBox142.Text) Then
            TextBox85.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox85.ForeColor = Color.Black
        Else
            TextBox85.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox85.ForeColor = Color.Blue
        End If
        'Tackling
        If CInt(TextBox112.Text) > CInt(TextBox141.Text) Then
            TextBox84.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox84.ForeColor = Color.Red
        ElseIf CInt(TextBox112.Text) = CInt(TextBox141.Text) Then
            TextBox84.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox84.ForeColor = Color.Black
        Else
            TextBox84.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox84.ForeColor = Color.Blue
        End If
        'Aerial Strength
        If CInt(TextBox111.Text) > CInt(TextBox140.Text) Then
            ' Trace: 55 in TextBox111 against 56 in TextBox140 is not greater and not equal, so
            ' TextBox83 gets the blue lower style.
            TextBox83.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox83.ForeColor = Color.Red
        ElseIf CInt(TextBox111.Text) = CInt(TextBox140.Text) Then
            TextBox83.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox83.ForeColor = Color.Black
        Else
            TextBox83.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox83.ForeColor = Color.Blue
        End If
        'Marking
        If CInt(TextBox110.Text) > CInt(TextBox139.Text) Then
            TextBox82.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox82.ForeColor = Color.Red
        ElseIf CInt(TextBox110.Text) = CInt(TextBox139.Text) Then
            TextBox82.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox82.ForeColor = Color.Black
        Else
            TextBox82.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox82.ForeColor = Color.Blue
        End If
        'Sliding Tackle
        If CInt(TextBox109.Text) > CInt(TextBox138.Text) Then
            ' Sliding Tackle writes to TextBox81, the last field before the GK Diving, Handling
            ' and Kicking blocks, which continue the count down with TextBox80, TextBox79 and
            ' TextBox78.
            TextBox81.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox81.ForeColor = Color.Red
        ElseIf CInt(TextBox109.Text) = CInt(TextBox138.Text) Then
            TextBox81.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox81.ForeColor = Color.Black
        Else
            TextBox81.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox81.ForeColor = Color.Blue
        End If
        'GK Diving
        If CInt(TextBox108.Text) > CInt(TextBox137.Text) Then
            TextBox80.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox80.ForeColor = Color.Red
        ElseIf CInt(TextBox108.Text) = CInt(TextBox137.Text) Then
            TextBox80.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox80.ForeColor = Color.Black
        Else
            TextBox80.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox80.ForeColor = Color.Blue
        End If
        'GK Handling
        If CInt(TextBox107.Text) > CInt(TextBox136.Text) Then
            ' GK Handling pairs TextBox107 with TextBox136, one below GK Diving's pair on both
            ' sides, so the offset of 29 holds here too.
            TextBox79.Font = New Font("Verdana", 8, FontStyle.Bold)
            TextBox79.ForeColor = Color.Red
        ElseIf CInt(TextBox107.Text) = CInt(TextBox136.Text) Then
            TextBox79.Font = New Font("Verdana", 7, FontStyle.Regular)
            TextBox79.ForeColor = Color.Black
        Else
            TextBox79.Font = New Font("Verdana", 8, FontStyle.Regular)
            TextBox79.ForeColor = Color.Blue
        End If

        'GK Kicking
        If CInt(TextBox106.Text) > CInt(TextBox135.Text) Then
            ' GK Kicking is the last pair, TextBox106 against TextBox135. Nothing here loops over
            ' the boxes, so each added ability needs its own block with all three boxes named.
            TextBox78.Font = New Font("Verdana", 8, FontStyle.Bold)
            ' Trace: 70 in TextBox106 against 65 in TextBox135 gives bold red in TextBox78, the
            ' last field this method restyles.
            TextBox78.ForeColor = Color.Red
        ElseIf CInt(TextBox106.Text) = CInt(TextBox135.Text) Then
            TextBox78.Font = New Font("Verdana", 7, FontStyle.Regular)
            ' An equal pair here also ends the method with TextBox78 at 7 point black. No block
            ' after this one can overwrite it.
            TextBox78.ForeColor = Color.Black
        Else
            TextBox78.Font = New Font("Verdana", 8, FontStyle.Regular)
            ' The method returns nothing and changes no other state. Its whole visible effect is
            ' the Font and ForeColor values it leaves on the styled fields.
            TextBox78.ForeColor = Color.Blue
        End If


    End Sub


End Class
