' Maps the sections of the decrypted PES 2014 option file held in the shared byte array src,
' writes the edited tables back into that buffer and saves it encrypted. It also adds menu tools
' for single-file zlib compression, header patching, encryption and decryption, and for importing
' a PES 2013 option file. Find_OF_Offsets_PC derives every section offset from the checksum block
' offset. Save_DLC_Data_OF relies on the offset and block copy that Find_OF_Offsets_PC stores in
' Parametres_2014, so Find_OF_Offsets_PC must have run first. Both save handlers fill src through
' Save_DLC_Data_OF and the other forms' save methods, then pass src to
' OptionsFileUtility.EditFile.encryptFile and write the result. The 2013 import loads into
' src_OF2013 and its own lookup tables, and marks the import as available only when loading
' succeeds.
Imports System.IO
Imports System.IO.Compression
Imports PESInfo.Lib
Imports PES2014.Lib
Imports DevExpress.XtraSplashScreen

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' 
    ''' PES 2014
    ''' 
    ''' </summary>
    ''' <remarks></remarks>

    Public Sub Find_OF_Offsets_PC()

        'Gets the Datas from PC file
        Parametres_2014.Data_PNG_Lenght_2014 = BitConverter.ToUInt32(src, Parametres_2014.Offset_OF_PNG_2014)
        ' The checksum block starts right after the PNG block.
        Parametres_2014.Offset_OF_DLC_Version_Checksum_2014 = Load_Option_File.Find_DLC_Version_Checksum_Offset(src)

        ' Sizes the kept copy of the checksum block to exactly the block length, so the BlockCopy
        ' below fills it completely; Save_DLC_Data_OF writes this copy back at the same offset.
        ReDim Parametres_2014.DLC_Version_Checksum_Data_OF2014(0 To Parametres_2014.Data_DLC_Version_Checksum_Lenght_2014 - 1)
        Buffer.BlockCopy(src, Parametres_2014.Offset_OF_DLC_Version_Checksum_2014, Parametres_2014.DLC_Version_Checksum_Data_OF2014, 0, Parametres_2014.Data_DLC_Version_Checksum_Lenght_2014)
        Dim Depart_Players_Section As Integer = BitConverter.ToUInt32(src, Parametres_2014.Offset_OF_DLC_Version_Checksum_2014)

        ' Every later offset adds the previous section's count × record length to that section's
        ' start, so the sections are taken to sit back to back in this order, and changing any
        ' count or length in Parametres_2014 shifts every section after it. Example: a checksum
        ' block at 100 of length 20 puts players at 120, and 10 player slots of 50 bytes then put
        ' appearance at 620.
        Parametres_2014.Offset_OF_Players_2014 = Parametres_2014.Offset_OF_DLC_Version_Checksum_2014 + Parametres_2014.Data_DLC_Version_Checksum_Lenght_2014
        ' The gap is sized by NB_Max_Players_OF_2014, the reserved slot count, not by how many
        ' players the file actually uses.
        Parametres_2014.Offset_OF_Players_Appearance_2014 = Parametres_2014.Offset_OF_Players_2014 + (Parametres_2014.NB_Max_Players_OF_2014 * Parametres_2014.Data_Players_Lenght_2014)
        Parametres_2014.Offset_OF_TeamsNames_2014 = Parametres_2014.Offset_OF_Players_Appearance_2014 + (Parametres_2014.NB_Max_Players_Appearance_OF_2014 * Parametres_2014.Data_Players_Appearance_Lenght_2014)
        Parametres_2014.Offset_Leagues_OF_2014 = Parametres_2014.Offset_OF_TeamsNames_2014 + (Parametres_2014.NB_Max_Teams_OF_2014 * Parametres_2014.Data_TeamNames_Lenght_2014)
        Parametres_2014.Offset_Stadiums_OF_2014 = Parametres_2014.Offset_Leagues_OF_2014 + (Parametres_2014.NB_Max_Leagues_OF_2014 * Parametres_2014.Data_Leagues_Lenght_2014)
        Parametres_2014.Offset_OF_Kits_2014 = Parametres_2014.Offset_Stadiums_OF_2014 + (Parametres_2014.NB_Max_Stadiums_OF_2014 * Parametres_2014.Data_Stadiums_Lenght_2014)
        ' Rosters and numbers share one section, and its start anchors the three offsets below.
        Parametres_2014.Offset_OF_Rosters_Numbers_2014 = Parametres_2014.Offset_OF_Kits_2014 + (Parametres_2014.NB_Max_Kits_OF_2014 * Parametres_2014.Data_Kits_Lenght_2014)

        ' Rosters begin 4 bytes into that section and numbers 4 + 128 bytes in. With the section
        ' at 1000, rosters start at 1004 and numbers at 1132.
        Parametres_2014.Offset_OF_Rosters_2014 = Parametres_2014.Offset_OF_Rosters_Numbers_2014 + 4
        Parametres_2014.Offset_OF_Numbers_2014 = Parametres_2014.Offset_OF_Rosters_Numbers_2014 + 4 + 128
        ' The league structure follows the whole rosters/numbers section, sized by that section's
        ' own count and record length rather than by the 4 + 128 skips above.
        Parametres_2014.Offset_OF_Leagues_Structure_2014 = Parametres_2014.Offset_OF_Rosters_Numbers_2014 + (Parametres_2014.NB_Max_Rosters_Numbers_OF_2014 * Parametres_2014.Data_Rosters_Numbers_Lenght_2014)
        ' Formations come right after a single league-structure block of fixed length.
        Parametres_2014.Offset_OF_Formations_2014 = Parametres_2014.Offset_OF_Leagues_Structure_2014 + Parametres_2014.Data_Leagues_Structure_Lenght_2014

    End Sub

    '
    '     ***************************************
    '    **      MENUS OF Saving
    '     ***************************************
    '
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' Restores the checksum block and refreshes the player and team counts before the other
        ' forms write their sections into src.
        Save_DLC_Data_OF()
        Players_2014_Form.Save_Rosters_Numbers_OF()
        Players_2014_Form.Save_Players_OF()
        Teams_2014_Form.Save_Teamname_OF()
        Teams_2014_Form.Save_Formations_OF()
        Stadiums_2014_Form.Save_Stadiums_OF()
        Leagues_2014_Form.Save_Leagues_OF()
        Leagues_2014_Form.Save_Leagues_Structure_OF()

        ' Appearance data is written only if it was loaded and the user agrees; otherwise those
        ' bytes in src keep whatever they held.
        If Load_Players_Appearance = True Then

            Dim reply As DialogResult = MessageBox.Show("Do you want to save Players Appearance and Accessories ?", "PEES Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If reply = DialogResult.Yes Then

                Players_2014_Form.Save_data_players_appearance_OF()

            End If

        End If

        ' ============================================================================================================================================================
        '
        '   OF ENCRYPT
        '
        ' ============================================================================================================================================================
        Dim New_Src As Byte() = New Byte(0 To src.Length - 1) {}
        ' The whole edited buffer is encrypted in one call, and the array allocated just above is
        ' replaced by the one encryptFile returns.
        New_Src = OptionsFileUtility.EditFile.encryptFile(src)

        MyLog.Write("[PES 2014] Option File Encrypted", cLog.LEVEL._EVENT)

        ' Append is False, so the file at Path_OF is replaced by the encrypted buffer.
        My.Computer.FileSystem.WriteAllBytes(Path_OF, New_Src, False)
        ToolStripStatusLabel_Infos.Text = "[PES 2014] Option File Saved !"

        MessageBox.Show("Option File Saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        MyLog.Write("[PES 2014] Option File Saved", cLog.LEVEL._NORMAL)

    End Sub


    ''' <summary>
    ''' Runs the same write-back and encryption as Save, but writes to a path chosen in a dialog;
    ''' Path_OF is not changed here.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

        Dim Save1 As New SaveFileDialog
        Save1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Save1.Title = "Save Your Option File where you want"
        ' The dialog suggests the loaded file's original name and filters on .bin files labelled
        ' with the original game version.
        Save1.FileName = Original_OF_Name
        Save1.Filter = Original_Game_Version + " Option File (*.bin)|*.bin|All files (*.*)|*.*"

        If Save1.ShowDialog(Me) = DialogResult.OK Then

            ' The wait form appears only after the user confirms a target and stays up during the
            ' appearance question.
            SplashScreenManager2.ShowWaitForm()

            Save_DLC_Data_OF()
            Players_2014_Form.Save_Rosters_Numbers_OF()
            Players_2014_Form.Save_Players_OF()
            Teams_2014_Form.Save_Teamname_OF()
            Teams_2014_Form.Save_Formations_OF()
            Stadiums_2014_Form.Save_Stadiums_OF()
            Leagues_2014_Form.Save_Leagues_OF()
            Leagues_2014_Form.Save_Leagues_Structure_OF()

            If Load_Players_Appearance = True Then

                Dim reply As DialogResult = MessageBox.Show("Do you want to save Players Appearance and Accessories ?", "PEES Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If reply = DialogResult.Yes Then

                    Players_2014_Form.Save_data_players_appearance_OF()

                End If
            End If

            ' ============================================================================================================================================================
            '
            '   OF ENCRYPT
            '
            ' ============================================================================================================================================================
            Dim New_Src As Byte() = New Byte(0 To src.Length - 1) {}
            New_Src = OptionsFileUtility.EditFile.encryptFile(src)

            MyLog.Write("[PES 2014] Option File Encrypted", cLog.LEVEL._EVENT)

            ' Append is False, so an existing file at the chosen path is replaced.
            My.Computer.FileSystem.WriteAllBytes(Save1.FileName, New_Src, False)

            SplashScreenManager2.CloseWaitForm()

            ToolStripStatusLabel_Infos.Text = "[PES 2014] Option File Saved As !"

            MessageBox.Show("Option File Saved As !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            MyLog.Write("[PES 2014] Option File Saved As", cLog.LEVEL._NORMAL)

        End If

    End Sub

    ''' <summary>
    ''' Copies the checksum block captured by Find_OF_Offsets_PC back to its offset in src, whatever
    ''' DLC_Version_Checksum_Data_OF2014 holds at save time. Both the offset and the copy must
    ''' already be set.
    ''' </summary>
    Private Sub Save_DLC_Data_OF()
        ' Counts come from the live table rows, unlike the offsets, which use the fixed maximum
        ' counts.
        Parametres_2014.NB_Players_OF_2014 = Main_Form.Table_Players_2014.Rows.Count
        Parametres_2014.NB_Teams_OF_2014 = Main_Form.Table_Teams_2014.Rows.Count
        Buffer.BlockCopy(Parametres_2014.DLC_Version_Checksum_Data_OF2014, 0, src, Parametres_2014.Offset_OF_DLC_Version_Checksum_2014, Parametres_2014.Data_DLC_Version_Checksum_Lenght_2014)
    End Sub

    ''' <summary>
    ''' Saves the teams database as a file only when autoload is on and a 2013 database path is set;
    ''' an empty path skips the save.
    ''' </summary>
    Private Sub Save_Option_OF()

        If AutoLoad_Teams_Data_DB = True Then

            If Path_Teams_Data_DB_2013 <> "" Then
                Teams_DB_Datas_2013.Save_Teams_DB_Datas_As_File()
            End If

        End If

    End Sub

    '
    '     ***************************************
    '    **      DLC VERSION CHANGE
    '     ***************************************
    '
    Private Sub ToolStripComboBox_Choose_DLC_Version_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Choose_DLC_Version.SelectedIndexChanged
        ' Only the variable and the split-button label change here. This handler writes nothing to
        ' src, which is why the message asks for a save.
        DLC_Version_OF2014 = ToolStripComboBox_Choose_DLC_Version.SelectedItem
        ToolStripSplitButton_DLC_Version.Text = DLC_Version_OF2014
        MessageBox.Show("DLC OF version changed to " & DLC_Version_OF2014 & vbCrLf & "Don't forget to save your OF to apply the change !", "Version changed", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ToolStripComboBox_Choose_Game_Version_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Choose_Game_Version.SelectedIndexChanged
        ' As with the DLC version, only the variable and label are updated until a save.
        Game_Version_OF2014 = ToolStripComboBox_Choose_Game_Version.SelectedItem
        ToolStripSplitButton_Game_Version.Text = Game_Version_OF2014
        MessageBox.Show("Game Version changed to " & Game_Version_OF2014 & vbCrLf & "Don't forget to save your OF to apply the change !", "Version changed", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '
    '     ***************************************
    '    **      PES 2014 PATCH MAKER
    '     ***************************************
    '
    Private Sub PatchMakerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatchMakerToolStripMenuItem.Click
        Patch_Maker_2014.Show()
    End Sub

    '
    '     ***************************************
    '    **      PES 2014 COMPRESS and DECOMPRESS unz FILES
    '     ***************************************
    '
    Private Sub CompressFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompressFileToolStripMenuItem.Click

        ' Compresses a whole chosen file with mZlib.Zlib_Compress_PES2014 and writes the result
        ' beside it.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Select the file you want to Compress"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.unz)|*.unz|(*.u)|*.u|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = DialogResult.Cancel) Then
            Return
        End If

        Dim OriginalFilename As String = OpenFileDialog1.SafeFileName
        ' Example: C:\x\team.unz becomes C:\x\team_new.bin. A name without .unz, such as team.u,
        ' is left unchanged by Replace, so the check below gives team.u_new.bin, and the output
        ' path always differs from the input.
        Dim CompressFilename As String = OpenFileDialog1.FileName.Replace(".unz", "_new.bin")
        If CompressFilename = OpenFileDialog1.FileName Then
            CompressFilename = OpenFileDialog1.FileName + "_new.bin"
        End If

        Dim CompressData As Byte() = mZlib.Zlib_Compress_PES2014(File.ReadAllBytes(OpenFileDialog1.FileName))

        File.WriteAllBytes(CompressFilename, CompressData)
        MessageBox.Show(OriginalFilename + " have been compress and save here :" + vbCrLf + vbCrLf + CompressFilename, "PEES Compress Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Treats the first 16 bytes of the chosen file as a header, inflates the rest with
    ''' mZlib.Zlib_Decompress and saves it under the same name plus .unz.
    ''' </summary>
    Private Sub DecompressFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecompressFileToolStripMenuItem.Click
        Dim Filedata As Byte()
        Dim DecompressData As Byte()

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Select the file you want to Decompress"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.bin)|*.bin|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = DialogResult.Cancel) Then
            Return
        End If

        Dim OriginalFilename As String = OpenFileDialog1.SafeFileName
        Dim DecompressFilename As String = OpenFileDialog1.FileName + ".unz"

        Dim File_Data As Byte() = File.ReadAllBytes(OpenFileDialog1.FileName)
        ' The payload length is the file length minus the 16-byte header, so a 1,016-byte file
        ' gives a 1,000-byte array; the file must hold at least 16 bytes.
        ReDim Filedata(0 To File_Data.Length - 16 - 1)

        Buffer.BlockCopy(File_Data, 16, Filedata, 0, Filedata.Length)
        DecompressData = mZlib.Zlib_Decompress(Filedata)

        My.Computer.FileSystem.WriteAllBytes(DecompressFilename, DecompressData, False)
        MessageBox.Show(OriginalFilename + " have been decompress and save here :" + vbCrLf + vbCrLf + DecompressFilename, "PEES Decompress Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Patches the header in place: five fixed bytes at offsets 3 to 7 and, at offset 8, the array
    ''' length minus 16 as a four-byte Integer in the platform's byte order. The same array is
    ''' returned, so the caller's array is changed too.
    ''' </summary>
    Public Function BeforeDecompress_Bytes(ByVal [source] As Byte()) As Byte()

        Dim All_File_Lenght As Integer = [source].Length - 16

        ' GetBytes of an Integer gives four bytes, and copying one keeps only the first, which
        ' holds the low-order byte on little-endian platforms.
        Buffer.BlockCopy(BitConverter.GetBytes(87), 0, [source], 3, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(69), 0, [source], 4, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 5, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(89), 0, [source], 6, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 7, 1)

        ' Example: a 2,016-byte array stores 2000 here, its size without the 16-byte header.
        Buffer.BlockCopy(BitConverter.GetBytes(All_File_Lenght), 0, [source], 8, 4)
        Return [source]

    End Function

    ''' <summary>
    ''' Makes exactly the same header writes as BeforeDecompress_Bytes and likewise returns the
    ''' modified input array.
    ''' </summary>
    Public Function Check_After_Decompress_Bytes(ByVal [source] As Byte()) As Byte()
        Dim All_File_Lenght As Integer = [source].Length - 16

        Buffer.BlockCopy(BitConverter.GetBytes(87), 0, [source], 3, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(69), 0, [source], 4, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 5, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(89), 0, [source], 6, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 7, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(All_File_Lenght), 0, [source], 8, 4)

        Return [source]

    End Function

    ''' <summary>
    ''' Applies the same header patch to a file on disk and then overwrites that file with the
    ''' patched bytes.
    ''' </summary>
    Public Sub BeforeDecompress(ByVal filename As String)

        Dim [source] As Byte() = File.ReadAllBytes(filename)
        Dim All_File_Lenght As Integer = [source].Length - 16
        Dim Data_Filedata_Lenght As Integer = BitConverter.ToInt16([source], 8)

        Buffer.BlockCopy(BitConverter.GetBytes(87), 0, [source], 3, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(69), 0, [source], 4, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 5, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(89), 0, [source], 6, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 7, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(All_File_Lenght), 0, [source], 8, 4)

        My.Computer.FileSystem.WriteAllBytes(filename, [source], False)

    End Sub

    ''' <summary>
    ''' Same patch as BeforeDecompress, but it also sets bytes 0, 1 and 2 to 0, 1 and 1 before
    ''' writing the file back over itself.
    ''' </summary>
    Private Sub BeforeDecompressMulti(ByVal filename As String)

        Dim [source] As Byte() = File.ReadAllBytes(filename)
        Dim All_File_Lenght As Integer = [source].Length - 16

        Buffer.BlockCopy(BitConverter.GetBytes(0), 0, [source], 0, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(1), 0, [source], 1, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(1), 0, [source], 2, 1)

        Buffer.BlockCopy(BitConverter.GetBytes(87), 0, [source], 3, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(69), 0, [source], 4, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 5, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(89), 0, [source], 6, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(83), 0, [source], 7, 1)
        Buffer.BlockCopy(BitConverter.GetBytes(All_File_Lenght), 0, [source], 8, 4)

        My.Computer.FileSystem.WriteAllBytes(filename, [source], False)

    End Sub

    '
    '     ***************************************
    '    **      PES 2014 ENCRYPT and DECRYPT FILES
    '     ***************************************
    '
    Private Sub EncryptFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptFileToolStripMenuItem.Click

        ' Encrypts any chosen file with OptionsFileUtility.EditFile.encryptFile and saves the
        ' result next to the original with an encrypted_ prefix, leaving the original file as it
        ' was.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Select the file you want to Encrypt (2014 format)"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.bin)|*.bin|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = DialogResult.Cancel) Then
            Return
        End If

        Dim OriginalFilename As String = OpenFileDialog1.FileName
        Dim Filename_without_path As String = OpenFileDialog1.SafeFileName
        ' Example: C:\OF\data.bin becomes C:\OF\encrypted_data.bin.
        Dim EncryptFilename As String = OriginalFilename.Replace(Filename_without_path, "encrypted_" + Filename_without_path)

        Dim File_Data As Byte() = File.ReadAllBytes(OriginalFilename)
        Dim File_Data_Encrypted As Byte() = OptionsFileUtility.EditFile.encryptFile(File_Data)

        My.Computer.FileSystem.WriteAllBytes(EncryptFilename, File_Data_Encrypted, False)
        MessageBox.Show(Filename_without_path + " have been encrypted and save here :" + vbCrLf + vbCrLf + EncryptFilename, "PEES Compress Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Mirrors the encrypt tool, using decryptFile and a decrypted_ prefix.
    ''' </summary>
    Private Sub DecryptFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecryptFileToolStripMenuItem.Click

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Select the file you want to Decrypt (2014 format)"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.bin)|*.bin|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = DialogResult.Cancel) Then
            Return
        End If

        Dim OriginalFilename As String = OpenFileDialog1.FileName
        Dim Filename_without_path As String = OpenFileDialog1.SafeFileName
        Dim DecryptFilename As String = OriginalFilename.Replace(Filename_without_path, "decrypted_" + Filename_without_path)

        Dim File_Data As Byte() = File.ReadAllBytes(OriginalFilename)
        Dim File_Data_Decrypted As Byte() = OptionsFileUtility.EditFile.decryptFile(File_Data)

        My.Computer.FileSystem.WriteAllBytes(DecryptFilename, File_Data_Decrypted, False)
        MessageBox.Show(Filename_without_path + " have been decrypted and save here :" + vbCrLf + vbCrLf + DecryptFilename, "PEES Compress Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub WildDecrypterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WildDecrypterToolStripMenuItem.Click

        ' Starts decrypt_2013.exe from the application folder. The path is quoted so folders with
        ' spaces work, and the handler does not wait for the process to exit.
        Dim StartPath As String = System.Windows.Forms.Application.StartupPath + "\"

        Dim proc As New System.Diagnostics.Process
        proc.StartInfo.FileName = """" & StartPath & "decrypt_2013.exe" & """"
        proc.Start()

    End Sub

    Private Sub CabryDecrypter2014ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CabryDecrypter2014ToolStripMenuItem.Click

        Dim StartPath As String = System.Windows.Forms.Application.StartupPath + "\"

        Dim proc As New System.Diagnostics.Process
        ' Same launch as above, for decrypt_2014.exe.
        proc.StartInfo.FileName = """" & StartPath & "decrypt_2014.exe" & """"
        proc.Start()

    End Sub

    '
    '     ***************************************
    '    **      PES 2013 IMPORT OPTION FILE
    '     ***************************************
    '
    Public Sub Charger_OF2013(ByVal filename As String)
        ' Load_OF2013 decides whether the file is usable. On False nothing else is loaded, and the
        ' user is told the expected length OF_Lenght_2013.
        Dim res2 As Boolean = Load_OF2013(filename)
        Select Case res2
            Case False
                MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
                MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " + Original_OF_Name_2013, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MsgBox("The file should have : " & OF_Lenght_2013 & " octets")
                Exit Sub

            Case True

                ' The wait form covers the whole load, from the reference lists to the section
                ' reads, and closes only on the success path.
                SplashScreenManager1.ShowWaitForm()

                ' =======================================================================
                '
                '  DB LOADING
                '
                ' =======================================================================
                Charger_Skills_2013()
                Charger_Abilities_2013()
                Charger_Positions_2013()
                Remplir_Tables_Formations_OF2013()

                LireNationalite_2013()
                LireChants_2013()
                LireLogos_2013()
                Lire_Callnames_OF_2013(Callnames_Country)
                LireBoots_2013()
                LireBalls_2013()
                LireIDTeams_2013()
                Lire_Faces_List_2013()

                ' Both versions are read from the raw buffer src_OF2013, which Load_OF2013 filled.
                Version_DLC_OF_2013 = Get_DLC_Version_OF2013(src_OF2013)
                Version_Game_OF_2013 = Get_Game_Version_OF2013(src_OF2013)

                ' =======================================================================
                '
                '  END OF OF2 LOADING
                '
                ' =======================================================================

                PES2013_Import_OF2_Form.Read_data_players_OF2013()
                PES2013_Import_OF2_Form.Lire_Teamname_OF2013()
                PES2013_Import_OF2_Form.Lire_Rosters_Numbers_OF2013()
                PES2013_Import_OF2_Form.Lire_Formations_OF2013()
                ' Runs after the player, team-name, roster and formation reads of this same load.
                PES2013_Import_OF2_Form.FindPlayerInTeamAndClub_OF2013()
                ' The import button and the PES2013_OF2_Load flag are set only after every read
                ' above has finished.
                Initialisation_OF2013()

                MyLog.Write("[PES 2013] OF2 loaded", cLog.LEVEL._NORMAL)
                SplashScreenManager1.CloseWaitForm()

                ToolStripStatusLabel_Infos.Text = "[PES 2013] Option File loaded !"
                ' A rejected file never reaches this line, so Path_OF2013 keeps its earlier value
                ' when loading fails.
                Path_OF2013 = filename

        End Select

    End Sub

    Private Sub Initialisation_OF2013()

        ToolStripButton_Import_PES2013_OF2.Enabled = True
        PES2013_OF2_Load = True

    End Sub

End Class
