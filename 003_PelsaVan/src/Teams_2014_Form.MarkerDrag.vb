Imports PES2014Lib
Imports Be.Windows.Forms

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Préset Tactics"

#Region "-Criticals functions :"
#Region "GK"

    ''' <summary>
    ''' Pairs the goalkeeper marker with the first list item, just as P2 to P11 pair with items 1 to
    ''' 10. A click on the pitch drawing therefore highlights the same player in the list.
    ''' </summary>
    Private Sub LabelControl_GK_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_GK.Click
        ' Gives the list focus before selecting. With the ListView default HideSelection, the
        ' highlight is hidden while the list lacks focus. Items(0) pairs with the GK marker; an
        ' empty list makes Items(0) throw ArgumentOutOfRangeException.
        Me.ListViewForm.Focus()
        ' Focused sets the list's focused item, which is where keyboard navigation continues from.
        ' It selects nothing by itself, so Selected is set as well.
        Me.ListViewForm.Items(0).Focused = True
        ' Selected only adds this item. With MultiSelect on (the ListView default), an item
        ' selected earlier stays selected too.
        Me.ListViewForm.Items(0).Selected = True

    End Sub

#End Region
#Region "P2"

    ''' <summary>
    ''' Begins a drag of P2. isDragging, currentX and currentY are single fields shared by all the
    ''' markers. This works because the control that receives MouseDown captures the mouse, so
    ''' MouseMove and MouseUp keep arriving at this marker until the button is released.
    ''' </summary>
    Private Sub LabelControl_P2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P2.MouseDown

        ' Records the grab point in the marker's own coordinates; MouseMove measures the cursor
        ' against this point.
        isDragging = True
        ' A press 6 px right of and 9 px below the marker's top-left corner gives currentX = 6 and
        ' currentY = 9. These values stay fixed until the next press on any marker overwrites
        ' them.
        currentX = e.X
        currentY = e.Y

    End Sub

    ''' <summary>
    ''' While the mouse is captured, this also runs when a fast drag briefly takes the cursor off
    ''' the marker. The marker then catches up on the next event.
    ''' </summary>
    Private Sub LabelControl_P2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P2.MouseMove

        ' Moves the marker only between MouseDown and MouseUp; hovering without a pressed button
        ' leaves it in place.
        If isDragging Then

            newX = LabelControl_P2.Top + (e.Y - currentY)
            newY = LabelControl_P2.Left + (e.X - currentX)

            ' e.X and e.Y are relative to the marker, which has already moved with earlier events.
            ' Adding the offset from the grab point keeps the same spot of the marker under the
            ' cursor. Top changes by the Y offset and Left by the X offset.
            LabelControl_P2.Top = LabelControl_P2.Top + (e.Y - currentY)
            ' For Left = 40 and currentX = 6, an event with e.X = 11 sets Left to 45. The next
            ' event, with the cursor unmoved, reports e.X = 6 relative to the moved marker and
            ' changes nothing, so the offset never accumulates.
            LabelControl_P2.Left = LabelControl_P2.Left + (e.X - currentX)

            ' Moves the caption along with its marker, 22 px lower and 15 px further left, as the
            ' formation drawing places it.
            LabelP2.Top = LabelControl_P2.Top + 22
            ' With the marker at Top 105 and Left 45, the caption lands at Top 127 and Left 30. It
            ' is set after the marker, so it uses the marker's new coordinates.
            LabelP2.Left = LabelControl_P2.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Stores the position when the button is released. A plain click without movement also runs
    ''' this and writes the unchanged position again.
    ''' </summary>
    Private Sub LabelControl_P2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P2.MouseUp

        ' The row index is the marker number minus one (P2 → Rows(1)). The click handler uses the
        ' same index into the list items, so both must follow the same player order.
        isDragging = False

        ' SelectedIndex 0 to 3 picks columns PT1 to PT4. With no tactic selected (-1), no case
        ' matches: the marker stays where it was dropped, but the table keeps the earlier
        ' position.
        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            ' The preset loader adds a single entry in DB_MODE and KITSERVER_MODE, so there only
            ' this case can run and only the PT1 columns change. Both OF modes add three entries,
            ' which reach cases 0 to 2.
            Case 0
                ' Converts the dropped marker's pixel position to game units for tactic 1. X is
                ' (Location.X + 10) / 2.7211538461538463, so Location.X = -10 gives 0 and
                ' Location.X = 273 gives 283 / 2.7211... = 104. Y is flipped, so a marker higher
                ' on screen gets a larger value: (365 - Location.Y - 10) / 7.604166666666667.
                ' Location.Y = 355 gives 0, and Location.Y = -10 gives 365 / 7.604... = 48. The
                ' division is floating-point and nothing rounds it, so Location.X = 262 hands
                ' 99.96 to the row.
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT1") = (((Me.LabelControl_P2.Location.X) + 10) / 2.7211538461538463)
                ' Location is the marker's top-left corner, so both stored values follow that
                ' corner. For example, Location.Y = 203 gives (365 - 203 - 10) / 7.604... = 152 /
                ' 7.604... ≈ 19.99.
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P2.Location.Y) - 10) / 7.604166666666667)

            ' Tactic 2 writes the same two converted values into the PT2 columns of row 1. The
            ' PT1, PT3 and PT4 values of that row stay as they were, so each preset keeps its own
            ' spot for this player.
            Case 1
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT2") = (((Me.LabelControl_P2.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P2.Location.Y) - 10) / 7.604166666666667)

            ' Tactic 3 uses the PT3 columns. For example, Location.X = 53 stores 63 / 2.7211... ≈
            ' 23.15.
            Case 2
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT3") = (((Me.LabelControl_P2.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P2.Location.Y) - 10) / 7.604166666666667)

            ' Index 3 can be selected only when the preset list holds a fourth entry. In that case
            ' the PT4 columns receive the position.
            Case 3
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT4") = (((Me.LabelControl_P2.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P2.Location.Y) - 10) / 7.604166666666667)
        End Select

    End Sub

    ''' <summary>
    ''' Click fires on a press and release over the marker. The marker moves with the cursor, so a
    ''' drag normally ends over it and also raises this handler, which means a dropped P2 also ends
    ''' up selected in the list.
    ''' </summary>
    Private Sub LabelControl_P2_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P2.Click
        ' Same as the GK handler but for item 1. Each P handler selects the item at its number
        ' minus one, up to Items(8) for P9, so the list must already hold that many entries.
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(1).Focused = True
        Me.ListViewForm.Items(1).Selected = True

    End Sub

#End Region
#Region "P3"

    ''' <summary>
    ''' Starts a drag of P3 the same way as for P2. This replaces the shared grab point left by the
    ''' previous drag of any marker.
    ''' </summary>
    Private Sub LabelControl_P3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P3.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    ''' <summary>
    ''' Moves P3 and its caption LabelP3 only while isDragging is set. MouseDown on P3 switches that
    ''' flag on and MouseUp switches it off.
    ''' </summary>
    Private Sub LabelControl_P3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P3.MouseMove

        If isDragging Then

            newX = LabelControl_P3.Top + (e.Y - currentY)
            newY = LabelControl_P3.Left + (e.X - currentX)

            ' Same drag step as for P2: the grab-point offset keeps the marker under the cursor.
            LabelControl_P3.Top = LabelControl_P3.Top + (e.Y - currentY)
            ' Nothing limits the move, so the marker can be dragged past the pitch drawing. Top
            ' and Left can then go negative or grow large, and MouseUp stores values outside 0 to
            ' 104 for X and 0 to 48 for Y.
            LabelControl_P3.Left = LabelControl_P3.Left + (e.X - currentX)

            LabelP3.Top = LabelControl_P3.Top + 22
            LabelP3.Left = LabelControl_P3.Left - 15
        End If

    End Sub

    ''' <summary>
    ''' Saves P3's drop position into row 2. isDragging is cleared before the writes, so a MouseMove
    ''' that arrives after release leaves the marker where it is.
    ''' </summary>
    Private Sub LabelControl_P3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P3.MouseUp

        isDragging = False

        ' The stored position is the Location left by the last MouseMove. MouseUp moves nothing
        ' itself, so cursor motion reported only with the release is not included.
        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(2).
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT1") = (((Me.LabelControl_P3.Location.X) + 10) / 2.7211538461538463)
                ' For example, Location.Y = 51 gives 304 / 7.604... ≈ 39.98, near the top of the 0
                ' to 48 range.
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P3.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT2") = (((Me.LabelControl_P3.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P3.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT3") = (((Me.LabelControl_P3.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P3.Location.Y) - 10) / 7.604166666666667)

            ' As in every MouseUp handler here, PT4 is written only for index 3. An index above 3
            ' matches no case, so nothing is stored.
            Case 3
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT4") = (((Me.LabelControl_P3.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P3.Location.Y) - 10) / 7.604166666666667)
        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(2) for P3. The list must already be filled to that length, because an index
    ''' past its end throws.
    ''' </summary>
    Private Sub LabelControl_P3_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P3.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(2).Focused = True
        Me.ListViewForm.Items(2).Selected = True

    End Sub

#End Region
#Region "P4"

    ''' <summary>
    ''' Press handling for P4 is the same as for P2: the drag flag is raised and the grab point
    ''' replaces whatever the previous marker left.
    ''' </summary>
    Private Sub LabelControl_P4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P4.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    ''' <summary>
    ''' Each event moves P4 by the distance the cursor has drifted from the grab point since the
    ''' marker's last move, usually a few pixels at a time.
    ''' </summary>
    Private Sub LabelControl_P4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P4.MouseMove

        If isDragging Then

            newX = LabelControl_P4.Top + (e.Y - currentY)
            newY = LabelControl_P4.Left + (e.X - currentX)

            LabelControl_P4.Top = LabelControl_P4.Top + (e.Y - currentY)
            LabelControl_P4.Left = LabelControl_P4.Left + (e.X - currentX)

            LabelP4.Top = LabelControl_P4.Top + 22
            LabelP4.Left = LabelControl_P4.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Saves P4's drop into row 3. This row index matches Items(3) in the click handler below, so
    ''' table rows and list items must follow the same player order.
    ''' </summary>
    Private Sub LabelControl_P4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P4.MouseUp

        isDragging = False

        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(3).
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT1") = (((Me.LabelControl_P4.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P4.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT2") = (((Me.LabelControl_P4.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P4.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT3") = (((Me.LabelControl_P4.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P4.Location.Y) - 10) / 7.604166666666667)

            Case 3
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT4") = (((Me.LabelControl_P4.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P4.Location.Y) - 10) / 7.604166666666667)
        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(3) for P4, the same index that MouseUp uses as the table row.
    ''' </summary>
    Private Sub LabelControl_P4_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P4.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(3).Focused = True
        Me.ListViewForm.Items(3).Selected = True

    End Sub

#End Region
#Region "P5"

    ''' <summary>
    ''' Starts a drag of P5, setting the same shared flag and grab point as the other markers.
    ''' </summary>
    Private Sub LabelControl_P5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P5.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    Private Sub LabelControl_P5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P5.MouseMove

        If isDragging Then

            newX = LabelControl_P5.Top + (e.Y - currentY)
            newY = LabelControl_P5.Left + (e.X - currentX)

            ' Dragging up 12 px gives e.Y - currentY = -12, so Top drops by 12. Because Y is
            ' flipped, the value stored on release rises by 12 / 7.604... ≈ 1.58.
            LabelControl_P5.Top = LabelControl_P5.Top + (e.Y - currentY)
            LabelControl_P5.Left = LabelControl_P5.Left + (e.X - currentX)

            LabelP5.Top = LabelControl_P5.Top + 22
            LabelP5.Left = LabelControl_P5.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Saves P5's drop into row 4 for the chosen preset.
    ''' </summary>
    Private Sub LabelControl_P5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P5.MouseUp

        isDragging = False

        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(4).
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT1") = (((Me.LabelControl_P5.Location.X) + 10) / 2.7211538461538463)
                ' A marker dragged below the pitch to Location.Y = 400 stores (365 - 400 - 10) /
                ' 7.604... ≈ -5.92, because no limit is applied.
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P5.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT2") = (((Me.LabelControl_P5.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P5.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT3") = (((Me.LabelControl_P5.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P5.Location.Y) - 10) / 7.604166666666667)

            Case 3
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT4") = (((Me.LabelControl_P5.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P5.Location.Y) - 10) / 7.604166666666667)
        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(4) for P5.
    ''' </summary>
    Private Sub LabelControl_P5_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P5.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(4).Focused = True
        Me.ListViewForm.Items(4).Selected = True

    End Sub

#End Region
#Region "P6"

    ''' <summary>
    ''' Starts a drag of P6 with the shared flag and grab point.
    ''' </summary>
    Private Sub LabelControl_P6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P6.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    Private Sub LabelControl_P6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P6.MouseMove

        If isDragging Then

            newX = LabelControl_P6.Top + (e.Y - currentY)
            newY = LabelControl_P2.Left + (e.X - currentX)

            LabelControl_P6.Top = LabelControl_P6.Top + (e.Y - currentY)
            LabelControl_P6.Left = LabelControl_P6.Left + (e.X - currentX)

            ' LabelP6 keeps its fixed offset from P6. A marker at Top 200 and Left 100 puts its
            ' caption at Top 222 and Left 85.
            LabelP6.Top = LabelControl_P6.Top + 22
            LabelP6.Left = LabelControl_P6.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Saves P6's drop into row 5.
    ''' </summary>
    Private Sub LabelControl_P6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P6.MouseUp

        isDragging = False

        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(5).
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT1") = (((Me.LabelControl_P6.Location.X) + 10) / 2.7211538461538463)
                ' For example, Location.Y = 279 gives 76 / 7.604... ≈ 9.99, close to the bottom of
                ' the range.
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P6.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT2") = (((Me.LabelControl_P6.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P6.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT3") = (((Me.LabelControl_P6.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P6.Location.Y) - 10) / 7.604166666666667)

            Case 3
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT4") = (((Me.LabelControl_P6.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P6.Location.Y) - 10) / 7.604166666666667)

        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(5) for P6.
    ''' </summary>
    Private Sub LabelControl_P6_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P6.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(5).Focused = True
        Me.ListViewForm.Items(5).Selected = True

    End Sub

#End Region
#Region "P7"

    ''' <summary>
    ''' Starts a drag of P7. The grab point stays in the marker's own coordinates for the whole
    ''' drag.
    ''' </summary>
    Private Sub LabelControl_P7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P7.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    Private Sub LabelControl_P7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P7.MouseMove

        If isDragging Then

            newX = LabelControl_P7.Top + (e.Y - currentY)
            newY = LabelControl_P7.Left + (e.X - currentX)

            ' A move to the left gives a negative offset: e.X = 2 with currentX = 6 shifts Left by
            ' -4.
            LabelControl_P7.Top = LabelControl_P7.Top + (e.Y - currentY)
            LabelControl_P7.Left = LabelControl_P7.Left + (e.X - currentX)

            LabelP7.Top = LabelControl_P7.Top + 22
            LabelP7.Left = LabelControl_P7.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Saves P7's drop into row 6. The table must hold at least seven rows for this index.
    ''' </summary>
    Private Sub LabelControl_P7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P7.MouseUp

        isDragging = False

        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(6).
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT1") = (((Me.LabelControl_P7.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P7.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT2") = (((Me.LabelControl_P7.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P7.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT3") = (((Me.LabelControl_P7.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P7.Location.Y) - 10) / 7.604166666666667)

            Case 3
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT4") = (((Me.LabelControl_P7.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P7.Location.Y) - 10) / 7.604166666666667)

        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(6) for P7.
    ''' </summary>
    Private Sub LabelControl_P7_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P7.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(6).Focused = True
        Me.ListViewForm.Items(6).Selected = True

    End Sub

#End Region

#Region "P8"

    ''' <summary>
    ''' Starts a drag of P8 with the shared flag and grab point.
    ''' </summary>
    Private Sub LabelControl_P8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P8.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    Private Sub LabelControl_P8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P8.MouseMove

        If isDragging Then

            newX = LabelControl_P8.Top + (e.Y - currentY)
            newY = LabelControl_P8.Left + (e.X - currentX)

            LabelControl_P8.Top = LabelControl_P8.Top + (e.Y - currentY)
            LabelControl_P8.Left = LabelControl_P8.Left + (e.X - currentX)

            LabelP8.Top = LabelControl_P8.Top + 22
            LabelP8.Left = LabelControl_P8.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Saves P8's drop into row 7 for the chosen preset.
    ''' </summary>
    Private Sub LabelControl_P8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P8.MouseUp

        isDragging = False

        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(7).
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT1") = (((Me.LabelControl_P8.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P8.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT2") = (((Me.LabelControl_P8.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P8.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT3") = (((Me.LabelControl_P8.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P8.Location.Y) - 10) / 7.604166666666667)

            Case 3
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT4") = (((Me.LabelControl_P8.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P8.Location.Y) - 10) / 7.604166666666667)

        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(7) for P8.
    ''' </summary>
    Private Sub LabelControl_P8_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P8.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(7).Focused = True
        Me.ListViewForm.Items(7).Selected = True

    End Sub

#End Region

#Region "P9"

    ''' <summary>
    ''' Starts a drag of P9, replacing the grab point left by the previous press.
    ''' </summary>
    Private Sub LabelControl_P9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P9.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    Private Sub LabelControl_P9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P9.MouseMove

        If isDragging Then

            newX = LabelControl_P9.Top + (e.Y - currentY)
            newY = LabelControl_P9.Left + (e.X - currentX)

            ' A diagonal move changes both offsets in one event, so e.g. (+3, -2) moves the marker
            ' 3 px down and 2 px left.
            LabelControl_P9.Top = LabelControl_P9.Top + (e.Y - currentY)
            LabelControl_P9.Left = LabelControl_P9.Left + (e.X - currentX)

            LabelP9.Top = LabelControl_P9.Top + 22
            LabelP9.Left = LabelControl_P9.Left - 15

        End If

    End Sub

    ''' <summary>
    ''' Saves P9's drop into row 8, so the table needs at least nine rows.
    ''' </summary>
    Private Sub LabelControl_P9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P9.MouseUp

        isDragging = False

        Select Case Me.ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Same conversion as for P2, written to Rows(8).
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT1") = (((Me.LabelControl_P9.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT1") = ((365 - (Me.LabelControl_P9.Location.Y) - 10) / 7.604166666666667)

            Case 1
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT2") = (((Me.LabelControl_P9.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT2") = ((365 - (Me.LabelControl_P9.Location.Y) - 10) / 7.604166666666667)

            Case 2
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT3") = (((Me.LabelControl_P9.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT3") = ((365 - (Me.LabelControl_P9.Location.Y) - 10) / 7.604166666666667)

            Case 3
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT4") = (((Me.LabelControl_P9.Location.X) + 10) / 2.7211538461538463)
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT4") = ((365 - (Me.LabelControl_P9.Location.Y) - 10) / 7.604166666666667)

        End Select

    End Sub

    ''' <summary>
    ''' Selects Items(8) for P9.
    ''' </summary>
    Private Sub LabelControl_P9_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P9.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(8).Focused = True
        Me.ListViewForm.Items(8).Selected = True

    End Sub

#End Region

#Region "P10"

    ''' <summary>
    ''' Begins a drag of P10. Its release and click handlers write row 9 and select Items(9).
    ''' </summary>
    Private Sub LabelControl_P10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P10.MouseDown

        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub

    ''' <summary>
    ''' Moves P10 only while the shared drag flag is set. The flag is cleared again when P10's
    ''' MouseUp runs.
    ''' </summary>
    Private Sub LabelControl_P10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P10.MouseMove

        If isDragging Then

            newX = LabelControl_P10.Top + (e.Y - currentY)
            newY = LabelControl_P10.Left + (e.X - currentX)

            ' Same drag step as for P2, applied to P10 and its caption.
            LabelControl_P10.Top = LabelControl_P10.Top + (e.Y - currentY)
            LabelControl_P10.Left = LabelControl_P10.Left + (e.X - currentX)

            LabelP10.Top = LabelControl_P10.Top + 22
            ' The caption is placed from the marker's already updated Left, so both move together
            ' on each event.
            LabelP10.Left = LabelControl_P10.Left - 15

        End If

    End Sub

#End Region
#End Region

#End Region


End Class
