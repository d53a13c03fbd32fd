' Drives the player form's callname-language menu and fills the nationality and boots combo boxes
' from tables held by Main_Form. Each language item makes itself the only checked item and shows
' its flag. It then reloads callnames by a route chosen by the EDIT_MODE string: DB_MODE and
' OF_KITSERVER_MODE swap a shared buffer and reread it, OF_MODE asks Main_Form to read the
' language by name, and KITSERVER_MODE loads nothing. After any reload the callname combobox is
' refilled and then the player list is redrawn. The boots combobox adds a Default entry after the
' table rows, and its selection handler relies on the combobox index matching the table row index.
Option Explicit On
Option Infer On

Imports PelsaVan.Parametres_Generaux
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Resources

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Events"

#Region "Importer/Exporter/Dupliquer..."

#End Region

#Region "Menu"

#Region "Callnames"

    ''' <summary>
    ''' Every language item is set explicitly, not just the old one cleared, so exactly one of the
    ''' thirteen stays checked whatever state the menu was in. Each language handler below follows
    ''' this same sequence with its own item, flag image, file path, buffer and language name.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = True
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        ' The flag is swapped before the mode switch, so it changes even when no branch below
        ' reloads anything.
        PictureBox_Callnames.Image = My.Resources.English

        ' EDIT_MODE is matched as a plain string against four literals, and any other value skips
        ' the Select with nothing loaded; the status text still changes.
        Select Case EDIT_MODE

            Case "DB_MODE"
                ' DLC_Version_OF2014 is compared as a string, so CStr(0) gives "0". When it holds
                ' "0", Exit Select jumps past the reload but not past the status line after End
                ' Select.
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                ' The check is on the path variable, while the data comes from a separate buffer
                ' variable. A missing file leaves the current callnames untouched, with no
                ' message.
                If System.IO.File.Exists(Path_Extra_DLC_Callnames_ENG_Data_DB) = True Then

                    ' Lire_Callnames_DB takes no argument, so the language reaches it only through
                    ' shared state. The English buffer goes into the shared Callnames_dt03_Unz
                    ' first, so any read of that field during the call sees this language.
                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_ENG_dt0f_Unz

                    Lire_Callnames_DB()

                    ' The refill runs after the read and the list redraw runs last, in the same
                    ' order in every branch of every handler here.
                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            ' This branch is intentionally empty: the check mark, flag and status text change, but
            ' callnames are not reloaded in this mode.
            Case "KITSERVER_MODE"

            ' The steps are identical to DB_MODE, including the "0" DLC test and the file check.
            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_ENG_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_ENG_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                ' OF_MODE passes the language as a string to Main_Form and checks neither the DLC
                ' version nor a file here. The exact spelling "English" is what Lire_Callnames_OF
                ' receives.
                Main_Form.Lire_Callnames_OF("English")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ' This line is reached after every branch, so the message appears even when nothing was
        ' reloaded: KITSERVER_MODE, a "0" DLC version, a missing file, or an unmatched mode.
        ToolStripStatusLabel1.Text = "Callnames change to English version"

    End Sub

    ''' <summary>
    ''' This is the same sequence as the English handler, with the French item, flag, FRE path and
    ''' buffer, and the name "French".
    ''' </summary>
    Private Sub FrenchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = True
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.French

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                ' FRE replaces ENG in both the existence check and the buffer assignment; the two
                ' must name the same language or the check would guard the wrong data.
                If System.IO.File.Exists(Path_Extra_DLC_Callnames_FRE_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_FRE_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_FRE_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_FRE_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                ' The literal "French" must match what Lire_Callnames_OF expects for this
                ' language.
                Main_Form.Lire_Callnames_OF("French")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to French version"

    End Sub

    ''' <summary>
    ''' This is the German variant: the GER path and buffer, the German flag and the name "German".
    ''' </summary>
    Private Sub GermanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GermanToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = True
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.German

        Select Case EDIT_MODE

            Case "DB_MODE"
                ' As in every handler, "0" in DLC_Version_OF2014 stops the DB reload but leaves
                ' the check mark and flag already changed.
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_GER_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_GER_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_GER_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_GER_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                ' In OF_MODE no DLC test applies, so German callnames are read even when the DLC
                ' version is "0".
                Main_Form.Lire_Callnames_OF("German")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to German version"

    End Sub

    ''' <summary>
    ''' This is the Greek variant: the GRE path and buffer, the Greek flag and the name "Greek".
    ''' </summary>
    Private Sub GreekToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreekToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = True
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.Greek

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_GRE_Data_DB) = True Then

                    ' The GRE buffer replaces whatever language was previously held in
                    ' Callnames_dt03_Unz; switching back requires another menu click.
                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_GRE_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_GRE_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_GRE_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                Main_Form.Lire_Callnames_OF("Greek")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to Greek version"

    End Sub

    ''' <summary>
    ''' This is the Italian variant: the ITA path and buffer, the Italian flag and the name
    ''' "Italian".
    ''' </summary>
    Private Sub ItalianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalianToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = True
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.Italian

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                ' If the ITA file is absent, the callnames of the previously chosen language stay
                ' loaded, although Italian is now checked and its flag shown.
                If System.IO.File.Exists(Path_Extra_DLC_Callnames_ITA_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_ITA_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_ITA_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_ITA_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                Main_Form.Lire_Callnames_OF("Italian")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to Italian version"

    End Sub

    ''' <summary>
    ''' This is the Japanese variant: the JAP path and buffer, the Japanese flag and the name
    ''' "Japanese".
    ''' </summary>
    Private Sub JapaneseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JapaneseToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = True
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.Japanese

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_JAP_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_JAP_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_JAP_Data_DB) = True Then

                    ' The OF_KITSERVER_MODE branch uses the same JAP file and buffer as DB_MODE.
                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_JAP_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                Main_Form.Lire_Callnames_OF("Japanese")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to Japanese version"

    End Sub

    ''' <summary>
    ''' This is the Mexican variant: the MEX path and buffer, the Mexican flag and the name
    ''' "Mexican".
    ''' </summary>
    Private Sub MexicanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MexicanToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = True
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.Mexican

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_MEX_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_MEX_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_MEX_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_MEX_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                ' In OF_MODE, Mexican is requested by the name "Mexican" rather than through a MEX
                ' buffer.
                Main_Form.Lire_Callnames_OF("Mexican")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to Mexican version"

    End Sub

    ''' <summary>
    ''' This is the Portuguese variant: the POR path and buffer, the Portuguese flag and the name
    ''' "Portuguese".
    ''' </summary>
    Private Sub PortugueseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortugueseToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = True
        SpanishToolStripMenuItem.Checked = False

        PictureBox_Callnames.Image = My.Resources.Portuguese

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_POR_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_POR_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_POR_Data_DB) = True Then

                    ' The POR buffer becomes the shared callname source for the subsequent read,
                    ' as in DB_MODE.
                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_POR_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                Main_Form.Lire_Callnames_OF("Portuguese")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to Portuguese version"

    End Sub

    ''' <summary>
    ''' This is the Spanish variant: the SPA path and buffer, the Spanish flag and the name
    ''' "Spanish".
    ''' </summary>
    Private Sub SpanishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpanishToolStripMenuItem.Click

        ArgentinianToolStripMenuItem.Checked = False
        ArabicToolStripMenuItem.Checked = False
        BrasilianToolStripMenuItem.Checked = False
        ChileanToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = True

        PictureBox_Callnames.Image = My.Resources.Spanish

        Select Case EDIT_MODE

            Case "DB_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_SPA_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_SPA_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If System.IO.File.Exists(Path_Extra_DLC_Callnames_SPA_Data_DB) = True Then

                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_SPA_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            Case "OF_MODE"

                Main_Form.Lire_Callnames_OF("Spanish")

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ' Spanish is reported here whatever the branch outcome, matching every other language
        ' handler.
        ToolStripStatusLabel1.Text = "Callnames change to Spanish version"

    End Sub

#End Region

#Region "Face"


#End Region

#Region "Bash"

#End Region

#End Region

#Region "Nationality_Player"

    ''' <summary>
    ''' This rebuilds the nationality ImageComboBox from Main_Form.Table_Nationalites_2014, one item
    ''' per row in row order. An empty table leaves the combobox empty.
    ''' </summary>
    Public Sub Charger_ComboBox_Player_Nationality()

        ' Clearing first lets the method be called repeatedly without duplicating entries.
        ImageComboBox_Nationality_Player.Properties.Items.Clear()

        Dim Nombre_Pays As DevExpress.XtraEditors.Controls.ImageComboBoxItem

        For i = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1

            Nombre_Pays = New DevExpress.XtraEditors.Controls.ImageComboBoxItem

            ' ImageIndex is the row position, so the control's image list must be ordered like the
            ' table rows. For example, row 7 shows image 7.
            Nombre_Pays.ImageIndex = i

            ' Only the Name_English column is displayed, whatever other name columns the table may
            ' hold.
            Nombre_Pays.Description = Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English").ToString

            ' The stored value is the row index, not an ID column, so a selected value maps back
            ' to a table row by position.
            Nombre_Pays.Value = i

            ImageComboBox_Nationality_Player.Properties.Items.Add(Nombre_Pays)

        Next

    End Sub

    Private Sub LinkLabel_Edit_Countries_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Edit_Countries.LinkClicked

    End Sub

#End Region

#Region "Boots_Player"

    ''' <summary>
    ''' This rebuilds the boots list from Main_Form.Table_Boots_2014 in row order, so combobox index
    ''' i corresponds to table row i.
    ''' </summary>
    Public Sub Charger_ComboBox_Player_Boots()

        ComboBox_Boots_Player.Items.Clear()

        For i = 0 To Main_Form.Table_Boots_2014.Rows.Count - 1

            ' Each entry reads index-Name (ID). For example, row 3 with Name "Speed" and ID 12
            ' becomes "3-Speed (12)".
            ComboBox_Boots_Player.Items.Add(CStr(i) & "-" & Main_Form.Table_Boots_2014.Rows(i).Item("Name") & " (" & Main_Form.Table_Boots_2014.Rows(i).Item("ID") & ")")

        Next

        ' Default is appended last, so its index equals Rows.Count. For example, with 5 boot rows
        ' it sits at index 5.
        ComboBox_Boots_Player.Items.Add("Default")

    End Sub

    ''' <summary>
    ''' The selected index is read as a table row position, which holds only while the combobox was
    ''' filled from the current table by Charger_ComboBox_Player_Boots.
    ''' </summary>
    Private Sub ComboBox_Boots_Player_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Boots_Player.SelectedIndexChanged

        Select Case ComboBox_Boots_Player.SelectedIndex

            ' Indices 0 to Rows.Count-1 are real boots and are passed straight to AfficherBoot.
            ' With an empty table the range is 0 To -1, which matches nothing.
            Case 0 To Main_Form.Table_Boots_2014.Rows.Count - 1

                AfficherBoot(ComboBox_Boots_Player.SelectedIndex)

            Case Else

                ' This branch covers the Default entry at index Rows.Count and an index of -1 when
                ' nothing is selected; both show the built-in default boots picture.
                PictureBoxBoots.BackgroundImage = My.Resources.Default_Boots

        End Select

    End Sub

#End Region


#End Region

End Class
