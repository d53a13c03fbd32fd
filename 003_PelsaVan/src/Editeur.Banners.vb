' Drives the editor's banner, team-logo and Kitserver tabs. Team banner records are cut out of a
' loaded byte buffer into one array per team, and their Flags and SlotFlag values are copied into
' matching DtTeam rows. The user edits them through ComboBox28 and ComboBox29, and
' Save_DB_Teams_Banners writes them back into the same buffer. Banner previews come from a
' zlib-compressed container whose header holds a count and a table of 12-byte entries.
' LoadUnnamed_2306 counts the container's markers to size the slot list that
' Charger_ComboBoxBanners builds. The SlotFlag arithmetic and the preview lookup both read that
' list's item index, so the list must be filled before banners are shown or accepted.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms


Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Imports ComponentFactory.Krypton.Toolkit
Imports ListViewEx
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports nQuant
Imports PES2008Lib

Imports PESLib.Player.FormExtended

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Number of "WE00" markers counted by LoadUnnamed_2306; Charger_ComboBoxBanners uses it as the
    ''' last slot number listed past NB_Banners_Base_2013.
    ''' </summary>
    Public nbFile2306 As Integer

    ''' <summary>
    ''' Set by BtnLoadConfig_Click and reused by BtnSaveConfig_Click, so a save writes back to the
    ''' path of the last load.
    ''' </summary>
    Dim FilenameConfig As String
    Dim Filenamelodcfg As String

#Region "Banners Manager 2013"
#End Region

#Region "Banners2014"
    'Banners Manager
    Private Sub ComboBoxLogo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxLogo.SelectedIndexChanged
        ' With nothing selected SelectedIndex is -1, which falls to Case Else in both branches and
        ' shows the built-in flag images.
        Dim Index As Integer = 1

        Index = ComboBoxLogo.SelectedIndex

        ' DB_Load_TMP picks the image source: False reads PNG files from disk or emblem bytes from
        ' src, and True hands indices 0–369 to Lire_Logos128_Data and Lire_Logos64_Data.
        Select Case Parametres_Generaux.DB_Load_TMP
            Case False
                Select Case Index

                    ' The index is the file name, so index 12 loads Flags\128x128\12.Png and
                    ' Flags\64x64\12.Png; only the 128 file is tested for existence before both
                    ' are loaded.
                    Case 0 To 369
                        If File.Exists(Application.StartupPath & "\Ressources\Flags\128x128\" & Index & ".Png") = True Then
                            Me.PictureBoxLogo128.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\128x128\" & Index & ".Png")
                            Me.PictureBoxLogo64.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\64x64\" & Index & ".Png")
                        Else
                            Me.PictureBoxLogo128.BackgroundImage = My.Resources.flag128
                            Me.PictureBoxLogo64.BackgroundImage = My.Resources.flag64
                        End If

                    ' Emblem k = Index - 500 starts at Offset_Logos_OF_2011 + k *
                    ' Data_Logos_Lenght_2011; for index 502 that is the base offset plus two
                    ' record lengths. Both picture boxes get the same decoded bitmap.
                    Case 500 To 539
                        Dim RawData(Parametres_2011.Data_Logos_Lenght_2011 - 1) As Byte

                        System.Buffer.BlockCopy(src, Parametres_2011.Offset_Logos_OF_2011 + (Index - 500) * Parametres_2011.Data_Logos_Lenght_2011, RawData, 0, Parametres_2011.Data_Logos_Lenght_2011)
                        Dim emblm As New PesEmblem.Grafika.Emblem
                        emblm.Bytes = RawData
                        Me.PictureBoxLogo128.BackgroundImage = emblm.Bitmap
                        Me.PictureBoxLogo64.BackgroundImage = emblm.Bitmap


                    ' Indices 370–499 and any above 539 have no source and get the placeholders.
                    Case Else
                        Me.PictureBoxLogo128.BackgroundImage = My.Resources.flag128
                        Me.PictureBoxLogo64.BackgroundImage = My.Resources.flag64
                End Select

            Case True
                Select Case Index
                    Case 0 To 369
                        Lire_Logos128_Data(Index)
                        Lire_Logos64_Data(Index)
                    Case Else
                        Me.PictureBoxLogo128.BackgroundImage = My.Resources.flag128
                        Me.PictureBoxLogo64.BackgroundImage = My.Resources.flag64
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Reads the DtTeam row at the same index as the ListTeam selection, so both must keep their
    ''' rows in the same order.
    ''' </summary>
    Public Sub Afficher_Banner()
        If Me.ListTeam.SelectedIndex >= 0 Then

            Dim index As Integer = Me.ListTeam.SelectedIndex
            Dim ID As Integer

            ID = CInt(Me.DtTeam.Rows(index).Item("ID"))

            ' A row with ID 0 counts as having no banner: its controls are disabled and the
            ' preview is reset.
            If ID <> 0 Then
                Me.TextBoxBannerSlot.Enabled = True
                Me.ComboBox29.Enabled = True
                Me.ComboBox28.Enabled = True
                Me.Button_Accept_Banner.Enabled = True

                Me.ComboBox28.SelectedIndex = Me.DtTeam.Rows(index).Item("Flags")
                ' Offset_Banner values 4 and 18 are the first slots of the Black (4–17) and White
                ' (18–31) groups listed by Charger_ComboBoxBanners; any other value leaves the
                ' text as it was.
                Select Case Me.DtTeam.Rows(index).Item("Offset_Banner")
                    Case 4
                        Me.TextBoxBannerSlot.Text = "Black"
                    Case 18
                        Me.TextBoxBannerSlot.Text = "White"
                End Select
                ' SlotFlag is stored relative to its group, so the list index is SlotFlag +
                ' Offset_Banner - 1. For example, Offset_Banner 18 and SlotFlag 3 give index 20,
                ' the item "Slot 21 - White". Button_Accept_Banner_Click inverts this.
                Me.ComboBox29.SelectedIndex = Me.DtTeam.Rows(index).Item("SlotFlag") + Me.DtTeam.Rows(index).Item("Offset_Banner") - 1
            Else
                Me.TextBoxBannerSlot.Enabled = False
                Me.ComboBox29.Enabled = False
                Me.ComboBox28.Enabled = False
                Me.Button_Accept_Banner.Enabled = False

                Me.TextBoxBannerSlot.Text = "No data"
                ' Changing the selection here can raise ComboBox29_SelectedIndexChanged and load
                ' the preview for index 0.
                Me.ComboBox29.SelectedIndex = 0
                Me.ComboBox28.SelectedIndex = 0

                Me.PictureBoxBanner.BackgroundImage = My.Resources.NoBannersPreview
            End If

        End If
    End Sub

    Private Sub ButtonBannerRelink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBannerRelink.Click


        ' The relink dialog needs both the autoload flag and a non-empty team data path; without
        ' the flag both files are reported missing.
        If Parametres_Generaux.AutoLoad_Teams_Data_DB = True Then
            If Parametres_Generaux.Path_Teams_Data_DB_2013 = "" Then
                MessageBox.Show("unnamed_1825 is not loaded" + vbNewLine, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                BannerRelink.ShowDialog()
            End If

        Else
            MessageBox.Show("unnamed_1825 and unnamed_2738 are not loaded" + vbNewLine + "Create a profil in configuration box", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub


#Region "PES2012 Banners Data"

    ''' <summary>
    ''' The steps run in a fixed order. The path and autoload flag are set first, then the team data
    ''' is loaded and parsed. Load_DB_Teams_Banners then writes Flags and SlotFlag into DtTeam,
    ''' which Afficher_Banner reads afterwards. Ticking CheckBox141 runs its handler, which relabels
    ''' it and enables the save and relink buttons.
    ''' </summary>
    Private Sub Button_Open_Banners_Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Banners_Data.Click
        OpenFileDialog1.Title = "Open unnamed" & Parametres_2011.Teams_DB_Filename & " file from " & Parametres_2011.DataBase_IMG_Name & " or unnamed" & Parametres_2011.Extra_DLC_Teams_DB_Filename & " from " & Parametres_2011.Extra_DLC_IMG_Name
        OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Extra_DLC_Teams_DB_Filename
        ' The DLC pattern comes first, so it is the filter shown when the dialog opens.
        OpenFileDialog1.Filter = "(" & Parametres_2011.Extra_DLC_Teams_DB_Filename_Search & ")|" & Parametres_2011.Extra_DLC_Teams_DB_Filename_Search & "|(" & Parametres_2011.Teams_DB_Filename_Search & ")|" & Parametres_2011.Teams_DB_Filename_Search & "|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Parametres_Generaux.Path_Teams_Data_DB_2013 = OpenFileDialog1.FileName


        Parametres_Generaux.AutoLoad_Teams_Data_DB = True

        Load_Teams_DB_Datas_2013()

        Teams_DB_Datas_2013.Lire_DB_Teams_Manager_2013()

        Load_DB_Teams_Banners()
        Me.CheckBox141.Checked = True

        Afficher_Banner()
        Me.CheckBox140.Checked = True

        Afficher_Teams_Manager()

    End Sub

    ''' <summary>
    ''' Only records the preview file path and ticks the two status boxes; nothing is read from the
    ''' file here.
    ''' </summary>
    Private Sub Button_Open_Banners_Flags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Banners_Flags.Click
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2011.Banners_Preview_Filename & " file from " & Parametres_2011.Banners_Preview_IMG
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Banners_Preview_Filename
        Me.OpenFileDialog1.Filter = "(" & Parametres_2011.Banners_Preview_Filename_Search & ")|" & Parametres_2011.Banners_Preview_Filename_Search & "|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Parametres_Generaux.Path_Banners_Preview_File = Me.OpenFileDialog1.FileName

        Me.CheckBox142.Checked = True
        Expand_Banners.CheckBox2.Checked = True
    End Sub

    Private Sub Button_Expand_Banners_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Expand_Banners.Click
        Expand_Banners.Show()
    End Sub
    ''' <summary>
    ''' The record count is buffer length divided by record length; for example, 1200 bytes of
    ''' 48-byte records give 25. Record k is taken from byte k * length and stored into DtTeam row
    ''' k, so records and rows must line up. The single flag11 parser is reused for every record.
    ''' </summary>
    Public Sub Load_DB_Teams_Banners()


        NB_Teams_Banners_2013 = CInt(Lenght_DB_Teams_Banners_2013 / Data_Teams_Banners_Lenght_2012)

        For count = 0 To NB_Teams_Banners_2013 - 1
            ' Each record gets its own fresh array, which Save_DB_Teams_Banners later passes back
            ' through flag11 and copies into the buffer.
            ReDim DB_Teams_Banners_2013(count)(Data_Teams_Banners_Lenght_2012 - 1)

            System.Buffer.BlockCopy(src_DB_Teams_Banners_2013, Data_Teams_Banners_Lenght_2012 * count, DB_Teams_Banners_2013(count), 0, Data_Teams_Banners_Lenght_2012)

            flag11.FlagData = DB_Teams_Banners_2013(count)

            DtTeam.Rows(count).Item("Flags") = flag11.Flag
            DtTeam.Rows(count).Item("SlotFlag") = flag11.SlotFlag
        Next
        Charger_ComboBoxBanners()
    End Sub
    ''' <summary>
    ''' Fills ComboBox29 and BannerRelink.ComboBoxSlot with the same slot list. Both are cleared
    ''' first, so repeated calls do not duplicate items.
    ''' </summary>
    Public Sub Charger_ComboBoxBanners()

        Dim i As Integer

        Me.ComboBox29.Items.Clear()
        BannerRelink.ComboBoxSlot.Items.Clear()

        ' The loop starts at 1 and the listed slots form one unbroken run from slot 1, so item
        ' index is always slot number - 1.
        For i = 1 To NB_Max_Teams_OF_2011 - 1
            Select Case nbFile2306
                ' When the counted banners equal the base count, only the fixed groups appear: 1–3
                ' and 32 up to the base are unusable, 4–17 are Black and 18–31 are White.
                Case NB_Banners_Base_2013
                    Select Case i
                        Case 1 To 3
                            Me.ComboBox29.Items.Add("Do Not Use")
                            BannerRelink.ComboBoxSlot.Items.Add("Do Not Use")
                        Case 4 To 17
                            Me.ComboBox29.Items.Add("Slot " & i & " - Black")
                            BannerRelink.ComboBoxSlot.Items.Add("Slot " & i & " - Black")
                        Case 18 To 31
                            Me.ComboBox29.Items.Add("Slot " & i & " - White")
                            BannerRelink.ComboBoxSlot.Items.Add("Slot " & i & " - White")
                        Case 32 To NB_Banners_Base_2013
                            Me.ComboBox29.Items.Add("Do Not Use")
                            BannerRelink.ComboBoxSlot.Items.Add("Do Not Use")

                    End Select

                ' The selector is nbFile2306 itself, so this case matches every count other than
                ' NB_Banners_Base_2013 and acts as the default.
                Case nbFile2306
                    Select Case i
                        Case 1 To 3
                            Me.ComboBox29.Items.Add("Do Not Use")
                            BannerRelink.ComboBoxSlot.Items.Add("Do Not Use")


                        Case 4 To 17
                            Me.ComboBox29.Items.Add("Slot " & i & " - Black")
                            BannerRelink.ComboBoxSlot.Items.Add("Slot " & i & " - Black")

                        Case 18 To 31
                            Me.ComboBox29.Items.Add("Slot " & i & " - White")
                            BannerRelink.ComboBoxSlot.Items.Add("Slot " & i & " - White")

                        Case 32 To NB_Banners_Base_2013
                            Me.ComboBox29.Items.Add("Do Not Use")
                            BannerRelink.ComboBoxSlot.Items.Add("Do Not Use")

                        ' Banners past the base count get plain numbered items; for example, a
                        ' base of 40 with nbFile2306 at 45 adds "Slot 41" to "Slot 45".
                        Case NB_Banners_Base_2013 + 1 To nbFile2306
                            Me.ComboBox29.Items.Add("Slot " & i)
                            BannerRelink.ComboBoxSlot.Items.Add("Slot " & i)
                    End Select
            End Select

        Next
        ' This item goes only into ComboBox29, at the index equal to the number of slot items;
        ' BannerRelink's list has no equivalent.
        Me.ComboBox29.Items.Add("Non Assigned")
    End Sub
    ''' <summary>
    ''' Row 2306 of table_dt07 gives the offset and size of the compressed container inside the file
    ''' at Path_dt07. Each call re-reads and decompresses it into the shared Banners_bin_Unz and
    ''' then extracts entry Index.
    ''' </summary>
    Private Sub Lire_Banners_Data(ByVal Index As Integer)
        Dim Alength As Long
        Dim Offset As Long

        Stream_dt07 = New IO.FileStream(Path_dt07, FileMode.Open, System.IO.FileAccess.ReadWrite, FileShare.ReadWrite)

        Offset = table_dt07.Rows(2306)("Offset")
        Alength = table_dt07.Rows(2306)("Taille")

        ' A zero-size container shows the placeholder without reading the file.
        If Alength = 0 Then
            Me.PictureBoxBanner.BackgroundImage = My.Resources.NoBannersPreview
        Else
            ReDim FileTmp(CInt(Alength - 1))
            Stream_dt07.Seek(Offset, SeekOrigin.Begin)
            Stream_dt07.Read(FileTmp, 0, CInt(Alength))
            Stream_dt07.Close()

            Dim objZlib As New PESLib.Misc.Zlib()

            Banners_bin_Unz = objZlib.DeCompress(FileTmp)
            Dim Nb_Banners As Integer
            Nb_Banners = CInt(BitConverter.ToUInt32(Banners_bin_Unz, 0))


            Dim Alength_Banners As Long
            Dim Offset_Banners As Long

            ' Table entries are 12 bytes long, starting at 0x8, with the offset first and the
            ' length 4 bytes later. Index 3 reads its offset at 0x2C and its length at 0x30, both
            ' relative to the decompressed buffer.
            Offset_Banners = BitConverter.ToUInt32(Banners_bin_Unz, &H8 + Index * &HC)

            Alength_Banners = BitConverter.ToUInt32(Banners_bin_Unz, &HC + Index * &HC)

            ' ReDim takes an upper bound, so a zero length still allocates one byte; the copy then
            ' moves nothing.
            If Alength_Banners = 0 Then
                ReDim Banners_Subfile(CInt(Alength_Banners))
            Else
                ReDim Banners_Subfile(CInt(Alength_Banners - 1))
            End If

            System.Buffer.BlockCopy(Banners_bin_Unz, Offset_Banners, Banners_Subfile, 0, Alength_Banners)

            'Lire banners

            PictureBoxBanner.BackgroundImage = Image.FromStream(Decode_Image(Banners_Subfile))


        End If

    End Sub
    ''' <summary>
    ''' Same extraction as Lire_Banners_Data, but it uses whatever container is already in
    ''' Banners_bin_Unz, so LoadUnnamed_2306 or Lire_Banners_Data must have filled it first.
    ''' </summary>
    Private Sub Lire_Banners_Data_OF(ByVal Index As Integer)
        Dim Nb_Banners As Integer
        Nb_Banners = CInt(BitConverter.ToUInt32(Banners_bin_Unz, 0))


        Dim Alength_Banners As Long
        Dim Offset_Banners As Long

        Offset_Banners = BitConverter.ToUInt32(Banners_bin_Unz, &H8 + Index * &HC)
        Alength_Banners = BitConverter.ToUInt32(Banners_bin_Unz, &HC + Index * &HC)

        If Alength_Banners = 0 Then
            ReDim Banners_Subfile(CInt(Alength_Banners))
        Else
            ReDim Banners_Subfile(CInt(Alength_Banners - 1))
        End If

        System.Buffer.BlockCopy(Banners_bin_Unz, Offset_Banners, Banners_Subfile, 0, Alength_Banners)

        'Lire banners

        PictureBoxBanner.BackgroundImage = Image.FromStream(Decode_Image(Banners_Subfile))

    End Sub
    ''' <summary>
    ''' The list index is used directly as the container entry index, so item k previews entry k. A
    ''' preview is loaded only when DB_Load_TMP is True.
    ''' </summary>
    Private Sub ComboBox29_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox29.SelectedIndexChanged
        Dim Index As Integer

        Index = Me.ComboBox29.SelectedIndex

#Region "Checking Banner"

        Select Case DB_Load_TMP
            Case True
                Lire_Banners_Data(Index)

            Case False
                If ExistFile(Path_Banners_Preview_File) = True Then
                End If
        End Select

#End Region

    End Sub
    ''' <summary>
    ''' Reverses Load_DB_Teams_Banners. Each record is handed to flag11, its Flag and SlotFlag are
    ''' set from the matching DtTeam row, and the record array is copied back to the same offset in
    ''' src_DB_Teams_Banners_2013.
    ''' </summary>
    Sub Save_DB_Teams_Banners()
        For count = 0 To NB_Teams_Banners_2013 - 1
            flag11.FlagData = DB_Teams_Banners_2013(count)
            flag11.Flag = Me.DtTeam.Rows(count).Item("Flags")
            flag11.SlotFlag = Me.DtTeam.Rows(count).Item("SlotFlag")

            Buffer.BlockCopy(DB_Teams_Banners_2013(count), 0, src_DB_Teams_Banners_2013, Data_Teams_Banners_Lenght_2012 * count, Data_Teams_Banners_Lenght_2012)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Turns the list index back into a group-relative SlotFlag: index - Offset_Banner + 1. For
    ''' example, index 20 with Offset_Banner 4 gives 17. Values above 255 cannot be stored, so they
    ''' are refused and SlotFlag stays unchanged, but Flags is still updated. Only DtTeam changes
    ''' here; the buffer changes on Save_DB_Teams_Banners.
    ''' </summary>
    Private Sub Button_Accept_Banner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Banner.Click
        Dim index As Integer
        index = Me.ListTeam.SelectedIndex

        If Me.ComboBox29.SelectedIndex - Me.DtTeam.Rows(index).Item("Offset_Banner") + 1 > 255 Then
            MessageBox.Show("You can't relink it !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.DtTeam.Rows(index).Item("SlotFlag") = Me.ComboBox29.SelectedIndex - Me.DtTeam.Rows(index).Item("Offset_Banner") + 1
        End If
        Me.DtTeam.Rows(index).Item("Flags") = Me.ComboBox28.SelectedIndex

    End Sub

    Private Sub Button_Save_Banners_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save_Banners.Click
        Save_Teams_DB_Datas_As_File()
    End Sub


    ''' <summary>
    ''' Replaces Banners_bin_Unz with the whole decompressed file, counts "WE00" markers in it,
    ''' stores the count in nbFile2306 and rebuilds the slot lists.
    ''' </summary>
    Private Sub LoadUnnamed_2306(ByVal filename As String)
        Banners_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(filename))
        Dim cSize As Integer = Banners_bin_Unz.Length

        Dim lReader As New UTF8Encoding
        Dim bufferStr As String
        Dim bufferbyte As Integer
        Dim nbBanners As Int32

        nbBanners = 0

        ' The last three bytes can start no 4-byte marker, so the scan stops before them.
        For i = 0 To cSize - 4
            bufferbyte = Banners_bin_Unz(i)
            Select Case bufferbyte

                ' 87 is the ASCII code of 'W', so only positions starting with that byte are
                ' decoded and compared as a 4-byte string.
                Case 87

                    bufferStr = lReader.GetString(Banners_bin_Unz, i, 4)

                    Select Case bufferStr
                        Case "WE00"
                            nbBanners += 1
                    End Select



            End Select

        Next
        nbFile2306 = nbBanners
        Charger_ComboBoxBanners()
    End Sub
#End Region

#Region "CheckBox"

#Region "CheckBox140"


#End Region

#Region "CheckBox141"
    ''' <summary>
    ''' The checked state stands for "team data loaded" and switches the save and relink buttons;
    ''' the "0.00" version text selects a generic not-loaded label.
    ''' </summary>
    Private Sub CheckBox141_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox141.CheckedChanged
        If Me.CheckBox141.Checked = True Then
            Me.CheckBox141.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
            Me.CheckBox141.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Teams_Data_DB_2013) & " loaded"
            Me.Button_Save_Banners.Enabled = True
            Me.ButtonBannerRelink.Enabled = True
        Else
            Me.CheckBox141.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)

            Select Case Me.TextBoxOFVersion.Text
                Case "0.00"
                    Me.CheckBox141.Text = "unnamed_32 not loaded"
                Case Else
                    Me.CheckBox141.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Teams_Data_DB_2013) & " not loaded"
            End Select

            Me.Button_Save_Banners.Enabled = False
            Me.ButtonBannerRelink.Enabled = False
        End If
    End Sub
#End Region

#Region "CheckBox142"

    ''' <summary>
    ''' Only relabels the box to show whether the banner preview file path is set.
    ''' </summary>
    Private Sub CheckBox142_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox142.CheckedChanged
        If Me.CheckBox142.Checked = True Then
            Me.CheckBox142.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
            Me.CheckBox142.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Banners_Preview_File) & " loaded"
        Else
            Me.CheckBox142.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
            Me.CheckBox142.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Banners_Preview_File) & " not loaded"
        End If
    End Sub
#End Region

#End Region

#Region "Kitserver Tab"

#Region "Kitserver Manager"
    ''' <summary>
    ''' Path_Kitserver is joined to "manager.exe" with no separator, so it must already end with
    ''' one. Install and remove are enabled only when that file exists.
    ''' </summary>
    Private Sub Test_Kitserver()

        CheckBoxLoadInfoKitserver.Checked = True

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver + "manager.exe") Then
            BtnInstallKitserver.Enabled = True
            ButtonRemoveKitserver.Enabled = True
        Else
            BtnInstallKitserver.Enabled = False
            ButtonRemoveKitserver.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Any failure while reading config.txt is reported as a missing Kitserver folder.
    ''' </summary>
    Private Sub BtnLoadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadConfig.Click
        Try
            FilenameConfig = Parametres_Generaux.Path_Kitserver + "config.txt"

            Dim contents As String

            contents = My.Computer.FileSystem.ReadAllText(FilenameConfig)
            TextBoxConfig.Text = contents
        Catch ex As Exception
            MessageBox.Show("Select Kitserver folder before")
        End Try

    End Sub

    ''' <summary>
    ''' Passing False overwrites the file with the edited text.
    ''' </summary>
    Private Sub BtnSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveConfig.Click
        My.Computer.FileSystem.WriteAllText(FilenameConfig, TextBoxConfig.Text, False)
    End Sub
    ''' <summary>
    ''' The game and settings executable paths are wrapped in quotes so paths with spaces stay
    ''' single arguments. Close releases the handle without waiting, so the message appears as soon
    ''' as manager.exe is launched, not when it finishes.
    ''' </summary>
    Private Sub BtnInstallKitserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInstallKitserver.Click
        Try

            Dim process As New System.Diagnostics.Process
            process.StartInfo.Arguments = " --install --gfile=" & Chr(34) & Parametres_Generaux.Path_PES_EXE & Chr(34) & " --sfile=" & Chr(34) & Parametres_Generaux.Path_Settings_EXE & Chr(34)
            process.StartInfo.FileName = Chr(34) + Parametres_Generaux.Path_Kitserver + "manager.exe" & Chr(34)
            process.Start()
            process.Close()
            MessageBox.Show("Kitserver installed !")
        Catch ex As Exception
            MessageBox.Show("Select Kitserver folder before")
        End Try
    End Sub

    ''' <summary>
    ''' Same launch as the install button, with --remove in place of --install.
    ''' </summary>
    Private Sub ButtonRemoveKitserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemoveKitserver.Click
        Try
            Dim process As New System.Diagnostics.Process
            process.StartInfo.Arguments = " --remove --gfile=" & Chr(34) & Parametres_Generaux.Path_PES_EXE & Chr(34) & " --sfile=" & Chr(34) & Parametres_Generaux.Path_Settings_EXE & Chr(34)
            process.StartInfo.FileName = Chr(34) + Parametres_Generaux.Path_Kitserver + "manager.exe" & Chr(34)
            process.Start()
            process.Close()
            MessageBox.Show("Kitserver removed !")
        Catch ex As Exception
            MessageBox.Show("Select Kitserver folder before")
        End Try
    End Sub

    ''' <summary>
    ''' Close sits outside the Try, so it runs whether or not config.exe started.
    ''' </summary>
    Private Sub BtnConfigEXE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfigEXE.Click
        Dim processlodcfg As New System.Diagnostics.Process

        Try
            Filenamelodcfg = Parametres_Generaux.Path_Kitserver + "config.exe"

            processlodcfg.StartInfo.FileName = Filenamelodcfg
            processlodcfg.Start()
        Catch ex As Exception
            MessageBox.Show("Select Kitserver folder before")
        End Try

        processlodcfg.Close()
    End Sub
#End Region
#End Region

End Class
