' Shows the boots preview and manages the accessory, colour-swatch and skill-card controls on the
' player editing form. The boots preview source depends on the edit mode. DB mode reads a
' compressed block from a container file, decompresses it and picks one image entry. The kitserver
' modes pick an entry from buffers that were decompressed earlier and kept in shared fields. The
' OF modes load a PNG named after the boots ID. Boots indexes below NB_Boots_DB_2013 use the main
' preview data, and higher indexes are shifted into the extra DLC data. Shared fields carry state
' between calls: Boots_bin_Unz, Extra_DLC_Boots_Preview_Unz, FileTmp, Boots_Subfile and the card
' counter Count_Cards.
Imports PESLib_HxD
Imports PESLib.Checksums
Imports PESLib
Imports System.Windows.Forms
Imports PES2014Lib
Imports DevExpress.XtraEditors.Mask
Imports System.Data.OleDb
Imports ComponentFactory.Krypton.Toolkit
Imports PES2013Lib
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PelsaVan.Serveur_Web
Imports System
Imports System.Text
Imports System.IO
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports nQuant
Imports System.CodeDom.Compiler
Imports DevExpress.XtraEditors
Imports System.IO.File
Imports PES2014Lib.Parametres_2014
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.Parametres_2013
Partial Public Class Players_2014_Form
    ''' <summary>
    ''' Chooses the preview source from the EDIT_MODE string. A mode string that matches none of the
    ''' four cases leaves the preview as it was.
    ''' </summary>
    Private Sub AfficherBoot(ByVal index As Integer)

        Select Case Parametres_Generaux.EDIT_MODE

            Case "DB_MODE"

                Select Case index
                    ' Splits one index space across two data sets. With a main count of 50, index
                    ' 49 reads main entry 49, while index 52 reads extra entry 52 - 50 = 2. The
                    ' Slot argument only matters in DB mode, where it picks the container row to
                    ' open.
                    Case 0 To NB_Boots_DB_2013 - 1
                        'Lire le fichier Boots_Preview_File
                        Lire_Boots_Preview_DB(Parametres_2013.Slot_Boots_Preview_2013, index)

                    ' Every index at or above the main count lands here, including values beyond
                    ' the extra data's entries.
                    Case Else
                        'Lire le fichier Extra_DLC_Boots_Preview_File
                        Lire_Extra_DLC_Boots_Preview_DB(Parametres_2013.Extra_DLC_Boots_Preview_2013, index - NB_Boots_DB_2013)

                End Select

            ' The kitserver readers work on buffers already held in memory, so both preview files
            ' must exist before either buffer is used.
            Case "KITSERVER_MODE"


                ' VB's And evaluates both calls and requires both files. If either is missing,
                ' nothing is drawn and the previous image stays on screen.
                If ExistFile(Path_Boots_Preview_File) And ExistFile(Path_Extra_DLC_Boots_Preview_File) Then


                    ' Uses the same index split as DB mode, but reads from the in-memory buffers
                    ' without touching the container files.
                    Select Case index
                        Case 0 To NB_Boots_DB_2013 - 1
                            'Lire le fichier Boots_Preview_File
                            Lire_Boots_Preview_Kitserver(Parametres_2013.Slot_Boots_Preview_2013, index)

                        Case Else
                            'Lire le fichier Extra_DLC_Boots_Preview_File
                            Lire_Extra_DLC_Boots_Preview_Kitserver(Parametres_2013.Extra_DLC_Boots_Preview_2013, index - NB_Boots_DB_2013)

                    End Select

                End If


            ' Behaves like kitserver mode when both preview files exist; otherwise it falls back
            ' to the PNG lookup used by OF mode.
            Case "OF_KITSERVER_MODE"


                If ExistFile(Path_Boots_Preview_File) And ExistFile(Path_Extra_DLC_Boots_Preview_File) Then


                    Select Case index
                        Case 0 To NB_Boots_DB_2013 - 1
                            'Lire le fichier Boots_Preview_File
                            Lire_Boots_Preview_Kitserver(Parametres_2013.Slot_Boots_Preview_2013, index)
                            ' Marks the toolbar label with the kitserver icon when the preview
                            ' came from the kitserver buffers. The PNG fallback branch leaves this
                            ' icon unchanged.
                            ToolStripLabel2.Image = My.Resources.ks13_16

                        Case Else
                            'Lire le fichier Extra_DLC_Boots_Preview_File
                            Lire_Extra_DLC_Boots_Preview_Kitserver(Parametres_2013.Extra_DLC_Boots_Preview_2013, index - NB_Boots_DB_2013)
                            ToolStripLabel2.Image = My.Resources.ks13_16
                    End Select
                Else

                    ' The fallback works from a row of Table_Boots_2014, so index must be a valid
                    ' row number in that table, or Rows throws.
                    Dim ID_WEAR As String

                    ' The ID cell is converted to a string implicitly, so numeric IDs are
                    ' accepted.
                    ID_WEAR = Main_Form.Table_Boots_2014.Rows(index)("ID")

                    ' Left-pads the ID to four characters to build the file name. For example, "7"
                    ' becomes "0007" and "123" becomes "0123". IDs of four or more characters are
                    ' used unchanged.
                    Select Case ID_WEAR.Length
                        Case 1
                            ID_WEAR = "000" & ID_WEAR
                        Case 2
                            ID_WEAR = "00" & ID_WEAR
                        Case 3
                            ID_WEAR = "0" & ID_WEAR
                    End Select

                    ' Looks for the PNG in Ressources\Boots under the application's startup
                    ' folder, as edit_spike_ followed by the padded ID.
                    If ExistFile(Application.StartupPath & "\Ressources\Boots\edit_spike_" & ID_WEAR & ".png") = True Then

                        Definir_Fond_Boots(Application.StartupPath & "\Ressources\Boots\edit_spike_" & ID_WEAR & ".png")

                    Else
                        ' When the PNG is missing, this mode clears the background. OF_MODE
                        ' instead shows the built-in default boots image.
                        PictureBoxBoots.BackgroundImage = Nothing
                    End If


                End If


            ' Always uses the PNG lookup, regardless of which preview files exist.
            Case "OF_MODE"

                Dim ID_WEAR As String

                ' Uses the same row lookup and the same four-character padding as the kitserver
                ' fallback above.
                ID_WEAR = Main_Form.Table_Boots_2014.Rows(index)("ID")

                Select Case ID_WEAR.Length
                    Case 1
                        ID_WEAR = "000" & ID_WEAR
                    Case 2
                        ID_WEAR = "00" & ID_WEAR
                    Case 3
                        ID_WEAR = "0" & ID_WEAR
                End Select

                If ExistFile(Application.StartupPath & "\Ressources\Boots\edit_spike_" & ID_WEAR & ".png") = True Then

                    Definir_Fond_Boots(Application.StartupPath & "\Ressources\Boots\edit_spike_" & ID_WEAR & ".png")

                Else
                    ' Falls back to the embedded default boots picture instead of an empty
                    ' background.
                    PictureBoxBoots.BackgroundImage = My.Resources.Default_Boots
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Image.FromFile keeps its source file locked while the image lives. Copying into a new Bitmap
    ''' and disposing the loaded image releases the PNG, so the file can be replaced while the form
    ''' is open.
    ''' </summary>
    Private Sub Definir_Fond_Boots(ByVal Chemin As String)
        ' Keeps a reference to the old background so it can be disposed after the replacement is
        ' in place. This way the control never points at a disposed image.
        Dim Ancienne As Image = PictureBoxBoots.BackgroundImage
        Using Fichier As Image = Image.FromFile(Chemin)
            PictureBoxBoots.BackgroundImage = New Bitmap(Fichier)
        End Using
        ' Disposes the previous background only when one existed and the default-resource check
        ' passes.
        If Ancienne IsNot Nothing AndAlso Ancienne IsNot My.Resources.Default_Boots Then Ancienne.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the compressed block for Slot from the dt0c file, using the offset and size stored in
    ''' table_dt0c. It decompresses the block into Boots_bin_Unz and then decodes entry Index_Image
    ''' into PictureBoxBoots.Image. FileTmp and Boots_Subfile are overwritten on each call.
    ''' </summary>
    Public Sub Lire_Boots_Preview_DB(ByVal Slot As Integer, ByVal Index_Image As Integer)
        '***************************************************************************
        '* Reads the Boots preview (dds images) file from the given Slot and position
        '***************************************************************************
        '***************************************************************************
        '* Lit le fichier Boots Preview (images dds) à la position voulues
        '***************************************************************************
        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        '******************************************************************************
        Dim CurrentOffset As Long = table_dt0c.Rows(Slot)("Offset")
        ' The Height column holds the byte length of the compressed block for this slot.
        Dim Current_Size As Long = table_dt0c.Rows(Slot)("Height")

        ' A zero length marks an empty slot. The stream is closed before returning, so the file is
        ' not left open. Boots_bin_Unz keeps whatever it held before.
        If Current_Size = 0 Then ' Slot vide
            Stream_dt0c.Close()
            PictureBoxBoots.BackgroundImage = Nothing
            PictureBoxBoots.Image = Nothing
            Exit Sub
        End If

        '******************************************************************************
        ReDim FileTmp((Current_Size - 1))
        '******************************************************************************
        Stream_dt0c.Seek(CurrentOffset, SeekOrigin.Begin)
        ' Reads exactly the compressed length into FileTmp, which was sized to Current_Size bytes
        ' just above.
        Stream_dt0c.Read(FileTmp, 0, Current_Size)
        Stream_dt0c.Close()
        '******************************************************************************
        Dim zlib As New PESLib.Misc.Zlib
        ' Stores the decompressed container in a shared field, so Lire_Boots_Preview_Kitserver can
        ' later read entries from it without reopening the file.
        Boots_bin_Unz = zlib.DeCompress(FileTmp)
        '******************************************************************************
        Dim nb_Of_Boots_Bin_Slots As Integer = BitConverter.ToUInt32(Boots_bin_Unz, 0)
        ' The entry table starts at byte 8, and each entry is 12 bytes wide. Position is at 8 + 12
        ' * Index_Image and size is 4 bytes later. For Index_Image 3, the position is read from
        ' byte 44 and the size from byte 48. Positions are measured from the start of the
        ' decompressed buffer.
        Dim Position_Boots_Image As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8 + (Index_Image * 12)) 'Posiion de l'Image dans le fichier
        Dim FileSize_Boots_Image As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8 + 4 + (Index_Image * 12)) 'On récupère la taille de l'image

        ' A zero-size entry means no image for this boots. Both picture layers are cleared so a
        ' stale preview is not shown.
        If FileSize_Boots_Image = 0 Then
            PictureBoxBoots.BackgroundImage = Nothing
            PictureBoxBoots.Image = Nothing
            Exit Sub
        End If

        ' Sizes Boots_Subfile to exactly the entry length. For example, a 2048-byte entry gives
        ' indices 0 to 2047, so BlockCopy fills it completely.
        ReDim Boots_Subfile(FileSize_Boots_Image - 1)
        Buffer.BlockCopy(Boots_bin_Unz, Position_Boots_Image, Boots_Subfile, 0, FileSize_Boots_Image) 'on copie le fichier depuis la position souhaiter

        ' Decode_Image turns the raw entry bytes into a stream that Image.FromStream can read.
        Dim MS As IO.MemoryStream = Traitement_Images.Decode_Image(Boots_Subfile)

        ' Image.FromStream needs its stream to remain open for as long as the image is used, so MS
        ' is left open here. Only the foreground Image is set; BackgroundImage is untouched.
        PictureBoxBoots.Image = Image.FromStream(MS)

    End Sub

    ''' <summary>
    ''' Same entry extraction as Lire_Boots_Preview_DB, but it reads from Boots_bin_Unz as it
    ''' already stands and ignores Slot. Boots_bin_Unz must already hold a decompressed container,
    ''' or BitConverter throws.
    ''' </summary>
    Public Sub Lire_Boots_Preview_Kitserver(ByVal Slot As Integer, ByVal Index_Image As Integer)
        Dim nb_Of_Boots_Bin_Slots As Integer = BitConverter.ToUInt32(Boots_bin_Unz, 0)
        ' Uses the same 12-byte entry layout starting at byte 8. For example, Index_Image 0 reads
        ' its position from byte 8 and its size from byte 12.
        Dim Position_Boots_Image As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8 + (Index_Image * 12)) 'Posiion de l'Image dans le fichier
        Dim FileSize_Boots_Image As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8 + 4 + (Index_Image * 12)) 'On récupère la taille de l'image

        ' Zero size clears both picture layers, matching the DB reader's behaviour.
        If FileSize_Boots_Image = 0 Then
            PictureBoxBoots.BackgroundImage = Nothing
            PictureBoxBoots.Image = Nothing
            Exit Sub
        End If

        ' Overwrites the shared Boots_Subfile, which the DB readers also reuse.
        ReDim Boots_Subfile(FileSize_Boots_Image - 1)
        Buffer.BlockCopy(Boots_bin_Unz, Position_Boots_Image, Boots_Subfile, 0, FileSize_Boots_Image) 'on copie le fichier depuis la position souhaiter

        Dim MS As IO.MemoryStream = Traitement_Images.Decode_Image(Boots_Subfile)

        ' The decoded stream stays open for the image's lifetime, for the same reason as in the DB
        ' reader.
        PictureBoxBoots.Image = Image.FromStream(MS)

    End Sub

    ''' <summary>
    ''' Same flow as Lire_Boots_Preview_DB, but it uses the dt0f file and table_dt0f. It leaves its
    ''' decompressed data in Extra_DLC_Boots_Preview_Unz for the extra kitserver reader. Index_Image
    ''' is already shifted by AfficherBoot, so 0 is the first extra entry.
    ''' </summary>
    Private Sub Lire_Extra_DLC_Boots_Preview_DB(ByVal Slot As Integer, ByVal Index_Image As Integer)
        '***************************************************************************
        '* Reads the Boots Uniform preview (dds images) file from the given Slot and position
        '***************************************************************************
        '***************************************************************************
        '* Lit le fichier Boots Uniform Preview (images dds) à la position voulues
        '***************************************************************************
        Stream_dt0f = New FileStream(Path_dt0f, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        '******************************************************************************
        Dim CurrentOffset As Long = table_dt0f.Rows(Slot)("Offset")
        ' As with dt0c, the Height column gives the compressed block's byte length.
        Dim Current_Size As Long = table_dt0f.Rows(Slot)("Height")

        ' An empty slot closes the stream and clears the preview. The extra buffer keeps its
        ' previous contents.
        If Current_Size = 0 Then ' Slot vide
            Stream_dt0f.Close()
            PictureBoxBoots.BackgroundImage = Nothing
            PictureBoxBoots.Image = Nothing
            Exit Sub
        End If

        '******************************************************************************
        ReDim FileTmp((Current_Size - 1))
        '******************************************************************************
        Stream_dt0f.Seek(CurrentOffset, SeekOrigin.Begin)
        ' Reads the compressed block at the row's offset into the shared FileTmp array.
        Stream_dt0f.Read(FileTmp, 0, Current_Size)
        Stream_dt0f.Close()
        '******************************************************************************
        Dim zlib As New PESLib.Misc.Zlib
        ' The result is kept in a shared field that the extra kitserver reader depends on.
        Extra_DLC_Boots_Preview_Unz = zlib.DeCompress(FileTmp) 'extraction
        '******************************************************************************

        Dim nb_Of_Boots_Bin_Slots As Integer = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 0)

        ' The extra container uses the same entry layout as the main one. Shifted index 2 reads
        ' its position at byte 32 and its size at byte 36.
        Dim Position_Boots_Image As Long = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 8 + (Index_Image * 12)) 'Posiion de l'Image dans le fichier
        Dim FileSize_Boots_Image As Long = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 8 + 4 + (Index_Image * 12)) 'On récupère la taille de l'image

        ' An empty entry clears the preview rather than decoding zero bytes.
        If FileSize_Boots_Image = 0 Then
            PictureBoxBoots.BackgroundImage = Nothing
            PictureBoxBoots.Image = Nothing
            Exit Sub
        End If

        ' Copies the entry out of the extra buffer into the shared Boots_Subfile.
        ReDim Boots_Subfile(FileSize_Boots_Image - 1)
        Buffer.BlockCopy(Extra_DLC_Boots_Preview_Unz, Position_Boots_Image, Boots_Subfile, 0, FileSize_Boots_Image) 'on copie le fichier depuis la position souhaiter

        Dim MS As IO.MemoryStream = Traitement_Images.Decode_Image(Boots_Subfile)

        ' Shows the decoded extra image in the foreground layer.
        PictureBoxBoots.Image = Image.FromStream(MS)

    End Sub

    ''' <summary>
    ''' Reads an entry from Extra_DLC_Boots_Preview_Unz without touching any file, and ignores Slot.
    ''' The buffer must already hold decompressed extra data.
    ''' </summary>
    Private Sub Lire_Extra_DLC_Boots_Preview_Kitserver(ByVal Slot As Integer, ByVal Index_Image As Integer)
        Dim nb_Of_Boots_Bin_Slots As Integer = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 0)

        ' Entry offsets come from the shifted index, with the same 8-byte header and 12-byte
        ' stride.
        Dim Position_Boots_Image As Long = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 8 + (Index_Image * 12)) 'Posiion de l'Image dans le fichier
        Dim FileSize_Boots_Image As Long = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 8 + 4 + (Index_Image * 12)) 'On récupère la taille de l'image

        ' Zero size clears both layers, as in the other readers.
        If FileSize_Boots_Image = 0 Then
            PictureBoxBoots.BackgroundImage = Nothing
            PictureBoxBoots.Image = Nothing
            Exit Sub
        End If

        ReDim Boots_Subfile(FileSize_Boots_Image - 1)
        Buffer.BlockCopy(Extra_DLC_Boots_Preview_Unz, Position_Boots_Image, Boots_Subfile, 0, FileSize_Boots_Image) 'on copie le fichier depuis la position souhaiter

        ' Decodes the entry through the same routine used for main previews.
        Dim MS As IO.MemoryStream = Traitement_Images.Decode_Image(Boots_Subfile)

        PictureBoxBoots.Image = Image.FromStream(MS)

    End Sub

    ''' <summary>
    ''' Index 0 locks the three accessory groups and selects the last boots entry. Index 1 unlocks
    ''' the groups, and also creates an appearance record if the player has none. Other indexes,
    ''' such as -1, change nothing.
    ''' </summary>
    Private Sub ComboBox_Accessories_Mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Accessories_Mode.SelectedIndexChanged
        Select Case ComboBox_Accessories_Mode.SelectedIndex
            Case 0 'Default

                GroupControl_Accessories.Enabled = False
                GroupControl_Strip_Style.Enabled = False
                GroupControl_Boots.Enabled = False

                ComboBox_Boots_Player.SelectedIndex = ComboBox_Boots_Player.Items.Count - 1

            Case 1 'Custom

                ' An empty string from the reverse lookup means the current player has no
                ' appearance record yet, so one is built from the default template.
                If Find_Player_Index_Appearance_Reverse_2014(Main_Form.Table_Players_2014.Rows(Current_Player_Index)("ID")) = "" Then


                    GroupControl_Accessories.Enabled = True
                    GroupControl_Strip_Style.Enabled = True
                    GroupControl_Boots.Enabled = True

                    ' Loads the template record from the default appearance file into
                    ' srcPlayer_Appearance.
                    srcPlayer_Appearance = File.ReadAllBytes(Path_Default_Players_Appearance_2014)

                    Dim Players_Index As Integer = Main_Form.Table_Players_2014.Rows(Current_Player_Index)("ID")
                    ' Stamps the player ID into the first 4 bytes in little-endian order. ID 1234
                    ' (hex 04D2) is written as D2 04 00 00.
                    Buffer.BlockCopy(BitConverter.GetBytes(Players_Index), 0, srcPlayer_Appearance, 0, 4)

                    ' Counts appearance rows with an ID above 0. Sorting does not change the
                    ' count; only the filter does.
                    Dim viewer = (New DataView(Main_Form.Table_Players_Appearance_2014))
                    viewer.Sort = "ID"
                    viewer.RowFilter = "ID > 0"

                    Dim NB_Players_In_Game As Integer = viewer.Count

                    ' Appends the record right after the existing ones. The destination offset is
                    ' the record length times the count, so with 100 records it lands at 100
                    ' record lengths. Players_Appearance_Data_OF2014 must have room for that
                    ' record, or BlockCopy throws.
                    Buffer.BlockCopy(srcPlayer_Appearance, 0, Players_Appearance_Data_OF2014, Data_Players_Appearance_Lenght_2014 * NB_Players_In_Game, Data_Players_Appearance_Lenght_2014)

                    ' Reads back the record just written at that same position, then refreshes the
                    ' player list.
                    LireDataPlayer_Appearance_2014(NB_Players_In_Game)
                    AfficherListPlayer()

                    MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    'Player Already got Edits
                    GroupControl_Accessories.Enabled = True
                    GroupControl_Strip_Style.Enabled = True
                    GroupControl_Boots.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Index 0 disables both pairs, 1 enables only the CWBR pair, 2 only the CWBL pair, and 3 both.
    ''' Any other value leaves the enabled states unchanged.
    ''' </summary>
    Private Sub ComboBox_Wristband_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Wristband.SelectedIndexChanged
        Select Case ComboBox_Wristband.SelectedIndex
            Case 0
                ComboBox_CWBR.Enabled = False
                TextBoxCWBR.Enabled = False

                ComboBox_CWBL.Enabled = False
                TextBoxCWBL.Enabled = False

            Case 1
                ComboBox_CWBR.Enabled = True
                TextBoxCWBR.Enabled = True

                ComboBox_CWBL.Enabled = False
                TextBoxCWBL.Enabled = False

            Case 2
                ComboBox_CWBR.Enabled = False
                TextBoxCWBR.Enabled = False

                ComboBox_CWBL.Enabled = True
                TextBoxCWBL.Enabled = True


            Case 3
                ComboBox_CWBR.Enabled = True
                TextBoxCWBR.Enabled = True

                ComboBox_CWBL.Enabled = True
                TextBoxCWBL.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Maps palette indexes 0 to 7 to swatch colours, and everything else to the system Control
    ''' colour. The CWBL and spectacles handlers use the same palette, so changes should be made in
    ''' all three.
    ''' </summary>
    Private Sub ComboBox_CWBR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_CWBR.SelectedIndexChanged

        Select Case ComboBox_CWBR.SelectedIndex
            Case 0
                TextBoxCWBR.BackColor = Color.White

            Case 1
                TextBoxCWBR.BackColor = Color.Black

            Case 2
                TextBoxCWBR.BackColor = Color.Red

            Case 3
                TextBoxCWBR.BackColor = Color.Blue

            Case 4
                TextBoxCWBR.BackColor = Color.Yellow

            Case 5
                TextBoxCWBR.BackColor = Color.Green

            Case 6
                TextBoxCWBR.BackColor = Color.Purple

            Case 7
                TextBoxCWBR.BackColor = Color.Cyan
            Case Else
                TextBoxCWBR.BackColor = Color.FromName("Control")
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same palette as CWBR, applied to the CWBL swatch.
    ''' </summary>
    Private Sub ComboBox_CWBL_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_CWBL.SelectedIndexChanged
        Select Case ComboBox_CWBL.SelectedIndex
            Case 0
                TextBoxCWBL.BackColor = Color.White

            Case 1
                TextBoxCWBL.BackColor = Color.Black

            Case 2
                TextBoxCWBL.BackColor = Color.Red

            Case 3
                TextBoxCWBL.BackColor = Color.Blue

            Case 4
                TextBoxCWBL.BackColor = Color.Yellow

            Case 5
                TextBoxCWBL.BackColor = Color.Green

            Case 6
                TextBoxCWBL.BackColor = Color.Purple

            Case 7
                TextBoxCWBL.BackColor = Color.Cyan
            Case Else
                TextBoxCWBL.BackColor = Color.FromName("Control")
        End Select

    End Sub

    ''' <summary>
    ''' Checked shows bold Arial 9 with "AUTO"; unchecked returns to the form's own Font and "OFF".
    ''' A new Font object is created on each check.
    ''' </summary>
    Private Sub CheckBoxGloves_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Gloves.CheckedChanged
        If CheckBox_Gloves.Checked = True Then
            CheckBox_Gloves.Font = New Font("Arial", 9, Drawing.FontStyle.Bold)
            CheckBox_Gloves.Text = "AUTO"
        Else
            CheckBox_Gloves.Font = Font
            CheckBox_Gloves.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Same toggle style as gloves, but it reads "ON" when checked.
    ''' </summary>
    Private Sub CheckBox_Undershorts_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Undershorts.CheckedChanged
        If CheckBox_Undershorts.Checked = True Then
            CheckBox_Undershorts.Font = New Font("Arial", 9, Drawing.FontStyle.Bold)
            CheckBox_Undershorts.Text = "ON"
        Else
            CheckBox_Undershorts.Font = Font
            CheckBox_Undershorts.Text = "OFF"
        End If
    End Sub


    ''' <summary>
    ''' Same ON/OFF styling as undershorts.
    ''' </summary>
    Private Sub CheckBoxTape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Tape.CheckedChanged
        If CheckBox_Tape.Checked = True Then
            CheckBox_Tape.Font = New Font("Arial", 9, Drawing.FontStyle.Bold)
            CheckBox_Tape.Text = "ON"
        Else
            CheckBox_Tape.Font = Font
            CheckBox_Tape.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Any index other than 0 enables the colour pair, including -1 when nothing is selected.
    ''' </summary>
    Private Sub ComboBoxComboBox_Spectacles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Spectacles.SelectedIndexChanged
        Select Case ComboBox_Spectacles.SelectedIndex
            Case 0 'Off
                ComboBox_Spectacles_Colour.Enabled = False
                TextBox_Spectacles_Colour.Enabled = False

            Case Else
                ComboBox_Spectacles_Colour.Enabled = True
                TextBox_Spectacles_Colour.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same 0 to 7 palette as the wristband swatches.
    ''' </summary>
    Private Sub ComboBox_Spectacles_Colour_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Spectacles_Colour.SelectedIndexChanged
        Select Case ComboBox_Spectacles_Colour.SelectedIndex
            Case 0
                TextBox_Spectacles_Colour.BackColor = Color.White

            Case 1
                TextBox_Spectacles_Colour.BackColor = Color.Black

            Case 2
                TextBox_Spectacles_Colour.BackColor = Color.Red

            Case 3
                TextBox_Spectacles_Colour.BackColor = Color.Blue

            Case 4
                TextBox_Spectacles_Colour.BackColor = Color.Yellow

            Case 5
                TextBox_Spectacles_Colour.BackColor = Color.Green

            Case 6
                TextBox_Spectacles_Colour.BackColor = Color.Purple

            Case 7
                TextBox_Spectacles_Colour.BackColor = Color.Cyan
            Case Else
                TextBox_Spectacles_Colour.BackColor = Color.FromName("Control")
        End Select

    End Sub

    ''' <summary>
    ''' Checked displays "Tight" in bold, and unchecked displays "Baggy".
    ''' </summary>
    Private Sub CheckBox_tight_kit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Strip_Fit.CheckedChanged
        If CheckBox_Strip_Fit.Checked = True Then
            CheckBox_Strip_Fit.Font = New Font("Arial", 9, Drawing.FontStyle.Bold)
            CheckBox_Strip_Fit.Text = "Tight"
        Else
            CheckBox_Strip_Fit.Font = Font
            CheckBox_Strip_Fit.Text = "Baggy"
        End If
    End Sub

    ''' <summary>
    ''' Convert.ToInt32 rounds the Decimal value to the nearest integer, with halves going to the
    ''' even number. Values 1 to 6 get a tone; anything else gets the Control colour.
    ''' </summary>
    Private Sub NUDSkinColor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_Skin_Color.ValueChanged
        Select Case System.Convert.ToInt32(NUD_Skin_Color.Value)
            Case 1
                TextBoxSkinColor.BackColor = Color.MistyRose 'White

            Case 2
                TextBoxSkinColor.BackColor = Color.Khaki 'Light

            Case 3
                TextBoxSkinColor.BackColor = Color.HotPink 'Medium

            Case 4
                TextBoxSkinColor.BackColor = Color.Chocolate 'Dark

            Case 5
                TextBoxSkinColor.BackColor = Color.SaddleBrown 'Very Dark

            Case 6
                TextBoxSkinColor.BackColor = Color.Black 'Black
            Case Else
                TextBoxSkinColor.BackColor = Color.FromName("Control")
        End Select
    End Sub

    ''' <summary>
    ''' The Decimal value is compared with whole numbers, so fractional values match no case. Cases
    ''' 10 and 11, and values outside 1 to 11, leave the swatch colour unchanged.
    ''' </summary>
    Private Sub NumericUpDown_EyesColor2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_Iris_Color.ValueChanged
        Select Case NUD_Iris_Color.Value
            Case 1

                TextBox_Iris_Color.BackColor = Color.Black 'Black

            Case 2

                TextBox_Iris_Color.BackColor = Color.SaddleBrown 'BrownNatural

            Case 3

                TextBox_Iris_Color.BackColor = Color.Chocolate 'Brown

            Case 4

                TextBox_Iris_Color.BackColor = Color.DarkOrange 'Amber

            Case 5

                TextBox_Iris_Color.BackColor = Color.DimGray 'GrayBlue

            Case 6

                TextBox_Iris_Color.BackColor = Color.SaddleBrown 'BrownGold

            Case 7

                TextBox_Iris_Color.BackColor = Color.Orange 'Green1

            Case 8

                TextBox_Iris_Color.BackColor = Color.Orange 'Green2

            Case 9

                TextBox_Iris_Color.BackColor = Color.Yellow 'Yellow

            Case 10

            Case 11


        End Select

    End Sub

    ''' <summary>
    ''' Shows Count_Cards against 16. A negative count displays as 0, and counts above 16 are shown
    ''' as they are.
    ''' </summary>
    Private Sub Remaining_Cards()
        Dim remain As Integer = Count_Cards - 16

        If Count_Cards < 0 Then
            Label_Remind_Cards.Text = "0" + "/" + "16"
            Exit Sub
        End If
        If Count_Cards > 16 Then
            Label_Remind_Cards.Text = Count_Cards & "/" & "16"
            Exit Sub
        Else

            Label_Remind_Cards.Text = Count_Cards & "/" & "16"
        End If
    End Sub

    ''' <summary>
    ''' Each card box adds 1 to Count_Cards when checked and subtracts 1 when unchecked, then
    ''' refreshes the label. The counter stays accurate only if every change event fires exactly
    ''' once per toggle.
    ''' </summary>
    Private Sub CheckEdit_P03_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Trickster.CheckedChanged
        Select Case CheckEdit_Trickster.Checked
            Case False
                CheckEdit_Trickster.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Trickster.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same pairing of font change and counter step as the other card boxes.
    ''' </summary>
    Private Sub CheckEdit_P04_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit_Speeding_Bullet.CheckedChanged
        Select Case CheckEdit_Speeding_Bullet.Checked
            Case False
                CheckEdit_Speeding_Bullet.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Speeding_Bullet.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Checked shows bold Tahoma 9, and unchecked returns to regular Tahoma 8.
    ''' </summary>
    Private Sub CheckEdit_P05_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Mazing_Run.CheckedChanged
        Select Case CheckEdit_Mazing_Run.Checked
            Case False
                CheckEdit_Mazing_Run.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Mazing_Run.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    Private Sub CheckEdit_P06_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Pinpoint_Crossing.CheckedChanged
        Select Case CheckEdit_Pinpoint_Crossing.Checked
            Case False
                CheckEdit_Pinpoint_Crossing.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Pinpoint_Crossing.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' A box that starts checked and is then unchecked lowers the count, which can take it below
    ''' zero. The label then shows 0.
    ''' </summary>
    Private Sub CheckEdit_P07_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Early_Cross.CheckedChanged
        Select Case CheckEdit_Early_Cross.Checked
            Case False
                CheckEdit_Early_Cross.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Early_Cross.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    Private Sub CheckEdit_P09_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Incisive_Run.CheckedChanged
        Select Case CheckEdit_Incisive_Run.Checked
            Case False
                CheckEdit_Incisive_Run.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Incisive_Run.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    Private Sub CheckEdit_P10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Long_Ranger.CheckedChanged
        Select Case CheckEdit_Long_Ranger.Checked
            Case False
                CheckEdit_Long_Ranger.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Long_Ranger.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Counted in the same shared total as every other card box.
    ''' </summary>
    Private Sub CheckEdit_P14_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Long_Ball_Expert.CheckedChanged
        Select Case CheckEdit_Long_Ball_Expert.Checked
            Case False
                CheckEdit_Long_Ball_Expert.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Long_Ball_Expert.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    Private Sub CheckEdit_P15_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Captaincy.CheckedChanged
        Select Case CheckEdit_Captaincy.Checked
            Case False
                CheckEdit_Captaincy.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Captaincy.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    Private Sub CheckEdit_P18_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_Track_Back.CheckedChanged
        Select Case CheckEdit_Track_Back.Checked
            Case False
                CheckEdit_Track_Back.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_Track_Back.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Shares Count_Cards with the boxes above, and refreshes the label after each step.
    ''' </summary>
    Private Sub CheckEdit_S01_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit_One_Touch_Pass.CheckedChanged
        Select Case CheckEdit_One_Touch_Pass.Checked
            Case False
                CheckEdit_One_Touch_Pass.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1
            Case True
                CheckEdit_One_Touch_Pass.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        Remaining_Cards()
    End Sub

End Class
