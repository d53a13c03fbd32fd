' Lets the user drag the P10 and P11 player markers around a pitch picture and stores where each
' one is dropped. On release, the marker's pixel position is converted into formation coordinates
' and written into a shared formation table on Main_Form, in the column pair of whichever of four
' preset tactics the combo box selects. Dragging relies on the form-level fields isDragging,
' currentX and currentY: MouseDown sets them, MouseMove reads them and MouseUp clears the flag.
' Clicking a marker selects the matching entry in ListViewForm.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports PES2014Lib
Imports BinFileUtility

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends the drag and saves the marker's final position into row 9 of the formation table, which
    ''' is the row for P10.
    ''' </summary>
    Private Sub LabelControl_P10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P10.MouseUp
        isDragging = False

        ' The selected preset picks which column pair is written, from _PT1 to _PT4; any other
        ' index, such as -1 when nothing is selected, leaves the table unchanged.
        Select Case ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                ' Worked example: Location.X = 126 gives (126 + 10) / 2.7211538461538463 ≈ 49.98.
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT1") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                ' The Y axis is flipped, so a higher marker gets a larger value. Worked example:
                ' Location.Y = 165 gives (365 - 165 - 10) / 7.604166666666667 ≈ 24.99.
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT1") = ((365 - LabelControl_P10.Location.Y) - 10) / 7.604166666666667
            Case 1
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT2") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT2") = ((365 - LabelControl_P10.Location.Y) - 10) / 7.604166666666667
            Case 2
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT3") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT3") = ((365 - LabelControl_P10.Location.Y) - 10) / 7.604166666666667
            Case 3
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT4") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT4") = ((365 - LabelControl_P10.Location.Y) - 10) / 7.604166666666667
        End Select
    End Sub

    ''' <summary>
    ''' Index 9 here matches table row 9, so the list entry and the marker refer to the same player.
    ''' </summary>
    Private Sub LabelControl_P10_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P10.Click
        ListViewForm.Focus()
        ListViewForm.Items(9).Focused = True
        ListViewForm.Items(9).Selected = True
    End Sub

    Private Sub LabelControl_P11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P11.MouseDown
        ' Stores the grab point inside the label, which MouseMove uses as its reference for every
        ' later move.
        isDragging = True
        currentX = e.X
        currentY = e.Y
    End Sub

    Private Sub LabelControl_P11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P11.MouseMove
        If isDragging Then
            newX = LabelControl_P11.Top + (e.Y - currentY)
            newY = LabelControl_P11.Left + (e.X - currentX)

            ' e is relative to the label, so e minus the grab point is how far the cursor has
            ' moved since the last event. Adding it keeps the label under the cursor at the same
            ' grab offset.
            LabelControl_P11.Top = LabelControl_P11.Top + (e.Y - currentY)
            LabelControl_P11.Left = LabelControl_P11.Left + (e.X - currentX)

            ' The caption label follows its marker at a fixed offset of 22 pixels down and 15
            ' pixels left.
            LabelP11.Top = LabelControl_P11.Top + 22
            LabelP11.Left = LabelControl_P11.Left - 15
        End If
    End Sub

    Private Sub LabelControl_P11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P11.MouseUp
        isDragging = False

        ' Same conversion as for P10, but written to row 10.
        Select Case ComboBox_Change_Preset_Tactics.SelectedIndex
            Case 0
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT1") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT1") = ((365 - LabelControl_P11.Location.Y) - 10) / 7.604166666666667
            Case 1
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT2") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT2") = ((365 - LabelControl_P11.Location.Y) - 10) / 7.604166666666667
            Case 2
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT3") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT3") = ((365 - LabelControl_P11.Location.Y) - 10) / 7.604166666666667
            Case 3
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT4") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT4") = ((365 - LabelControl_P11.Location.Y) - 10) / 7.604166666666667
        End Select
    End Sub

    ''' <summary>
    ''' Selects list entry 10 to match table row 10.
    ''' </summary>
    Private Sub LabelControl_P11_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelControl_P11.Click
        ListViewForm.Focus()
        ListViewForm.Items(10).Focused = True
        ListViewForm.Items(10).Selected = True
    End Sub

End Class
