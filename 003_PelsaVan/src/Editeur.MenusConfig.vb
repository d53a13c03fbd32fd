' Serves the main editor form's menus and toolbar and loads its lookup tables. Toolbar buttons
' switch pages of TabControl2 or open tool forms, and help items open a local file or web pages
' through the shell. A confirmation runs on closing. The Lire* routines fill shared DataTables and
' combo boxes from config files and INI sections, reusing the row and Split fields declared at the
' top. Charger_ComboBoxLogos must run only after LireLogos and after DtTeam holds at least 500
' rows, because it reads both tables by row index up to 499 and writes team IDs back into
' TableLogos.
Imports System.IO

Imports nQuant
Imports System.Drawing.Imaging
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Imports PESLib.Player
Imports PESLib.Team
Imports DevExpress.XtraCharts
Imports EditFileUtility
Imports System.Data.OleDb
Imports Be.Windows.Forms

Imports Bass.Net
Imports zlib
Imports System.Data.SqlClient

Imports System.Windows.Forms.DataVisualization.Charting
Imports DevExpress
Imports StickyWindow

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Team table that Charger_ComboBoxLogos reads by position: rows 370 to 499 decide whether a
    ''' logo slot shows as added or unavailable.
    ''' </summary>
    Friend WithEvents DtTeam As System.Data.DataTable

    ''' <summary>
    ''' Scratch rows reused by the loaders; Crow is shared by LireChants and LireKits, and after a
    ''' load each field still refers to the last row added.
    ''' </summary>
    Public Crow, Lorow, Nrow, ITrow, IProw, Carow As DataRow

    ''' <summary>
    ''' Late-bound holders for Split results, indexed by field position in each loader; each holds
    ''' only the last line's fields.
    ''' </summary>
    Dim tbNation, tbChants, tbChants2, tbLogos, tbIDTeams, tbIDPlayers, tbCallnames As Object

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        EcranAbout.ShowDialog(Me)

    End Sub

    Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs)
        Dim Reponse As DialogResult
        ' Answering No sets e.Cancel so the form stays open; any other answer clears the temp
        ' folder and logs the exit.
        Reponse = MessageBox.Show("Do you really want to quit ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

        If Reponse = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else

            Try
                ' Kill with a wildcard deletes only files, not subfolders, and raises an error
                ' when nothing matches or the folder is absent; the empty Catch lets closing
                ' continue and the log line still be written.
                Kill(Application.StartupPath & "\tmp\tmp2\*.*")
            Catch
            End Try


            MyLog.Write("Application Closed.", cLog.LEVEL._NORMAL)
        End If

    End Sub

    ''' <summary>
    ''' Each toolbar handler selects a TabControl2 page by index, so these numbers follow the
    ''' designer's page order; moving a page makes a button open a different one.
    ''' </summary>
    Private Sub ToolStripButtonJoueurs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonJoueurs.Click
        TabControl2.SelectTab(0)
        ' Also resets the inner players tab control to its first page, so the button always lands
        ' on the same view.
        TabControlPlayers.SelectTab(0)
    End Sub

    Private Sub ToolStripButtonTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTeam.Click
        TabControl2.SelectTab(1)
        TabControlTeam.SelectTab(0)
    End Sub

    Private Sub ToolStripButtonTransfert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTransfert.Click
        TabControl2.SelectTab(2)
    End Sub

    Private Sub ToolStripButtonGlobalEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonGlobalEdit.Click
        TabControl2.SelectTab(3)
    End Sub

    Private Sub ToolStripButtonOF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonOF2.Click
        TabControl2.SelectTab(4)
    End Sub

    Private Sub ToolStripButtonCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCSV.Click
        TabControl2.SelectTab(5)
    End Sub

    Private Sub ToolStripButtonStades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonStades.Click
        TabControl2.SelectTab(6)
    End Sub

    Private Sub ToolStripButtonLigues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLigues.Click
        TabControl2.SelectTab(7)
    End Sub

    Private Sub ToolStripButtonBalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBalls.Click
        TabControl2.SelectTab(8)
    End Sub

    Private Sub ToolStripButtonBoots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBoots.Click
        TabControl2.SelectTab(9)
    End Sub

    Private Sub ToolStripButtonKiserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonKitserver.Click
        TabControl2.SelectTab(10)
    End Sub

    Private Sub ToolStripButtonSongs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSongs.Click
        TabControl2.SelectTab(11)
    End Sub

    Private Sub ToolStripButtonDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDatabase.Click
        TabControl2.SelectTab(12)
    End Sub

    Private Sub ToolStripButtonBAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBAL.Click
        ' Shows the form's default instance without a modal loop; the matching menu items below
        ' open the same instances.
        BAL_Editor.Show()
    End Sub

    Private Sub ToolStripButtonLM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLM.Click
        ML_Editor.Show()
    End Sub

    Private Sub ToolStripButtonFMtoPES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFMtoPES.Click
        FMtoPES.Show()
    End Sub
    Private Sub ToolStripButtonFifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FIFA_Converter_2014_Form.Show()
    End Sub

    Private Sub ReadmetxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmetxtToolStripMenuItem.Click
        Try
            ' Starting a file path lets the shell open Readme.txt with its associated program;
            ' Close only frees this Process object and does not end that program. A missing file
            ' ends in the log, not in a message box.
            Dim gotoSite As New Process()
            gotoSite.StartInfo.FileName = Application.StartupPath & "\Readme.txt"
            gotoSite.Start()
            gotoSite.Close()

        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try

    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        Try
            ' The same shell launch as for the readme, here for a web address, so the default
            ' browser opens it; failures are only logged.
            Dim gotoSite As New Process()
            gotoSite.StartInfo.FileName = "http://www.editor-site.example/editing-studio/pees-2011"
            gotoSite.Start()
            gotoSite.Close()

        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try

    End Sub

    Private Sub ConfigurationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigurationsToolStripMenuItem.Click
        Options.ShowDialog()
    End Sub

    Private Sub IMGExplorerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IMGExplorerToolStripMenuItem.Click
        PES_Explorer_2014_Form.Show()
    End Sub

    Private Sub ZlibEditorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZlibEditorToolStripMenuItem.Click
        ZlibEditor.Show()
    End Sub

    Private Sub EditeurSTRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditeurSTRToolStripMenuItem.Click
        STREditor.Show()
    End Sub

    Private Sub BALEditorEditBecomeALegendSavesFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BALEditorEditBecomeALegendSavesFilesToolStripMenuItem.Click
        BAL_Editor.Show()
    End Sub

    Private Sub MLEditorEditMasterLeagueSavesFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MLEditorEditMasterLeagueSavesFilesToolStripMenuItem.Click
        ML_Editor.Show()
    End Sub

    Private Sub FMtoPESConverterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FMtoPESConverterToolStripMenuItem.Click
        FMtoPES.Show()
    End Sub

    Private Sub AudioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AudioToolStripMenuItem.Click
        PlayerMusic.Show()
    End Sub

    Private Sub ImageViewerOpenImageFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImageViewerOpenImageFileToolStripMenuItem.Click
        ImageViewer.Show()
    End Sub

    Private Sub AfficherLesTablesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLesTablesToolStripMenuItem.Click
        Show_Tables.Show()
    End Sub

    Private Sub ShowTableOFOverviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowTableOFOverviewToolStripMenuItem.Click
        Table_Overview.Show()
    End Sub

    Private Sub PesdatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesdatabaseToolStripMenuItem.Click
        ' Unlike the handlers above, these Process.Start calls have no Try, so a shell failure
        ' surfaces as an unhandled exception.
        System.Diagnostics.Process.Start("http://pesstatsdatabase.com/PSD/")
    End Sub

    Private Sub FootballSquadsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FootballSquadsToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.footballsquads.co.uk/")
    End Sub

    Private Sub FootballDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FootballDatabaseToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.footballdatabase.eu/")
    End Sub

    Private Sub EvoWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EvoWebToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forums.evo-web.co.uk/")
    End Sub

    Private Sub ModdingWayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModdingWayToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.moddingway.com/")
    End Sub
    Private Sub Kitserver2011ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Kitserver2011ToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forums.evo-web.co.uk/showthread.php?t=60540")
    End Sub

    Private Sub DonateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonateToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/fr/cgi-bin/webscr?cmd=_flow&SESSION=YOUR_SESSION_ID&dispatch=YOUR_DISPATCH_ID")
    End Sub

    Private Sub EnglishSupportForumEvoWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishSupportForumEvoWebToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forums.evo-web.co.uk/showthread.php?t=61132")
    End Sub

    Private Sub FrenchSupportForumproevoxoiitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrenchSupportForumproevoxoiitToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forum.editor-site.example/t8227-PC-PRO-EVO-Editing-Studio-2011-v3-0-First-News.htm")
    End Sub
    Private Sub french()

        ' ArrayMenu(0) is never filled; keys 1 to 9 map to slots 1 to 9, and key 6 is read but
        ' assigned to no control.
        Dim x As Integer, ArrayMenu(9) As Object

        For x = 1 To 9
            ArrayMenu(x) = LireINI("MENUS", x, Application.StartupPath & "\Languages\french.lng")
        Next

        FileMenu.Text = ArrayMenu(1)
        ToolsMenu.Text = ArrayMenu(2)
        OptionsMenu.Text = ArrayMenu(3)
        HelpMenu.Text = ArrayMenu(4)
        OpenToolStripMenuItem.Text = ArrayMenu(5)
        SaveToolStripMenuItem.Text = ArrayMenu(7)
        SaveAsToolStripMenuItem.Text = ArrayMenu(8)
        ExitToolStripMenuItem.Text = ArrayMenu(9)
    End Sub

    Public Sub LireNationalite()

        Dim ligne As String

        ' Everything is cleared first so a reload does not append duplicates to the table or to
        ' the four combo boxes.
        TableNationalite.Clear()
        ComboNation.Items.Clear()
        BAL_Editor.ComboNation.Items.Clear()

        ComboBoxCountry.Items.Clear()
        Add_Teams_Manager_2013.ComboBox_Country.Items.Clear()

        Dim sr As StreamReader = New StreamReader(Path_Nationalities_cfg, System.Text.Encoding.Default)

        ' Reads exactly NB_Nationalities_DB lines, each needing at least four semicolon fields:
        ' ID, display name, PSD name, PSD flag. Table row i and item i of each combo come from the
        ' same line, so indexes stay aligned.
        For i = 0 To NB_Nationalities_DB - 1

            ligne = sr.ReadLine
            Nrow = TableNationalite.NewRow

            Nrow("Index") = i

            tbNation = Split(ligne, ";")

            Nrow("ID") = tbNation(0)
            Nrow("Nationalite") = tbNation(1)

            BAL_Editor.ComboNation.Items.Add(tbNation(1))
            ComboNation.Items.Add(tbNation(1))
            ' These two combos show ID and name together; a line "5;A;B;C" appears as "5 | A",
            ' while the other two combos show only "A".
            ComboBoxCountry.Items.Add(tbNation(0) & " | " & tbNation(1))
            Add_Teams_Manager_2013.ComboBox_Country.Items.Add(tbNation(0) & " | " & tbNation(1))

            Nrow("Nationalite_PSD") = tbNation(2)

            Nrow("Flag_PSD") = tbNation(3)


            TableNationalite.Rows.Add(Nrow)
        Next

        ' Added only to ComboBoxCountry, after all nations, so it sits at index
        ' NB_Nationalities_DB there and nowhere else.
        ComboBoxCountry.Items.Add("--------")


        sr.Close()

    End Sub


    Sub LireLogos()

        Dim ligne As String

        TableLogos.Clear()

        Dim sr As StreamReader = New StreamReader(Path_Logos_cfg, System.Text.Encoding.Default)

        ' Loop reads 541 lines and skips the first, giving 540 rows in ID=Slot form; row k comes
        ' from file line k + 2, and Charger_ComboBoxLogos relies on rows up to 499 existing.
        For i = 0 To 540

            ligne = sr.ReadLine


            If i > 0 Then

                Lorow = TableLogos.NewRow

                tbLogos = Split(ligne, "=")

                Lorow("ID") = tbLogos(0)
                Lorow("Slot") = tbLogos(1)

                TableLogos.Rows.Add(Lorow)

            End If

        Next

        sr.Close()

    End Sub
    ''' <summary>
    ''' Builds 540 entries in three ranges plus "Non Assigned" at index 540, so combo index i refers
    ''' to TableLogos row i.
    ''' </summary>
    Public Sub Charger_ComboBoxLogos()

        ComboBoxLogo.Items.Clear()
        For i As Integer = 0 To 539

            Select Case i

                Case 0 To 369
                    ' Index 0 shows as "Slot 1", and index 369 as "Slot 370".
                    ComboBoxLogo.Items.Add("Slot " & i + 1)

                Case 370 To 499

                    ' For slots 370 to 499 the team row at the same index decides the label: an ID
                    ' of 0 marks the slot unavailable, and any other ID is shown as added.
                    Select Case DtTeam.Rows(i).Item("ID")

                        Case 0

                            ComboBoxLogo.Items.Add("Non Available")

                        Case Else

                            ComboBoxLogo.Items.Add("Added Slot " & i + 1)
                            ' Side effect: copies the team's ID into the logo table, so TableLogos
                            ' changes each time this list is rebuilt.
                            TableLogos.Rows(i).Item("ID") = DtTeam.Rows(i).Item("ID")
                    End Select
                Case 500 To 539

                    ' i - 499 numbers these from 1: index 500 gives "Option File #1" and 539 gives
                    ' "Option File #40".
                    ComboBoxLogo.Items.Add("Option File #" & i - 499)

            End Select

        Next

        ComboBoxLogo.Items.Add("Non Assigned")

    End Sub

    Public Sub LireIDTeams()

        Dim ligne As String

        TableIDTeams.Clear()

        Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\cfg\ID_Teams.cfg", System.Text.Encoding.Default)

        ' 370 lines are read and the first is dropped, leaving 369 ID=Name rows.
        For i = 0 To 369

            ligne = sr.ReadLine

            If i > 0 Then

                ITrow = TableIDTeams.NewRow

                tbIDTeams = Split(ligne, "=")

                ITrow("ID") = tbIDTeams(0)
                ITrow("Name") = tbIDTeams(1)

                TableIDTeams.Rows.Add(ITrow)

            End If
        Next

        sr.Close()
    End Sub

    Sub LireChants()

        Dim ligne, ligne2 As String
        Dim j As Integer

        TableChants.Clear()

        ' Keys 0 to 130 of the DEFAULT CHANTS section give 131 rows whose ID equals the key.
        For i = 0 To 130

            ligne = LireINI("DEFAULT CHANTS", i, Application.StartupPath & "\cfg\Chants.cfg")

            Crow = TableChants.NewRow
            Crow("ID") = i

            tbChants = Split(ligne, ";")

            Crow("Slot") = tbChants(0)

            j = tbChants.Length
            ' A line without ";" splits into one element, so DefaultTeam is set to an empty string
            ' instead of indexing past the array.
            If j = 1 Then
                Crow("DefaultTeam") = ""
            Else
                Crow("DefaultTeam") = tbChants(1)
            End If

            ' Only rows 0 to 15 get pattern data, and each PATTERN CHANTS line needs a ";"; the
            ' pattern columns of later rows are never assigned.
            If i < 16 Then

                ligne2 = LireINI("PATTERN CHANTS", i, Application.StartupPath & "\cfg\Chants.cfg")

                tbChants2 = Split(ligne2, ";")
                Crow("Pattern_Slot") = tbChants2(0)
                Crow("Pattern_Teams") = tbChants2(1)
            End If


            TableChants.Rows.Add(Crow)

        Next

    End Sub

    Public Sub LireKits()

        TableKits.Clear()

        ' Generates rows rather than reading a file: kit i owns two slots spaced by 2, one from
        ' the goalkeeper base and one from the player base. With i = 3 and bases G and P the text
        ' reads "G+6 / P+6".
        For i = 0 To NB_Kits - 1

            Crow = TableKits.NewRow

            Crow("ID") = i
            ' In VB, + binds tighter than &, so each slot number is computed before the strings
            ' are joined.
            Crow("Slot") = i * 2 + Slots_First_Kits_GK & " / " & i * 2 + Slots_First_Kits_Pl
            ' Team starts empty, to be filled in by other code.
            Crow("Team") = ""


            TableKits.Rows.Add(Crow)

        Next

    End Sub

    Sub LireCallnames()

        Dim ligne As String


        ' The table and both combos are cleared first so repeated calls don't stack entries.
        TableCallnames.Clear()
        ComboBoxCommentaire.Items.Clear()
        BAL_Editor.ComboBoxCommentaire.Items.Clear()

        Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\cfg\Callnames.cfg", System.Text.Encoding.Default)

        ' Drops the first line, so the table holds NB_Callnames_2013 - 1 entries and combo index i
        ' matches table row i.
        For i = 0 To NB_Callnames_2013 - 1

            ligne = sr.ReadLine

            If i > 0 Then

                Carow = TableCallnames.NewRow

                tbCallnames = Split(ligne, "=")

                ' Only the first two "=" pieces are kept, so a name containing "=" is cut at its
                ' second "=".
                Carow("Value") = tbCallnames(0)
                Carow("Callname") = tbCallnames(1)

                TableCallnames.Rows.Add(Carow)

                ComboBoxCommentaire.Items.Add(tbCallnames(1))

                BAL_Editor.ComboBoxCommentaire.Items.Add(tbCallnames(1))

            End If

        Next

        ' This entry goes into this combo only, not BAL_Editor's, so "No callname" sits at index
        ' NB_Callnames_2013 - 1 here.
        ComboBoxCommentaire.Items.Add("No callname")

        sr.Close()

    End Sub

End Class
