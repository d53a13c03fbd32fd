Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Reused row that LireNomStades fills and adds once per stadium; it is public, so it holds the
    ''' last stadium row after loading.
    ''' </summary>
    Public Srow As DataRow
    ''' <summary>
    ''' Reused row that Lire_Leagues_DB fills and adds once per league.
    ''' </summary>
    Public Lrow As DataRow

    ''' <summary>
    ''' ChargerOF1 sets its image after a file of the right size is accepted.
    ''' </summary>
    Friend WithEvents PictureBoxPES As System.Windows.Forms.PictureBox

#Region "Load BOOTS DB"
    ''' <summary>
    ''' Clears TableBoots and, when AutoLoad_Boots_Data_DB is off, builds one row per line of
    ''' Path_Boots_cfg. When it is on, the table is left empty here and Expand_Boots loads the data
    ''' database if a path is set. The preview files load under either setting, and each checkbox
    ''' shows whether its file path was set.
    ''' </summary>
    Sub LireBoots()

        TableBoots.Clear()
        Dim file_line As String
        Dim ArrayBoots As Object
        ' The reader is opened before the branch, so Path_Boots_cfg must exist even when the
        ' database branch is taken; it is closed only after the preview loads.
        Dim f1 As New IO.StreamReader(Path_Boots_cfg, System.Text.Encoding.Default)
        Dim Count As Integer = 0

        If AutoLoad_Boots_Data_DB = False Then
            While Not f1.EndOfStream
                file_line = f1.ReadLine()
                Nrow = TableBoots.NewRow()
                ' Each cfg line needs at least four ';'-separated fields: Order, ID, Nom and
                ' Brand, in that order.
                ArrayBoots = Split(file_line, ";")

                ' Index counts lines from 1, whatever Order the file gives; the third line read
                ' gets Index 3.
                Nrow("Index") = Count + 1
                Nrow("Order") = ArrayBoots(0)
                Nrow("ID") = ArrayBoots(1)
                Nrow("Nom") = ArrayBoots(2)
                Nrow("Brand") = ArrayBoots(3)
                ' The stat columns start at zero here; this branch does not read them from the cfg
                ' line.
                Nrow("Shot_Power") = 0
                Nrow("Shot_Accuracy") = 0
                Nrow("Acceleration") = 0
                Nrow("Top_Speed") = 0
                Nrow("Swerve") = 0
                TableBoots.Rows.Add(Nrow)
                Count += 1


            End While
        Else
            ' An empty path means no data database, and the checkbox is cleared to show that.
            If Path_Boots_Data_DB = "" Then
                CheckBox143.Checked = False
            Else
                Expand_Boots.Load_Boots_Data(Path_Boots_Data_DB)
                CheckBox143.Checked = True
            End If
        End If


        If Path_Boots_Preview_File = "" Then
            CheckBox144.Checked = False
        Else
            Expand_Boots.Load_Boots_Preview(Path_Boots_Preview_File)
            CheckBox144.Checked = True
        End If

        If Path_Extra_DLC_Boots_Preview_File = "" Then
            CheckBox147.Checked = False
        Else
            Expand_Boots.Load_Extra_DLC_Boots_Preview(Path_Extra_DLC_Boots_Preview_File)
            CheckBox147.Checked = True
        End If

        f1.Close()
    End Sub

    ''' <summary>
    ''' Fills both boot combos, on this form and on BAL_Editor, with "Order-Nom" in table row order,
    ''' so item D matches row D; a row with Order 5 and Nom X shows as "5-X".
    ''' </summary>
    Sub AfficherNomBoots()

        ComboBoxBoots.Items.Clear()
        BAL_Editor.ComboBoxBoots.Items.Clear()
        For D As Integer = 0 To TableBoots.Rows.Count - 1
            ComboBoxBoots.Items.Add(TableBoots.Rows(D)("Order") & "-" & TableBoots.Rows(D)("Nom"))
            BAL_Editor.ComboBoxBoots.Items.Add(TableBoots.Rows(D)("Order") & "-" & TableBoots.Rows(D)("Nom"))
        Next

    End Sub
#End Region

#Region "Load League DB"
    ''' <summary>
    ''' Copies NB_Leagues_OF_2011 fixed-length records out of Source and reads their fields through
    ''' League11. Record Lg starts at Offset_Leagues_OF_2011 + Data_Leagues_Lenght_2011 * Lg, so
    ''' league 2 starts two record lengths past the offset. Source must reach the end of the last
    ''' record, and ligues_OF2012 must already have an entry for each league.
    ''' </summary>
    Sub Lire_Leagues_DB(ByVal Source As Byte())

        DtLeagues.Clear()

        For Lg As Integer = 0 To NB_Leagues_OF_2011 - 1
            ReDim ligues_OF2012(Lg)(Data_Leagues_Lenght_2011 - 1)
            Buffer.BlockCopy(Source, Offset_Leagues_OF_2011 + Data_Leagues_Lenght_2011 * Lg, ligues_OF2012(Lg), 0, Data_Leagues_Lenght_2011)

            ' League11 reads from the buffer assigned here, so this must come before the property
            ' reads below.
            League11.LeagueData = ligues_OF2012(Lg)
            Lrow = DtLeagues.NewRow()
            Lrow("Nom") = League11.League_Name
            Lrow("Name1") = League11.League_Name1
            Lrow("Activation") = League11.Activ_Edited
            Lrow("ID_Logo") = League11.ID_Logo
            Lrow("Activ_Logo") = League11.Activ_Edited_Logo
            Lrow("Badge") = League11.Badge
            Lrow("Standing_Ranking") = League11.Standing_Ranking
            Lrow("Cards_Collected") = League11.Cards_Collected
            Lrow("Ball_Type") = League11.Ball_Type
            Lrow("Cup_Match") = League11.Cup_Match
            DtLeagues.Rows.Add(Lrow)
        Next

    End Sub

    ''' <summary>
    ''' Must run after Lire_Leagues_DB. Leagues with Activation False show their default name in
    ''' angle brackets; the others show the stored name.
    ''' </summary>
    Sub Afficher_Leagues_DB()
        ListLigues.Items.Clear()
        For Z As Integer = 0 To NB_Leagues_OF_2011 - 1
            ' Row Z must line up with item Z of ListLigues2, which supplies the default name.
            ' ListLigues2 needs at least NB_Leagues_OF_2011 items.
            If DtLeagues.Rows(Z)("Activation") = False Then
                ListLigues.Items.Add("<" & ListLigues2.Items(Z) & " (Default Name)>")
            Else
                ListLigues.Items.Add(DtLeagues.Rows(Z)("Nom"))
            End If

        Next
    End Sub
#End Region

#Region "Load Stadiums DB"
    ''' <summary>
    ''' Reads one Order;Default_Name line from Path_Stadiums_cfg per stadium and takes each
    ''' stadium's name from one of two blocks in Source. The first NB_Stadiums_OF -
    ''' NB_Edited_Stadiums_OF stadiums come from the main block. The rest come from the edited
    ''' block, which has its own offset and record length.
    ''' </summary>
    Sub LireNomStades(ByVal Source As Byte())

        DtStadiums.Clear()
        Dim ArrayNameStades As Object
        Dim file_line As String
        Dim f1 As New IO.StreamReader(Path_Stadiums_cfg, System.Text.Encoding.Default)


        For D As Integer = 0 To NB_Stadiums_OF - 1
            ' The cfg needs at least NB_Stadiums_OF lines, each with two ';'-separated fields,
            ' listed in stadium order.
            file_line = f1.ReadLine()
            ArrayNameStades = Split(file_line, ";")


            Select Case D
                Case 0 To NB_Stadiums_OF - NB_Edited_Stadiums_OF - 1
                    ' Get data from the files in an array
                    ReDim stadiums_OF2012(D)(Data_Stadiums_Lenght_2011 - 1)
                    Buffer.BlockCopy(Source, Offset_Stadiums_OF_2011 + Data_Stadiums_Lenght_2011 * D, stadiums_OF2012(D), 0, Data_Stadiums_Lenght_2011)
                    ' Copy this info to the struct
                    Stadium11.StadiumData = stadiums_OF2012(D)

                    Srow = DtStadiums.NewRow()
                    Srow("ID") = D
                    Srow("Nom") = Stadium11.Stadium_Name
                    ' Construction and Seats are zero placeholders that AfficherNomStades displays
                    ' as they are.
                    Srow("Construction") = 0
                    Srow("Seats") = 0
                    Srow("Order") = ArrayNameStades(0)
                    Srow("Default_Name") = ArrayNameStades(1)

                Case NB_Stadiums_OF - NB_Edited_Stadiums_OF To NB_Stadiums_OF - 1

                    ReDim stadiums_OF2012(D)(Data_Edited_Stadiums_Lenght_2011 - 1)
                    ' Records in the edited block are counted from that block's start. If
                    ' NB_Stadiums_OF were 10 and NB_Edited_Stadiums_OF 3, D = 8 would read record
                    ' 1 of the edited block.
                    Buffer.BlockCopy(Source, Offset_Edited_Stadiums_OF_2011 + Data_Edited_Stadiums_Lenght_2011 * (D - (NB_Stadiums_OF - NB_Edited_Stadiums_OF)), stadiums_OF2012(D), 0, Data_Edited_Stadiums_Lenght_2011)

                    Stadium11.Edited_StadiumData = stadiums_OF2012(D)

                    Srow = DtStadiums.NewRow()
                    Srow("ID") = D
                    Srow("Nom") = Stadium11.Edited_Stadium_Name
                    Srow("Construction") = 0
                    Srow("Seats") = 0
                    Srow("Order") = ArrayNameStades(0)
                    Srow("Default_Name") = ArrayNameStades(1)

            End Select


            ' Both cases fill Srow, so one row is added per D and row D has ID D.
            DtStadiums.Rows.Add(Srow)
        Next D
        f1.Close()
    End Sub

    ''' <summary>
    ''' Fills ListView13 with the columns ID, name, Construction and Seats, and fills ComboStade
    ''' with the same names, both in row order.
    ''' </summary>
    Sub AfficherNomStades()

        ListView13.Items.Clear()
        ComboStade.Items.Clear()

        For D As Integer = 0 To NB_Stadiums_OF - 1

            Dim lvi As New ListViewItem ' crée l'élément, il apparaitra dans la colonne 1

            lvi.Text = D

            ' A stadium with no stored name shows its cfg default, such as "<X (Default Name)>".
            If DtStadiums.Rows(D)("Nom") = "" Or DtStadiums.Rows(D)("Nom") Is DBNull.Value Then
                lvi.SubItems.Add("<" & DtStadiums.Rows(D)("Default_Name") & " (Default Name)>")
                ComboStade.Items.Add("<" & DtStadiums.Rows(D)("Default_Name") & " (Default Name)>")
            Else
                lvi.SubItems.Add(DtStadiums.Rows(D)("Nom")) 'ajoute un sous-élément, il apparaitra en colonne 2
                ComboStade.Items.Add(DtStadiums.Rows(D)("Nom"))
            End If

            lvi.SubItems.Add(DtStadiums.Rows(D)("Construction"))
            lvi.SubItems.Add(DtStadiums.Rows(D)("Seats"))
            ListView13.Items.Add(lvi) 'ajoute l'élément
        Next

    End Sub
#End Region

#Region "Load Color"
    ''' <summary>
    ''' Turns a packed color value into three 8-bit channels. The hex form is expanded to a bit
    ''' string, and because Mid is 1-based, the first bit is skipped. The next fifteen bits are
    ''' split into three 5-bit fields, and each field is scaled from 0–31 to 0–255: 31 gives 255,
    ''' and 16 gives 131.6, which rounds to 132 on assignment. The returned array holds the third
    ''' field first and the first field last.
    ''' </summary>
    Function LireColor(ByVal Color1 As String) As Integer()

        Dim hexValue As String
        hexValue = Hex(Color1)
        Dim bin As String = HexToBin(hexValue)
        Dim R101, G101, B101, B8, G8, R8 As Integer
        Dim R10 = Mid(bin, 2, 5)
        Dim G10 = Mid(bin, 7, 5)
        Dim B10 = Mid(bin, 12, 5)


        R101 = BinToDec(R10)
        G101 = BinToDec(G10)
        B101 = BinToDec(B10)
        B8 = R101 / 31 * 255
        G8 = G101 / 31 * 255
        R8 = B101 / 31 * 255

        Dim C(2) As Integer
        C(0) = R8
        C(1) = G8
        C(2) = B8
        LireColor = C

    End Function

#End Region

#Region "Load Special Face"
    Sub ChargerComboSpecialFaceHair()

        ComboBoxSpecialFace.Items.Clear()
        ComboBoxSpecialHair.Items.Clear()

        For I As Integer = 0 To NB_Faces - 1
            ComboBoxSpecialFace.Items.Add(I + First_Face_Slot)
            ComboBoxSpecialHair.Items.Add(I + First_Hair_Slot)
        Next

    End Sub
#End Region

#Region "Set path OF"
    ''' <summary>
    ''' Stores the folder of the opened file in OF_Folder.
    ''' </summary>
    Private Sub TrouverPathOF(ByVal filename As String)
        Dim fileinfo As New System.IO.FileInfo(filename)
        OF_Folder = fileinfo.DirectoryName
    End Sub
#End Region

#Region "Open OF"

    ''' <summary>
    ''' The dialog starts in Documents plus Original_OF_Folder. Cancel returns without changing
    ''' anything that is already loaded.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder
        OpenFileDialog1.Title = "Open " & Original_Game_Version & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name
        OpenFileDialog1.Filter = Original_Game_Version & " Option File (*.bin)|*.bin|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ChargerOF1(OpenFileDialog1.FileName.ToString())

    End Sub

    ''' <summary>
    ''' When profile loading is on and the profile's .ini exists, it loads the profile and then each
    ''' database whose auto-load flag is set and whose file exists. The related checkboxes show
    ''' which loads happened. A missing .ini or a disabled profile shows "None".
    ''' </summary>
    Private Sub Load_Option_OF()
        Select Case Load_Profile
            Case True
                If ExistFile(Path_Profils_Folder & Selected_Profil_Name & ".ini") = False Then
                    TextBoxProfiles.Text = "None"
                Else
                    Load_Profil(Selected_Profil_Name)
                    TextBoxProfiles.Text = Profil_Name
                    If AutoLoad_Balls_Data_DB Then
                        If ExistFile(Path_Balls_Data_DB) Then
                            Expand_Balls.Load_Balls_Data(Path_Balls_Data_DB)
                            Afficher_Balls_Datas()
                            CheckBox189.Checked = True
                        Else
                            CheckBox189.Checked = False
                        End If
                        If ExistFile(Path_Extra_DLC_Balls_Preview_File) Then
                            Expand_Balls.Load_Extra_DLC_Balls_Preview(Path_Extra_DLC_Balls_Preview_File)
                            CheckBox190.Checked = True
                        Else
                            CheckBox190.Checked = False
                        End If
                    End If
                    If AutoLoad_Boots_Data_DB Then
                        If ExistFile(Path_Boots_Data_DB) Then
                            Expand_Boots.Load_Boots_Data(Path_Boots_Data_DB)
                            Afficher_Boots_Datas()
                            CheckBox143.Checked = True
                        Else
                            CheckBox143.Checked = False
                        End If
                        If ExistFile(Path_Boots_Preview_File) Then
                            Expand_Boots.Load_Boots_Preview(Path_Boots_Preview_File)
                            CheckBox144.Checked = True
                        Else
                            CheckBox144.Checked = False
                        End If
                        If ExistFile(Path_Extra_DLC_Boots_Preview_File) Then
                            Expand_Boots.Load_Extra_DLC_Boots_Preview(Path_Extra_DLC_Boots_Preview_File)
                            CheckBox147.Checked = True
                        Else
                            CheckBox147.Checked = False
                        End If
                    End If
                    If AutoLoad_Nb_Players_Data_DB Then
                        If ExistFile(Path_Nb_Players_Data_DB) Then
                        End If
                    End If
                    If AutoLoad_Teams_Data_DB Then
                        If ExistFile(Path_Teams_Data_DB_2013) Then
                            ' The team database is loaded before the team manager data is read and
                            ' before the banners are loaded.
                            Teams_DB_Datas_2013.Load_Teams_DB_Datas_2013()
                            Teams_DB_Datas_2013.Lire_DB_Teams_Manager_2013()
                            Load_DB_Teams_Banners()
                            CheckBox140.Checked = True
                            CheckBox141.Checked = True
                            If ExistFile(Path_Banners_Preview_File) Then
                                LoadUnnamed_2306(Path_Banners_Preview_File)
                                CheckBox142.Checked = True
                                Expand_Banners.CheckBox2.Checked = False
                            Else
                                CheckBox142.Checked = False
                                Expand_Banners.CheckBox2.Checked = False
                            End If
                        Else
                            CheckBox140.Checked = False
                            CheckBox141.Checked = False
                        End If
                    End If
                    If AutoLoad_Leagues_Data_DB Then
                        If ExistFile(Path_Leagues_Data_DB) Then
                            DB_League_Manager_Form.Load_League_Data_DB(Path_Leagues_Data_DB)
                        End If
                    End If
                End If

            Case False
                TextBoxProfiles.Text = "None"

        End Select
    End Sub

    ''' <summary>
    ''' Loads and displays an option file, but only if its length is exactly OF_Lenght_2011 bytes.
    ''' </summary>
    Private Sub ChargerOF1(ByVal filename As String)

        ' src is replaced before the size check, so a rejected file still leaves its bytes in src
        ' while Path_OF keeps its earlier value.
        src = System.IO.File.ReadAllBytes(filename)

        Dim FileSize As String

        FileSize = src.Length

        ' The length passes through a string and back to a number for the comparison. A matching
        ' size falls through the empty case and loading goes on; any other size logs an error,
        ' shows two messages and returns.
        Select Case (CDbl(FileSize))

            Case OF_Lenght_2011


            Case Else

                MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
                MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Original_OF_Name, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MsgBox("The file should have : " & OF_Lenght_2011 & " octets")
                Exit Sub

        End Select
        ' Get back the path to the folder
        TrouverPathOF(filename)

        ' The DLC and game versions are both read from the bytes now in src.
        Version_DLC_OF_2013 = Get_DLC_Version_OF2011(src)

        Path_OF = filename

        DB_Load_TMP = False

        ToolStripStatusLabel2.Text = (filename)
        PictureBoxDVD.Image = My.Resources.Resources.DVD

        PictureBoxPES.Image = My.Resources.Resources.pes2011
        Label826.Text = "DLC"

        Version_Game_OF_2013 = Get_Game_Version_OF2011(src)
        TextBoxPESVersion.Text = Version_Game_OF_2013
        TextBoxOFVersion.Text = Version_DLC_OF_2013

        ' Each read step runs before its display step, because the display code indexes table rows
        ' by position. Initialisation_OF and Load_Option_OF run last, after all the data has been
        ' read.
        LireBoots()
        AfficherNomBoots()
        LireNomStades(src)
        AfficherNomStades()

        Lire_Leagues_DB(src)
        Afficher_Leagues_DB()

        Parametres_Generaux.Players_Form.Read_data_players_OF()
        Parametres_Generaux.Teams_Form.Lire_Teamname_OF()
        Lire_Formations_OF()
        Lire_Rosters_Numbers_OF()

        Lire_Kits_OF()
        FindPlayerInTeamAndClub()

        Lire_Leagues_OF()

        Initialisation_OF()

        Load_Option_OF()
        MyLog.Write("OF loaded", cLog.LEVEL._NORMAL)


    End Sub


    ''' <summary>
    ''' Enables the editing controls once a file has loaded and sets default selections. Each
    ''' SelectedIndex below needs that many items in its combo: ComboLST2 needs at least 11 and
    ''' CBoxMethode at least 3.
    ''' </summary>
    Private Sub Initialisation_OF()
        ' The first Save entry starts disabled, while the other save commands are enabled.
        SaveToolStripMenuItem1.Enabled = False ' SauverChangementsOF
        TabControlPlayers.Enabled = True
        TabControl2.Enabled = True
        ListPlayer.Enabled = True
        ToolStripTextRecherche.Enabled = True
        ComboBox1.Enabled = True
        BtnSave1.Enabled = True
        OpenOF2_ToolStripMenuItem.Enabled = True 'OuvrirOF
        SaveToolStripMenuItem.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        ChangeOFToVersionToolStripMenuItem.Enabled = True
        ChangeGameOFVersionToolStripMenuItem.Enabled = True
        RadioButton4.Checked = True 'MiniPic2
        ImportExportcsvFilesToolStripMenuItem.Enabled = True

        ComboLST1.SelectedIndex = 9
        ComboLST2.SelectedIndex = 10
        ChargerComboSpecialFaceHair()
        Charger_ComboBoxLogos()
        ChargerFaceScan()

        ComboBox1.SelectedIndex = 0
        ' Selects the last item; an empty combo gives -1, which just clears the selection.
        CBoxStatTeam.SelectedIndex = CBoxStatTeam.Items.Count - 1
        CBoxStatPoste.SelectedIndex = 0
        CBoxStats.SelectedIndex = 0
        CBoxMethode.SelectedIndex = 2
        CBoxSpecAbility.SelectedIndex = 0


        ComboBoxCapitalize.SelectedIndex = 2
        ComboBoxCAPTeam.SelectedIndex = 2
        ComboBox30.SelectedIndex = 0
        RadioButton_Regions_Map.Checked = True
        Test_Kitserver()
    End Sub

#End Region

End Class
