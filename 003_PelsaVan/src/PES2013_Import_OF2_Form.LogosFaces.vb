' Shows team emblems and drives the face, hair, beard, strong-foot and reputation controls of the
' 2013 import form. Each team panel turns the team's IDLogo into a slot with Find_Slot_Logo. It
' then shows a PNG flag from the application folder or a banner decoded from src_OF2013, and falls
' back to the flag128 resource. The face and hair mode combos rebuild the slot lists, and the
' special combos write LinkingFace or LinkingHair into Main_Form.Table_Players_2013 for the player
' selected in the current tab. Most handlers check Focused, so only user actions write data or
' reset selections, and code can fill the controls without side effects.
Imports System.IO
Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


#Region "Methodes"

    ''' <summary>
    ''' Shows team 1's emblem in Panel_Team1, and the Team2 and Team3 methods follow the same steps
    ''' for their own panels. Index_Team is a row position in Table_Teams_2013, not a team ID.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team1(ByVal Index_Team As Integer)
        Dim LogoSlot As System.Int32
        Dim IDLogo As Integer = Main_Form.Table_Teams_2013.Rows(Index_Team).Item("IDLogo")
        ' Find_Slot_Logo returns 99999 when no logo row matches. The default flag is then shown
        ' and no slot range is tested.
        If Find_Slot_Logo(IDLogo) = 99999 Then
            Panel_Team1.BackgroundImage = My.Resources.flag128
            Exit Sub
        Else
            LogoSlot = Find_Slot_Logo(IDLogo)
        End If

        ' Slots up to and including NB_Teams_Logos_128_2013 are flags stored as PNG files named by
        ' slot. The next 51 slots are banners read from the loaded option file, and any higher
        ' slot gets the default image.
        Select Case LogoSlot
            Case 0 To Parametres_2013.NB_Teams_Logos_128_2013             'FLAGS 128*128 OF 2013-2014-2015
                ' The existence check keeps Image.FromFile from throwing when a flag PNG is
                ' absent. For example, slot 5 loads Ressources\Flags\2013\5.png under StartupPath.
                If File.Exists(Application.StartupPath & "\Ressources\Flags\2013\" & LogoSlot & ".png") Then
                    Panel_Team1.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\2013\" & LogoSlot & ".png")
                Else
                    Panel_Team1.BackgroundImage = My.Resources.flag128
                End If


            Case Parametres_2013.NB_Teams_Logos_128_2013 + 1 To Parametres_2013.NB_Teams_Logos_128_2013 + 51          'BANNIERES 300 * 100 OF 2013-2014-2015
                Dim Logo_data(Parametres_2013.Data_Logos_Lenght_2013 - 1) As Byte
                ' Banners are counted from zero after the last flag slot, and each one takes
                ' Data_Logos_Lenght_2013 bytes from Offset_Logos_OF_2013. For example, with
                ' NB_Teams_Logos_128_2013 at 100, slot 103 is banner 2 and is copied from
                ' Offset_Logos_OF_2013 + 2 * Data_Logos_Lenght_2013.
                Buffer.BlockCopy(src_OF2013, Parametres_2013.Offset_Logos_OF_2013 + ((LogoSlot - Parametres_2013.NB_Teams_Logos_128_2013 - 1) * Parametres_2013.Data_Logos_Lenght_2013), Logo_data, 0, Parametres_2013.Data_Logos_Lenght_2013)
                ' The Emblem object turns the raw banner bytes given to Bytes into the image
                ' returned by Bitmap.
                Dim pesemblemed = New PesEmblem.Grafika.Emblem
                pesemblemed.Bytes = Logo_data
                Panel_Team1.BackgroundImage = pesemblemed.Bitmap
            Case Else
                Panel_Team1.BackgroundImage = My.Resources.flag128
        End Select

    End Sub

    ''' <summary>
    ''' Same lookup and slot ranges as team 1, applied to Panel_Team2.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team2(ByVal Index_Team As Integer)
        Dim LogoSlot As System.Int32
        Dim IDLogo As Integer = Main_Form.Table_Teams_2013.Rows(Index_Team).Item("IDLogo")
        If Find_Slot_Logo(IDLogo) = 99999 Then
            Panel_Team2.BackgroundImage = My.Resources.flag128
            Exit Sub
        Else
            LogoSlot = Find_Slot_Logo(IDLogo)
        End If


        Select Case LogoSlot
            Case 0 To Parametres_2013.NB_Teams_Logos_128_2013             'FLAGS 128*128 OF 2013-2014-2015
                If File.Exists(Application.StartupPath & "\Ressources\Flags\2013\" & LogoSlot & ".png") Then
                    Panel_Team2.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\2013\" & LogoSlot & ".png")
                Else
                    Panel_Team2.BackgroundImage = My.Resources.flag128
                End If


            Case Parametres_2013.NB_Teams_Logos_128_2013 + 1 To Parametres_2013.NB_Teams_Logos_128_2013 + 51          'BANNIERES 300 * 100 OF 2013-2014-2015
                Dim Logo_data(Parametres_2013.Data_Logos_Lenght_2013 - 1) As Byte
                ' Same banner offset arithmetic as team 1, so the slot boundary moves with
                ' NB_Teams_Logos_128_2013.
                Buffer.BlockCopy(src_OF2013, Parametres_2013.Offset_Logos_OF_2013 + ((LogoSlot - Parametres_2013.NB_Teams_Logos_128_2013 - 1) * Parametres_2013.Data_Logos_Lenght_2013), Logo_data, 0, Parametres_2013.Data_Logos_Lenght_2013)
                Dim pesemblemed = New PesEmblem.Grafika.Emblem
                pesemblemed.Bytes = Logo_data
                Panel_Team2.BackgroundImage = pesemblemed.Bitmap

            Case Else
                Panel_Team2.BackgroundImage = My.Resources.flag128
        End Select

    End Sub

    ''' <summary>
    ''' Same lookup and slot ranges as team 1, applied to Panel_Team3.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team3(ByVal Index_Team As Integer)
        Dim LogoSlot As System.Int32
        Dim IDLogo As Integer = Main_Form.Table_Teams_2013.Rows(Index_Team).Item("IDLogo")
        If Find_Slot_Logo(IDLogo) = 99999 Then
            Panel_Team3.BackgroundImage = My.Resources.flag128
            Exit Sub
        Else
            LogoSlot = Find_Slot_Logo(IDLogo)
        End If

        Select Case LogoSlot
            Case 0 To Parametres_2013.NB_Teams_Logos_128_2013             'FLAGS 128*128 OF 2013-2014-2015
                If File.Exists(Application.StartupPath & "\Ressources\Flags\2013\" & LogoSlot & ".png") Then
                    Panel_Team3.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Flags\2013\" & LogoSlot & ".png")
                Else
                    Panel_Team3.BackgroundImage = My.Resources.flag128
                End If


            Case Parametres_2013.NB_Teams_Logos_128_2013 + 1 To Parametres_2013.NB_Teams_Logos_128_2013 + 51          'BANNIERES 300 * 100 OF 2013-2014-2015
                Dim Logo_data(Parametres_2013.Data_Logos_Lenght_2013 - 1) As Byte
                Buffer.BlockCopy(src_OF2013, Parametres_2013.Offset_Logos_OF_2013 + ((LogoSlot - Parametres_2013.NB_Teams_Logos_128_2013 - 1) * Parametres_2013.Data_Logos_Lenght_2013), Logo_data, 0, Parametres_2013.Data_Logos_Lenght_2013)
                Dim pesemblemed = New PesEmblem.Grafika.Emblem
                pesemblemed.Bytes = Logo_data
                Panel_Team3.BackgroundImage = pesemblemed.Bitmap

            Case Else
                Panel_Team3.BackgroundImage = My.Resources.flag128
        End Select

    End Sub

    ''' <summary>
    ''' Reads the Slot column for a logo ID from Table_Logos_2013 through a filtered DataView, and
    ''' rows with ID 0 or less never match. If nothing matches it returns 99999, which the display
    ''' methods treat as no logo. If several rows match, the first row in view order wins.
    ''' </summary>
    Private Function Find_Slot_Logo(ByVal Index As Integer) As Integer 'La fonction renvoit un No Slot on utilise le NoID
        Dim view9 = New DataView
        view9.Table = Main_Form.Table_Logos_2013
        view9.RowFilter = "ID >0 and ID =  '" & Index.ToString & "' "
        If view9.Count = 0 Then
            Return 99999
        Else
            Return CInt(view9.Item(0).Item("Slot"))
        End If
    End Function

    ''' <summary>
    ''' Shows the flag in row Index of Table_Logos_128 in the given panel. It leaves the compressed
    ''' and decompressed bytes in the shared fields Logo128_Subfile and Logo128_bin_Unz, so later
    ''' code sees the last flag read.
    ''' </summary>
    Private Sub Lire_Logos128_Data(ByVal Index As Integer, ByVal panel As Panel)
        ' Each call reloads the flag count from the 32-bit value at byte 16 of Flags_128_dt04.
        ' That value is also the flag/banner boundary used by the team panel methods.
        Parametres_2013.NB_Teams_Logos_128_2013 = CInt(BitConverter.ToUInt32(Parametres_2014.Flags_128_dt04, 16))
        ' The stored Offset is shifted by 16 bytes before bytes are copied out of Flags_128_dt04.
        Dim offset As Long = Main_Form.Table_Logos_128.Rows(Index).Item("Offset") + 16
        Dim lenght As Long = Main_Form.Table_Logos_128.Rows(Index).Item("Lenght")
        Dim text As String = Main_Form.Table_Logos_128.Rows(Index).Item("Text")
        ' A zero-length entry has nothing to decompress, so the panel gets the default flag.
        If lenght = 0 Then
            Logo128_Subfile = New Byte(lenght) {}
            panel.BackgroundImage = My.Resources.flag128
        Else
            Logo128_Subfile = New Byte(lenght - 1) {}
            Buffer.BlockCopy(Parametres_2014.Flags_128_dt04, offset, Logo128_Subfile, 0, lenght)
            ' The entry is zlib-compressed, and Decode_Image turns the decompressed bytes into a
            ' stream that Image.FromStream can read.
            Logo128_bin_Unz = New PESLib.Misc.Zlib().DeCompress(Logo128_Subfile)
            panel.BackgroundImage = Image.FromStream(Decode_Image(Logo128_bin_Unz))
        End If
    End Sub

    ''' <summary>
    ''' Fills both combos with the same count of consecutive slot numbers. Item k is
    ''' First_Face_Slot_2013 + k in the face list and First_Hair_Slot_2013 + k in the hair list.
    ''' </summary>
    Sub ChargerComboSpecialFaceHair()
        ComboBoxSpecialFace.Items.Clear()
        ComboBoxSpecialHair.Items.Clear()
        For i As Integer = 0 To Parametres_2013.NB_Faces_2013 - 1
            ComboBoxSpecialFace.Items.Add(i + Parametres_2013.First_Face_Slot_2013)
            ComboBoxSpecialHair.Items.Add(i + Parametres_2013.First_Hair_Slot_2013)
        Next
    End Sub

    ''' <summary>
    ''' Builds the scanned-face list in two passes: one placeholder per slot, then the names of
    ''' matching .bin files from OF_Folder written over their slots.
    ''' </summary>
    Sub ChargerFaceScan()
        ComboBoxScanFaceFile.Items.Clear()
        For i As Integer = 0 To Parametres_2013.NB_Faces_Scan_2013 - 1
            ' Placeholders read "1-No Data", "2-No Data" and so on. This keeps item k tied to slot
            ' k+1, which lets the index be mirrored with ComboBoxSpecialFace in scan mode.
            ComboBoxScanFaceFile.Items.Add(i + 1 & "-No Data")
        Next

        ' Only the top level of OF_Folder is searched. If two files carry the same number, the one
        ' enumerated later replaces the earlier name.
        For Each File As String In My.Computer.FileSystem.GetFiles(OF_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*.bin")
            Dim NomFichier As String = Path.GetFileName(File)
            ' The characters at positions 4 to 6 of the file name must be the 1-based slot
            ' number, so "FACE012.bin" gives 12 and replaces item 11. A name whose number is
            ' not between 1 and NB_Faces_Scan_2013 is skipped here.
            Dim Donnee As Integer
            If NomFichier.Contains("FACE") AndAlso NomFichier.Length >= 7 AndAlso Integer.TryParse(NomFichier.Substring(4, 3), Donnee) AndAlso Donnee >= 1 AndAlso Donnee <= ComboBoxScanFaceFile.Items.Count Then
                ComboBoxScanFaceFile.Items(Donnee - 1) = NomFichier
            End If
        Next
    End Sub


#End Region

#Region "Evenements"

    ''' <summary>
    ''' Opens Face_List_2013 as a modal dialog, so this form waits until it is closed.
    ''' </summary>
    Private Sub ButtonFacesRelink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFacesRelink.Click
        Face_List_2013.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds ComboBoxSpecialFace for the chosen face mode. Mode 0 holds one item "1", and mode 1
    ''' holds regular then extra face slots. Mode 2 holds 0 to 1799, and mode 3 holds scan slots 1
    ''' to NB_Faces_Scan_2013.
    ''' </summary>
    Private Sub ComboBoxFaceMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFaceMode.SelectedIndexChanged
        ' Clearing the items also drops the selection, so the earlier face choice does not carry
        ' over into the new mode's list.
        ComboBoxSpecialFace.Items.Clear()
        Select Case ComboBoxFaceMode.SelectedIndex
            Case 0   'Aucun Face Link
                ComboBoxScanFaceFile.Enabled = False
                ComboBoxSpecialFace.Enabled = False
                ComboBoxSpecialFace.Items.Add("1")
            Case 1   'Face Link
                ComboBoxScanFaceFile.Enabled = False
                ComboBoxSpecialFace.Enabled = True
                ' Extra faces follow the regular ones and are numbered from
                ' First_ExtraFace_Slot_2013. For example, i = NB_Faces_2013 adds
                ' First_ExtraFace_Slot_2013 with the " /dtof.img" suffix, so extra entries are
                ' strings while regular entries are integers.
                For i As Integer = 0 To Parametres_2013.NB_Faces_2013 + Parametres_2013.NB_ExtraFaces_2013 - 1
                    Select Case i
                        Case 0 To Parametres_2013.NB_Faces_2013 - 1
                            ComboBoxSpecialFace.Items.Add(i + Parametres_2013.First_Face_Slot_2013)
                        Case Parametres_2013.NB_Faces_2013 To Parametres_2013.NB_Faces_2013 + Parametres_2013.NB_ExtraFaces_2013
                            ComboBoxSpecialFace.Items.Add(i + Parametres_2013.First_ExtraFace_Slot_2013 - Parametres_2013.NB_Faces_2013 & " /dtof.img")
                    End Select
                Next
            Case 2  'Aucun
                ComboBoxScanFaceFile.Enabled = False
                ComboBoxSpecialFace.Enabled = False
                For i As Integer = 0 To 1799
                    ComboBoxSpecialFace.Items.Add(i)
                Next
            Case 3   'Scannes
                ComboBoxScanFaceFile.Enabled = True
                ComboBoxSpecialFace.Enabled = True
                For i As Integer = 0 To Parametres_2013.NB_Faces_Scan_2013 - 1
                    ComboBoxSpecialFace.Items.Add(i + 1)
                Next
                ChargerFaceScan()
        End Select

        ' Defaults are set only when the user changed the mode. When code sets the mode while
        ' loading a player, the face value it then sets is not overwritten here.
        If ComboBoxFaceMode.Focused Then
            Select Case ComboBoxFaceMode.SelectedIndex
                Case 0   'Aucun Face Link
                    ' Modes 0 and 2 set the text to 1 rather than choosing an index, while modes 1
                    ' and 3 select the first list entry.
                    ComboBoxSpecialFace.Text = 1
                    ComboBoxScanFaceFile.Enabled = False
                Case 1   'Face Link
                    ComboBoxSpecialFace.SelectedIndex = 0
                    ComboBoxScanFaceFile.Enabled = False
                Case 2  'Aucun
                    ComboBoxSpecialFace.Text = 1
                    ComboBoxScanFaceFile.Enabled = False
                Case 3   'Scannes
                    ComboBoxSpecialFace.SelectedIndex = 0
                    ComboBoxScanFaceFile.Enabled = True
                    ChargerFaceScan()

            End Select
        End If
    End Sub

    ''' <summary>
    ''' In scan mode both face combos hold one item per scan slot, so the file combo follows the
    ''' special-face index. The link flag below is written only for a user selection.
    ''' </summary>
    Private Sub ComboBoxSpecialFace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSpecialFace.SelectedIndexChanged
        Select Case ComboBoxFaceMode.SelectedIndex
            Case 0   'Aucun Face Link

            Case 1   'Face Link

            Case 2  'Aucun

            Case 3   'Scannes
                ComboBoxScanFaceFile.SelectedIndex = ComboBoxSpecialFace.SelectedIndex

        End Select

        ' The Focused check keeps programmatic selections, such as those made while loading a
        ' player or mirrored from the file combo, from marking the player as linked.
        If ComboBoxSpecialFace.Focused Then
            Dim i As Integer
            ' ToolStripComboBox1 decides which list ToolStripListPlayer shows. Each tab therefore
            ' maps the selected position to a Table_Players_2013 row through its own source, and
            ' tab values not listed write nothing.
            Dim tab As Integer = ToolStripComboBox1.SelectedIndex
            Dim index_select As Integer = ToolStripListPlayer.SelectedIndex

            Select Case tab
                Case 0 To 2, 4 To 8, 12   'ONGLET EDITEUR  0 Edit 1 - 2 Legends - 3 Formations
                    If index_select < 0 Then
                        Exit Sub

                    Else
                        ' vue_triee is a sorted view, so a list position differs from the table
                        ' row, and the Index column gives the real row.
                        i = vue_triee.Item(index_select).Item("Index")
                    End If
                    ' Index 0 is treated as no link, except in Face Link mode, and any other index as linked.
                    Select Case ComboBoxSpecialFace.SelectedIndex
                        Case 0      'Aucun Face Link
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = (ComboBoxFaceMode.SelectedIndex = 1)
                        Case Else
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = True
                    End Select

                Case 3

                    If index_select < 0 Then
                        Exit Sub

                    Else
                        ' The formations tab lists players from TableFormationListPlayer_2013,
                        ' whose Index column holds the Table_Players_2013 row.
                        i = Main_Form.TableFormationListPlayer_2013.Rows(index_select).Item("Index")
                    End If
                    Select Case ComboBoxSpecialFace.SelectedIndex
                        Case 0      'Aucun Face Link
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = (ComboBoxFaceMode.SelectedIndex = 1)
                        Case Else
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = True
                    End Select

                Case 9
                    If index_select < 0 Then
                        Exit Sub

                    Else
                        i = tableDuplicate_2013.Rows(index_select).Item("Index")
                    End If
                    Select Case ComboBoxSpecialFace.SelectedIndex
                        Case 0      'Aucun Face Link
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = (ComboBoxFaceMode.SelectedIndex = 1)
                        Case Else
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = True
                    End Select

                ' This tab tests for a valid selection instead of exiting, with the same effect
                ' when nothing is selected.
                Case 10 'onglet doublons
                    If index_select >= 0 Then
                        i = tableDuplicate2_2013.Rows(index_select).Item("Index")
                        Select Case ComboBoxSpecialFace.SelectedIndex
                            Case 0      'Aucun Face Link
                                Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = (ComboBoxFaceMode.SelectedIndex = 1)
                            Case Else
                                Main_Form.Table_Players_2013.Rows(i).Item("LinkingFace") = True
                        End Select
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the hair list. Modes 0 and 2 list 1 to 370, and mode 1 lists regular then extra
    ''' hair slots, numbered as in the face mode. Mode 0 disables the combo, while mode 2 leaves it
    ''' enabled.
    ''' </summary>
    Private Sub ComboBoxHairMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxHairMode.SelectedIndexChanged
        ComboBoxSpecialHair.Items.Clear()
        Select Case ComboBoxHairMode.SelectedIndex
            Case 0   'Aucun Hair Link
                ComboBoxSpecialHair.Enabled = False
                For i As Integer = 1 To 370
                    ComboBoxSpecialHair.Items.Add(i)
                Next
            Case 1   'Hair Link
                ComboBoxSpecialHair.Enabled = True
                For i As Integer = 0 To Parametres_2013.NB_Faces_2013 + Parametres_2013.NB_ExtraFaces_2013 - 1
                    Select Case i
                        Case 0 To Parametres_2013.NB_Faces_2013 - 1
                            ComboBoxSpecialHair.Items.Add(i + Parametres_2013.First_Hair_Slot_2013)
                        Case Parametres_2013.NB_Faces_2013 To Parametres_2013.NB_Faces_2013 + Parametres_2013.NB_ExtraFaces_2013
                            ComboBoxSpecialHair.Items.Add(i + Parametres_2013.First_ExtraHair_Slot_2013 - Parametres_2013.NB_Faces_2013 & " /dtof.img")
                    End Select
                Next
            Case 2  'Aucun
                ComboBoxSpecialHair.Enabled = True
                For i As Integer = 1 To 370
                    ComboBoxSpecialHair.Items.Add(i)
                Next
        End Select

        If ComboBoxHairMode.Focused Then
            Select Case ComboBoxHairMode.SelectedIndex
                Case 0   'Aucun Hair Link
                    ' After a user change of mode, modes 0 and 2 set the text to 112, and mode 1
                    ' selects the first hair slot.
                    ComboBoxSpecialHair.Text = 112 'Texte par defaut
                Case 1   'Hair Link
                    ComboBoxSpecialHair.SelectedIndex = 0
                Case 2  'Aucun
                    ComboBoxSpecialHair.Text = 112 'Texte par defaut
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Records the hair link for the selected player in the same way as for faces, except that
    ''' index 0 always clears LinkingHair whatever the hair mode is.
    ''' </summary>
    Private Sub ComboBoxSpecialHair_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSpecialHair.SelectedIndexChanged

        If ComboBoxSpecialHair.Focused Then
            Dim i As Integer
            Dim tab As Integer = ToolStripComboBox1.SelectedIndex
            Dim index_select As Integer = ToolStripListPlayer.SelectedIndex
            Select Case tab
                Case 0 To 2, 4 To 8, 12   'ONGLET EDITEUR  0 Edit 1 - 2 Legends - 3 Formations
                    If index_select < 0 Then
                        Exit Sub

                    Else
                        i = vue_triee.Item(index_select).Item("Index")
                    End If
                    Select Case ComboBoxSpecialHair.SelectedIndex
                        Case 0      'Aucun Hair Link
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = False
                        Case Else
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = True
                    End Select

                Case 3
                    If index_select < 0 Then
                        Exit Sub

                    Else
                        i = Main_Form.TableFormationListPlayer_2013.Rows(index_select).Item("Index")
                    End If
                    Select Case ComboBoxSpecialHair.SelectedIndex
                        Case 0      'Aucun Hair Link
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = False
                        Case Else
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = True
                    End Select

                Case 9
                    If index_select < 0 Then
                        Exit Sub

                    Else
                        i = tableDuplicate_2013.Rows(index_select).Item("Index")
                    End If
                    Select Case ComboBoxSpecialHair.SelectedIndex
                        Case 0      'Aucun Hair Link
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = False
                        Case Else
                            Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = True
                    End Select

                Case 10 'onglet doublons
                    If index_select >= 0 Then
                        i = tableDuplicate2_2013.Rows(index_select).Item("Index")
                        Select Case ComboBoxSpecialHair.SelectedIndex
                            Case 0      'Aucun Hair Link
                                Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = False
                            Case Else
                                Main_Form.Table_Players_2013.Rows(i).Item("LinkingHair") = True
                        End Select
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Passes the user's file choice to ComboBoxSpecialFace. That combo is not focused at that
    ''' moment, so its handler sets this index back unchanged and writes no LinkingFace.
    ''' </summary>
    Private Sub ComboBoxScanFaceFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxScanFaceFile.SelectedIndexChanged
        If ComboBoxScanFaceFile.Focused Then
            ComboBoxSpecialFace.SelectedIndex = ComboBoxScanFaceFile.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Type 0 disables the beard colour controls and paints the colour box WhiteSmoke. Types 1 to
    ''' 29 enable them but do not restore an earlier colour, and any other index leaves the controls
    ''' as they were.
    ''' </summary>
    Private Sub ComboBox_Beard_Type_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Beard_Type.SelectedIndexChanged
        Select Case ComboBox_Beard_Type.SelectedIndex
            Case 0 'Aucune 
                ComboBox42.Enabled = False
                PictureBox_Beard_Color.Enabled = False
                PictureBox_Beard_Color.BackColor = Color.WhiteSmoke
            Case 1 To 9
                ComboBox42.Enabled = True
                PictureBox_Beard_Color.Enabled = True
            Case 10 To 29
                ComboBox42.Enabled = True
                PictureBox_Beard_Color.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Index 0 means right foot and index 1 means left foot, matching the indexes the radio
    ''' handlers write back.
    ''' </summary>
    Private Sub ComboPiedFort_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboPiedFort.SelectedIndexChanged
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
    ''' Both foot handlers swap the on/off images. Only a user click writes back to ComboPiedFort,
    ''' so a change that comes from the combo does not loop.
    ''' </summary>
    Private Sub RadioButton_Left_Foot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Left_Foot.CheckedChanged
        If RadioButton_Left_Foot.Checked = True Then
            If RadioButton_Left_Foot.Focused Then ComboPiedFort.SelectedIndex = 1
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_ON
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_OFF
        Else
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_OFF
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_ON
        End If
    End Sub

    Private Sub RadioButton_Right_Foot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Right_Foot.CheckedChanged
        If RadioButton_Right_Foot.Checked = True Then
            If RadioButton_Right_Foot.Focused Then ComboPiedFort.SelectedIndex = 0
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_OFF
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_ON
        Else
            RadioButton_Left_Foot.BackgroundImage = My.Resources.Left_foot_ON
            RadioButton_Right_Foot.BackgroundImage = My.Resources.Right_foot_OFF
        End If
    End Sub

    ''' <summary>
    ''' Maps Overall to a reputation of 1 to 7 in three-point bands above 69. For example, 74 gives
    ''' 3 and 85 gives 7, and a value outside 0 to 99 leaves the reputation unchanged.
    ''' </summary>
    Private Sub Button_Calculate_Reputation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Calculate_Reputation.Click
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

#End Region

End Class
