' Shows images pulled from game archives and handles the player-editor controls for face, hair,
' beard, colours and chants. Number and face images are read from the file at Path_dt0c: each call
' opens it, seeks to the Offset/Taille pair stored in a table_dt0c row, Zlib-decompresses the
' bytes and copies one subfile from a 12-byte descriptor table. That subfile goes through
' Decode_Image into a picture box. Logos follow the same descriptor layout from buffers already in
' memory. The combo handlers rebuild slot lists per mode, and write LinkingFace/LinkingHair back
' to the player row in table only when the user is the one changing the control, checked through
' Focused.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Math
Imports PESLib.Misc
Imports System.Linq
Imports nQuant.Core
Imports StickyWindowLib
Imports System.Data

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' The beard type handler enables this box and ComboBox42 for types 1 to 29 only. For type 0 it
    ''' disables both and resets the box colour to WhiteSmoke.
    ''' </summary>
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox

#Region " Partie Kits_View"

#End Region

#Region " Partie Fonts View"

#End Region

#Region " Partie Numbers View"

    ''' <summary>
    ''' Index is a row of table_dt0c. Its Offset and Taille columns locate one compressed entry in
    ''' the file at Path_dt0c. The entry is decompressed into Number_bin_Unz, its first subfile is
    ''' copied into Number_Subfile, and that subfile is decoded into the numbers preview.
    ''' </summary>
    Private Sub Lire_Numbers_Data(ByVal Index As Integer)

        Dim NewSub_Index As Int32
        Dim Subfile_Offset As Long
        Dim Offset_File As Long
        Dim Length_File As Long
        Dim Subfile_Length As Long
        Dim Decompressed_Length As Int32

        Dim Stream_Face As FileStream

        ' FileShare.ReadWrite lets this handle coexist with other open handles on the same file.
        ' The stream is only closed on the non-empty path below.
        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Offset_File = table_dt0c.Rows(Index).Item("Offset")
        Length_File = table_dt0c.Rows(Index).Item("Taille")

        ' A Taille of zero means the slot holds no data, so the preview is cleared instead of
        ' read.
        If Length_File = 0 Then
            PictureBoxNumbers.BackgroundImage = Nothing


            Exit Sub

        Else

            ' FileTmp is sized to exactly the entry, so one Read fills it. For example, Offset
            ' 4096 and Taille 2000 load file bytes 4096 to 6095.
            ReDim FileTmp(Length_File - 1)

            Stream_dt0c.Seek(Offset_File, SeekOrigin.Begin)
            Stream_dt0c.Read(FileTmp, 0, Length_File)
            Stream_dt0c.Close()

            Number_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

            Decompressed_Length = BitConverter.ToUInt32(Number_bin_Unz, 0)
            NewSub_Index = 0

            ' Subfile descriptors are 12-byte records starting at byte 8: record n has its offset
            ' at 8+n*12 and its length at 12+n*12. NewSub_Index 0 picks bytes 8 and 12, while n=1
            ' would read 20 and 24.
            Subfile_Offset = BitConverter.ToUInt32(Number_bin_Unz, 8 + NewSub_Index * 12)
            Subfile_Length = BitConverter.ToUInt32(Number_bin_Unz, 12 + NewSub_Index * 12)

            ' With a length of zero the array gets one element rather than an upper bound of -1.
            ' BlockCopy then copies nothing into it.
            If Subfile_Length = 0 Then
                ReDim Number_Subfile(Subfile_Length)
            Else
                ReDim Number_Subfile(Subfile_Length - 1)
            End If


            System.Buffer.BlockCopy(Number_bin_Unz, Subfile_Offset, Number_Subfile, 0, Subfile_Length)

            ' Decode_Image turns the raw subfile into a stream that Image.FromStream can read. The
            ' result replaces the background of the numbers box.
            PictureBoxNumbers.BackgroundImage = Image.FromStream(Decode_Image(Number_Subfile))


        End If

    End Sub

#End Region

#Region " Partie Player Editor"

    ''' <summary>
    ''' Rebuilds the slot list for the chosen face mode. Mode 0 offers only "1", mode 1 offers
    ''' regular slots then extra slots, mode 2 offers 0 to 1799, and mode 3 offers 1 to
    ''' NB_Faces_Scan. The scan file combo is enabled only in mode 3.
    ''' </summary>
    Private Sub ComboBoxFaceMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFaceMode.SelectedIndexChanged

        ComboBoxSpecialFace.Items.Clear()
        Select Case ComboBoxFaceMode.SelectedIndex
            Case 0
                ComboBoxScanFaceFile.Enabled = False
                ComboBoxSpecialFace.Enabled = False
                ComboBoxSpecialFace.Items.Add("1")
            Case 1
                ComboBoxScanFaceFile.Enabled = False
                ComboBoxSpecialFace.Enabled = True
                ' Regular slots come first, then extra slots tagged " /dtof.img". Example with
                ' NB_Faces=3, NB_ExtraFaces=2, First_Face_Slot=100 and First_ExtraFace_Slot=50:
                ' I=0..2 gives 100, 101 and 102. I=3 gives 3+50-3=50 and I=4 gives 51, both with
                ' the suffix.
                For I = 0 To Parametres_2011.NB_Faces + Parametres_2011.NB_ExtraFaces - 1
                    Select Case I
                        Case 0 To Parametres_2011.NB_Faces - 1
                            ComboBoxSpecialFace.Items.Add(I + Parametres_2011.First_Face_Slot)
                        Case Parametres_2011.NB_Faces To Parametres_2011.NB_Faces + Parametres_2011.NB_ExtraFaces
                            ComboBoxSpecialFace.Items.Add(CStr(I + Parametres_2011.First_ExtraFace_Slot - Parametres_2011.NB_Faces) + " /dtof.img")
                    End Select
                Next I
            Case 2
                ComboBoxScanFaceFile.Enabled = False
                ComboBoxSpecialFace.Enabled = False
                For I = 0 To 1799
                    ComboBoxSpecialFace.Items.Add(I)
                Next
            Case 3
                ComboBoxScanFaceFile.Enabled = True
                ComboBoxSpecialFace.Enabled = True
                For I = 0 To Parametres_2011.NB_Faces_Scan - 1
                    ComboBoxSpecialFace.Items.Add(I + 1)
                Next
        End Select

        ' Defaults are pushed only when the user changes the mode, so the value a caller set
        ' during a load is kept. Setting SelectedIndex here raises
        ' ComboBoxSpecialFace_SelectedIndexChanged. That handler does not write LinkingFace,
        ' because focus is on the mode combo.
        If ComboBoxFaceMode.Focused Then
            Select Case ComboBoxFaceMode.SelectedIndex
                Case 0
                    ComboBoxSpecialFace.Text = 1
                    ComboBoxScanFaceFile.Enabled = False
                Case 1
                    ComboBoxSpecialFace.SelectedIndex = 0
                    ComboBoxScanFaceFile.Enabled = False
                Case 2
                    ComboBoxSpecialFace.Text = 1
                    ComboBoxScanFaceFile.Enabled = False
                Case 3
                    ComboBoxSpecialFace.SelectedIndex = 0
                    ComboBoxScanFaceFile.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Enables the bin text box only in mode 1. In mode 3 it mirrors the choice into the scan file
    ''' combo. Both lists hold NB_Faces_Scan items in slot order, so equal indexes name the same
    ''' slot. It then records the link flag on the selected player.
    ''' </summary>
    Private Sub ComboBoxSpecialFace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSpecialFace.SelectedIndexChanged

        Select Case ComboBoxFaceMode.SelectedIndex
            Case 0
                TextBoxBinFace.Enabled = False
            Case 1
                TextBoxBinFace.Enabled = True
            Case 2
                TextBoxBinFace.Enabled = False
            Case 3
                TextBoxBinFace.Enabled = False
                ComboBoxScanFaceFile.SelectedIndex = ComboBoxSpecialFace.SelectedIndex
        End Select

        ' The table is only written when the user picks a value. Selections set from code,
        ' including the mirror from the scan file combo, leave LinkingFace untouched.
        If ComboBoxSpecialFace.Focused Then

            ' ComboBox1 decides which source filled ListPlayer, and the matching source is used to
            ' map the list row to a row of table through its "Index" column. Cases 0, 1, 2, 4 to 8
            ' and 12 use vuetriee, case 3 uses TableFormationListPlayer, 9 uses tableDuplicate and
            ' 10 uses tableDuplicate2. Any other ComboBox1 value writes nothing.
            Dim mySelectedIndex As Integer = ComboBox1.SelectedIndex
            Dim myselectedIndex2 As Integer = ListPlayer.SelectedIndex
            Dim Index2 As Integer

            Select Case mySelectedIndex

                Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                    ' SelectedIndex is -1 when no player is selected, and then nothing is written.
                    If myselectedIndex2 >= 0 Then
                        Index2 = vuetriee.Item(myselectedIndex2).Item("Index")
                        ' The first list item stores LinkingFace as False and any later item
                        ' stores True. The same rule applies in each of the four branches.
                        Select Case ComboBoxSpecialFace.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingFace") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingFace") = True
                        End Select
                    End If


                Case 3
                    If myselectedIndex2 >= 0 Then

                        Index2 = TableFormationListPlayer.Rows(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialFace.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingFace") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingFace") = True
                        End Select

                    End If

                Case 9

                    If myselectedIndex2 >= 0 Then
                        Index2 = tableDuplicate.Rows(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialFace.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingFace") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingFace") = True
                        End Select
                    End If

                Case 10
                    If myselectedIndex2 >= 0 Then
                        Index2 = tableDuplicate2.Rows(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialFace.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingFace") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingFace") = True
                        End Select
                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Modes 0 and 2 list hair numbers 1 to 355 and keep the preview box enabled. Mode 1 lists
    ''' slots as in face mode 1, but based on First_Hair_Slot and First_ExtraHair_Slot, with the
    ''' counts still taken from NB_Faces and NB_ExtraFaces. The bin text box is enabled only in mode
    ''' 1.
    ''' </summary>
    Private Sub ComboBoxHairMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxHairMode.SelectedIndexChanged

        ComboBoxSpecialHair.Items.Clear()
        Select Case ComboBoxHairMode.SelectedIndex
            Case 0
                PictureBox40.Enabled = True
                TextBoxBinHair.Enabled = False
                ComboBoxSpecialHair.Enabled = False
                For I = 1 To 355
                    ComboBoxSpecialHair.Items.Add(I)
                Next
            Case 1
                PictureBox40.Enabled = False
                TextBoxBinHair.Enabled = True
                ComboBoxSpecialHair.Enabled = True
                For I = 0 To Parametres_2011.NB_Faces + Parametres_2011.NB_ExtraFaces - 1
                    Select Case I
                        Case 0 To Parametres_2011.NB_Faces - 1
                            ComboBoxSpecialHair.Items.Add(I + Parametres_2011.First_Hair_Slot)
                        Case Parametres_2011.NB_Faces To Parametres_2011.NB_Faces + Parametres_2011.NB_ExtraFaces
                            ComboBoxSpecialHair.Items.Add(CStr(I + Parametres_2011.First_ExtraHair_Slot - Parametres_2011.NB_Faces) + " /dtof.img")
                    End Select
                Next
            Case 2
                PictureBox40.Enabled = True
                TextBoxBinHair.Enabled = False
                ComboBoxSpecialHair.Enabled = True
                For I = 1 To 355
                    ComboBoxSpecialHair.Items.Add(I)
                Next
        End Select

        ' Defaults are applied only on a user change. Modes 0 and 2 show 112 and mode 1 selects
        ' the first slot.
        If ComboBoxHairMode.Focused Then
            Select Case ComboBoxHairMode.SelectedIndex
                Case 0
                    ComboBoxSpecialHair.Text = 112
                Case 1
                    ComboBoxSpecialHair.SelectedIndex = 0
                Case 2
                    ComboBoxSpecialHair.Text = 112
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Maps the player row the same way as the face handler, but writes LinkingHair, and only while
    ''' the user has focus here. The preview below is refreshed on every change, including ones set
    ''' from code.
    ''' </summary>
    Private Sub ComboBoxSpecialHair_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSpecialHair.SelectedIndexChanged

        If ComboBoxSpecialHair.Focused Then

            Dim mySelectedIndex As Integer = ComboBox1.SelectedIndex
            Dim myselectedIndex2 As Integer = ListPlayer.SelectedIndex
            Dim Index2 As Integer

            Select Case mySelectedIndex

                Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                    If myselectedIndex2 >= 0 Then
                        Index2 = vuetriee.Item(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialHair.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingHair") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingHair") = True
                        End Select
                    End If


                Case 3
                    If myselectedIndex2 >= 0 Then

                        Index2 = TableFormationListPlayer.Rows(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialHair.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingHair") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingHair") = True
                        End Select

                    End If

                Case 9

                    If myselectedIndex2 >= 0 Then
                        Index2 = tableDuplicate.Rows(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialHair.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingHair") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingHair") = True
                        End Select
                    End If

                Case 10

                    If myselectedIndex2 >= 0 Then
                        Index2 = tableDuplicate2.Rows(myselectedIndex2).Item("Index")
                        Select Case ComboBoxSpecialHair.SelectedIndex
                            Case 0
                                table.Rows(Index2).Item("LinkingHair") = False
                            Case Else
                                table.Rows(Index2).Item("LinkingHair") = True
                        End Select
                    End If
            End Select

        End If
        ' Modes 0 and 2 build the preview path from the combo text. Text "112" loads
        ' Ressources\Hairs\hairs_112.png under the startup folder. Image.FromFile raises an
        ' exception if that file is absent. Mode 1 values are slots with no preview image, so the
        ' box is cleared.
        Select Case ComboBoxHairMode.SelectedIndex
            Case 0
                PictureBox40.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Hairs\hairs_" + ComboBoxSpecialHair.Text + ".png")
            Case 1
                PictureBox40.BackgroundImage = Nothing
            Case 2
                PictureBox40.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Hairs\hairs_" + ComboBoxSpecialHair.Text + ".png")
        End Select
    End Sub

    ''' <summary>
    ''' Fills the scan file combo with NB_Faces_Scan placeholders, "1-No Data" onward. Each
    ''' top-level .bin file in OF_Folder whose path contains "FACE" then replaces the placeholder at
    ''' its slot. The slot comes from the three characters after the first four of the file name:
    ''' "FACE012.bin" gives 12 and replaces item 11. The number must fall within 1 to NB_Faces_Scan
    ''' for that item to exist.
    ''' </summary>
    Private Sub ChargerFaceScan()

        ComboBoxScanFaceFile.Items.Clear()

        For I = 0 To Parametres_2011.NB_Faces_Scan - 1
            ComboBoxScanFaceFile.Items.Add(CStr(I + 1) + "-No Data")
        Next

        Dim num2 As Integer

        For Each File As String In My.Computer.FileSystem.GetFiles(
        (Parametres_Generaux.OF_Folder), FileIO.SearchOption.SearchTopLevelOnly, "*.bin")

            If File.Contains("FACE") Then
                Dim Filename As String = System.IO.Path.GetFileName(File)
                Dim Num As Integer = CInt(Filename.Substring(4, 3))
                ComboBoxScanFaceFile.Items((Num - 1)) = Filename
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works like Lire_Numbers_Data on the same file and table, but takes the descriptor at bytes
    ''' 32 and 36. That is record n=2 of the 12-byte layout (8+2*12 and 12+2*12). The whole subfile
    ''' is passed to Decode_Image and shown in PictureBox1.
    ''' </summary>
    Private Sub Lire_Face_Data(ByVal Index As Integer)

        Dim NewSub_Index As Int32
        Dim Subfile_Offset As Long
        Dim Offset_File As Long
        Dim Length_File As Long
        Dim Subfile_Length As Long
        Dim SubFileLength As Int32
        Dim Decompressed_Length As Int32
        Dim tmp2_Path As String = Application.StartupPath + "\tmp\tmp2\"
        Dim tmp2_FilePath As String = tmp2_Path + "Face_Tmp"
        Dim Stream_Face As FileStream


        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Offset_File = table_dt0c.Rows(Index).Item("Offset")
        Length_File = table_dt0c.Rows(Index).Item("Taille")

        ' An empty entry clears the face preview and returns before any read.
        If Length_File = 0 Then
            PictureBox1.BackgroundImage = Nothing
            Exit Sub
        Else
            ReDim FileTmp(Length_File - 1)

            Stream_dt0c.Seek(Offset_File, SeekOrigin.Begin)
            Stream_dt0c.Read(FileTmp, 0, Length_File)
            Stream_dt0c.Close()

            Face_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

            Decompressed_Length = BitConverter.ToUInt32(Face_bin_Unz, 0)

            Subfile_Offset = BitConverter.ToUInt32(Face_bin_Unz, 32)
            Subfile_Length = BitConverter.ToUInt32(Face_Bin_Unz, 36)

            If Subfile_Length = 0 Then
                ReDim Face_Subfile(Subfile_Length)
            Else
                ReDim Face_Subfile(Subfile_Length - 1)
            End If


            System.Buffer.BlockCopy(Face_Bin_Unz, Subfile_Offset, Face_Subfile, 0, Subfile_Length)
            SubFileLength = Face_Subfile.Length

            Dim tmp3(SubFileLength - 16) As Byte


            System.Buffer.BlockCopy(Face_Subfile, 16, tmp3, 0, SubFileLength - 16)


            PictureBox1.BackgroundImage = Image.FromStream(Decode_Image(Face_Subfile))
        End If
    End Sub

    ''' <summary>
    ''' A user pick here is copied to the special face combo by index. That combo, in mode 3, copies
    ''' the same index back, which is no change and so ends the exchange. Because it does not have
    ''' focus, LinkingFace is not written.
    ''' </summary>
    Private Sub ComboBoxScanFaceFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxScanFaceFile.SelectedIndexChanged
        If ComboBoxScanFaceFile.Focused Then
            ComboBoxSpecialFace.SelectedIndex = ComboBoxScanFaceFile.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Pads the beard index to three digits by choosing the file prefix. Index 7 loads
    ''' edit_hige_007.png and 15 loads edit_hige_015.png. Indexes outside 0 to 29, including -1,
    ''' leave the picture unchanged.
    ''' </summary>
    Private Sub ComboBox_Beard_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Beard_Type.SelectedIndexChanged

        Select Case ComboBox_Beard_Type.SelectedIndex
            Case 0
                ComboBox42.Enabled = False
                PictureBox4.Enabled = False
                PictureBox4.BackColor = Color.WhiteSmoke
                PictureBox_Beard.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Beards\edit_hige_00" + CStr(ComboBox_Beard_Type.SelectedIndex) + ".png")
            Case 1 To 9
                ComboBox42.Enabled = True
                PictureBox4.Enabled = True
                PictureBox_Beard.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Beards\edit_hige_00" + CStr(ComboBox_Beard_Type.SelectedIndex) + ".png")
            Case 10 To 29
                ComboBox42.Enabled = True
                PictureBox4.Enabled = True
                PictureBox_Beard.BackgroundImage = Image.FromFile(Application.StartupPath + "\Ressources\Beards\edit_hige_0" + CStr(ComboBox_Beard_Type.SelectedIndex) + ".png")
        End Select

    End Sub

    ''' <summary>
    ''' Seeds the colour dialog with the box's current colour, rebuilt as opaque from its R, G and B
    ''' values. The box colour changes only when the dialog returns OK. The three handlers below
    ''' follow the same steps for their own boxes.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ColorDialog1.Color = Color.FromArgb(CInt(PictureBox4.BackColor.R), CInt(PictureBox4.BackColor.G), CInt(PictureBox4.BackColor.B))
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox4.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureBox37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox37.Click
        ColorDialog1.Color = Color.FromArgb(CInt(PictureBox37.BackColor.R), CInt(PictureBox37.BackColor.G), CInt(PictureBox37.BackColor.B))
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox37.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureBox38_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox38.Click
        ColorDialog1.Color = Color.FromArgb(CInt(PictureBox38.BackColor.R), CInt(PictureBox38.BackColor.G), CInt(PictureBox38.BackColor.B))
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox38.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureBox39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox39.Click
        ColorDialog1.Color = Color.FromArgb(CInt(PictureBox39.BackColor.R), CInt(PictureBox39.BackColor.G), CInt(PictureBox39.BackColor.B))
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox39.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' The relink window opens only while default chants are selected. Otherwise a warning is shown
    ''' and nothing opens.
    ''' </summary>
    Private Sub ButtonRelinkChants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRelinkChants.Click
        If RadioButtonDefaultChant.Checked Then
            Chants_Relink_DB.Show()
        Else
            MessageBox.Show("You have to check Default Chants before relink !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the pattern chant list on every toggle. Default mode lists NB_Chants rows as "Slot
    ''' - DefaultTeam" and enables relinking. Otherwise the first 16 rows are listed as
    ''' "Pattern_Slot - Pattern_Teams" and relinking is disabled. "Non Defined" is always appended
    ''' last, so its index equals the entry count, either NB_Chants or 16. TableChants must hold at
    ''' least that many rows.
    ''' </summary>
    Private Sub RadioButtonDefaultChant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDefaultChant.CheckedChanged

        ComboBoxPatternChants.Items.Clear()
        Dim I, iii As Integer
        Dim Index2 As Integer = ListTeam.SelectedIndex

        If RadioButtonDefaultChant.Checked Then
            For I = 0 To Parametres_2011.NB_Chants - 1
                ComboBoxPatternChants.Items.Add(TableChants.Rows(I).Item("Slot") & " - " & TableChants.Rows(I).Item("DefaultTeam"))
            Next
            ComboBoxPatternChants.Items.Add("Non Defined")
            ButtonRelinkChants.Enabled = True
        Else
            For iii = 0 To 15
                ComboBoxPatternChants.Items.Add(TableChants.Rows(iii).Item("Pattern_Slot") & " - " & TableChants.Rows(iii).Item("Pattern_Teams"))
            Next
            ComboBoxPatternChants.Items.Add("Non Defined")
            ButtonRelinkChants.Enabled = False
        End If

    End Sub
#End Region

#Region "Partie Flag View"

    ''' <summary>
    ''' Reads entry Index from the in-memory buffer Flags_128_dt04. Its 12-byte record starts at
    ''' 24+Index*12, with the length four bytes later. The stored offset counts from byte 16, so 16
    ''' is added. Example: Index 2 reads the offset at byte 48 and the length at byte 52, and a
    ''' stored offset of 1000 copies from byte 1016. The compressed bytes are then inflated and
    ''' decoded into the preview's Image.
    ''' </summary>
    Private Sub Lire_Logos128_Data(ByVal Index As Integer)

        Dim Logo128_EntryLength As Int32
        Dim Logo128_EntryTotalCount As Int32

        Dim Logo128_EntryStartPosition As Long
        Dim Logo128_EntryEndPosition As Long
        Dim Logo128_EntryLength2 As Long


        Logo128_EntryTotalCount = BitConverter.ToUInt32(Parametres_2014.Flags_128_dt04, 16)

        Logo128_EntryStartPosition = BitConverter.ToUInt32(Parametres_2014.Flags_128_dt04, 24 + (Index * 12))
        Logo128_EntryStartPosition = Logo128_EntryStartPosition + 16
        Logo128_EntryLength2 = BitConverter.ToUInt32(Parametres_2014.Flags_128_dt04, 28 + (Index * 12))

        If Logo128_EntryLength2 = 0 Then
            ReDim Logo128_Subfile(Logo128_EntryLength2)
        Else
            ReDim Logo128_Subfile(Logo128_EntryLength2 - 1)
        End If

        System.Buffer.BlockCopy(Parametres_2014.Flags_128_dt04, Logo128_EntryStartPosition, Logo128_Subfile, 0, Logo128_EntryLength2)

        Logo128_bin_Unz = New PESLib.Misc.Zlib().DeCompress(Logo128_Subfile)

        PictureBoxLogo128.Image = Image.FromStream(Decode_Image(Logo128_bin_Unz))

    End Sub

    ''' <summary>
    ''' Uses the same record layout and 16-byte offset base as the 128 logo reader, applied to
    ''' un23_dt04. The decoded image goes to PictureBoxLogo64.
    ''' </summary>
    Private Sub Lire_Logos64_Data(ByVal Index As Integer)

        Dim Logo64_EntryTotalCount As Int32

        Dim SubFileLength2 As Int32
        Dim Logo64_EntryStartPosition As Long
        Dim Logo64_EntryEndPosition As Long
        Dim SubFileLength As Long


        Logo64_EntryTotalCount = BitConverter.ToUInt32(un23_dt04, 16)


        Logo64_EntryStartPosition = BitConverter.ToUInt32(un23_dt04, 24 + (Index * 12))
        Logo64_EntryStartPosition = Logo64_EntryStartPosition + 16
        SubFileLength = BitConverter.ToUInt32(un23_dt04, 28 + (Index * 12))

        ' A zero length yields a one-element buffer, so BlockCopy copies nothing. Whatever Zlib
        ' makes of that buffer is what reaches Decode_Image.
        If SubFileLength = 0 Then
            ReDim Logo64_Subfile(SubFileLength)
        Else
            ReDim Logo64_Subfile(SubFileLength - 1)
        End If

        System.Buffer.BlockCopy(un23_dt04, Logo64_EntryStartPosition, Logo64_Subfile, 0, SubFileLength)

        Logo64_bin_Unz = New PESLib.Misc.Zlib().DeCompress(Logo64_Subfile)

        PictureBoxLogo64.Image = Image.FromStream(Decode_Image(Logo64_bin_Unz))

    End Sub

#End Region

End Class
