' Fills the team editor's combo boxes and toolbar lists from the main form's stadium, nationality
' and logo tables, from a chants config file and from fixed labels. The load handler fills each
' list only when it is still empty, then enables or disables editing features according to the
' global edit mode. Several lists end with a sentinel entry such as "Non Assigned", so their last
' index means "none" rather than a data row. Kit and toolbar lists must be filled before the
' handler sets their selection to index 0.
Imports DevExpress.XtraEditors.Controls

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub Teams_2014_Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Initialisation
        Teams_Form = Me

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Me.WindowState = FormWindowState.Maximized

        Call MyLog.Write("Teams Form Open", cLog.LEVEL._EVENT)

        'Chargement de la Combobox des nationalités des joueurs
        If Me.ImageComboBox_Nationality_Team.Properties.Items.Count = 0 Then
            Call Charger_ComboBox_Player_Nationality()
        End If

        'Chargement de la Combobox des stades
        If Me.ComboBox_Stadiums.Items.Count = 0 Then
            Call Charger_ComboBox_Teams_Stadiums()
        End If

        'Chargement de la Combobox des pays
        If Me.ComboBox_Country.Items.Count = 0 Then
            Call Charger_ComboBox_Countries()
        End If

        'Chargement de la Combobox des Logos équipes
        If Me.ComboBox_Team_Emblem.Items.Count = 0 Then
            Call Charger_ComboBox_Logos()
        End If

        'Charger la combobox des Tactiques
        Call Charger_ComboBox_Change_Preset_Tactics()


        'On gére l'affichage des ComboBox selceon le mode d'édition
        Select Case Parametres_Generaux.EDIT_MODE
            ' Each branch fills ToolStripComboBox_Kits with either three or six kits. Setting
            ' SelectedIndex = 0 below needs that list to have at least one item.
            Case "DB_MODE"

                Call Charger_ComboBox_Banners()
                Me.GroupControl_Tactical_Assistance.Enabled = False
                Call Charger_ComboBox_Kits_DB()
                Me.AddTeamsManagerToolStripMenuItem.Enabled = True
                Me.AddNewLogosToolStripMenuItem.Enabled = True
                Me.ToolStripButton_Add_CL_Kit.Enabled = True

            Case "KITSERVER_MODE"

                Call Charger_ComboBox_Banners()
                Me.GroupControl_Tactical_Assistance.Enabled = False
                Call Charger_ComboBox_Kits_DB()
                Me.AddTeamsManagerToolStripMenuItem.Enabled = False
                Me.AddNewLogosToolStripMenuItem.Enabled = True
                Me.ToolStripButton_Add_CL_Kit.Enabled = True

            Case "OF_KITSERVER_MODE"

                Call Charger_ComboBox_Banners()
                Me.GroupControl_Tactical_Assistance.Enabled = True
                Call Charger_ComboBox_Kits_DB()
                Me.AddTeamsManagerToolStripMenuItem.Enabled = True
                Me.AddNewLogosToolStripMenuItem.Enabled = True
                Me.ToolStripButton_Add_CL_Kit.Enabled = True

            Case "OF_MODE"

                Me.GroupControl_Tactical_Assistance.Enabled = True
                Call Charger_ComboBox_Kits_OF()
                Me.AddTeamsManagerToolStripMenuItem.Enabled = False
                Me.AddNewLogosToolStripMenuItem.Enabled = False
                Me.ToolStripButton_Add_CL_Kit.Enabled = False
        End Select


        ' Index 0 is set only after every list has been filled, so each combo already has a first
        ' item to select.
        Me.ToolStripComboBox1.SelectedIndex = 0
        Me.ToolStripComboBox_Kits.SelectedIndex = 0
        Me.ToolStripComboBox_Search_Mode.SelectedIndex = 0

        Call MyLog.Write("Teams Form Loaded", cLog.LEVEL._EVENT)
    End Sub

    Public Sub Select_A_Team(ByVal index As Integer)
        ' The first combo is reset before the team is chosen; index is a position in
        ' ToolStripListTeam.
        Me.ToolStripComboBox1.SelectedIndex = 0
        Me.ToolStripListTeam.SelectedIndex = index
    End Sub

    'Chargement de la Combobox des stades
    Public Sub Charger_ComboBox_Teams_Stadiums()

        Me.ComboBox_Stadiums.Items.Clear()

        For i = 0 To Main_Form.Table_Stadiums_2014.Rows.Count - 1
            ' A row whose "Nom" is null or blank falls back to its default name. For example,
            ' blank Nom with Default_Name "Arena" gives "<Arena (Default Name)>"; otherwise Nom
            ' "Park" with ID 5 gives "Park (5)". Item order follows row order, so combo index
            ' equals row index.
            If (Main_Form.Table_Stadiums_2014.Rows(i).Item("Nom") Is DBNull.Value OrElse Main_Form.Table_Stadiums_2014.Rows(i).Item("Nom") = "") Then
                Me.ComboBox_Stadiums.Items.Add("<" & (Main_Form.Table_Stadiums_2014.Rows(i).Item("Default_Name")) & " (Default Name)>")
            Else : Me.ComboBox_Stadiums.Items.Add(Main_Form.Table_Stadiums_2014.Rows(i).Item("Nom") & " (" & Main_Form.Table_Stadiums_2014.Rows(i).Item("ID") & ")")
            End If
        Next
        ' The extra last item sits at index Rows.Count and stands for a stadium entered by hand.
        Me.ComboBox_Stadiums.Items.Add("<Stadium Edited Manually>")
    End Sub

    'Chargement de la Combobox des chants
    Public Sub Charger_ComboBox_Chants()

        Me.ComboBox_Teams_Chants.Items.Clear()
        Dim line As String
        Using file As New System.IO.StreamReader(Path_Chants_cfg, System.Text.Encoding.UTF8)
        Dim array_Chants
        ' Reads exactly 17 lines. Each line must have at least three ';'-separated fields; for
        ' "0;Anthem;Home" the item is "Anthem - Home".
        For i = 0 To 16
            line = file.ReadLine
            array_Chants = Split(line, ";")
            Me.ComboBox_Teams_Chants.Items.Add(array_Chants(1) & " - " & array_Chants(2))
        Next
        End Using

        ' "Non Defined" lands at index 17, just after the 17 file entries.
        Me.ComboBox_Teams_Chants.Items.Add("Non Defined")
    End Sub

    'Chargement de la Combobox des pays
    Public Sub Charger_ComboBox_Countries()

        Me.ComboBox_Country.Items.Clear()

        For i = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
            ' Items read "ID | Name_English", one per row in table order.
            Me.ComboBox_Country.Items.Add(Main_Form.Table_Nationalites_2014.Rows(i).Item("ID") & " | " & Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English"))
        Next

    End Sub

    'Chargement de la Combobox des Logos équipes
    Public Sub Charger_ComboBox_Logos()

        Me.ComboBox_Team_Emblem.Items.Clear()
        Dim c As Integer = 0

        ' The loop runs Rows.Count + 100 times: once per logo row, then 100 extra generated slots.
        For i = 0 To Main_Form.Table_Logos_2014.Rows.Count + 100 - 1

            Dim Edit_Mode As String
            Edit_Mode = Parametres_Generaux.EDIT_MODE

            Select Case Edit_Mode
                ' In the three non-OF modes the loop adds nothing, so the list ends up holding
                ' only "Non Assigned".
                Case "DB_MODE"
                    'Pas de modif pour le Mode DB_MODE
                Case "KITSERVER_MODE"
                    'Pas de modif pour le Mode KITSERVER_MODE
                Case "OF_KITSERVER_MODE"
                    'Pas de modif pour le Mode OF_KITSERVER_MODE
                Case "OF_MODE"

                    Select Case i
                        Case 0 To Main_Form.Table_Logos_2014.Rows.Count - 1
                            Me.ComboBox_Team_Emblem.Items.Add(Main_Form.Table_Logos_2014.Rows(i).Item("Slot"))
                        ' Past the table rows, c counts 1 to 100 and is zero-padded to three
                        ' digits: c=7 gives TEMBLEM007.bin, c=42 gives TEMBLEM042.bin, c=100 gives
                        ' TEMBLEM100.bin.
                        Case Main_Form.Table_Logos_2014.Rows.Count To Main_Form.Table_Logos_2014.Rows.Count + 101
                            c = c + 1
                            Select Case c
                                Case 1 To 9
                                    Me.ComboBox_Team_Emblem.Items.Add("TEMBLEM00" & c & ".bin")
                                Case 10 To 99
                                    Me.ComboBox_Team_Emblem.Items.Add("TEMBLEM0" & c & ".bin")
                                Case 100
                                    Me.ComboBox_Team_Emblem.Items.Add("TEMBLEM" & c & ".bin")
                            End Select

                    End Select
            End Select
        Next

        ' The sentinel comes after the table slots and the generated files, at the last index.
        Me.ComboBox_Team_Emblem.Items.Add("Non Assigned")


    End Sub

    'Chargement de la Combobox des Banners
    Public Sub Charger_ComboBox_Banners()

        Me.ComboBox_Banners_Slot.Items.Clear()

        ' Slot numbers start at 1, so item index is i - 1, and the list holds NB_Banners - 1 slots
        ' plus the sentinel.
        For i = 1 To NB_Banners - 1

            ' Select Case takes the first range that matches. Slots 1–3 and 32 up to
            ' NB_Banners_Base_2013 are marked unusable, 4–17 are black, 18–31 are white, and any
            ' higher slot is shown by number only.
            Select Case i
                Case 1 To 3
                    Me.ComboBox_Banners_Slot.Items.Add("Do Not Use")
                Case 4 To 17
                    Me.ComboBox_Banners_Slot.Items.Add("Slot " & i & " - Black")
                Case 18 To 31
                    Me.ComboBox_Banners_Slot.Items.Add("Slot " & i & " - White")
                Case 32 To NB_Banners_Base_2013
                    Me.ComboBox_Banners_Slot.Items.Add("Do Not Use")
                Case Else
                    Me.ComboBox_Banners_Slot.Items.Add("Slot " & i)
            End Select
        Next
        Me.ComboBox_Banners_Slot.Items.Add("Non Assigned")
    End Sub

    'Chargement de la Combobox des Tactiques
    Public Sub Charger_ComboBox_Change_Preset_Tactics()

        ' DB and Kitserver modes offer one preset and the OF modes offer three. Any other mode
        ' value leaves the list as it was.
        Select Case Parametres_Generaux.EDIT_MODE
            Case "DB_MODE"
                Me.ComboBox_Change_Preset_Tactics.Items.Clear()
                Me.ComboBox_Change_Preset_Tactics.Items.Add("Preset Tactics 1")

            Case "KITSERVER_MODE"
                Me.ComboBox_Change_Preset_Tactics.Items.Clear()
                Me.ComboBox_Change_Preset_Tactics.Items.Add("Preset Tactics 1")

            Case "OF_MODE", "OF_KITSERVER_MODE"

                Me.ComboBox_Change_Preset_Tactics.Items.Clear()
                Me.ComboBox_Change_Preset_Tactics.Items.Add("Preset Tactics 1")
                Me.ComboBox_Change_Preset_Tactics.Items.Add("Preset Tactics 2")
                Me.ComboBox_Change_Preset_Tactics.Items.Add("Preset Tactics 3")
        End Select

    End Sub

    'Chargement de la Combobox des Kits en Mode OF
    Public Sub Charger_ComboBox_Kits_OF()

        ' Only the three standard kits exist in OF mode, and the CL kit button is disabled there
        ' to match.
        Me.ToolStripComboBox_Kits.Items.Clear()
        Me.ToolStripComboBox_Kits.Items.Add("Player Home")
        Me.ToolStripComboBox_Kits.Items.Add("Player Away")
        Me.ToolStripComboBox_Kits.Items.Add("Goal Keeper")
    End Sub

    'Chargement de la Combobox des Kits en Mode Database
    Public Sub Charger_ComboBox_Kits_DB()

        ' The first three entries match the OF list in the same order, so indices 0–2 mean the
        ' same kit in both modes; indices 3–5 are the CL kits.
        Me.ToolStripComboBox_Kits.Items.Clear()
        Me.ToolStripComboBox_Kits.Items.Add("Player Home")
        Me.ToolStripComboBox_Kits.Items.Add("Player Away")
        Me.ToolStripComboBox_Kits.Items.Add("Goal Keeper")
        Me.ToolStripComboBox_Kits.Items.Add("CL Player Home")
        Me.ToolStripComboBox_Kits.Items.Add("CL Player Away")
        Me.ToolStripComboBox_Kits.Items.Add("CL Goal Keeper")
    End Sub

    'ComboBox Nationalité des joueurs : Chargement
    Public Sub Charger_ComboBox_Player_Nationality()
        Dim Img_Nationality As ImageComboBoxItem

        Me.ImageComboBox_Nationality_Team.Properties.Items.Clear()

        For i = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
            Img_Nationality = New ImageComboBoxItem
            ' ImageIndex and Value are both the row position, not the "ID" column. The image list
            ' must therefore be ordered like Table_Nationalites_2014.
            Img_Nationality.ImageIndex = i
            Img_Nationality.Description = Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English").ToString()
            Img_Nationality.Value = i

            Me.ImageComboBox_Nationality_Team.Properties.Items.Add(Img_Nationality)
        Next

    End Sub

    Private Sub LinkLabel_Edit_Countries_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Edit_Countries.LinkClicked
        ' Opens a fresh countries editor through the main form's child-window helper.
        Main_Form.CheckMdiChildren(New Countries_2014_Form())
    End Sub
End Class
