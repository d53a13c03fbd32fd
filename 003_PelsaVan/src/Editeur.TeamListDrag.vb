' Handles mouse interaction for the Editeur form's formation pitch and its two roster list views,
' and copies edited roster tables into the shared team buffers. Clicking a pitch marker selects
' the matching ListViewForm row, highlights that marker and redraws every other marker by its
' horizontal band. Dragging PanelP11 follows a fixed order: MouseDown records the grab point in
' the shared isDragging, currentX and currentY fields, MouseMove uses them to move the marker, and
' MouseUp clears the flag and writes scaled coordinates into TableFormationTmp. ItemDrag on either
' list view decides which list views accept drops before starting a move drag, and DragOver
' selects the row under the cursor.
Imports SplitButton
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports PESLib.Edition
Imports PESLib.Player
Imports PESLib.Edition.Facepack
Imports PESLib.Edition.Uniforms
Imports PESLib
Imports Be.Windows.Forms
Imports FreeImageAPI
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "FormationForm"

    ''' <summary>
    ''' Row 9 of ListViewForm is the row for this marker, just as row 10 goes with PanelP11 in the
    ''' handlers below. Focus is set first so that the selected row shows as active.
    ''' </summary>
    Private Sub PanelP10_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP10.Click

        ListViewForm.Focus()
        ListViewForm.Items(9).Focused = True
        ListViewForm.Items(9).Selected = True

        ' Every marker except the clicked one is redrawn, which clears the highlight from
        ' whichever marker held it before. The goalkeeper marker always gets the same image, so
        ' its position is not checked.
        Me.PanelGK.BackgroundImage = My.Resources.GK
        Me.PanelP10.BackgroundImage = My.Resources.ml_field_circle

        ' The band is chosen from the marker's left edge X: 5 to 102 gives DEF, 110 to 245 gives
        ' MIL, and 252 or more gives ATT. For example, X = 120 picks MIL. An X below 5, or in 103
        ' to 109, or in 246 to 251 matches no branch, so the marker keeps the image it already
        ' had.
        Dim pluginplayerp10posis As Integer = Me.PanelP2.Location.X
        If pluginplayerp10posis >= 5 And pluginplayerp10posis <= 102 Then
            Me.PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis >= 110 And pluginplayerp10posis <= 245 Then
            Me.PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis >= 252 Then
            Me.PanelP2.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis1 As Integer = Me.PanelP3.Location.X
        If pluginplayerp10posis1 >= 5 And pluginplayerp10posis1 <= 102 Then
            Me.PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis1 >= 110 And pluginplayerp10posis1 <= 245 Then
            Me.PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis1 >= 252 Then
            Me.PanelP3.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis2 As Integer = Me.PanelP4.Location.X
        If pluginplayerp10posis2 >= 5 And pluginplayerp10posis2 <= 102 Then
            Me.PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis2 >= 110 And pluginplayerp10posis2 <= 245 Then
            Me.PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis2 >= 252 Then
            Me.PanelP4.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis3 As Integer = Me.PanelP5.Location.X
        If pluginplayerp10posis3 >= 5 And pluginplayerp10posis3 <= 102 Then
            Me.PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis3 >= 110 And pluginplayerp10posis3 <= 245 Then
            Me.PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis3 >= 252 Then
            Me.PanelP5.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis4 As Integer = Me.PanelP6.Location.X
        If pluginplayerp10posis4 >= 5 And pluginplayerp10posis4 <= 102 Then
            Me.PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis4 >= 110 And pluginplayerp10posis4 <= 245 Then
            Me.PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis4 >= 252 Then
            Me.PanelP6.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis5 As Integer = Me.PanelP7.Location.X
        If pluginplayerp10posis5 >= 5 And pluginplayerp10posis5 <= 102 Then
            Me.PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis5 >= 110 And pluginplayerp10posis5 <= 245 Then
            Me.PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis5 >= 252 Then
            Me.PanelP7.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis6 As Integer = Me.PanelP8.Location.X
        If pluginplayerp10posis6 >= 5 And pluginplayerp10posis6 <= 102 Then
            Me.PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis6 >= 110 And pluginplayerp10posis6 <= 245 Then
            Me.PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis6 >= 252 Then
            Me.PanelP8.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis7 As Integer = Me.PanelP9.Location.X
        If pluginplayerp10posis7 >= 5 And pluginplayerp10posis7 <= 102 Then
            Me.PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis7 >= 110 And pluginplayerp10posis7 <= 245 Then
            Me.PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis7 >= 252 Then
            Me.PanelP9.BackgroundImage = My.Resources.ATT
        End If

        ' PanelP11 is in this list and PanelP10 is not, because PanelP10 has just been given the
        ' highlight image.
        Dim pluginplayerp10posis8 As Integer = Me.PanelP11.Location.X
        If pluginplayerp10posis8 >= 5 And pluginplayerp10posis8 <= 102 Then
            Me.PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis8 >= 110 And pluginplayerp10posis8 <= 245 Then
            Me.PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis8 >= 252 Then
            Me.PanelP11.BackgroundImage = My.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the panel, so they record where inside the marker it was
    ''' grabbed. MouseMove needs this offset to keep the marker fixed under the cursor.
    ''' </summary>
    Private Sub PanelP11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP11.MouseDown
        isDragging = True
        currentX = e.X
        currentY = e.Y
    End Sub

    ''' <summary>
    ''' Each move shifts the marker by the cursor's distance from the original grab point. Once the
    ''' panel has moved, that point sits under the cursor again, so the next delta only covers new
    ''' mouse motion.
    ''' </summary>
    Private Sub PanelP11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP11.MouseMove
        If isDragging Then
            newX = (Me.PanelP11.Top + (e.Y - currentY))
            newY = (Me.PanelP11.Left + (e.X - currentX))
            ' Top is shifted by the vertical delta and Left by the horizontal delta. For example,
            ' a grab at (10, 10) followed by the mouse at (15, 8) moves the panel 5 pixels right
            ' and 2 pixels up.
            Me.PanelP11.Top = Me.PanelP11.Top + (e.Y - currentY)
            Me.PanelP11.Left = Me.PanelP11.Left + (e.X - currentX)
            ' The name label stays 12 pixels above the marker and lines up with its left edge, so
            ' it travels with the marker during the drag.
            Me.LabelP11.Top = Me.PanelP11.Top - 12
            Me.LabelP11.Left = Me.PanelP11.Left
        End If
    End Sub

    ''' <summary>
    ''' The drag ends here, and the final pixel position is written back to row 10 of
    ''' TableFormationTmp. That row is the one ListViewForm item 10 stands for.
    ''' </summary>
    Private Sub PanelP11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP11.MouseUp
        isDragging = False

        ' ComboBoxChangePlan selects which set of columns receives the position: the plain pair,
        ' the PA pair or the PB pair. Any other index writes nothing.
        Select Case ComboBoxChangePlan.SelectedIndex
            Case 0
                ' X is converted as (Left + 10) / 7.5 and Y as (Top + 8) / 2. For example, a panel
                ' at (140, 42) stores X = 150 / 7.5 = 20 and Y = 50 / 2 = 25.
                TableFormationTmp.Rows(10).Item("PlayerPositionX") = (Me.PanelP11.Location.X + 10) / 7.5
                TableFormationTmp.Rows(10).Item("PlayerPositionY") = (Me.PanelP11.Location.Y + 8) / 2
            Case 1
                TableFormationTmp.Rows(10).Item("PlayerPositionXPA") = (Me.PanelP11.Location.X + 10) / 7.5
                TableFormationTmp.Rows(10).Item("PlayerPositionYPA") = (Me.PanelP11.Location.Y + 8) / 2
            Case 2
                TableFormationTmp.Rows(10).Item("PlayerPositionXPB") = (Me.PanelP11.Location.X + 10) / 7.5
                TableFormationTmp.Rows(10).Item("PlayerPositionYPB") = (Me.PanelP11.Location.Y + 8) / 2
        End Select

    End Sub

    ''' <summary>
    ''' Mirrors PanelP10_Click for row 10 of ListViewForm. PanelP11 gets the highlight and PanelP10
    ''' is placed back into its band.
    ''' </summary>
    Private Sub PanelP11_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP11.Click

        ListViewForm.Focus()
        ListViewForm.Items(10).Focused = True
        ListViewForm.Items(10).Selected = True

        Me.PanelGK.BackgroundImage = My.Resources.GK
        Me.PanelP11.BackgroundImage = My.Resources.ml_field_circle

        Dim pluginplayerp10posis As Integer = Me.PanelP2.Location.X
        If pluginplayerp10posis >= 5 And pluginplayerp10posis <= 102 Then
            Me.PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis >= 110 And pluginplayerp10posis <= 245 Then
            Me.PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis >= 252 Then
            Me.PanelP2.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis1 As Integer = Me.PanelP3.Location.X
        If pluginplayerp10posis1 >= 5 And pluginplayerp10posis1 <= 102 Then
            Me.PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis1 >= 110 And pluginplayerp10posis1 <= 245 Then
            Me.PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis1 >= 252 Then
            Me.PanelP3.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis2 As Integer = Me.PanelP4.Location.X
        If pluginplayerp10posis2 >= 5 And pluginplayerp10posis2 <= 102 Then
            Me.PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis2 >= 110 And pluginplayerp10posis2 <= 245 Then
            Me.PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis2 >= 252 Then
            Me.PanelP4.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis3 As Integer = Me.PanelP5.Location.X
        If pluginplayerp10posis3 >= 5 And pluginplayerp10posis3 <= 102 Then
            Me.PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis3 >= 110 And pluginplayerp10posis3 <= 245 Then
            Me.PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis3 >= 252 Then
            Me.PanelP5.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis4 As Integer = Me.PanelP6.Location.X
        If pluginplayerp10posis4 >= 5 And pluginplayerp10posis4 <= 102 Then
            Me.PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis4 >= 110 And pluginplayerp10posis4 <= 245 Then
            Me.PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis4 >= 252 Then
            Me.PanelP6.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis5 As Integer = Me.PanelP7.Location.X
        If pluginplayerp10posis5 >= 5 And pluginplayerp10posis5 <= 102 Then
            Me.PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis5 >= 110 And pluginplayerp10posis5 <= 245 Then
            Me.PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis5 >= 252 Then
            Me.PanelP7.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis6 As Integer = Me.PanelP8.Location.X
        If pluginplayerp10posis6 >= 5 And pluginplayerp10posis6 <= 102 Then
            Me.PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis6 >= 110 And pluginplayerp10posis6 <= 245 Then
            Me.PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis6 >= 252 Then
            Me.PanelP8.BackgroundImage = My.Resources.ATT
        End If

        Dim pluginplayerp10posis7 As Integer = Me.PanelP9.Location.X
        If pluginplayerp10posis7 >= 5 And pluginplayerp10posis7 <= 102 Then
            Me.PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis7 >= 110 And pluginplayerp10posis7 <= 245 Then
            Me.PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis7 >= 252 Then
            Me.PanelP9.BackgroundImage = My.Resources.ATT
        End If

        ' PanelP10 is checked here in place of PanelP11, and the same X bands apply.
        Dim pluginplayerp10posis8 As Integer = Me.PanelP10.Location.X
        If pluginplayerp10posis8 >= 5 And pluginplayerp10posis8 <= 102 Then
            Me.PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf pluginplayerp10posis8 >= 110 And pluginplayerp10posis8 <= 245 Then
            Me.PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf pluginplayerp10posis8 >= 252 Then
            Me.PanelP10.BackgroundImage = My.Resources.ATT
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Sets the drop rules before a drag out of ListView1 begins. Label177 shows ListView1's state
    ''' and Label178 shows ListView2's. In every branch, image 9 goes with AllowDrop True and image
    ''' 10 with False.
    ''' </summary>
    Private Sub ListView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView1.ItemDrag

        ' Without CheckBoxShowOF2, both lists accept drops. With it, only ListView1 does, so the
        ' item can only be reordered within its own list.
        If Me.CheckBoxShowOF2.Checked = False Then
            ListView1.AllowDrop = True
            ListView2.AllowDrop = True
            Me.Label177.ImageIndex = 9
            Me.Label178.ImageIndex = 9
        Else
            ListView1.AllowDrop = True
            ListView2.AllowDrop = False
            Me.Label177.ImageIndex = 9
            Me.Label178.ImageIndex = 10
        End If

        ' When CheckBoxSM is checked, the combo indexes override the setting above. Both lists
        ' accept drops only when ComboLST1 is above 57 and ComboLST2 is from 57 up to 211.
        ' Otherwise only ListView1 accepts. If ComboLST1 is exactly 57, or ComboLST2 is exactly
        ' 212, and the two indexes differ, no branch matches and the CheckBoxShowOF2 result
        ' stands.
        If Me.CheckBoxSM.Checked = True Then

            ' The same selection in both combos means both lists show one team, so only the source
            ' list accepts the drop.
            If Me.ComboLST1.SelectedIndex = Me.ComboLST2.SelectedIndex Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = False
                Me.Label178.ImageIndex = 10
            ElseIf Me.ComboLST1.SelectedIndex < 57 And Me.ComboLST2.SelectedIndex < 57 Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = False
                Me.Label178.ImageIndex = 10
            ElseIf Me.ComboLST1.SelectedIndex < 57 And Me.ComboLST2.SelectedIndex < 212 Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = False
                Me.Label178.ImageIndex = 10
            ElseIf Me.ComboLST1.SelectedIndex < 57 And Me.ComboLST2.SelectedIndex > 212 Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = False
                Me.Label178.ImageIndex = 10
            ElseIf Me.ComboLST1.SelectedIndex > 57 And Me.ComboLST2.SelectedIndex < 57 Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = False
                Me.Label178.ImageIndex = 10
            ElseIf Me.ComboLST1.SelectedIndex > 57 And Me.ComboLST2.SelectedIndex < 212 Then
                ' This is the only branch that opens ListView2. The earlier branch has already
                ' handled ComboLST2 below 57, so this one covers ComboLST2 from 57 up to 211.
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST1.SelectedIndex > 57 And Me.ComboLST2.SelectedIndex > 212 Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = False
                Me.Label178.ImageIndex = 10
            End If
        End If

        ' The data carried by the drag is the ListViewItem itself. DoDragDrop does not return
        ' until the drop or cancel finishes, so the AllowDrop values set above hold for the whole
        ' drag.
        Me.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' Mirror of ListView1_ItemDrag for drags that start in ListView2. Label177 and Label178 follow
    ''' the same 9 and 10 pairing.
    ''' </summary>
    Private Sub ListView2_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView2.ItemDrag

        If Me.CheckBoxShowOF2.Checked = False Then
            ListView1.AllowDrop = True
            ListView2.AllowDrop = True
            Me.Label177.ImageIndex = 9
            Me.Label178.ImageIndex = 9
        Else
            ' With CheckBoxShowOF2 checked, neither list accepts a drop unless the CheckBoxSM
            ' block below opens one.
            ListView1.AllowDrop = False
            ListView2.AllowDrop = False
            Me.Label177.ImageIndex = 10
            Me.Label178.ImageIndex = 10
        End If

        ' Under CheckBoxSM, ListView2 always accepts the drop, and ListView1 joins it only when
        ' ComboLST2 is above 57 and ComboLST1 is from 57 up to 211. If ComboLST2 is exactly 57, or
        ' ComboLST1 is exactly 212, and the two indexes differ, no branch matches and the
        ' CheckBoxShowOF2 result stands.
        If Me.CheckBoxSM.Checked = True Then

            If Me.ComboLST1.SelectedIndex = Me.ComboLST2.SelectedIndex Then
                ListView1.AllowDrop = False
                Me.Label177.ImageIndex = 10
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST2.SelectedIndex < 57 And Me.ComboLST1.SelectedIndex < 63 Then
                ListView1.AllowDrop = False
                Me.Label177.ImageIndex = 10
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST2.SelectedIndex < 57 And Me.ComboLST1.SelectedIndex < 212 Then
                ListView1.AllowDrop = False
                Me.Label177.ImageIndex = 10
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST2.SelectedIndex < 57 And Me.ComboLST1.SelectedIndex > 212 Then
                ListView1.AllowDrop = False
                Me.Label177.ImageIndex = 10
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST2.SelectedIndex > 57 And Me.ComboLST1.SelectedIndex < 57 Then
                ListView1.AllowDrop = False
                Me.Label177.ImageIndex = 10
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST2.SelectedIndex > 57 And Me.ComboLST1.SelectedIndex < 212 Then
                ListView1.AllowDrop = True
                Me.Label177.ImageIndex = 9
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            ElseIf Me.ComboLST2.SelectedIndex > 57 And Me.ComboLST1.SelectedIndex > 212 Then
                ListView1.AllowDrop = False
                Me.Label177.ImageIndex = 10
                ListView2.AllowDrop = True
                Me.Label178.ImageIndex = 9
            End If

        End If

        ' Starts the move drag with the ListViewItem as data. The call blocks until the drop
        ' completes or is cancelled.
        Me.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' The drag position in e.X and e.Y is in screen coordinates. It must be converted to
    ''' ListView1's client coordinates before GetItemAt can find the row under the cursor.
    ''' </summary>
    Private Sub ListView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragOver

        Dim lItem As New ListViewItem
        Dim ptCurrentLocationX As Integer
        Dim ptCurrentLocationY As Integer

        Dim lvMain As ListView = DirectCast(sender, ListView)
        ptCurrentLocationX = lvMain.PointToClient(New Point(e.X, e.Y)).X
        ptCurrentLocationY = lvMain.PointToClient(New Point(e.X, e.Y)).Y
        lItem = DirectCast(sender, ListView).GetItemAt(ptCurrentLocationX, ptCurrentLocationY)

        ' -1 marks that the cursor is over empty space below or beside the rows.
        Dim oIndex As Integer = -1
        If lItem IsNot Nothing Then oIndex = lItem.Index

        ' The Move effect is granted only while the cursor is over a row, and that row is selected
        ' to show where the item will land. Over empty space the effect is not set here.
        If Not oIndex < 0 Then
            ListView1.Items(oIndex).Selected = True
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    ''' <summary>
    ''' Same hit test as ListView1_DragOver, applied to ListView2.
    ''' </summary>
    Private Sub ListView2_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragOver

        Dim lItem As New ListViewItem
        Dim ptCurrentLocationX As Integer
        Dim ptCurrentLocationY As Integer

        Dim lvMain As ListView = DirectCast(sender, ListView)
        ptCurrentLocationX = lvMain.PointToClient(New Point(e.X, e.Y)).X
        ptCurrentLocationY = lvMain.PointToClient(New Point(e.X, e.Y)).Y
        lItem = DirectCast(sender, ListView).GetItemAt(ptCurrentLocationX, ptCurrentLocationY)

        Dim oIndex As Integer = -1
        If lItem IsNot Nothing Then oIndex = lItem.Index

        If Not oIndex < 0 Then
            ListView2.Items(oIndex).Selected = True
            e.Effect = DragDropEffects.Move
        End If

    End Sub

#Region "Copy Team from OF2, OF1 TUntouchable"

    ''' <summary>
    ''' Writes 32 roster slots from TableFormationTmp1 into the team buffers at the given index. The
    ''' table must have at least 32 rows.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP1(ByVal index As Integer)

        ' For slot i, the shirt number goes into element i of numbers_OF2012(index). The player ID
        ' goes into rosters_OF2011(index) as 4 bytes starting at 4 * i. For example, slot 3 fills
        ' bytes 12 to 15, so the roster buffer needs at least 128 bytes.
        For i As Integer = 0 To 31
            Parametres_2012.numbers_OF2012(index)(i) = Me.TableFormationTmp1.Rows(i).Item("N°")
            ' The cell is an Object, so the GetBytes overload is chosen from the value's runtime
            ' type. Only the first four bytes of the result are copied, in the byte order
            ' BitConverter uses on the running machine.
            Buffer.BlockCopy(BitConverter.GetBytes(Me.TableFormationTmp1.Rows(i).Item("IDJoueur")), 0, Parametres_2011.rosters_OF2011(index), 4 * i, 4)
        Next

    End Sub

    ''' <summary>
    ''' Same copy as SaveTeamdansTableFormationTMP1, but the source is TableFormationTmp2. Both
    ''' write into the same buffers, so whichever runs last for a given index decides that team's
    ''' contents.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP2(ByVal index As Integer)

        For i As Integer = 0 To 31
            Parametres_2012.numbers_OF2012(index)(i) = Me.TableFormationTmp2.Rows(i).Item("N°")
            Buffer.BlockCopy(BitConverter.GetBytes(Me.TableFormationTmp2.Rows(i).Item("IDJoueur")), 0, Parametres_2011.rosters_OF2011(index), 4 * i, 4)
        Next

    End Sub

#End Region

End Class
