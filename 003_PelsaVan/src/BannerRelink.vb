''' <summary>
''' Relinks the banner slot of the team selected in Editeur: the slot list is the one
''' Charger_ComboBoxBanners fills, and OK stores the choice in DtTeam with the same rule as
''' Button_Accept_Banner (SlotFlag = list index - Offset_Banner + 1, at most 255).
''' </summary>
Public Class BannerRelink

    Private Sub BannerRelink_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim Index As Integer = Editeur.ListTeam.SelectedIndex
        If Index < 0 OrElse Index >= Editeur.DtTeam.Rows.Count Then Exit Sub
        Dim Slot As Integer = CInt(Editeur.DtTeam.Rows(Index).Item("SlotFlag")) + CInt(Editeur.DtTeam.Rows(Index).Item("Offset_Banner")) - 1
        If Slot >= 0 AndAlso Slot < ComboBoxSlot.Items.Count Then ComboBoxSlot.SelectedIndex = Slot
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim Index As Integer = Editeur.ListTeam.SelectedIndex
        If Index < 0 OrElse ComboBoxSlot.SelectedIndex < 0 Then Exit Sub

        Dim Slot_Flag As Integer = ComboBoxSlot.SelectedIndex - CInt(Editeur.DtTeam.Rows(Index).Item("Offset_Banner")) + 1
        If Slot_Flag > 255 Then
            MessageBox.Show("You can't relink it !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DialogResult = DialogResult.None
        Else
            Editeur.DtTeam.Rows(Index).Item("SlotFlag") = Slot_Flag
            Editeur.Afficher_Banner()
        End If
    End Sub

End Class
