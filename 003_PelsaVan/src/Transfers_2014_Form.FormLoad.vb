' Sets up the transfers form on load: it registers the form in shared settings, maximizes it,
' turns on double-buffered painting and picks the starting entries in its combo boxes.
Imports PES2008Lib

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub Transfers_2014_Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Stores this instance in Parametres_Generaux so that other code can reach the open form.
        Parametres_Generaux.Transfers_Form = Me
        Me.WindowState = FormWindowState.Maximized
        ' Together, these three styles make the form paint off-screen during WM_PAINT, which cuts
        ' flicker when it redraws.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' Because this flag is set after the form reference, any code that reads
        ' Transfers_Form_Load can count on Transfers_Form already being assigned.
        Parametres_Generaux.Transfers_Form_Load = True

        Me.ComboBox_Show_OF2_ListTeam2.SelectedIndex = 0

        Me.ToolStripComboBox1.SelectedIndex = 0
        Me.ComboBox_Filter_1.SelectedIndex = 0
        Me.ComboBox_Filter_2.SelectedIndex = 0
        ' This list starts at its second entry, not its first. Each combo box here needs enough
        ' items for its index, or the assignment throws ArgumentOutOfRangeException.
        Me.ComboLST2.SelectedIndex = 1


        If Parametres_Generaux.ExistFile(Parametres_2013.Path_OF2013) Then

            For xxx As Integer = 0 To Me.ComboBox_Show_OF2_ListTeam2.Items.Count - 1

                If Me.ComboBox_Show_OF2_ListTeam2.Items(xxx) = "[PES 2014] OF2" Then


                End If
            Next
        End If

    End Sub


End Class
