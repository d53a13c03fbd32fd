' Keeps the import-option controls of the Editeur form consistent with each other. Choosing a
' team-scope radio button turns four numeric fields on or off. The roster-import checkbox decides
' whether the option group is enabled, but the all-teams choice turns the group off. Three further
' handlers show the checked option in bold 9-point Arial and restore the form's font when it is
' cleared.
Imports PES2014Lib
Imports Microsoft.VisualBasic.FileIO
Imports PESLib.Player
Imports PESLib
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Option group whose enabled state is set by the scope handlers and the roster-import checkbox
    ''' handler below.
    ''' </summary>
    Friend WithEvents GroupBox178 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' All-teams scope turns off the four numeric fields and the option group, whatever the
    ''' roster-import checkbox says.
    ''' </summary>
    Private Sub RadioButton_AllTeams_OF2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_AllTeams_OF2.CheckedChanged
        NumericUpDown105.Enabled = False
        NumericUpDown106.Enabled = False
        NumericUpDown107.Enabled = False
        NumericUpDown108.Enabled = False
        GroupBox178.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps the four range fields off but turns the option group on when roster import is ticked.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        NumericUpDown105.Enabled = False
        NumericUpDown106.Enabled = False
        NumericUpDown107.Enabled = False
        NumericUpDown108.Enabled = False
        GroupBox178.Enabled = CheckBox_Import_Rosters_2010.Checked
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, this scope turns the four numeric fields on.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        NumericUpDown105.Enabled = True
        NumericUpDown106.Enabled = True
        NumericUpDown107.Enabled = True
        NumericUpDown108.Enabled = True
        GroupBox178.Enabled = CheckBox_Import_Rosters_2010.Checked
    End Sub

    ''' <summary>
    ''' Copies the checkbox state onto the option group, whichever scope radio is selected.
    ''' </summary>
    Private Sub CheckBox133_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Import_Rosters_2010.CheckedChanged
        If CheckBox_Import_Rosters_2010.Checked Then
            GroupBox178.Enabled = True
        Else
            GroupBox178.Enabled = False
        End If
    End Sub

    Private Sub RadioButton_KeepAllPlayers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RadioButton_KeepAllPlayers.Checked Then
            ' Builds a new Font object each time the option becomes checked.
            RadioButton_KeepAllPlayers.Font = New Font("Arial", 9, FontStyle.Bold)
        Else
            ' Unqualified Font is the form's own font, so clearing the option returns it to the
            ' form's default look.
            RadioButton_KeepAllPlayers.Font = Font
        End If
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RadioButton14.Checked Then
            RadioButton14.Font = New Font("Arial", 9, FontStyle.Bold)
        Else
            RadioButton14.Font = Font
        End If
    End Sub

    ''' <summary>
    ''' Same bold-when-checked pattern as the two handlers above, and the only one of the three
    ''' bound by a Handles clause.
    ''' </summary>
    Private Sub RadioButton17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If RadioButton17.Checked Then
            RadioButton17.Font = New Font("Arial", 9, FontStyle.Bold)
        Else
            RadioButton17.Font = Font
        End If
    End Sub

End Class
