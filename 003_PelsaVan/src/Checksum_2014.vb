Imports System.IO

''' <summary>
''' Checksum Utility and Version Manager: the CRC32 and MD5 of any file, and the game and DLC
''' versions of the loaded option file (written into src when the option file is saved).
''' </summary>
Public Class Checksum_2014

    ''' <summary>
    ''' Both version lists are copied from the main window's toolbar combos on each load, so this
    ''' form offers the same choices the main window does.
    ''' </summary>
    Private Sub Checksum_2014_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ComboBox_Game_Version.Items.Clear()
        For Each Version_Item As Object In Main_Form.ToolStripComboBox_Choose_Game_Version.Items
            ComboBox_Game_Version.Items.Add(Version_Item)
        Next
        ComboBox_DLC_Version.Items.Clear()
        For Each Version_Item As Object In Main_Form.ToolStripComboBox_Choose_DLC_Version.Items
            ComboBox_DLC_Version.Items.Add(Version_Item)
        Next
        ' The versions can be changed only once an option file is loaded.
        GroupBox_Version.Enabled = (DLC_Version_Checksum_Data_OF2014 IsNot Nothing)
        If GroupBox_Version.Enabled Then
            ComboBox_Game_Version.Text = Game_Version_OF2014
            ComboBox_DLC_Version.Text = DLC_Version_OF2014
        End If
    End Sub

    Private Sub Button_Open_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_File.Click
        Dim Open1 As New OpenFileDialog
        Open1.Title = "Select the file you want to check"
        Open1.Filter = "(*.bin)|*.bin|All files (*.*)|*.*"
        If Open1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        TextBox_File.Text = Open1.FileName
        ' The file is read twice: streamed once for the size and CRC32, then loaded whole into
        ' memory for the MD5.
        Using File_Stream As Stream = File.OpenRead(Open1.FileName)
            TextBox_Size.Text = File_Stream.Length.ToString
            ' PadLeft widens the CRC text to 8 characters with leading zeros, so a 6-character
            ' result gains two zeros in front.
            TextBox_CRC32.Text = GetCRC32(File_Stream).PadLeft(8, "0"c)
        End Using
        Using MD5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            ' BitConverter.ToString joins the 16 hash bytes as uppercase hex pairs separated by
            ' dashes; dropping the dashes leaves 32 characters.
            TextBox_MD5.Text = BitConverter.ToString(MD5.ComputeHash(File.ReadAllBytes(Open1.FileName))).Replace("-", "")
        End Using
    End Sub

    Private Sub Button_Apply_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply_Version.Click
        ' The combo text is taken as it stands, empty or typed text included, and the shared
        ' variables and the main toolbar labels are updated together.
        Game_Version_OF2014 = ComboBox_Game_Version.Text
        DLC_Version_OF2014 = ComboBox_DLC_Version.Text
        Main_Form.ToolStripSplitButton_Game_Version.Text = Game_Version_OF2014
        Main_Form.ToolStripSplitButton_DLC_Version.Text = DLC_Version_OF2014
        MessageBox.Show("Game Version : " & Game_Version_OF2014 & vbCrLf & "DLC Version : " & DLC_Version_OF2014 & vbCrLf & "Don't forget to save your OF to apply the change !", "Version changed", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
