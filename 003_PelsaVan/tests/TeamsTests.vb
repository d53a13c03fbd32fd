''' <summary>
''' Teams screen on an option file: a team read from the option file shows when picked in the list,
''' and its edited name goes back into the option file bytes when the file is saved.
''' </summary>
<Collection("Main window")>
Public Class TeamsTests

    <Fact>
    Public Sub A_team_picked_in_the_list_shows_and_its_edited_name_is_saved_in_the_option_file()
        Dim N As Integer = 2
        Dim TL As Integer = Parametres_2014.Data_TeamNames_Lenght_2014
        Teams_OF(N)

        Dim Teams As New Teams_2014_Form()
        Teams.Lire_Teamname_OF()
        Teams.Show()
        Try
            Assert.Equal(N, Teams.ToolStripListTeam.Items.Count)
            Teams.ToolStripListTeam.SelectedIndex = 1
            Assert.Equal("Team 1", Teams.TextBox_ENG.Text)
            Assert.Equal("701", Teams.TextBoxIDTeam.Text)

            Teams.TextBox_ENG.Text = "Renamed"
            Teams.BtnSave_Basic_Infos.PerformClick()
            Assert.Equal("Renamed", Teams.ToolStripListTeam.Text)
            Teams.Save_Teamname_OF()

            Dim Saved As Byte() = New Byte(TL - 1) {}
            Buffer.BlockCopy(ModuleBase.src, TL, Saved, 0, TL)
            Parametres_2014.team14.teamData = Saved
            Assert.Equal("Renamed", Parametres_2014.team14.TeamName)
            Assert.Equal(701, Parametres_2014.team14.IDTeam)
        Finally
            Teams.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A dark team colour (41224 = 1 01000 01000 01000: blue, green and red 8 of 31) is kept as
    ''' it was when the team's basic infos are saved.
    ''' </summary>
    <Fact>
    Public Sub A_dark_team_colour_is_kept_when_the_team_is_saved()
        Teams_OF(2)
        Dim Teams As New Teams_2014_Form()
        Teams.Lire_Teamname_OF()
        Dim Team_Row As DataRow = Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(1)
        Team_Row("Color1") = "41224"
        Teams.Show()
        Try
            Teams.ToolStripListTeam.SelectedIndex = 1
            Teams.BtnSave_Basic_Infos.PerformClick()
            Assert.Equal("41224", CStr(Team_Row("Color1")))
        Finally
            Teams.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Logo > Save puts an 8-bit image in the logo data (Encode_Image): its pixels go in row by
    ''' row, top row first, without the padding the BMP rows carry when the width is no multiple of 4.
    ''' </summary>
    <Fact>
    Public Sub An_8_bit_image_3_pixels_wide_is_put_in_the_logo_data_row_by_row()
        Dim Image As New System.Drawing.Bitmap(3, 2, System.Drawing.Imaging.PixelFormat.Format8bppIndexed)
        Dim Bits = Image.LockBits(New System.Drawing.Rectangle(0, 0, 3, 2), System.Drawing.Imaging.ImageLockMode.WriteOnly, Image.PixelFormat)
        System.Runtime.InteropServices.Marshal.Copy(New Byte() {0, 1, 2}, 0, Bits.Scan0, 3)
        System.Runtime.InteropServices.Marshal.Copy(New Byte() {3, 4, 5}, 0, Bits.Scan0 + Bits.Stride, 3)
        Image.UnlockBits(Bits)
        Dim Png As New MemoryStream()
        Image.Save(Png, System.Drawing.Imaging.ImageFormat.Png)
        Png.Position = 0
        ' The logo data: 32 bytes before the texture header, whose byte 7 is the colour depth, then
        ' width, height, palette offset and pixel offset (both from byte 32); 256 palette entries.
        Dim Logo = New Byte(32 + 16 + 1024 + 6 - 1) {}
        Logo(32 + 7) = 8
        BitConverter.GetBytes(3S).CopyTo(Logo, 32 + 8)
        BitConverter.GetBytes(2S).CopyTo(Logo, 32 + 10)
        BitConverter.GetBytes(16S).CopyTo(Logo, 32 + 12)
        BitConverter.GetBytes(CShort(16 + 1024)).CopyTo(Logo, 32 + 14)

        Dim Result = Traitement_Images.Encode_Image(Logo, Png, FreeImageAPI.FreeImageBitmap.FromStream(Png))

        Assert.Equal(New Byte() {0, 1, 2, 3, 4, 5}, Result.Skip(32 + 16 + 1024).ToArray())
    End Sub

    ''' <summary>
    ''' An option file whose team block holds N team records from offset 0 (IDs from 700, named
    ''' "Team i", Edit giving record i its other values) with Extra bytes after the block; the
    ''' tables the Teams screen fills are emptied, and one player stands in the players table.
    ''' </summary>
    Friend Shared Sub Teams_OF(N As Integer, Optional Extra As Integer = 0, Optional Edit As Action(Of Integer) = Nothing)
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim TL As Integer = Parametres_2014.Data_TeamNames_Lenght_2014
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(Parametres_2014.Data_DLC_Version_Checksum_Lenght_2014 - 1) {}
        Parametres_2014.NB_Teams_OF_2014 = N
        Parametres_2014.Offset_OF_TeamsNames_2014 = 0
        ModuleBase.src = New Byte(Parametres_2014.NB_Max_Teams_OF_2014 * TL + Extra - 1) {}
        For i As Integer = 0 To N - 1
            Dim Record As Byte() = New Byte(TL - 1) {}
            Parametres_2014.team14.teamData = Record
            Parametres_2014.team14.IDTeam = 700 + i
            Parametres_2014.team14.TeamName = "Team " & i
            If Edit IsNot Nothing Then Edit(i)
            Buffer.BlockCopy(Record, 0, ModuleBase.src, i * TL, TL)
        Next
        If Main.Table_Players_2014.Rows.Count = 0 Then
            Dim Player As DataRow = Main.Table_Players_2014.NewRow
            Player("Index") = 0
            Player("ID") = 1
            Player("Name") = "Player"
            Player("Registered_Position") = "GK"
            Main.Table_Players_2014.Rows.Add(Player)
        End If
        Main.Table_ID_Teams_2014.Clear()
        Main.Table_Formations_2014.Clear()
        Main.Table_Rosters_2014.Clear()
        Main.Table_Kits_2014.Clear()
    End Sub

End Class
