' Two click handlers for LabelControl_GK and LabelControl_P2 are wired through Handles clauses and
' have empty bodies, so clicking either label runs no code in these handlers.
Partial Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub LabelControl_GK_Click(sender As Object, _
                                      e As System.Windows.Forms.MouseEventArgs) _
                                      Handles LabelControl_GK.Click
    End Sub

    Private Sub LabelControl_P2_Click(sender As Object,
                                      e As System.Windows.Forms.MouseEventArgs) _
                                      Handles LabelControl_P2.Click
    End Sub

End Class
