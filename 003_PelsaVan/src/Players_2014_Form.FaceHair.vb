' Part of the player editor form that loads face, hair and 128-pixel logo previews, and drives the
' beard, colour, strong-foot, reputation and radar controls. Each preview loader looks up an
' entry's offset and length, copies the compressed bytes out of a loaded buffer or out of the dt0c
' file, and decompresses them with PESLib's Zlib. Face and hair entries are containers: they read
' the first subfile's start and length from bytes 0x20 and 0x24 of the unzipped data, then pass
' that subfile to Decode_Image for display. The results are kept in form-level fields
' (Logo128_bin_Unz, Face_bin_Unz, Hair_bin_Unz, FileTmp, the *_Subfile arrays), so each load
' overwrites what the previous one left there. The foot combo and radio buttons mirror each other,
' and each stat box clamps its field and colours itself before redrawing the radar.
Imports System.IO
Imports PES2014Lib.Kit
Imports PES2014Lib.Team
Imports PelsaVan.Parametres_Generaux
Imports FreeImageAPI
Imports PESLib.Misc

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Region Composants"

#End Region

#Region "Region Methodes"

#Region "Region Logos 128"
    'Méthodes 

    Private Sub Lire_Logos128_Data(Index As Integer, panel As Panel) 'lecture du fichier

        'lecture du fichier
        Parametres_2014.NB_Teams_Logos_128_2014 = BitConverter.ToUInt32(Flags_128_dt04, &H10) 'Nombre d'entrée dans le jeu pour les drapeaux

        ' The 16 added to the table offset skips a 16-byte prefix before the compressed logo
        ' bytes; a stored Offset of 0x100 makes the copy start at 0x110 in Flags_128_dt04.
        Dim Offset128_1 As Long = Main_Form.Table_Logos_128.Rows(Index).Item("Offset") + 16
        ' The column name "Lenght" is spelled as the table defines it, so the lookup only works
        ' while both spellings match.
        Dim LengthFile128 As Long = Main_Form.Table_Logos_128.Rows(Index).Item("Lenght")
        Dim TextOf128 As String = Main_Form.Table_Logos_128.Rows(Index).Item("Text")

        ' With no logo, the panel shows the built-in flag128 resource, and Logo128_bin_Unz keeps
        ' whatever an earlier call stored.
        If LengthFile128 = 0 Then
            'si pas de logos 128
            ReDim Logo128_Subfile(LengthFile128)
            panel.BackgroundImage = My.Resources.flag128
        Else
            ' An upper bound of Length - 1 gives exactly Length bytes, so a length of 500 gives
            ' indices 0 to 499.
            ReDim Logo128_Subfile(LengthFile128 - 1)

            ' BlockCopy works in byte offsets and throws if Offset + Length runs past the end of
            ' Flags_128_dt04, so that buffer must already hold the whole logo file.
            System.Buffer.BlockCopy(Flags_128_dt04, Offset128_1, Logo128_Subfile, 0, LengthFile128)

            '------------------------------------------------------------
            'charge l'image dans le picturebox
            '------------------------------------------------------------
            Dim logo_128 As Byte() = New PESLib.Misc.Zlib().DeCompress(Logo128_Subfile)
            ' The decompressed logo is kept in a form-level field so it outlives this call.
            Logo128_bin_Unz = logo_128
            ' Decode_Image turns the raw bytes into a stream that Image.FromStream can read.
            Dim bit As Image = Image.FromStream(Decode_Image(logo_128))
            panel.BackgroundImage = bit

        End If
    End Sub

#End Region

#Region "Region_Controles_FaceData_Tab" 'Menu_Face

    ''' <summary>
    ''' Builds one placeholder entry per scan slot, numbered from 1, then replaces a slot's entry
    ''' with the name of the matching file found in OF_Folder.
    ''' </summary>
    Public Sub ChargerFaceScan()
        ComboBoxScanFaceFile.Items.Clear()
        For j As Integer = 0 To NB_Faces_Scan_2013 - 1
            ComboBoxScanFaceFile.Items.Add(j + 1 & "-No Data")
        Next
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(
                    OF_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*.bin")
            ' Contains is case-sensitive and checks the full path, not only the file name.
            If foundFile.Contains("FACE") Then
                Dim str As String = System.IO.Path.GetFileName(foundFile)
                Dim myInteger As Integer
                ' Characters 4 to 6 of the name give the 1-based slot. For "FACE012.bin" this
                ' yields "012", then 12, which replaces combo item 11. Non-digit text there fails
                ' the implicit conversion, and a number above NB_Faces_Scan_2013 throws on the
                ' Items index.
                myInteger = str.Substring(4, 3)
                ComboBoxScanFaceFile.Items.Item(myInteger - 1) = str
            End If
        Next
    End Sub

  
    ''' <summary>
    ''' Passes the selected player's row to the dialog before it opens, because the dialog reads
    ''' Player_2014 while it is shown.
    ''' </summary>
    Private Sub ButtonFacesRelink_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFacesRelink.Click
        ' The list shows the 2014 faces and relinks the selected player.
        Face_List_2013.Player_2014 = Main_Form.Table_Players_2014.Rows(Current_Player_Index)
        ' ShowDialog blocks until the dialog closes, so the reset below runs only after any relink
        ' is done.
        Face_List_2013.ShowDialog()
        Face_List_2013.Player_2014 = Nothing
    End Sub


    Private Sub ComboBox_Face_Mode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _
        ComboBox_Face_Mode.SelectedIndexChanged
        ' Only the custom-face mode enables the edit tabs; any other index, such as -1 when
        ' nothing is selected, leaves them as they were.
        Select Case ComboBox_Face_Mode.SelectedIndex
            Case 0
                TabControl14.Enabled = False
            Case 1
                TabControl14.Enabled = True
        End Select

    End Sub

    Private Sub ComboBoxHairMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _
        ComboBoxHairMode.SelectedIndexChanged
        ' Modes 0 and 2 enable the same controls; only the bin mode moves editing to the text box.
        Select Case ComboBoxHairMode.SelectedIndex
            Case 0 ' Mode edition teinte
                PictureBox_Edit_Hairs.Enabled = True
                TextBoxBinHair.Enabled = False

            Case 1 'mode edition par bin
                PictureBox_Edit_Hairs.Enabled = False
                TextBoxBinHair.Enabled = True

            Case 2 'Mode Libre
                PictureBox_Edit_Hairs.Enabled = True
                TextBoxBinHair.Enabled = False
        End Select


    End Sub

    ''' <summary>
    ''' Reads the dt0c entry at row Index, using the table's "Offset" and "Height" columns as the
    ''' byte offset and the compressed length. It then unzips the container and previews its first
    ''' subfile in PictureBox_Face_Preview.
    ''' </summary>
    Private Sub Lire_Face_Data(Index As Integer)
        ' The file is opened fresh on each call, with ReadWrite sharing so other open handles on
        ' the same file do not block it. Each branch below closes it.
        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim Path_Temp_dt0c As String = Application.StartupPath & "\tmp\tmp2\"
        Dim CheminfichierFace As String = Path_Temp_dt0c & "Face_Tmp"

        Dim Offset_File As Long = table_dt0c.Rows(Index).Item("Offset")
        Dim LengthFile As Long = table_dt0c.Rows(Index).Item("Height")

        ' An empty entry clears the preview, and Face_bin_Unz keeps its previous content.
        If (LengthFile = 0) Then
            PictureBox_Face_Preview.BackgroundImage = Nothing
            Stream_dt0c.Close()
        Else
            ' FileTmp is shared with Lire_Hair_Data, so each call replaces the buffer the other
            ' left.
            ReDim FileTmp(LengthFile - 1)
            Stream_dt0c.Seek(Offset_File, SeekOrigin.Begin)
            Stream_dt0c.Read(FileTmp, 0, LengthFile)
            Stream_dt0c.Close()

            'lecture du fichier

            Dim data_unz() As Byte = New PESLib.Misc.Zlib().DeCompress(FileTmp)
            ' The whole unzipped container is kept, not only the face subfile copied below.
            Face_bin_Unz = data_unz


            Dim FileCount As Integer = BitConverter.ToUInt32(data_unz, &H0)
            ' The container stores the first subfile's start at 0x20 and its length at 0x24. If
            ' they read 0x40 and 0x1000, the face bytes are data_unz[0x40] through
            ' data_unz[0x103F].
            Dim FirstOffset As Long = BitConverter.ToUInt32(data_unz, &H20) 'début des fichiers
            Dim LengthFaceFile As Long = BitConverter.ToUInt32(data_unz, &H24) 'longueur du fichier face

            ' A zero length still gives a one-element array, so the BlockCopy below copies nothing
            ' and Face_Subfile holds a single zero byte.
            If LengthFaceFile = 0 Then
                ReDim Face_Subfile(LengthFaceFile)
            Else
                ReDim Face_Subfile(LengthFaceFile - 1)
            End If

            System.Buffer.BlockCopy(data_unz, FirstOffset, Face_Subfile, 0, LengthFaceFile)

            '------------------------------------------------------------
            'Chargement de la Face
            '------------------------------------------------------------
            Dim DimensionFace As Integer = Face_Subfile.Length
            Dim Header As Integer = 16
            Dim DimensionFace_Tronc As Integer = DimensionFace - Header
            Dim Face_Tronc() As Byte = New Byte(DimensionFace_Tronc) {}
            System.Buffer.BlockCopy(Face_Subfile, Header, Face_Tronc, 0, DimensionFace_Tronc)

            '------------------------------------------------------------
            'charge l'image de face dans le picturebox
            '------------------------------------------------------------
            Dim bit1 As Image = Image.FromStream(Decode_Image(Face_Subfile))
            ' This path sets BackgroundImage, while Lire_Face_Kitserver sets Image on the same
            ' box; they are separate layers.
            PictureBox_Face_Preview.BackgroundImage = bit1

        End If
    End Sub


    ''' <summary>
    ''' Same steps as Lire_Face_Data on the same dt0c file and table columns, but the results go to
    ''' Hair_bin_Unz, Hair_Subfile and PictureBox_Hairs_Preview.
    ''' </summary>
    Private Sub Lire_Hair_Data(Index As Integer)

        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim Path_Temp_dt0c As String = Application.StartupPath & "\tmp\tmp2\"
        Dim CheminfichierHair As String = Path_Temp_dt0c & "Hair_Tmp"

        Dim Offset_File As Long = table_dt0c.Rows(Index).Item("Offset")
        Dim LengthFile As Long = table_dt0c.Rows(Index).Item("Height")

        ' An empty entry clears the hair preview, and Hair_bin_Unz keeps its previous value.
        If (LengthFile = 0) Then
            PictureBox_Hairs_Preview.BackgroundImage = Nothing
            Stream_dt0c.Close()
        Else
            ReDim FileTmp(LengthFile - 1)
            Stream_dt0c.Seek(Offset_File, SeekOrigin.Begin)
            Stream_dt0c.Read(FileTmp, 0, LengthFile)
            Stream_dt0c.Close()

            'lecture du fichier

            Dim data_unz() As Byte = New PESLib.Misc.Zlib().DeCompress(FileTmp)
            Hair_bin_Unz = data_unz


            Dim FileCount As Integer = BitConverter.ToUInt32(data_unz, &H0)
            ' Same container layout as the face entry: first subfile start at 0x20 and its length
            ' at 0x24 of the unzipped data.
            Dim FirstOffset As Long = BitConverter.ToUInt32(data_unz, &H20) 'début des fichiers
            Dim LengthHairFile As Long = BitConverter.ToUInt32(data_unz, &H24) 'longueur du fichier Hair

            ' A zero length gives a one-element array, and the copy below then moves no bytes.
            If LengthHairFile = 0 Then
                ReDim Hair_Subfile(LengthHairFile)
            Else
                ReDim Hair_Subfile(LengthHairFile - 1)
            End If

            System.Buffer.BlockCopy(data_unz, FirstOffset, Hair_Subfile, 0, LengthHairFile)

            '------------------------------------------------------------
            'Chargement des cheveux
            '------------------------------------------------------------
            Dim DimensionFace As Integer = Hair_Subfile.Length
            Dim Header As Integer = 16
            Dim DimensionHair_Tronc As Integer = DimensionFace - Header
            Dim Hair_Tronc() As Byte = New Byte(DimensionHair_Tronc) {}
            System.Buffer.BlockCopy(Hair_Subfile, Header, Hair_Tronc, 0, DimensionHair_Tronc)

            '------------------------------------------------------------
            'charge l'image des cheveux dans le picturebox
            '------------------------------------------------------------
            Dim bit1 As Image = Image.FromStream(Decode_Image(Hair_Subfile))
            PictureBox_Hairs_Preview.BackgroundImage = bit1

        End If
    End Sub

    ''' <summary>
    ''' Loads a face from a loose Kitserver file instead of dt0c, found by the "_&lt;Slot&gt;.bin"
    ''' suffix in the graphics folder.
    ''' </summary>
    Private Sub Lire_Face_Kitserver(Slot As Integer)

        ' Resetting the path first keeps a file found for an earlier slot from being loaded when
        ' this slot has none.
        Path_Faces = Nothing
        If Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            ' When several files match "*_<Slot>.bin", the last one enumerated wins. When none
            ' match, Path_Faces stays empty.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
                Path_Kitserver_Graphics_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*_" & Slot & ".bin")
                Path_Faces = foundFile
            Next
        End If

        ' File.Exists returns False for Nothing, so a missing folder or no matching file skips the
        ' whole load.
        If File.Exists(Path_Faces) Then


            mZlib.BeforeDecompress(Path_Faces)

            'lecture du fichier
            Dim data_unz() As Byte = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Faces))
            ' The unzipped file is stored in the same Face_bin_Unz field that Lire_Face_Data
            ' fills, so whichever ran last wins.
            Face_bin_Unz = data_unz

            Dim FileCount As Integer
            Dim LengthFile As Long
            Dim FirstOffset As Long 'début des fichiers

            FileCount = BitConverter.ToUInt32(data_unz, &H0)
            FirstOffset = BitConverter.ToUInt32(data_unz, &H20) 'début des fichiers
            ' The file uses the dt0c container layout: first subfile start at 0x20 and its length
            ' at 0x24.
            LengthFile = BitConverter.ToUInt32(data_unz, &H24)

            ' An empty subfile clears BackgroundImage, while a loaded one sets Image below.
            If (LengthFile = 0) Then
                PictureBox_Face_Preview.BackgroundImage = Nothing
            Else
                ReDim Face_Subfile(LengthFile - 1)
                System.Buffer.BlockCopy(data_unz, FirstOffset, Face_Subfile, 0, LengthFile)

                '------------------------------------------------------------
                'charge l'image dans le picturebox
                '------------------------------------------------------------

                PictureBox_Face_Preview.Image = Image.FromStream(Decode_Image(Face_Subfile))


            End If

        End If
    End Sub

    ''' <summary>
    ''' Because state_button is True, the first Case evaluates to False and the second to True, so
    ''' they match the unchecked and checked states of the button.
    ''' </summary>
    Private Sub ToolStripButton_Show_Face_Texture_Click(sender As System.Object, e As System.EventArgs) Handles _
        ToolStripButton_Show_Face_Texture.Click
        'gestion du changement d'image du bouton en fonction de l'Etat Check ou pas
        Dim state_button As Boolean = True
        
        Select Case ToolStripButton_Show_Face_Texture.Checked
            Case state_button = False
                ToolStripButton_Show_Face_Texture.Image = My.Resources.No_Show_16
            Case state_button = True
                ToolStripButton_Show_Face_Texture.Image = My.Resources.Show
        End Select

    End Sub

    ''' <summary>
    ''' Same icon swap as the face texture button, applied to the hair texture button.
    ''' </summary>
    Private Sub ToolStripButton_Show_Hair_Texture_Click(sender As System.Object, e As System.EventArgs) Handles _
        ToolStripButton_Show_Hair_Texture.Click
        'gestion du changement d'image du bouton en fonction de l'Etat Check ou pas
        Dim state_button As Boolean = True

        Select Case ToolStripButton_Show_Hair_Texture.Checked
            Case state_button = False
                ToolStripButton_Show_Hair_Texture.Image = My.Resources.No_Show_16
            Case state_button = True
                ToolStripButton_Show_Hair_Texture.Image = My.Resources.Show
        End Select

    End Sub


#End Region

#Region "Region Face BIN Choix des Visages 2013"

    Private Sub ComboBoxScanFaceFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
        ComboBoxScanFaceFile.SelectedIndexChanged
        If ComboBoxScanFaceFile.Focused Then

        End If
    End Sub

#End Region

#Region "Region Ajout Beard 2013"

    Private Sub ComboBox_Beard_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
        ComboBox_Beard_Type.SelectedIndexChanged
        ' The index picks the beard preview file, with padding that keeps three digits: 7 gives
        ' edit_hige_007.tex.png and 15 gives edit_hige_015.tex.png. An index outside 0 to 29
        ' leaves the preview as it was.
        Select Case ComboBox_Beard_Type.SelectedIndex
            Case 0
                ' Index 0 has no beard, so the colour controls are disabled and the swatch is
                ' reset to WhiteSmoke.
                ComboBox42.Enabled = False
                PictureBox_Beard_Color.Enabled = False
                PictureBox_Beard_Color.BackColor = System.Drawing.Color.WhiteSmoke
                ' Image.FromFile throws if the PNG is missing, and it keeps the file open for as
                ' long as the image is in use.
                PictureBox_Edit_Beard.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath +
                                                                                      "\Ressources\Beards\edit_hige_00" &
                                                                                      ComboBox_Beard_Type.SelectedIndex _
                                                                                      & ".tex.png")
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9
                ComboBox42.Enabled = True
                PictureBox_Beard_Color.Enabled = True
                PictureBox_Edit_Beard.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath +
                                                                                      "\Ressources\Beards\edit_hige_00" &
                                                                                      ComboBox_Beard_Type.SelectedIndex _
                                                                                      & ".tex.png")
            Case 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29
                ComboBox42.Enabled = True
                PictureBox_Beard_Color.Enabled = True
                PictureBox_Edit_Beard.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath +
                                                                                      "\Ressources\Beards\edit_hige_0" &
                                                                                      ComboBox_Beard_Type.SelectedIndex _
                                                                                      & ".tex.png")
        End Select
    End Sub


    Private Sub PictureBox_Beard_Color_Click(sender As Object, e As EventArgs) Handles PictureBox_Beard_Color.Click
        ' The dialog starts from the swatch's red, green and blue only, so the colour it returns
        ' is fully opaque. Cancelling leaves the swatch unchanged.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(PictureBox_Beard_Color.BackColor.R,
                                                           PictureBox_Beard_Color.BackColor.G,
                                                           PictureBox_Beard_Color.BackColor.B)
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            PictureBox_Beard_Color.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureBox_Hair_Color_Click(sender As Object, e As EventArgs) Handles PictureBox_Hair_Color.Click
        ' Same pick-and-store steps as the beard swatch, applied to the hair colour box.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(PictureBox_Hair_Color.BackColor.R,
                                                           PictureBox_Hair_Color.BackColor.G,
                                                           PictureBox_Hair_Color.BackColor.B)
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            PictureBox_Hair_Color.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub PictureBox_Acc_Hair_Color_Click(sender As Object, e As EventArgs) Handles _
        PictureBox_Acc_Hair_Color.Click

        ' Same pick-and-store steps, applied to the accessory hair colour box.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(PictureBox_Acc_Hair_Color.BackColor.R,
                                                           PictureBox_Acc_Hair_Color.BackColor.G,
                                                           PictureBox_Acc_Hair_Color.BackColor.B)
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            PictureBox_Acc_Hair_Color.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub PictureBox_Eyebrow_Color_Click(sender As Object, e As EventArgs) Handles _
        PictureBox_Eyebrow_Color.Click
        ' Same pick-and-store steps, applied to the eyebrow colour box.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(PictureBox_Eyebrow_Color.BackColor.R,
                                                           PictureBox_Eyebrow_Color.BackColor.G,
                                                           PictureBox_Eyebrow_Color.BackColor.B)
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            PictureBox_Eyebrow_Color.BackColor = ColorDialog1.Color
        End If
    End Sub

#End Region

#Region "Region Pied Fort"

    Private Sub ComboPiedFort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
        ComboPiedFort.SelectedIndexChanged
        ' Index 0 means right foot and 1 means left foot. Setting Checked here fires both radio
        ' handlers, which then update the foot images.
        Select Case ComboPiedFort.SelectedIndex
            Case 0
                RadioButton_Left_Foot.Checked = False
                RadioButton_Right_Foot.Checked = True
            Case 1
                RadioButton_Left_Foot.Checked = True
                RadioButton_Right_Foot.Checked = False
        End Select
    End Sub

    ''' <summary>
    ''' Each foot handler sets both images, so the pair ends up consistent whichever handler fires
    ''' last.
    ''' </summary>
    Private Sub RadioButton_Left_Foot_CheckedChanged(sender As Object, e As EventArgs) Handles _
        RadioButton_Left_Foot.CheckedChanged
        If RadioButton_Left_Foot.Checked Then
            ' Only a user click on the radio, when it has focus, writes back to the combo. Changes
            ' made by the combo itself do not bounce back.
            If RadioButton_Left_Foot.Focused Then
                ComboPiedFort.SelectedIndex = 1
            End If
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_ON
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_OFF
        Else
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_OFF
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_ON
        End If
    End Sub

    Private Sub RadioButton_Right_Foot_CheckedChanged(sender As Object, e As EventArgs) Handles _
        RadioButton_Right_Foot.CheckedChanged
        If RadioButton_Right_Foot.Checked Then
            If RadioButton_Right_Foot.Focused Then
                ComboPiedFort.SelectedIndex = 0
            End If
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_OFF
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_ON
        Else
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_ON
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_OFF
        End If
    End Sub

    Private Sub Button_Calculate_Reputation_Click(sender As System.Object, e As System.EventArgs) Handles _
        Button_Calculate_Reputation.Click
        ' Maps the Overall field to a reputation from 1 to 7; for example, 80 falls in 79 to 81
        ' and gives 5. A value outside 0 to 99 leaves the reputation unchanged.
        Select Case Overall
            Case 0 To 69
                NumericUpDownReputation.Value = 1
            Case 70 To 72
                NumericUpDownReputation.Value = 2
            Case 73 To 75
                NumericUpDownReputation.Value = 3
            Case 76 To 78
                NumericUpDownReputation.Value = 4
            Case 79 To 81
                NumericUpDownReputation.Value = 5
            Case 82 To 84
                NumericUpDownReputation.Value = 6
            Case 85 To 99
                NumericUpDownReputation.Value = 7
        End Select

    End Sub

    Private Sub NumericUpDownReputation_ValueChanged(sender As System.Object, e As System.EventArgs) Handles _
        NumericUpDownReputation.ValueChanged
        ' Fills the first n star boxes, in the order 24, 25, 28, 30, 31, 32, 33, with Rep2 and
        ' clears the rest; a value of 4 fills boxes 24 to 30. Setting Value from the calculate
        ' button also runs this handler.
        Select Case NumericUpDownReputation.Value
            Case 0
                PictureBox24.Image = Nothing
                PictureBox25.Image = Nothing
                PictureBox28.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing
            Case 1
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = Nothing
                PictureBox28.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing
            Case 2
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing
            Case 3
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing
            Case 4
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing
            Case 5
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = My.Resources.Rep2
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing
            Case 6
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = My.Resources.Rep2
                PictureBox32.Image = My.Resources.Rep2
                PictureBox33.Image = Nothing
            Case 7
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = My.Resources.Rep2
                PictureBox32.Image = My.Resources.Rep2
                PictureBox33.Image = My.Resources.Rep2
        End Select
    End Sub

#End Region

#Region "Region Aide character Map"


    Private Sub Button_character_Map_Click(sender As System.Object, e As System.EventArgs) Handles _
        Button_character_Map.Click

        ' Process.Start throws if charmap.exe is absent from the Ressources folder.
        Dim p As New Process()
        p.StartInfo.FileName = Application.StartupPath & "\Ressources\charmap.exe"
        p.Start()
    End Sub

#End Region

#Region "Region Test Colorisation Radar"

    'Surcharge Facette (Radar)
    Private Sub NUD_Attacking_Prowess_ValueChanged(sender As Object, e As EventArgs) Handles _
        NUD_Attacking_Prowess.ValueChanged
        ' Values below 40 store 40 in the field while the control keeps its own value, so 37 draws
        ' as 40 on a white box. Higher bands only change the colour; for example, 92 stores 92 and
        ' turns the box orange. A value of 100 or more matches no case, so the field keeps its old
        ' value, and the radar is still redrawn from the fields.
        Select Case NUD_Attacking_Prowess.Value
            Case 0 To 39
                Attacking_Prowess = 40
                NUD_Attacking_Prowess.BackColor = System.Drawing.Color.White
            Case 40 To 74
                Attacking_Prowess = Convert.ToInt32(NUD_Attacking_Prowess.Value)
                NUD_Attacking_Prowess.BackColor = System.Drawing.Color.White
            Case 75 To 79
                Attacking_Prowess = Convert.ToInt32(NUD_Attacking_Prowess.Value)
                NUD_Attacking_Prowess.BackColor = System.Drawing.Color.GreenYellow
            Case 80 To 89
                Attacking_Prowess = Convert.ToInt32(NUD_Attacking_Prowess.Value)
                NUD_Attacking_Prowess.BackColor = System.Drawing.Color.Yellow
            Case 90 To 94
                Attacking_Prowess = Convert.ToInt32(NUD_Attacking_Prowess.Value)
                NUD_Attacking_Prowess.BackColor = System.Drawing.Color.Orange
            Case 95 To 99
                Attacking_Prowess = Convert.ToInt32(NUD_Attacking_Prowess.Value)
                NUD_Attacking_Prowess.BackColor = System.Drawing.Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Same floor of 40 and colour bands as Attacking Prowess, stored in Ball_Control before the
    ''' radar is redrawn.
    ''' </summary>
    Private Sub NUD_Ball_Control_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ball_Control.ValueChanged
        Select Case NUD_Ball_Control.Value
            Case 0 To 39
                Ball_Control = 40
                NUD_Ball_Control.BackColor = System.Drawing.Color.White
            Case 40 To 74
                Ball_Control = Convert.ToInt32(NUD_Ball_Control.Value)
                NUD_Ball_Control.BackColor = System.Drawing.Color.White
            Case 75 To 79
                Ball_Control = Convert.ToInt32(NUD_Ball_Control.Value)
                NUD_Ball_Control.BackColor = System.Drawing.Color.GreenYellow
            Case 80 To 89
                Ball_Control = Convert.ToInt32(NUD_Ball_Control.Value)
                NUD_Ball_Control.BackColor = System.Drawing.Color.Yellow
            Case 90 To 94
                Ball_Control = Convert.ToInt32(NUD_Ball_Control.Value)
                NUD_Ball_Control.BackColor = System.Drawing.Color.Orange
            Case 95 To 99
                Ball_Control = Convert.ToInt32(NUD_Ball_Control.Value)
                NUD_Ball_Control.BackColor = System.Drawing.Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Same floor of 40 and colour bands, stored in Dribbling before the radar is redrawn.
    ''' </summary>
    Private Sub NUD_Dribbling_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Dribbling.ValueChanged
        Select Case NUD_Dribbling.Value
            Case 0 To 39
                Dribbling = 40
                NUD_Dribbling.BackColor = System.Drawing.Color.White
            Case 40 To 74
                Dribbling = Convert.ToInt32(NUD_Dribbling.Value)
                NUD_Dribbling.BackColor = System.Drawing.Color.White
            Case 75 To 79
                Dribbling = Convert.ToInt32(NUD_Dribbling.Value)
                NUD_Dribbling.BackColor = System.Drawing.Color.GreenYellow
            Case 80 To 89
                Dribbling = Convert.ToInt32(NUD_Dribbling.Value)
                NUD_Dribbling.BackColor = System.Drawing.Color.Yellow
            Case 90 To 94
                Dribbling = Convert.ToInt32(NUD_Dribbling.Value)
                NUD_Dribbling.BackColor = System.Drawing.Color.Orange
            Case 95 To 99
                Dribbling = Convert.ToInt32(NUD_Dribbling.Value)
                NUD_Dribbling.BackColor = System.Drawing.Color.Red
        End Select
        Afficher_Radar()
    End Sub

#End Region

#End Region


End Class
