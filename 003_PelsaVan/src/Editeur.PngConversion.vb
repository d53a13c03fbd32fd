' Converts the editor's image files to PNG and drives several kit and player-name controls on the
' Editeur form. ConvertirImageEnPNG reads a file with a 16-byte header and rebuilds it as a
' Windows BMP in the shared srcImageBMP buffer. It writes that BMP next to the source with a .bmp
' suffix and passes it to ConvertBMP, which reloads it through System.Drawing and saves it as PNG.
' The kit handlers share the slot-base fields and the DtTeam table. The GK home radio button fills
' both slot combo boxes, and picking a slot in either combo sets the other to N/A and recomputes
' the font and number slots from whichever kit radio button is checked.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Takes the source header from its first 16 bytes: the bit depth at byte 7, y at bytes 8-9, x
    ''' at bytes 10-11 and the pixel data offset at bytes 14-15. y is written as the BMP width and x
    ''' as the height.
    ''' </summary>
    Private Sub ConvertirImageEnPNG(ByVal filename As String)
        Dim Pixel_Data_Offset As Integer
        srcImageBMPtemp = IO.File.ReadAllBytes(filename)
        ' ReDim gives Length + 38 elements, because the 54-byte BMP header is 38 bytes longer than
        ' the 16-byte source header, and every offset below is shifted by that same 38.
        ReDim srcImageBMP(srcImageBMPtemp.Length + 37)
        Dim i As Integer
        Dim head(15) As Byte
        Buffer.BlockCopy(srcImageBMPtemp, 0, head, 0, 16)
        ' Selects the branch: 8 takes the paletted path, 32 the four-bytes-per-pixel path, and any
        ' other depth writes nothing.
        NbBits = head.GetValue(7)
        Select Case NbBits
            Case 8
                Dim y As Integer
                Dim x As Integer
                Dim j As Integer
                Dim k2 As Integer
                Dim Data1_2() As Byte
                Dim Data1_3() As Byte
                ' ToInt16 reads signed values, so each dimension and the offset must stay below
                ' 32768 to come out positive.
                y = CInt(BitConverter.ToInt16(head, 8))
                x = CInt(BitConverter.ToInt16(head, 10))
                Pixel_Data_Offset = CInt(BitConverter.ToInt16(head, 14))
                ' Counts pixel bytes at one byte per pixel, so a 64 by 32 image gives k2 = 2048.
                k2 = y * x
                ReDim Data1_2(k2 - 1)
                ReDim Data1_3(k2 - 1)
                Dim pal(1023) As Byte
                ' Copies 256 four-byte palette entries, which start right after the 16-byte
                ' header.
                Buffer.BlockCopy(srcImageBMPtemp, 16, pal, 0, 1024)
                Buffer.BlockCopy(srcImageBMPtemp, Pixel_Data_Offset, Data1_2, 0, k2)
                ' 19778 is 0x4D42, which lands little-endian as the ASCII pair "BM" that opens a
                ' BMP file.
                Dim bfType As Byte() = BitConverter.GetBytes(19778)
                Dim bfSize As Byte() = BitConverter.GetBytes(srcImageBMPtemp.Length + 38)
                Dim bfReserved1 As Byte() = BitConverter.GetBytes(0)
                ' Shifts the pixel offset by the header growth: pixel data at 1040 in the source
                ' (16 + 1024 palette) ends up at 1078, which is 54 + 1024.
                Dim bfOffBits As Byte() = BitConverter.GetBytes(Pixel_Data_Offset + 38)
                Dim biSize As Byte() = BitConverter.GetBytes(40)
                Dim biWidth As Byte() = BitConverter.GetBytes(y)
                Dim biHeight As Byte() = BitConverter.GetBytes(x)
                Dim biPlanes As Byte() = BitConverter.GetBytes(1)
                Dim biBitCount As Byte() = BitConverter.GetBytes(NbBits)
                Dim biCompression As Byte() = BitConverter.GetBytes(0)
                Dim biSizeImage As Byte() = BitConverter.GetBytes(k2)
                Dim biXPelsPerMeter As Byte() = BitConverter.GetBytes(3796)
                Dim biYPelsPerMeter As Byte() = BitConverter.GetBytes(3796)
                Dim biClrUsed As Byte() = BitConverter.GetBytes(256)
                Dim biClrImportant As Byte() = BitConverter.GetBytes(256)
                ' Each GetBytes on an Integer yields four little-endian bytes. The two-byte fields
                ' (type, planes, bit count) copy only the low two bytes, so they land at the
                ' standard 40-byte info-header offsets starting at 14.
                Buffer.BlockCopy(bfType, 0, srcImageBMP, 0, 2)
                Buffer.BlockCopy(bfSize, 0, srcImageBMP, 2, 4)
                Buffer.BlockCopy(bfReserved1, 0, srcImageBMP, 6, 4)
                Buffer.BlockCopy(bfOffBits, 0, srcImageBMP, 10, 4)
                Buffer.BlockCopy(biSize, 0, srcImageBMP, 14, 4)
                Buffer.BlockCopy(biWidth, 0, srcImageBMP, 18, 4)
                Buffer.BlockCopy(biHeight, 0, srcImageBMP, 22, 4)
                Buffer.BlockCopy(biPlanes, 0, srcImageBMP, 26, 2)
                Buffer.BlockCopy(biBitCount, 0, srcImageBMP, 28, 2)
                Buffer.BlockCopy(biCompression, 0, srcImageBMP, 30, 4)
                Buffer.BlockCopy(biSizeImage, 0, srcImageBMP, 34, 4)
                Buffer.BlockCopy(biXPelsPerMeter, 0, srcImageBMP, 38, 4)
                Buffer.BlockCopy(biYPelsPerMeter, 0, srcImageBMP, 42, 4)
                Buffer.BlockCopy(biClrUsed, 0, srcImageBMP, 46, 4)
                Buffer.BlockCopy(biClrImportant, 0, srcImageBMP, 50, 4)
                Dim array16(y - 1) As Byte
                ' Holds one alpha byte per palette entry, indexed by palette position, in the
                ' tRNSpng field.
                ReDim tRNSpng(255)
                Dim array17(1) As Byte
                Dim array18(1) As Byte
                Dim array19(1) As Byte
                ' For each entry, swaps bytes 0 and 2 in place and moves byte 3 into tRNSpng. Only
                ' the low byte of each four-byte GetBytes result is copied back.
                For i = 0 To 255
                    Dim Red As Integer = CInt(pal.GetValue(0 + (i * 4)))
                    Dim Blue As Integer = CInt(pal.GetValue(2 + (i * 4)))
                    Dim Alpha As Integer = CInt(pal.GetValue(3 + (i * 4)))
                    array17 = BitConverter.GetBytes(Red)
                    array18 = BitConverter.GetBytes(Blue)
                    array19 = BitConverter.GetBytes(Alpha)
                    Buffer.BlockCopy(array17, 0, pal, 2 + (i * 4), 1)
                    Buffer.BlockCopy(array18, 0, pal, 0 + (i * 4), 1)
                    Buffer.BlockCopy(array19, 0, tRNSpng, i, 1)
                Next i
                ' Reverses row order for the bottom-up BMP layout. With y = 4 and x = 3 (k2 = 12),
                ' source row 0 goes to offset 8, row 1 to 4 and row 2 to 0.
                For j = 0 To x - 1
                    Buffer.BlockCopy(Data1_2, 0 + (j * y), array16, 0, y)
                    Buffer.BlockCopy(array16, 0, Data1_3, k2 - y - (j * y), y)
                Next j

                ' Places the converted palette right after the 54-byte header, so the pixels must
                ' start at Pixel_Data_Offset + 38 to sit behind it.
                Buffer.BlockCopy(pal, 0, srcImageBMP, 54, 1024)
                Buffer.BlockCopy(Data1_3, 0, srcImageBMP, Pixel_Data_Offset + 38, k2)
                ' Overwrites any existing file of that name. ConvertBMP then saves the PNG under
                ' the same base name, and its success flag is not checked here.
                My.Computer.FileSystem.WriteAllBytes(filename & ".bmp", srcImageBMP, False)
                ConvertBMP(filename & ".bmp", System.Drawing.Imaging.ImageFormat.Png)


            Case 32
                Dim y As Integer
                Dim x As Integer
                Dim k1 As Integer
                Dim k2 As Integer
                Dim l As Integer
                Dim k3 As Integer
                y = CInt(BitConverter.ToInt16(head, 8))
                x = CInt(BitConverter.ToInt16(head, 10))
                Pixel_Data_Offset = CInt(BitConverter.ToInt16(head, 14))
                ' Four bytes per pixel, so a 64 by 32 image gives k2 = 8192. The row copy below
                ' moves 4 * y bytes per row.
                k2 = y * x * 4
                Dim Data1_2(k2 - 1) As Byte
                Dim Data1_3(k2 - 1) As Byte
                ' The pixels are copied into a separate array first, so the byte swap below does
                ' not touch srcImageBMPtemp.
                Buffer.BlockCopy(srcImageBMPtemp, Pixel_Data_Offset, Data1_2, 0, k2)
                Dim bfType As Byte() = BitConverter.GetBytes(19778)
                Dim bfSize As Byte() = BitConverter.GetBytes(srcImageBMPtemp.Length + 38)
                Dim bfReserved1 As Byte() = BitConverter.GetBytes(0)
                ' The same +38 shift as the 8-bit branch. No palette is written here, so the gap
                ' between the header and the pixels keeps whatever lay between them in the source.
                Dim bfOffBits As Byte() = BitConverter.GetBytes(Pixel_Data_Offset + 38)
                Dim biSize As Byte() = BitConverter.GetBytes(40)
                Dim biWidth As Byte() = BitConverter.GetBytes(y)
                Dim biHeight As Byte() = BitConverter.GetBytes(x)
                Dim biPlanes As Byte() = BitConverter.GetBytes(1)
                Dim biBitCount As Byte() = BitConverter.GetBytes(NbBits)
                Dim biCompression As Byte() = BitConverter.GetBytes(0)
                Dim biSizeImage As Byte() = BitConverter.GetBytes(k2)
                Dim biXPelsPerMeter As Byte() = BitConverter.GetBytes(3796)
                Dim biYPelsPerMeter As Byte() = BitConverter.GetBytes(3796)
                Dim biClrUsed As Byte() = BitConverter.GetBytes(256)
                Dim biClrImportant As Byte() = BitConverter.GetBytes(256)
                Buffer.BlockCopy(bfType, 0, srcImageBMP, 0, 2)
                Buffer.BlockCopy(bfSize, 0, srcImageBMP, 2, 4)
                Buffer.BlockCopy(bfReserved1, 0, srcImageBMP, 6, 4)
                Buffer.BlockCopy(bfOffBits, 0, srcImageBMP, 10, 4)
                Buffer.BlockCopy(biSize, 0, srcImageBMP, 14, 4)
                Buffer.BlockCopy(biWidth, 0, srcImageBMP, 18, 4)
                Buffer.BlockCopy(biHeight, 0, srcImageBMP, 22, 4)
                Buffer.BlockCopy(biPlanes, 0, srcImageBMP, 26, 2)
                Buffer.BlockCopy(biBitCount, 0, srcImageBMP, 28, 2)
                Buffer.BlockCopy(biCompression, 0, srcImageBMP, 30, 4)
                Buffer.BlockCopy(biSizeImage, 0, srcImageBMP, 34, 4)
                Buffer.BlockCopy(biXPelsPerMeter, 0, srcImageBMP, 38, 4)
                Buffer.BlockCopy(biYPelsPerMeter, 0, srcImageBMP, 42, 4)
                Buffer.BlockCopy(biClrUsed, 0, srcImageBMP, 46, 4)
                Buffer.BlockCopy(biClrImportant, 0, srcImageBMP, 50, 4)
                Dim array17(1) As Byte
                Dim array18(1) As Byte
                Dim array19(1) As Byte
                ' Swaps bytes 0 and 2 of each of the y * x pixels for BMP byte order.
                For l = 0 To (y * x) - 1
                    k3 = CInt(Data1_2.GetValue(0 + (l * 4)))
                    k1 = CInt(Data1_2.GetValue(2 + (l * 4)))
                    array17 = BitConverter.GetBytes(k3)
                    array18 = BitConverter.GetBytes(k1)
                    Buffer.BlockCopy(array17, 0, Data1_2, 2 + (l * 4), 1)
                    Buffer.BlockCopy(array18, 0, Data1_2, 0 + (l * 4), 1)
                Next l
                ' One row buffer of 4 * y bytes. k3, used just above for byte values, is reused as
                ' the row counter in the next loop.
                Dim array16(4 * y - 1) As Byte
                ' Reverses the row order, as the 8-bit branch does, because BMP rows are stored
                ' bottom-up.
                For k3 = 0 To x - 1
                    Buffer.BlockCopy(Data1_2, k3 * 4 * y, array16, 0, 4 * y)
                    Buffer.BlockCopy(array16, 0, Data1_3, k2 - 4 * y - (k3 * 4 * y), 4 * y)
                Next k3
                ' Written last, after the swap and the flip, so srcImageBMP receives the final
                ' pixel order.
                Buffer.BlockCopy(Data1_3, 0, srcImageBMP, Pixel_Data_Offset + 38, k2)
                My.Computer.FileSystem.WriteAllBytes(filename & ".bmp", srcImageBMP, False)
                ConvertBMP(filename & ".bmp", System.Drawing.Imaging.ImageFormat.Png)


            Case 255
                Dim data1 As Integer = BitConverter.ToInt16(head, 14)
                Dim k1 As Integer = BitConverter.ToInt16(head, 8)
                Dim huff(k1 - 1) As Byte
                Buffer.BlockCopy(srcImageBMPtemp, data1, huff, 0, k1)

                Dim compressed(k1 - 1) As Byte
                Dim dst_raw(k1 * 5) As Byte
                Buffer.BlockCopy(srcImageBMPtemp, data1, compressed, 0, k1)
                Dim k2 As Integer = 0
                My.Computer.FileSystem.WriteAllBytes(filename & ".png", dst_raw, False)
        End Select
    End Sub


    ''' <summary>
    ''' Returns True once the image has been saved. Any exception, such as an unreadable BMP or a
    ''' failed save, is caught and turns into False.
    ''' </summary>
    Function ConvertBMP(ByVal BMPFullPath As String, ByVal imgFormat As System.Drawing.Imaging.ImageFormat) As Boolean
        Try
            Dim bitMyImage As New System.Drawing.Bitmap(BMPFullPath)
            Dim NewImageName As String
            Dim pPath As String
            pPath = System.IO.Path.GetDirectoryName(BMPFullPath)
            ' Drops only the last extension, so "C:\a\kit.bmp" becomes "C:\a\kit".
            ' ImageFormat.Png.ToString gives "Png", so the file is saved as "C:\a\kit.Png".
            NewImageName = pPath & "\" & System.IO.Path.GetFileNameWithoutExtension(BMPFullPath)
            NewImageName = NewImageName & "." & imgFormat.ToString
            bitMyImage.Save(NewImageName, imgFormat)
            ConvertBMP = True
        Catch
            ConvertBMP = False
        End Try
    End Function

    ''' <summary>
    ''' Commits the edited name only when Enter is released. The list refresh at the end runs for
    ''' every ComboBox1 mode, including modes with no case below.
    ''' </summary>
    Private Sub TextNom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextNom.KeyUp
        If e.KeyCode = Keys.Enter Then


            ' The list selection is mapped to a row of table through the "Index" column, so the
            ' table row and the list position may differ.
            Dim Index_1 As Integer = ComboBox1.SelectedIndex
            Dim Index_2 As Integer = ComboSelec.SelectedIndex
            Dim index_j As Integer = ListPlayer.SelectedIndex
            Select Case Index_1
                ' In these modes the list follows the sorted view vuetriee. Mode 3 follows
                ' TableFormationListPlayer instead, so both sources must keep the same order as
                ' the listbox.
                Case 0, 1, 2, 4, 5, 6

                    If index_j >= 0 Then
                        ' index_j must be a valid position in vuetriee. A list holding more items
                        ' than the view would fail here.
                        Dim index_vue As Integer = CInt(vuetriee(index_j).Item("Index"))

                        table.Rows(index_vue).Item("Nom") = TextNom.Text
                        ' Affichage dans la listbox
                        ListPlayer.Items(index_j) = (TextNom.Text)
                    End If
                Case 3
                    If index_j >= 0 Then
                        Dim index_vue As Integer = CInt(TableFormationListPlayer.Rows(index_j).Item("Index"))

                        table.Rows(index_vue).Item("Nom") = TextNom.Text
                        ' Affichage dans la listbox
                        ListPlayer.Items(index_j) = (TextNom.Text)

                    End If
            End Select
            ' Rebuilds the list from the data after the direct edit of ListPlayer.Items.
            AfficherListPlayer()
        End If
    End Sub

    ''' <summary>
    ''' Stops with a message when no team is selected. It does nothing further here.
    ''' </summary>
    Private Sub Button_Kits_Relink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Kits_Relink.Click
        If ListTeam.SelectedIndex < 0 Then
            MsgBox("You have to select a Team before relink")
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' A regular kit slot and an extra slot are exclusive: picking one sets the other combo to N/A.
    ''' Font and number slots are four per kit position, so SelectedIndex 2 gives the matching base
    ''' plus 8.
    ''' </summary>
    Private Sub ComboBox_kit_loc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_kit_loc.SelectedIndexChanged
        ' Returning on N/A stops this handler and the extra-slot handler from resetting each other
        ' when one sets the other's text to N/A.
        If ComboBox_kit_loc.Text = "N/A" Then Exit Sub
        ComboBox_dt0f_LOC.Text = "N/A"
        If RdioBtnKitGKHome.Checked = True Then
            ' Each radio button block uses its own pair of base fields. Only the checked button's
            ' block writes the text boxes.
            TextBoxFont.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Fonts_GKHome)
            TextBoxNumbers.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Numbers_GKHome)
        End If
        If RdioBtnKitGKAway.Checked = True Then
            TextBoxFont.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Fonts_GKAway)
            TextBoxNumbers.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Numbers_GKAway)
        End If
        If RdioBtnKitHome.Checked = True Then
            TextBoxFont.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Fonts_PlHome)
            TextBoxNumbers.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Numbers_PlHome)
        End If
        If RdioBtnKitAway.Checked = True Then
            TextBoxFont.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Fonts_PlAway)
            TextBoxNumbers.Text = CStr(ComboBox_kit_loc.SelectedIndex * 4 + Slots_First_Numbers_PlAway)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the regular-slot handler but uses the ExtraSlots bases. The GK home and player away
    ''' bases are the _2013 variants.
    ''' </summary>
    Private Sub ComboBox_dt0f_LOC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_dt0f_LOC.SelectedIndexChanged
        If ComboBox_dt0f_LOC.Text = "N/A" Then Exit Sub
        ComboBox_kit_loc.Text = "N/A"
        If RdioBtnKitGKHome.Checked = True Then
            ' SelectedIndex 3 gives the GK home extra base plus 12, the same four-slot step as the
            ' regular slots.
            TextBoxFont.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Fonts_GKHome_2013)
            TextBoxNumbers.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Numbers_GKHome_2013)
        End If
        If RdioBtnKitGKAway.Checked = True Then
            TextBoxFont.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Fonts_GKAway)
            TextBoxNumbers.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Numbers_GKAway)
        End If
        If RdioBtnKitHome.Checked = True Then
            TextBoxFont.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Fonts_PlHome)
            TextBoxNumbers.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Numbers_PlHome)
        End If
        If RdioBtnKitAway.Checked = True Then
            TextBoxFont.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Fonts_PlAway_2013)
            TextBoxNumbers.Text = CStr(ComboBox_dt0f_LOC.SelectedIndex * 4 + ExtraSlots_First_Numbers_PlAway_2013)
        End If
    End Sub

    ''' <summary>
    ''' Opens the KitsView form. Show is not modal, so the editor stays usable.
    ''' </summary>
    Private Sub Panel_Kit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Kit.DoubleClick
        KitsView.Show()
    End Sub

    ''' <summary>
    ''' Runs both when the button is checked and when it is unchecked, so the combo lists and the GK
    ''' home fields are rebuilt in both cases. The font change marks the active button in bold.
    ''' </summary>
    Private Sub RdioBtnKitGKHome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdioBtnKitGKHome.CheckedChanged
        If RdioBtnKitGKHome.Checked = True Then
            RdioBtnKitGKHome.Font = New System.Drawing.Font("Trebuchet MS", 9, System.Drawing.FontStyle.Bold)
        Else
            RdioBtnKitGKHome.Font = New System.Drawing.Font("Trebuchet MS", 8, System.Drawing.FontStyle.Regular)
        End If
        Dim Index_Kit As Integer
        Dim Index As Integer
        ' Kit slot numbers go up by two: entry i shows i * 2 + Slots_First_Kits_GK. This keeps
        ' SelectedIndex equal to the kit position that the font and number formulas use.
        ComboBox_kit_loc.Items.Clear()
        For Index = 0 To NB_Kits - 1 Step 1
            ComboBox_kit_loc.Items.Add(Index * 2 + Slots_First_Kits_GK)
        Next
        ' N/A is added as the last item so that setting Text to "N/A" can select it without moving
        ' the numbered positions.
        ComboBox_kit_loc.Items.Add("N/A")
        ComboBox_dt0f_LOC.Items.Clear()
        For Index = 0 To NB_ExtraKits - 1 Step 1
            ComboBox_dt0f_LOC.Items.Add(Index * 2 + ExtraSlots_First_Kits_GK)
        Next
        ComboBox_dt0f_LOC.Items.Add("N/A")
        Dim kitSlot As Integer
        Dim FontSlot As Integer
        Dim Number As Integer
        ' With no team selected the combos are still refilled, but the kit fields keep their old
        ' values.
        Index_Kit = ListTeam.SelectedIndex
        If Index_Kit >= 0 Then
            ' ActivGKHome picks the slot family: 0 is a regular slot, 1 an extra slot and 255 no
            ' kit. Any other value leaves the slot fields unchanged.
            Select Case DtTeam.Rows(Index_Kit).Item("ActivGKHome")
                Case 0
                    ' Setting SelectedIndex fires the regular-slot handler first. The two lines
                    ' after it then overwrite the text boxes with the GK home values.
                    ComboBox_kit_loc.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc"))
                    TextBoxFont.Text = CStr(CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 4 + Slots_First_Fonts_GKHome)
                    TextBoxNumbers.Text = CStr(CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 4 + Slots_First_Numbers_GKHome)
                    ComboBox_dt0f_LOC.Text = ("N/A")
                    ' Kit, font and number data are read from the file only when DB_Load_TMP is
                    ' True. Otherwise only the slot numbers are shown.
                    Select Case DB_Load_TMP
                        Case False
                        Case True
                            ' Example: GKHomeLoc 3 gives kit slot 6, font slot 12 and number slot
                            ' 12 past their respective bases.
                            kitSlot = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 2 + Slots_First_Kits_GK
                            FontSlot = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 4 + Slots_First_Fonts_GKHome
                            Number = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 4 + Slots_First_Numbers_GKHome
                            Parametres_Generaux.Teams_Form.Lire_Kits_Data(kitSlot, True)
                            Parametres_Generaux.Teams_Form.Lire_Font_Data(FontSlot)
                            Lire_Numbers_Data(Number)
                    End Select
                Case 1
                    ComboBox_kit_loc.Text = "N/A"
                    TextBoxFont.Text = CStr(CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 4 + ExtraSlots_First_Fonts_GKHome_2013)
                    TextBoxNumbers.Text = CStr(CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc")) * 4 + ExtraSlots_First_Numbers_GKHome_2013)
                    ' Set after the text boxes, so the extra-slot handler runs last and recomputes
                    ' them for whichever kit radio button is currently checked.
                    ComboBox_dt0f_LOC.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeLoc"))
                ' No kit slot is in use, so both combos show N/A and the slot text boxes show
                ' dashes.
                Case 255
                    ComboBox_kit_loc.Text = "N/A"
                    TextBoxFont.Text = ("---")
                    TextBoxNumbers.Text = ("---")
                    ComboBox_dt0f_LOC.Text = ("N/A")
            End Select

            ' Each stored value must fall inside the target control's Minimum/Maximum or item
            ' count. Otherwise setting Value or SelectedIndex throws and the rest of the fields
            ' are not loaded.
            NumericUpDown_Kit_Model.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome3DModel"))
            NumericUpDown_Collar.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeCollar"))
            CheckBox_Kit_Flag.Checked = CBool(DtTeam.Rows(Index_Kit).Item("GKHomeFlag"))
            ComboBox_Backname_Pos.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeBackNameLoc"))
            ComboBox_NameShape.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeNameShape"))
            ComboBox_Short_Num_Pos.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeShortNumPos"))
            ComboBox_Front_Num_Pos.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeFrontNumPos"))
            ComboBox_Sleeves_Badges.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHomeSleeve"))
            AfficherColor(DtTeam.Rows(Index_Kit).Item("GKHomeShirtColor"), PictureBoxShirtColor)
            AfficherColor(DtTeam.Rows(Index_Kit).Item("GKHomeShortColor"), PictureBoxShortColor)
            AfficherColor(DtTeam.Rows(Index_Kit).Item("GKHomeSocksColor"), PictureBoxSocksColor)
            NumericUpDown119.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeBack_Num_Pos_LR"))
            NumericUpDown120.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeBack_Num_Size"))
            NumericUpDown116.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeFront_Num_Size"))
            NumericUpDown117.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeFront_Num_Pos_UD"))
            NumericUpDown118.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeFront_Num_Pos_LR"))
            NumericUpDown113.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeShort_Num_Size"))
            NumericUpDown111.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeShort_Num_Pos_LR"))
            NumericUpDown112.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHomeShort_Num_Pos_UD"))
            NumericUpDown114.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Font_Pos"))
            NumericUpDown115.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Font_Size"))
            ComboBox_Kit_Type.SelectedIndex = CInt(DtTeam.Rows(Index_Kit).Item("GKHome_Tecfit"))
            NumericUpDown_Icon_Form.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Icon_Form"))
            AfficherColor(DtTeam.Rows(Index_Kit).Item("GKHomeSecondShirtColor"), PictureBox_Second_Shirt_Color)
            NumericUpDown184.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Long_Sleeve_Badge_Left_Pos"))
            NumericUpDown185.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Short_Sleeve_Badge_Left_Pos"))
            NumericUpDown183.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Long_Sleeve_Badge_Right_Pos"))
            NumericUpDown186.Value = CDec(DtTeam.Rows(Index_Kit).Item("GKHome_Short_Sleeve_Badge_Right_Pos"))


        End If

    End Sub
End Class
