' Lets the user drag outfield player markers around a formation pitch and highlight one of them. A
' press on a marker panel sets one drag flag shared by all markers and records the grab point.
' Mouse moves shift that panel and its name label by the pointer's travel. Release clears the flag
' and writes the panel's position, scaled, into the matching row of TableFormationTmp, in the
' column pair chosen by ComboBoxChangePlan. A click selects the matching ListViewForm item, puts
' the circle image on the clicked marker, resets the goalkeeper image and repaints the other
' markers by the horizontal band they sit in.
Imports System.Data.OleDb

Imports PelsaVan.PESDB
Imports PelsaVan.PESNT
Imports PelsaVan.PESDT
Imports PelsaVan.PESEB
Imports PelsaVan.PESEF
Imports PelsaVan.PEStatut
Imports PelsaVan.PEStatic

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' One drag flag for every marker panel. Only the MouseDown handlers set it and only the
    ''' MouseUp handlers clear it, so a MouseMove handler moves its panel only between a press and
    ''' its release.
    ''' </summary>
    Dim isDragging As Boolean

    ''' <summary>
    ''' Grab point in the pressed panel's own client coordinates, kept for the whole drag. Because
    ''' the panel is moved under the pointer after each event, the next event's location minus this
    ''' point is the travel since the previous move.
    ''' </summary>
    Dim currentX, currentY As Integer
    Dim newX, newY As Integer

    ''' <summary>
    ''' Selects marker PanelP2. The ListViewForm item index is the panel number minus one, as in the
    ''' other handlers, so the list must already hold at least two items or Items(1) throws.
    ''' </summary>
    Private Sub PanelP2_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP2.Click
        Me.ListViewForm.Focus()
        ' The item is both focused and selected, so keyboard navigation in the list starts from
        ' the marker just clicked.
        Me.ListViewForm.Items(1).Focused = True
        Me.ListViewForm.Items(1).Selected = True

        ' The goalkeeper marker is put back to its own image on every selection, whichever marker
        ' was chosen before.
        PanelGK.BackgroundImage = My.Resources.Resources.GK
        ' Only the clicked marker gets the circle image. It is left out of the band repaint below,
        ' so the circle is not overwritten in the same click.
        PanelP2.BackgroundImage = My.Resources.Resources.ml_field_circle

        ' Band rule, applied to each other marker by its Left edge: 5 to 102 gives DEF, 110 to 245
        ' gives MIL, and 252 and up gives ATT. An X below 5 or in the gaps 103–109 and 246–251
        ' matches no branch, so that marker keeps its current image, including a circle left by an
        ' earlier selection.
        Dim PositionXP2 As Integer = PanelP3.Location.X
        ' Both bounds are inclusive, so X = 102 is still DEF and X = 110 is already MIL.
        If ((PositionXP2 >= 5) And (PositionXP2 <= 102)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP2 >= 110) And (PositionXP2 <= 245)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP2 >= 252)) Then
            ' The last band has no upper limit, so anything from 252 to the right edge of the
            ' pitch counts as ATT.
            PanelP3.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP3 As Integer = PanelP4.Location.X
        If ((PositionXP3 >= 5) And (PositionXP3 <= 102)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP3 >= 110) And (PositionXP3 <= 245)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP3 >= 252)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP5 at X = 300 fails the first two tests and becomes ATT.
        Dim PositionXP4 As Integer = PanelP5.Location.X
        If ((PositionXP4 >= 5) And (PositionXP4 <= 102)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP4 >= 110) And (PositionXP4 <= 245)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP4 >= 252)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP6 at X = 102 passes the first test and is DEF.
        Dim PositionXP5 As Integer = PanelP6.Location.X
        If ((PositionXP5 >= 5) And (PositionXP5 <= 102)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP5 >= 110) And (PositionXP5 <= 245)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP5 >= 252)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP7 at X = 246 misses all three ranges and keeps whatever image it already
        ' had.
        Dim PositionXP6 As Integer = PanelP7.Location.X
        If ((PositionXP6 >= 5) And (PositionXP6 <= 102)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP6 >= 110) And (PositionXP6 <= 245)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP6 >= 252)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP7 As Integer = PanelP8.Location.X
        If ((PositionXP7 >= 5) And (PositionXP7 <= 102)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP7 >= 110) And (PositionXP7 <= 245)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP7 >= 252)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP9 at X = 245 hits the upper MIL bound and is MIL.
        Dim PositionXP8 As Integer = PanelP9.Location.X
        If ((PositionXP8 >= 5) And (PositionXP8 <= 102)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP8 >= 110) And (PositionXP8 <= 245)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP8 >= 252)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP9 As Integer = PanelP10.Location.X
        If ((PositionXP9 >= 5) And (PositionXP9 <= 102)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP9 >= 110) And (PositionXP9 <= 245)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP9 >= 252)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' With the goalkeeper reset and PanelP2 circled, this last block completes the repaint for
        ' the clicked set of markers.
        Dim PositionXP10 As Integer = PanelP11.Location.X
        If ((PositionXP10 >= 5) And (PositionXP10 <= 102)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP10 >= 110) And (PositionXP10 <= 245)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP10 >= 252)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.ATT
        End If

    End Sub

#Region "Position Circle"
    ''' <summary>
    ''' Starts a drag of PanelP3. It arms the shared flag and keeps the point inside the panel where
    ''' the button went down, so the panel later moves without its corner jumping to the pointer.
    ''' </summary>
    Private Sub PanelP3_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP3.MouseDown
        isDragging = True

        currentX = e.X
        currentY = e.Y
    End Sub
    ''' <summary>
    ''' Moves PanelP3 by the pointer's travel since the last event. Example: grabbed at (10, 8),
    ''' next event at (13, 6). Left grows by 3 and Top shrinks by 2, which puts the grab point back
    ''' under the pointer for the next event.
    ''' </summary>
    Private Sub PanelP3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP3.MouseMove
        If isDragging Then
            newX = PanelP3.Top + (e.Y - currentY)
            newY = PanelP3.Left + (e.X - currentX)

            PanelP3.Top = PanelP3.Top + (e.Y - currentY)
            PanelP3.Left = PanelP3.Left + (e.X - currentX)

            ' Keeps the name label 12 pixels above the marker and aligned with its left edge, so
            ' the label follows the drag.
            LabelP3.Top = PanelP3.Top - 12
            LabelP3.Left = PanelP3.Left

        End If
    End Sub
    ''' <summary>
    ''' Ends the drag and saves PanelP3's final place into row 2 of TableFormationTmp. As with the
    ''' list items, the row index is the panel number minus one.
    ''' </summary>
    Private Sub PanelP3_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP3.MouseUp
        isDragging = False
        ' The combo index picks which column pair receives the position: 0 the base pair, 1 the PA
        ' pair, 2 the PB pair. Any other index, such as -1 when nothing is selected, stores
        ' nothing.
        Select Case ComboBoxChangePlan.SelectedIndex
            Case 0
                ' Pitch X = (Left + 10) / 7.5, computed as a Double. Left = 140 gives 150 / 7.5 =
                ' 20.
                TableFormationTmp.Rows(2)("PlayerPositionX") = (PanelP3.Location.X + 10) / 7.5
                ' Pitch Y = (Top + 8) / 2. Top = 92 gives 50, and Top = 0 gives 4.
                TableFormationTmp.Rows(2)("PlayerPositionY") = (PanelP3.Location.Y + 8) / 2
            Case 1
                ' Same scaling, written to the PA columns. Only the target column names differ
                ' between the cases.
                TableFormationTmp.Rows(2)("PlayerPositionXPA") = (PanelP3.Location.X + 10) / 7.5
                TableFormationTmp.Rows(2)("PlayerPositionYPA") = (PanelP3.Location.Y + 8) / 2
            Case 2
                ' Same scaling for the PB columns. Only the in-memory DataTable row is changed
                ' here.
                TableFormationTmp.Rows(2)("PlayerPositionXPB") = (PanelP3.Location.X + 10) / 7.5
                TableFormationTmp.Rows(2)("PlayerPositionYPB") = (PanelP3.Location.Y + 8) / 2
        End Select
    End Sub

    ''' <summary>
    ''' Same selection routine as PanelP2_Click, shifted to item 2. PanelP2 now joins the band
    ''' repaint because it is no longer the clicked marker.
    ''' </summary>
    Private Sub PanelP3_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP3.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(2).Focused = True
        Me.ListViewForm.Items(2).Selected = True

        PanelGK.BackgroundImage = My.Resources.Resources.GK
        PanelP3.BackgroundImage = My.Resources.Resources.ml_field_circle

        ' Worked: PanelP2 at X = 30 falls in the first band and shows DEF.
        Dim PositionXP2 As Integer = PanelP2.Location.X
        If ((PositionXP2 >= 5) And (PositionXP2 <= 102)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP2 >= 110) And (PositionXP2 <= 245)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP2 >= 252)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP3 As Integer = PanelP4.Location.X
        If ((PositionXP3 >= 5) And (PositionXP3 <= 102)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP3 >= 110) And (PositionXP3 <= 245)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP3 >= 252)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP5 at X = 180 falls in the middle band and shows MIL.
        Dim PositionXP4 As Integer = PanelP5.Location.X
        If ((PositionXP4 >= 5) And (PositionXP4 <= 102)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP4 >= 110) And (PositionXP4 <= 245)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP4 >= 252)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP5 As Integer = PanelP6.Location.X
        If ((PositionXP5 >= 5) And (PositionXP5 <= 102)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP5 >= 110) And (PositionXP5 <= 245)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP5 >= 252)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP6 As Integer = PanelP7.Location.X
        If ((PositionXP6 >= 5) And (PositionXP6 <= 102)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP6 >= 110) And (PositionXP6 <= 245)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP6 >= 252)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP8 at X = 4 is left of the first band, so its image is not touched.
        Dim PositionXP7 As Integer = PanelP8.Location.X
        If ((PositionXP7 >= 5) And (PositionXP7 <= 102)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP7 >= 110) And (PositionXP7 <= 245)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP7 >= 252)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP8 As Integer = PanelP9.Location.X
        If ((PositionXP8 >= 5) And (PositionXP8 <= 102)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP8 >= 110) And (PositionXP8 <= 245)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP8 >= 252)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP9 As Integer = PanelP10.Location.X
        If ((PositionXP9 >= 5) And (PositionXP9 <= 102)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP9 >= 110) And (PositionXP9 <= 245)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP9 >= 252)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP11 at X = 260 shows ATT.
        Dim PositionXP10 As Integer = PanelP11.Location.X
        If ((PositionXP10 >= 5) And (PositionXP10 <= 102)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP10 >= 110) And (PositionXP10 <= 245)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP10 >= 252)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' Same drag start for PanelP4. It overwrites the grab point left by any earlier drag, since
    ''' all markers share the one pair of fields.
    ''' </summary>
    Private Sub PanelP4_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP4.MouseDown
        isDragging = True

        currentX = e.X
        currentY = e.Y
    End Sub
    ''' <summary>
    ''' Worked: grabbed at (5, 5), next event at (2, 9). Left falls by 3 and Top rises by 4.
    ''' </summary>
    Private Sub PanelP4_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP4.MouseMove
        If isDragging Then
            newX = PanelP4.Top + (e.Y - currentY)
            newY = PanelP4.Left + (e.X - currentX)

            PanelP4.Top = PanelP4.Top + (e.Y - currentY)
            PanelP4.Left = PanelP4.Left + (e.X - currentX)

            ' The label stays 12 pixels above PanelP4 after every step of the drag.
            LabelP4.Top = PanelP4.Top - 12
            LabelP4.Left = PanelP4.Left

        End If
    End Sub
    ''' <summary>
    ''' Ends a PanelP4 drag. The position goes to row 3 of TableFormationTmp, under the plan chosen
    ''' at the moment of release.
    ''' </summary>
    Private Sub PanelP4_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP4.MouseUp
        isDragging = False
        Select Case ComboBoxChangePlan.SelectedIndex
            Case 0
                ' Left = 65 gives (65 + 10) / 7.5 = 10.
                TableFormationTmp.Rows(3)("PlayerPositionX") = (PanelP4.Location.X + 10) / 7.5
                ' Top = 40 gives (40 + 8) / 2 = 24.
                TableFormationTmp.Rows(3)("PlayerPositionY") = (PanelP4.Location.Y + 8) / 2
            Case 1
                TableFormationTmp.Rows(3)("PlayerPositionXPA") = (PanelP4.Location.X + 10) / 7.5
                ' Case 1 fills only the PA columns. The base and PB values of row 3 keep what they
                ' held.
                TableFormationTmp.Rows(3)("PlayerPositionYPA") = (PanelP4.Location.Y + 8) / 2
            Case 2
                TableFormationTmp.Rows(3)("PlayerPositionXPB") = (PanelP4.Location.X + 10) / 7.5
                ' Case 2 writes the PB pair. Each plan keeps its own copy of the marker's
                ' position.
                TableFormationTmp.Rows(3)("PlayerPositionYPB") = (PanelP4.Location.Y + 8) / 2
        End Select
    End Sub

    ''' <summary>
    ''' Selects marker PanelP4 through ListViewForm item 3. The list needs at least four items for
    ''' this index.
    ''' </summary>
    Private Sub PanelP4_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP4.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(3).Focused = True
        Me.ListViewForm.Items(3).Selected = True

        ' The goalkeeper is reset as in the other click handlers.
        PanelGK.BackgroundImage = My.Resources.Resources.GK
        ' The circle marks PanelP4 as the current selection until another marker is clicked.
        PanelP4.BackgroundImage = My.Resources.Resources.ml_field_circle

        ' PanelP2 and PanelP3 are both repainted here, so a circle left on either one from an
        ' earlier click is replaced by its band image.
        Dim PositionXP2 As Integer = PanelP2.Location.X
        If ((PositionXP2 >= 5) And (PositionXP2 <= 102)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP2 >= 110) And (PositionXP2 <= 245)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP2 >= 252)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP3 As Integer = PanelP3.Location.X
        If ((PositionXP3 >= 5) And (PositionXP3 <= 102)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP3 >= 110) And (PositionXP3 <= 245)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP3 >= 252)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP5 at X = 110 is the first MIL pixel.
        Dim PositionXP4 As Integer = PanelP5.Location.X
        If ((PositionXP4 >= 5) And (PositionXP4 <= 102)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP4 >= 110) And (PositionXP4 <= 245)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP4 >= 252)) Then
            PanelP5.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP5 As Integer = PanelP6.Location.X
        If ((PositionXP5 >= 5) And (PositionXP5 <= 102)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP5 >= 110) And (PositionXP5 <= 245)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP5 >= 252)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP6 As Integer = PanelP7.Location.X
        If ((PositionXP6 >= 5) And (PositionXP6 <= 102)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP6 >= 110) And (PositionXP6 <= 245)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP6 >= 252)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP8 at X = 103 lies in the gap after DEF and keeps its image.
        Dim PositionXP7 As Integer = PanelP8.Location.X
        If ((PositionXP7 >= 5) And (PositionXP7 <= 102)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP7 >= 110) And (PositionXP7 <= 245)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP7 >= 252)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP8 As Integer = PanelP9.Location.X
        If ((PositionXP8 >= 5) And (PositionXP8 <= 102)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP8 >= 110) And (PositionXP8 <= 245)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP8 >= 252)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP9 As Integer = PanelP10.Location.X
        If ((PositionXP9 >= 5) And (PositionXP9 <= 102)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP9 >= 110) And (PositionXP9 <= 245)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP9 >= 252)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP11 at X = 252 is the first ATT pixel.
        Dim PositionXP10 As Integer = PanelP11.Location.X
        If ((PositionXP10 >= 5) And (PositionXP10 <= 102)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP10 >= 110) And (PositionXP10 <= 245)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP10 >= 252)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' Drag start for PanelP5. It records the grab point in PanelP5's own coordinates.
    ''' </summary>
    Private Sub PanelP5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP5.MouseDown
        isDragging = True

        currentX = e.X
        currentY = e.Y
    End Sub
    ''' <summary>
    ''' Worked: grabbed at (12, 12), next event at (12, 20). Left is unchanged and Top grows by 8.
    ''' </summary>
    Private Sub PanelP5_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP5.MouseMove
        If isDragging Then
            newX = PanelP5.Top + (e.Y - currentY)
            newY = PanelP5.Left + (e.X - currentX)

            PanelP5.Top = PanelP5.Top + (e.Y - currentY)
            PanelP5.Left = PanelP5.Left + (e.X - currentX)

            ' Label follows PanelP5, 12 pixels higher.
            LabelP5.Top = PanelP5.Top - 12
            LabelP5.Left = PanelP5.Left

        End If
    End Sub
    ''' <summary>
    ''' Ends a PanelP5 drag and stores it in row 4.
    ''' </summary>
    Private Sub PanelP5_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP5.MouseUp
        isDragging = False
        Select Case ComboBoxChangePlan.SelectedIndex
            Case 0
                ' Left = 5, the lowest DEF edge, gives 15 / 7.5 = 2.
                TableFormationTmp.Rows(4)("PlayerPositionX") = (PanelP5.Location.X + 10) / 7.5
                ' Top = 100 gives 54.
                TableFormationTmp.Rows(4)("PlayerPositionY") = (PanelP5.Location.Y + 8) / 2
            Case 1
                TableFormationTmp.Rows(4)("PlayerPositionXPA") = (PanelP5.Location.X + 10) / 7.5
                ' PA pair of row 4. The Y scale is the same 2-to-1 as in the base pair.
                TableFormationTmp.Rows(4)("PlayerPositionYPA") = (PanelP5.Location.Y + 8) / 2
            Case 2
                TableFormationTmp.Rows(4)("PlayerPositionXPB") = (PanelP5.Location.X + 10) / 7.5
                ' PB pair of row 4. Numbers scale exactly as in the other two cases.
                TableFormationTmp.Rows(4)("PlayerPositionYPB") = (PanelP5.Location.Y + 8) / 2
        End Select
    End Sub

    ''' <summary>
    ''' Selects marker PanelP5 through ListViewForm item 4. It needs at least five items in the
    ''' list.
    ''' </summary>
    Private Sub PanelP5_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP5.Click
        Me.ListViewForm.Focus()
        Me.ListViewForm.Items(4).Focused = True
        Me.ListViewForm.Items(4).Selected = True

        ' The goalkeeper image is reset first, as in every click handler here.
        PanelGK.BackgroundImage = My.Resources.Resources.GK
        ' PanelP5 shows the circle and is skipped by the repaint below.
        PanelP5.BackgroundImage = My.Resources.Resources.ml_field_circle

        Dim PositionXP2 As Integer = PanelP2.Location.X
        If ((PositionXP2 >= 5) And (PositionXP2 <= 102)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP2 >= 110) And (PositionXP2 <= 245)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP2 >= 252)) Then
            PanelP2.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP3 As Integer = PanelP3.Location.X
        If ((PositionXP3 >= 5) And (PositionXP3 <= 102)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP3 >= 110) And (PositionXP3 <= 245)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP3 >= 252)) Then
            PanelP3.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' PanelP4 is repainted here because the selection has moved to PanelP5.
        Dim PositionXP4 As Integer = PanelP4.Location.X
        If ((PositionXP4 >= 5) And (PositionXP4 <= 102)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP4 >= 110) And (PositionXP4 <= 245)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP4 >= 252)) Then
            PanelP4.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP5 As Integer = PanelP6.Location.X
        If ((PositionXP5 >= 5) And (PositionXP5 <= 102)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP5 >= 110) And (PositionXP5 <= 245)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP5 >= 252)) Then
            PanelP6.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP7 at X = 200 is MIL.
        Dim PositionXP6 As Integer = PanelP7.Location.X
        If ((PositionXP6 >= 5) And (PositionXP6 <= 102)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP6 >= 110) And (PositionXP6 <= 245)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP6 >= 252)) Then
            PanelP7.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP7 As Integer = PanelP8.Location.X
        If ((PositionXP7 >= 5) And (PositionXP7 <= 102)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP7 >= 110) And (PositionXP7 <= 245)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP7 >= 252)) Then
            PanelP8.BackgroundImage = My.Resources.Resources.ATT
        End If

        Dim PositionXP8 As Integer = PanelP9.Location.X
        If ((PositionXP8 >= 5) And (PositionXP8 <= 102)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP8 >= 110) And (PositionXP8 <= 245)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP8 >= 252)) Then
            PanelP9.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP10 at X = 251 lies in the gap before ATT and keeps its image.
        Dim PositionXP9 As Integer = PanelP10.Location.X
        If ((PositionXP9 >= 5) And (PositionXP9 <= 102)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP9 >= 110) And (PositionXP9 <= 245)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP9 >= 252)) Then
            PanelP10.BackgroundImage = My.Resources.Resources.ATT
        End If

        ' Worked: PanelP11 at X = 50 is DEF.
        Dim PositionXP10 As Integer = PanelP11.Location.X
        If ((PositionXP10 >= 5) And (PositionXP10 <= 102)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.DEF
        ElseIf ((PositionXP10 >= 110) And (PositionXP10 <= 245)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.MIL
        ElseIf ((PositionXP10 >= 252)) Then
            PanelP11.BackgroundImage = My.Resources.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' Drag start for PanelP6, sharing the same flag and grab point as the other markers.
    ''' </summary>
    Private Sub PanelP6_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP6.MouseDown
        isDragging = True

        currentX = e.X
        currentY = e.Y
    End Sub
    Private Sub PanelP6_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP6.MouseMove
        If isDragging Then
            newX = PanelP6.Top + (e.Y - currentY)
            newY = PanelP2.Left + (e.X - currentX)
            ' PanelP6 moves by the pointer's travel, exactly as the other markers do.
            PanelP6.Top = PanelP6.Top + (e.Y - currentY)
            PanelP6.Left = PanelP6.Left + (e.X - currentX)

            ' Keeps LabelP6 12 pixels above PanelP6 and left-aligned with it.
            LabelP6.Top = PanelP6.Top - 12
            LabelP6.Left = PanelP6.Left


        End If
    End Sub
    ''' <summary>
    ''' Ends a PanelP6 drag and stores its place in row 5 of TableFormationTmp.
    ''' </summary>
    Private Sub PanelP6_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelP6.MouseUp
        isDragging = False
        Select Case ComboBoxChangePlan.SelectedIndex
            Case 0
                ' Left = 230 gives (230 + 10) / 7.5 = 32.
                TableFormationTmp.Rows(5)("PlayerPositionX") = (PanelP6.Location.X + 10) / 7.5
                ' Top = 12 gives (12 + 8) / 2 = 10.
                TableFormationTmp.Rows(5)("PlayerPositionY") = (PanelP6.Location.Y + 8) / 2
            Case 1
                ' PA columns of row 5 take the same scaled pair.
                TableFormationTmp.Rows(5)("PlayerPositionXPA") = (PanelP6.Location.X + 10) / 7.5
                TableFormationTmp.Rows(5)("PlayerPositionYPA") = (PanelP6.Location.Y + 8) / 2
            Case 2
                ' PB columns of row 5. An index outside 0 to 2 skips all three cases and leaves
                ' the row unchanged.
                TableFormationTmp.Rows(5)("PlayerPositionXPB") = (PanelP6.Location.X + 10) / 7.5
                TableFormationTmp.Rows(5)("PlayerPositionYPB") = (PanelP6.Location.Y + 8) / 2
        End Select
    End Sub
#End Region

End Class
