' Loads nationality data from in-memory byte buffers into the main form's DataTables and sets up
' this form's country-group and country lists. Both buffers start with a UInt32 block count,
' followed from byte 8 by 12-byte entries. Lire_Nationalite_DB splits the first block into
' fixed-size records and decodes them through Nationalities13. Lire_Nationalities_Groups_DB copies
' every block into Block_Nationalities_Groups and records each block's offset and length.
' Charger_Combobox_Countries_Groups uses the Nb_Nationalities_Block value set by
' Lire_Nationalities_Groups_DB, so the group table must be read first.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Math

Imports DevExpress.XtraEditors
#Region " Imports PES_Structures"

Imports PES2012Lib.PES2012Struct

#End Region

Imports ComponentFactory.Krypton.Toolkit


Imports System.Data.SqlClient


Imports PelsaVan.GestionTable_2014
Imports PES2013Lib
Imports PES2014Lib

Partial Public Class Countries_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub Countries_2014_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Double buffering, user painting and painting only in WM_PAINT reduce flicker when the
        ' maximized form redraws.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Me.WindowState = FormWindowState.Maximized

        MyLog.Write("Countries Form Open", cLog.LEVEL._EVENT)
        Select Case Parametres_Generaux.EDIT_MODE
            Case "DB_MODE"

            Case "OF_MODE"

            Case "OF_KITSERVER_MODE"

            Case "KITSERVER_MODE"

        End Select

        ' Setting index 1 raises SelectedIndexChanged, so the country list is sorted by ID and its
        ' first entry selected while the form loads.
        ToolStripComboBox1.SelectedIndex = 1

        ToolStripComboBox_Search_Mode.SelectedIndex = 0
        MyLog.Write("Countries Form Loaded", cLog.LEVEL._NORMAL)

    End Sub
    ''' <summary>
    ''' Rebuilds Table_Nationalites_2014 from the first block of Nationalities_DB_dt04_Unz, adding
    ''' one row per fixed-size record.
    ''' </summary>
    Sub Lire_Nationalite_DB()
        Main_Form.Table_Nationalites_2014.Clear()

        ' The count is a UInt32 at byte 0. Entry n stores its offset at 8 + 12n and its length at
        ' 12 + 12n, so entry 1 reads its offset from byte 20 and its length from byte 24.
        Dim Nb_Nationalities_DB_Block As Integer = BitConverter.ToUInt32(Nationalities_DB_dt04_Unz, 0)
        Dim Offset_Nationalities(Nb_Nationalities_DB_Block - 1) As Object
        Dim Lenght_Nationalities(Nb_Nationalities_DB_Block - 1) As Object

        For Nationality = 0 To Nb_Nationalities_DB_Block - 1

            Offset_Nationalities(Nationality) = BitConverter.ToUInt32(Nationalities_DB_dt04_Unz, 8 + Nationality * 12)
            Lenght_Nationalities(Nationality) = BitConverter.ToUInt32(Nationalities_DB_dt04_Unz, 12 + Nationality * 12)

        Next

        ' Only block 0 is copied and decoded; the other entries' offsets and lengths are read but
        ' not used below.
        Offset_DB_04_Nationalities_2013 = Offset_Nationalities(0)
        Nationalities_Data_OF2013 = New Byte((Lenght_Nationalities(0) - 1)) {}
        Buffer.BlockCopy(Nationalities_DB_dt04_Unz, Offset_DB_04_Nationalities_2013, Nationalities_Data_OF2013, 0, Lenght_Nationalities(0))

        ' The record count is the block length divided by the record size; for example, a
        ' 1200-byte block with 120-byte records gives 10 rows.
        NB_Nationalities_DB_2013 = Nationalities_Data_OF2013.Length / Data_Nationalities_Lenght_2013
        For Nationality = 0 To NB_Nationalities_DB_2013 - 1

            ReDim nationalities_OF2013(Nationality)(Data_Nationalities_Lenght_2013 - 1)
            Buffer.BlockCopy(Nationalities_Data_OF2013, Data_Nationalities_Lenght_2013 * Nationality, nationalities_OF2013(Nationality), 0, Data_Nationalities_Lenght_2013)


            ' Assigning the raw record bytes lets Nationalities13 expose the fields that are
            ' copied into the row below.
            Nationalities13.NationalitiesData = nationalities_OF2013(Nationality)


            row = Main_Form.Table_Nationalites_2014.NewRow()
            row("ID") = Nationalities13.ID ' Pas les memes noms pour PES 13 et 14
            row("Index") = Nationality
            row("Name_English") = Nationalities13.Name_English
            row("Name_French") = Nationalities13.Name_French
            row("Name_German") = Nationalities13.Name_German
            row("Name_Italian") = Nationalities13.Name_Italian
            row("Name_Spanish") = Nationalities13.Name_Spanish
            row("Name_Japanese") = Nationalities13.Name_Japanese
            row("Name_Korean") = Nationalities13.Name_Korean
            row("Name_Chinese") = Nationalities13.Name_Chinese
            row("Name_USA") = Nationalities13.Name_USA
            row("Name_Polish") = Nationalities13.Name_Polish
            row("Name_Portugues") = Nationalities13.Name_Portugues
            row("Name_Mexican") = Nationalities13.Name_Mexican
            row("Name_Russian") = Nationalities13.Name_Russian
            row("Name_Greek") = Nationalities13.Name_Greek
            row("Name_Swedish") = Nationalities13.Name_Swedish
            row("Name_Dutch") = Nationalities13.Name_Dutch
            row("Name_Brasilian") = Nationalities13.Name_Brasilian
            row("Name_Turkish") = Nationalities13.Name_Turkish
            row("Name_Unk") = Nationalities13.Name_Unk
            row("Name_Arabic") = Nationalities13.Name_Arabic
            row("Name_Abrev") = Nationalities13.Abreviation


            ' A linear search of the 2012 table by ID copies its PSD nationality and flag. When
            ' several rows match, the last one wins, and when none match both columns keep their
            ' default values.
            For Nationality_PSD = 0 To Parametres_Generaux.Main_Form.Table_Nationalites_2012_OF2.Rows.Count - 1
                If row("ID") = Parametres_Generaux.Main_Form.Table_Nationalites_2012_OF2.Rows(Nationality_PSD)("ID") Then

                    row("Nationalite_PSD") = Parametres_Generaux.Main_Form.Table_Nationalites_2012_OF2.Rows(Nationality_PSD)("Nationalite_PSD")
                    row("Flag_PSD") = Parametres_Generaux.Main_Form.Table_Nationalites_2012_OF2.Rows(Nationality_PSD)("Flag_PSD")
                End If
            Next

            Main_Form.Table_Nationalites_2014.Rows.Add(row)
        Next

    End Sub
    ''' <summary>
    ''' The 8-byte header holds the block count and a maximum length. Each following 12-byte entry
    ''' gives offset, length and text offset, read in sequence by the BinaryReader.
    ''' </summary>
    Sub Lire_Nationalities_Groups_DB()

        Main_Form.Table_Nationalities_DB.Clear()
        Dim ms As New MemoryStream(Nationalities_Groups_DB_dt04_Unz, True)
        Dim br As New BinaryReader(ms)
        ms.Seek(0, SeekOrigin.Begin)

        Nb_Nationalities_Block = CInt(br.ReadUInt32)
        Dim MaxLenght_Nationality_Block As Integer = CInt(br.ReadUInt32)

        For Nationality = 0 To Nb_Nationalities_Block - 1
            Nrow = Main_Form.Table_Nationalities_DB.NewRow

            Nrow.Item("Index") = Nationality
            Dim Offset_Nationality As Integer = CInt(br.ReadUInt32)
            Nrow.Item("Offset") = Offset_Nationality
            Dim Lenght_Nationality As Integer = CInt(br.ReadUInt32)
            ' The stored length is made even through CInt, which rounds halves to even. A length
            ' of 7 halves to 3.5, rounds to 4 and gives 8, while 5 halves to 2.5, rounds to 2 and
            ' gives 4.
            Dim Half_Lenght_Nationality As Integer = CInt(Lenght_Nationality / 2)
            Dim Even_Lenght_Nationality As Integer = Half_Lenght_Nationality * 2
            Nrow.Item("Lenght") = Even_Lenght_Nationality
            Dim Offset_Text_Nationality As Integer = br.ReadInt32

            Nrow.Item("Offset_Text") = Offset_Text_Nationality

            Main_Form.Table_Nationalities_DB.Rows.Add(Nrow)
            ' Each group gets its own array, sized to the even length, before its bytes are copied
            ' from the entry's offset.
            ReDim Block_Nationalities_Groups(Nationality)(Even_Lenght_Nationality - 1)
            Buffer.BlockCopy(Nationalities_Groups_DB_dt04_Unz, Offset_Nationality, Block_Nationalities_Groups(Nationality), 0, Even_Lenght_Nationality)

        Next


        br.Close()
        ms.Close()

    End Sub

    ''' <summary>
    ''' Names the first NB_Nationalities_Groups_DB_2013 groups from consecutive lines of the config
    ''' file, read with the system default encoding, and shows "???" for every later group. It needs
    ''' Nb_Nationalities_Block from Lire_Nationalities_Groups_DB.
    ''' </summary>
    Private Sub Charger_Combobox_Countries_Groups()
        ComboBox_Countries_Groups.Items.Clear()
        Dim countries As String
        Dim reader As StreamReader = New StreamReader(Path_Nationalities_Groups_cfg, System.Text.Encoding.Default)

        For Country = 0 To Nb_Nationalities_Block - 1
            Select Case Country

                Case 0 To NB_Nationalities_Groups_DB_2013 - 1
                    countries = reader.ReadLine()
                    ComboBox_Countries_Groups.Items.Add(countries)

                Case NB_Nationalities_Groups_DB_2013 To Nb_Nationalities_Block - 1
                    ComboBox_Countries_Groups.Items.Add("???")

            End Select
        Next
        reader.Close()

    End Sub

    ''' <summary>
    ''' Index 0 sorts the country list by Index and index 1 by ID; either way the status label then
    ''' shows the item count and the first country is selected.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        Select Case ToolStripComboBox1.SelectedIndex
            Case 0
                Tri_Nationalities_ToolStrip("Index")
                ToolStripStatusLabelNumberCountries.Text = ToolStripList_Countries.Items.Count & " Countries found "
                ToolStripList_Countries.SelectedIndex = 0 ' Valeur par defaut

            Case 1
                Tri_Nationalities_ToolStrip("ID")
                ToolStripStatusLabelNumberCountries.Text = ToolStripList_Countries.Items.Count & " Countries found "
                ToolStripList_Countries.SelectedIndex = 0 ' Valeur par defaut

        End Select
    End Sub

End Class
