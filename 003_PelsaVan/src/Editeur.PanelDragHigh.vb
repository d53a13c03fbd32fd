' Handles selecting and dragging the player markers PanelP6 to PanelP10 on the pitch drawing of
' the Editeur form. A click selects the matching ListViewForm item and gives the clicked marker a
' circle image. It then repaints each other outfield marker with a DEF, MIL or ATT image chosen
' from its horizontal position. A drag runs through the MouseDown, MouseMove and MouseUp handlers,
' which share isDragging, currentX and currentY, so one marker is dragged at a time. On release,
' the marker's position is scaled and written into a TableFormationTmp row, in the column pair
' chosen by ComboBoxChangePlan.
Imports PESLib.Tools
Imports PESLib.Player
Imports PESLib.Pool

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Click handler for marker 6. It selects that player in the list, highlights the marker and
    ''' sets the zone image of the markers P2 to P11 except P6 from their current X position.
    ''' </summary>
    Private Sub PanelP6_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PanelP6.Click


        ' The ListView gets focus first so the focused and selected item shows as the active row.
        ' Index 5 is the marker number minus one, so the list needs at least six items or this
        ' throws.
        ListViewForm.Focus()
        ListViewForm.Items(5).Focused = True
        ListViewForm.Items(5).Selected = True

        'IMAGE AU CLICK
        PanelGK.BackgroundImage = My.Resources.GK
        ' Only the clicked marker gets the circle image. The loop below skips it, so any marker
        ' highlighted earlier falls back to its zone image.
        PanelP6.BackgroundImage = My.Resources.ml_field_circle

        ' Each block below maps Location.X to a zone: 5 to 102 is DEF, 110 to 245 is MIL, and 252
        ' or more is ATT. For example, X = 180 gives MIL. An X below 5 or in the gaps 103 to 109
        ' and 246 to 251 matches no branch, and that marker keeps its previous image, even the
        ' circle.
        Dim xP10, xP11 As Integer
        Dim xP2 As Integer = PanelP2.Location.X
        ' And is the non-short-circuit operator, but both sides are plain integer comparisons, so
        ' evaluating both has no side effect.
        If xP2 >= 5 And xP2 <= 102 Then
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf xP2 >= 110 And xP2 <= 245 Then
            PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf xP2 >= 252 Then
            PanelP2.BackgroundImage = My.Resources.ATT
        End If
        Dim xP3 As Integer = PanelP3.Location.X
        If xP3 >= 5 And xP3 <= 102 Then
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf xP3 >= 110 And xP3 <= 245 Then
            PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf xP3 >= 252 Then
            PanelP3.BackgroundImage = My.Resources.ATT
        End If
        Dim xP4 As Integer = PanelP4.Location.X
        If xP4 >= 5 And xP4 <= 102 Then
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf xP4 >= 110 And xP4 <= 245 Then
            PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf xP4 >= 252 Then
            PanelP4.BackgroundImage = My.Resources.ATT
        End If
        Dim xP5 As Integer = PanelP5.Location.X
        If xP5 >= 5 And xP5 <= 102 Then
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf xP5 >= 110 And xP5 <= 245 Then
            PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf xP5 >= 252 Then
            PanelP5.BackgroundImage = My.Resources.ATT
        End If
        Dim xP7 As Integer = PanelP7.Location.X
        If xP7 >= 5 And xP7 <= 102 Then
            PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf xP7 >= 110 And xP7 <= 245 Then
            PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf xP7 >= 252 Then
            PanelP7.BackgroundImage = My.Resources.ATT
        End If
        Dim xP8 As Integer = PanelP8.Location.X
        If xP8 >= 5 And xP8 <= 102 Then
            PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf xP8 >= 110 And xP8 <= 245 Then
            PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf xP8 >= 252 Then
            PanelP8.BackgroundImage = My.Resources.ATT
        End If
        Dim xP9 As Integer = PanelP9.Location.X
        If xP9 >= 5 And xP9 <= 102 Then
            PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf xP9 >= 110 And xP9 <= 245 Then
            PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf xP9 >= 252 Then
            PanelP9.BackgroundImage = My.Resources.ATT
        End If
        ' xP10 and xP11 were declared together above instead of inline. The zone test is the same
        ' as for the other markers.
        xP10 = PanelP10.Location.X
        If xP10 >= 5 And xP10 <= 102 Then
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf xP10 >= 110 And xP10 <= 245 Then
            PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf xP10 >= 252 Then
            PanelP10.BackgroundImage = My.Resources.ATT
        End If
        xP11 = PanelP11.Location.X
        If xP11 >= 5 And xP11 <= 102 Then
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf xP11 >= 110 And xP11 <= 245 Then
            PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf xP11 >= 252 Then
            PanelP11.BackgroundImage = My.Resources.ATT
        End If

    End Sub
    ''' <summary>
    ''' Starts a drag of marker 7. e.X and e.Y are relative to the panel, so they record where
    ''' inside the marker it was grabbed.
    ''' </summary>
    Private Sub PanelP7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP7.MouseDown
        isDragging = True
        ' currentX and currentY are shared by every marker's drag handlers. Each MouseDown
        ' overwrites them, so only the most recently pressed marker moves correctly.
        currentX = e.X
        currentY = e.Y
    End Sub

    ''' <summary>
    ''' While the button is held, each mouse move shifts the panel by the cursor's offset from the
    ''' grab point. The point that was grabbed stays under the cursor. For example, grabbed at (10,
    ''' 10) and moved to (14, 7), the panel moves 4 px right and 3 px up.
    ''' </summary>
    Private Sub PanelP7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP7.MouseMove
        If isDragging = True Then
            newX = PanelP7.Top + (e.Y - currentY)
            newY = PanelP7.Left + (e.X - currentX)

            ' Top and Left change by the same deltas computed above. Because e is relative to the
            ' panel, the next move event is measured from the new position.
            PanelP7.Top = PanelP7.Top + (e.Y - currentY)
            PanelP7.Left = PanelP7.Left + (e.X - currentX)

            ' The name label follows the marker, kept 12 px above its top edge and aligned with
            ' its left edge.
            LabelP7.Top = PanelP7.Top - 12
            LabelP7.Left = PanelP7.Left
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag and stores marker 7's final position. It uses Rows(6), the same zero-based
    ''' index as ListViewForm.Items(6), so the table must hold at least seven rows.
    ''' </summary>
    Private Sub PanelP7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP7.MouseUp
        isDragging = False
        ' ComboBoxChangePlan chooses which position set is edited. Index 0 writes the plain
        ' columns, 1 the PA columns and 2 the PB columns. Any other index, such as -1 when nothing
        ' is selected, writes nothing, although the drag has still moved the panel.
        Select Case ComboBoxChangePlan.SelectedIndex

            Case 0
                ' Pixel X becomes a stored value through (X + 10) / 7.5. For example, X = 140
                ' gives 150 / 7.5 = 20. The / operator yields a Double, so a non-multiple gives a
                ' fraction, such as X = 100 giving about 14.67.
                TableFormationTmp.Rows(6)("PlayerPositionX") = (PanelP7.Location.X + 10) / 7.5
                ' Pixel Y is stored as (Y + 8) / 2. For example, Y = 92 gives 50 and Y = 93 gives
                ' 50.5. The formulas match across every marker and plan, so a change here must be
                ' made in all the MouseUp handlers alike.
                TableFormationTmp.Rows(6)("PlayerPositionY") = (PanelP7.Location.Y + 8) / 2

            ' This plan uses the same scaling but different columns, so each plan keeps its own
            ' layout in the same row.
            Case 1
                TableFormationTmp.Rows(6)("PlayerPositionXPA") = (PanelP7.Location.X + 10) / 7.5
                TableFormationTmp.Rows(6)("PlayerPositionYPA") = (PanelP7.Location.Y + 8) / 2

            ' The zone image is not refreshed on release. The marker gets a DEF, MIL or ATT image
            ' only when another marker's Click handler runs.
            Case 2
                TableFormationTmp.Rows(6)("PlayerPositionXPB") = (PanelP7.Location.X + 10) / 7.5
                TableFormationTmp.Rows(6)("PlayerPositionYPB") = (PanelP7.Location.Y + 8) / 2

        End Select
    End Sub

    ''' <summary>
    ''' Click handler for marker 7, with the same steps as the one for marker 6. It uses list index
    ''' 6 and skips PanelP7 in the zone repaint.
    ''' </summary>
    Private Sub PanelP7_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PanelP7.Click


        ' Items(6) matches TableFormationTmp.Rows(6), which PanelP7_MouseUp writes, so the list
        ' and table rows must stay in the same order.
        ListViewForm.Focus()
        ListViewForm.Items(6).Focused = True
        ListViewForm.Items(6).Selected = True

        'IMAGE AU CLICK
        PanelGK.BackgroundImage = My.Resources.GK
        ' PanelGK is always reset to its keeper image, whatever its position, so it never shows
        ' the circle after a click here.
        PanelP7.BackgroundImage = My.Resources.ml_field_circle

        Dim xP10, xP11 As Integer
        Dim xP2 As Integer = PanelP2.Location.X
        If xP2 >= 5 And xP2 <= 102 Then
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf xP2 >= 110 And xP2 <= 245 Then
            PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf xP2 >= 252 Then
            PanelP2.BackgroundImage = My.Resources.ATT
        End If
        Dim xP3 As Integer = PanelP3.Location.X
        If xP3 >= 5 And xP3 <= 102 Then
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf xP3 >= 110 And xP3 <= 245 Then
            PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf xP3 >= 252 Then
            PanelP3.BackgroundImage = My.Resources.ATT
        End If
        Dim xP4 As Integer = PanelP4.Location.X
        If xP4 >= 5 And xP4 <= 102 Then
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf xP4 >= 110 And xP4 <= 245 Then
            PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf xP4 >= 252 Then
            PanelP4.BackgroundImage = My.Resources.ATT
        End If
        Dim xP5 As Integer = PanelP5.Location.X
        If xP5 >= 5 And xP5 <= 102 Then
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf xP5 >= 110 And xP5 <= 245 Then
            PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf xP5 >= 252 Then
            PanelP5.BackgroundImage = My.Resources.ATT
        End If
        ' Marker 6 is now among the repainted markers, so a circle left on it by a previous click
        ' is replaced whenever its X lies in a zone.
        Dim xP6 As Integer = PanelP6.Location.X
        If xP6 >= 5 And xP6 <= 102 Then
            PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf xP6 >= 110 And xP6 <= 245 Then
            PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf xP6 >= 252 Then
            PanelP6.BackgroundImage = My.Resources.ATT
        End If
        Dim xP8 As Integer = PanelP8.Location.X
        If xP8 >= 5 And xP8 <= 102 Then
            PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf xP8 >= 110 And xP8 <= 245 Then
            PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf xP8 >= 252 Then
            PanelP8.BackgroundImage = My.Resources.ATT
        End If
        Dim xP9 As Integer = PanelP9.Location.X
        If xP9 >= 5 And xP9 <= 102 Then
            PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf xP9 >= 110 And xP9 <= 245 Then
            PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf xP9 >= 252 Then
            PanelP9.BackgroundImage = My.Resources.ATT
        End If
        xP10 = PanelP10.Location.X
        If xP10 >= 5 And xP10 <= 102 Then
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf xP10 >= 110 And xP10 <= 245 Then
            PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf xP10 >= 252 Then
            PanelP10.BackgroundImage = My.Resources.ATT
        End If
        xP11 = PanelP11.Location.X
        If xP11 >= 5 And xP11 <= 102 Then
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf xP11 >= 110 And xP11 <= 245 Then
            PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf xP11 >= 252 Then
            PanelP11.BackgroundImage = My.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' Starts a drag of marker 8 and records the grab point inside the panel, as for marker 7.
    ''' </summary>
    Private Sub PanelP8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP8.MouseDown
        isDragging = True
        currentX = e.X
        currentY = e.Y
    End Sub

    ''' <summary>
    ''' Moves marker 8 and its label while isDragging is set, so the grab point stays under the
    ''' cursor.
    ''' </summary>
    Private Sub PanelP8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP8.MouseMove
        If isDragging = True Then
            newX = PanelP8.Top + (e.Y - currentY)
            newY = PanelP8.Left + (e.X - currentX)

            PanelP8.Top = PanelP8.Top + (e.Y - currentY)
            PanelP8.Left = PanelP8.Left + (e.X - currentX)

            LabelP8.Top = PanelP8.Top - 12
            LabelP8.Left = PanelP8.Left
        End If
    End Sub

    ''' <summary>
    ''' Stores marker 8's released position in Rows(7), which lines up with ListViewForm.Items(7).
    ''' </summary>
    Private Sub PanelP8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP8.MouseUp
        isDragging = False
        Select Case ComboBoxChangePlan.SelectedIndex

            ' The scaling is the same as for marker 7. For example, a panel at (65, 42) stores X =
            ' 75 / 7.5 = 10 and Y = 50 / 2 = 25.
            Case 0
                TableFormationTmp.Rows(7)("PlayerPositionX") = (PanelP8.Location.X + 10) / 7.5
                TableFormationTmp.Rows(7)("PlayerPositionY") = (PanelP8.Location.Y + 8) / 2

            Case 1
                TableFormationTmp.Rows(7)("PlayerPositionXPA") = (PanelP8.Location.X + 10) / 7.5
                TableFormationTmp.Rows(7)("PlayerPositionYPA") = (PanelP8.Location.Y + 8) / 2

            Case 2
                TableFormationTmp.Rows(7)("PlayerPositionXPB") = (PanelP8.Location.X + 10) / 7.5
                TableFormationTmp.Rows(7)("PlayerPositionYPB") = (PanelP8.Location.Y + 8) / 2

        End Select
    End Sub

    ''' <summary>
    ''' Click handler for marker 8. It selects list item 7, highlights PanelP8 and repaints the zone
    ''' images of the other outfield markers.
    ''' </summary>
    Private Sub PanelP8_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PanelP8.Click


        ListViewForm.Focus()
        ListViewForm.Items(7).Focused = True
        ListViewForm.Items(7).Selected = True

        'IMAGE AU CLICK
        PanelGK.BackgroundImage = My.Resources.GK
        ' The circle stays on PanelP8 until a click on another marker runs that marker's handler
        ' and reclassifies PanelP8 by its X position.
        PanelP8.BackgroundImage = My.Resources.ml_field_circle

        Dim xP10, xP11 As Integer
        Dim xP2 As Integer = PanelP2.Location.X
        If xP2 >= 5 And xP2 <= 102 Then
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf xP2 >= 110 And xP2 <= 245 Then
            PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf xP2 >= 252 Then
            PanelP2.BackgroundImage = My.Resources.ATT
        End If
        Dim xP3 As Integer = PanelP3.Location.X
        If xP3 >= 5 And xP3 <= 102 Then
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf xP3 >= 110 And xP3 <= 245 Then
            PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf xP3 >= 252 Then
            PanelP3.BackgroundImage = My.Resources.ATT
        End If
        Dim xP4 As Integer = PanelP4.Location.X
        If xP4 >= 5 And xP4 <= 102 Then
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf xP4 >= 110 And xP4 <= 245 Then
            PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf xP4 >= 252 Then
            PanelP4.BackgroundImage = My.Resources.ATT
        End If
        Dim xP5 As Integer = PanelP5.Location.X
        If xP5 >= 5 And xP5 <= 102 Then
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf xP5 >= 110 And xP5 <= 245 Then
            PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf xP5 >= 252 Then
            PanelP5.BackgroundImage = My.Resources.ATT
        End If
        Dim xP6 As Integer = PanelP6.Location.X
        If xP6 >= 5 And xP6 <= 102 Then
            PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf xP6 >= 110 And xP6 <= 245 Then
            PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf xP6 >= 252 Then
            PanelP6.BackgroundImage = My.Resources.ATT
        End If
        Dim xP7 As Integer = PanelP7.Location.X
        If xP7 >= 5 And xP7 <= 102 Then
            PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf xP7 >= 110 And xP7 <= 245 Then
            PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf xP7 >= 252 Then
            PanelP7.BackgroundImage = My.Resources.ATT
        End If
        Dim xP9 As Integer = PanelP9.Location.X
        If xP9 >= 5 And xP9 <= 102 Then
            PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf xP9 >= 110 And xP9 <= 245 Then
            PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf xP9 >= 252 Then
            PanelP9.BackgroundImage = My.Resources.ATT
        End If
        xP10 = PanelP10.Location.X
        If xP10 >= 5 And xP10 <= 102 Then
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf xP10 >= 110 And xP10 <= 245 Then
            PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf xP10 >= 252 Then
            PanelP10.BackgroundImage = My.Resources.ATT
        End If
        xP11 = PanelP11.Location.X
        If xP11 >= 5 And xP11 <= 102 Then
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf xP11 >= 110 And xP11 <= 245 Then
            PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf xP11 >= 252 Then
            PanelP11.BackgroundImage = My.Resources.ATT
        End If
    End Sub
    ''' <summary>
    ''' Starts a drag of marker 9. It sets the same shared flag and offset fields as the other
    ''' markers.
    ''' </summary>
    Private Sub PanelP9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP9.MouseDown
        isDragging = True
        currentX = e.X
        currentY = e.Y
    End Sub

    ''' <summary>
    ''' Moves marker 9 and its label by the cursor's offset from the grab point while a drag is
    ''' active.
    ''' </summary>
    Private Sub PanelP9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP9.MouseMove
        If isDragging = True Then
            newX = PanelP9.Top + (e.Y - currentY)
            newY = PanelP9.Left + (e.X - currentX)

            PanelP9.Top = PanelP9.Top + (e.Y - currentY)
            PanelP9.Left = PanelP9.Left + (e.X - currentX)

            LabelP9.Top = PanelP9.Top - 12
            LabelP9.Left = PanelP9.Left
        End If
    End Sub
    ''' <summary>
    ''' Stores marker 9's released position in Rows(8), in the columns for the plan selected in
    ''' ComboBoxChangePlan.
    ''' </summary>
    Private Sub PanelP9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP9.MouseUp
        isDragging = False
        ' A selected index outside 0 to 2 leaves the row unchanged even though the panel has
        ' moved, so the table and the drawing can differ until the next release.
        Select Case ComboBoxChangePlan.SelectedIndex

            Case 0
                TableFormationTmp.Rows(8)("PlayerPositionX") = (PanelP9.Location.X + 10) / 7.5
                TableFormationTmp.Rows(8)("PlayerPositionY") = (PanelP9.Location.Y + 8) / 2

            Case 1
                TableFormationTmp.Rows(8)("PlayerPositionXPA") = (PanelP9.Location.X + 10) / 7.5
                TableFormationTmp.Rows(8)("PlayerPositionYPA") = (PanelP9.Location.Y + 8) / 2

            Case 2
                TableFormationTmp.Rows(8)("PlayerPositionXPB") = (PanelP9.Location.X + 10) / 7.5
                TableFormationTmp.Rows(8)("PlayerPositionYPB") = (PanelP9.Location.Y + 8) / 2

        End Select
    End Sub

    ''' <summary>
    ''' Click handler for marker 9. It selects list item 8 and repaints every outfield marker except
    ''' PanelP9 by its X zone.
    ''' </summary>
    Private Sub PanelP9_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PanelP9.Click


        ListViewForm.Focus()
        ListViewForm.Items(8).Focused = True
        ListViewForm.Items(8).Selected = True

        'IMAGE AU CLICK
        PanelGK.BackgroundImage = My.Resources.GK
        ' The circle marks the marker whose player is now selected in ListViewForm.
        PanelP9.BackgroundImage = My.Resources.ml_field_circle

        Dim xP10, xP11 As Integer
        Dim xP2 As Integer = PanelP2.Location.X
        If xP2 >= 5 And xP2 <= 102 Then
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf xP2 >= 110 And xP2 <= 245 Then
            PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf xP2 >= 252 Then
            PanelP2.BackgroundImage = My.Resources.ATT
        End If
        Dim xP3 As Integer = PanelP3.Location.X
        If xP3 >= 5 And xP3 <= 102 Then
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf xP3 >= 110 And xP3 <= 245 Then
            PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf xP3 >= 252 Then
            PanelP3.BackgroundImage = My.Resources.ATT
        End If
        Dim xP4 As Integer = PanelP4.Location.X
        If xP4 >= 5 And xP4 <= 102 Then
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf xP4 >= 110 And xP4 <= 245 Then
            PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf xP4 >= 252 Then
            PanelP4.BackgroundImage = My.Resources.ATT
        End If
        Dim xP5 As Integer = PanelP5.Location.X
        If xP5 >= 5 And xP5 <= 102 Then
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf xP5 >= 110 And xP5 <= 245 Then
            PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf xP5 >= 252 Then
            PanelP5.BackgroundImage = My.Resources.ATT
        End If
        Dim xP6 As Integer = PanelP6.Location.X
        If xP6 >= 5 And xP6 <= 102 Then
            PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf xP6 >= 110 And xP6 <= 245 Then
            PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf xP6 >= 252 Then
            PanelP6.BackgroundImage = My.Resources.ATT
        End If
        Dim xP7 As Integer = PanelP7.Location.X
        If xP7 >= 5 And xP7 <= 102 Then
            PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf xP7 >= 110 And xP7 <= 245 Then
            PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf xP7 >= 252 Then
            PanelP7.BackgroundImage = My.Resources.ATT
        End If
        Dim xP8 As Integer = PanelP8.Location.X
        If xP8 >= 5 And xP8 <= 102 Then
            PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf xP8 >= 110 And xP8 <= 245 Then
            PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf xP8 >= 252 Then
            PanelP8.BackgroundImage = My.Resources.ATT
        End If
        xP10 = PanelP10.Location.X
        If xP10 >= 5 And xP10 <= 102 Then
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf xP10 >= 110 And xP10 <= 245 Then
            PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf xP10 >= 252 Then
            PanelP10.BackgroundImage = My.Resources.ATT
        End If
        xP11 = PanelP11.Location.X
        If xP11 >= 5 And xP11 <= 102 Then
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf xP11 >= 110 And xP11 <= 245 Then
            PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf xP11 >= 252 Then
            PanelP11.BackgroundImage = My.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' Starts a drag of marker 10 by setting the shared drag flag and the grab offset.
    ''' </summary>
    Private Sub PanelP10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP10.MouseDown
        isDragging = True
        currentX = e.X
        currentY = e.Y
    End Sub

    ''' <summary>
    ''' Moves marker 10 and keeps LabelP10 12 px above it, as for the other markers.
    ''' </summary>
    Private Sub PanelP10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP10.MouseMove
        If isDragging = True Then
            newX = PanelP10.Top + (e.Y - currentY)
            newY = PanelP10.Left + (e.X - currentX)

            PanelP10.Top = PanelP10.Top + (e.Y - currentY)
            PanelP10.Left = PanelP10.Left + (e.X - currentX)

            LabelP10.Top = PanelP10.Top - 12
            LabelP10.Left = PanelP10.Left
        End If
    End Sub
    ''' <summary>
    ''' Stores marker 10's released position in Rows(9), so TableFormationTmp needs at least ten
    ''' rows.
    ''' </summary>
    Private Sub PanelP10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP10.MouseUp
        isDragging = False
        Select Case ComboBoxChangePlan.SelectedIndex

            Case 0
                TableFormationTmp.Rows(9)("PlayerPositionX") = (PanelP10.Location.X + 10) / 7.5
                TableFormationTmp.Rows(9)("PlayerPositionY") = (PanelP10.Location.Y + 8) / 2

            Case 1
                TableFormationTmp.Rows(9)("PlayerPositionXPA") = (PanelP10.Location.X + 10) / 7.5
                TableFormationTmp.Rows(9)("PlayerPositionYPA") = (PanelP10.Location.Y + 8) / 2

            Case 2
                ' With plan index 2, the PB columns get the same scaled values. For example, a
                ' panel at (290, 192) stores X = 300 / 7.5 = 40 and Y = 200 / 2 = 100.
                TableFormationTmp.Rows(9)("PlayerPositionXPB") = (PanelP10.Location.X + 10) / 7.5
                TableFormationTmp.Rows(9)("PlayerPositionYPB") = (PanelP10.Location.Y + 8) / 2

        End Select
    End Sub
End Class
