' Drives several previews and one edit on the 2014 player form: it shows or clears face and hair
' textures for a player row, lets the user unlock the ID box and commit a new player ID with
' Enter, and paints a team's logo or flag into one of three team panels. Each logo method reads
' the team row from Main_Form.Table_Teams_2014 and builds a file name from the team's group and
' ID. It then loads the matching 128x128 PNG from the application's Ressources folder, or falls
' back to the built-in flag128 image. The ID edit depends on the lock checkbox: checking it makes
' TextBoxID writable, and a successful commit unchecks it, which locks the box again.
' Find_Slot_Logo looks up a logo slot by ID in Main_Form.Table_Logos_2014 and returns 99999 when
' no row matches.
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a face texture for the player at row index of Main_Form.Table_Players_2014, but only
    ''' when its FaceMode is exactly "Special" and the face toggle button is checked. In every other
    ''' case the preview is cleared, so a texture from the previously shown player does not stay on
    ''' screen.
    ''' </summary>
    Private Sub Afficher_Face(ByVal index As Integer)

        If Main_Form.Table_Players_2014.Rows(index)("FaceMode").ToString = "Special" Then
            If ToolStripButton_Show_Face_Texture.Checked = True Then
                ' FaceSlot counts from one relative to First_Face_Slot_2013: a FaceSlot of 1 reads
                ' slot First_Face_Slot_2013 itself, and a FaceSlot of 5 reads First_Face_Slot_2013
                ' + 4.
                Lire_Face_Data(Main_Form.Table_Players_2014.Rows(index)("FaceSlot") + First_Face_Slot_2013 - 1)
            Else
                ' The toggle is off, so the preview is emptied rather than left showing the last
                ' texture read.
                PictureBox_Face_Preview.BackgroundImage = Nothing
            End If
        Else
            ' A FaceMode other than "Special" means there is no face texture to read for this
            ' player, so the preview is emptied.
            PictureBox_Face_Preview.BackgroundImage = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Follows the same rule as Afficher_Face, applied to hair. The FaceMode column, not a
    ''' hair-specific one, decides whether a texture may be read, and the hair toggle button decides
    ''' whether to load it.
    ''' </summary>
    Private Sub Afficher_Hair(ByVal index As Integer)

        If Main_Form.Table_Players_2014.Rows(index)("FaceMode").ToString = "Special" Then
            If ToolStripButton_Show_Hair_Texture.Checked = True Then
                ' HairSlot counts from one relative to First_Hair_Slot_2013, so a HairSlot of 3
                ' reads First_Hair_Slot_2013 + 2.
                Lire_Hair_Data(Main_Form.Table_Players_2014.Rows(index)("HairSlot") + First_Hair_Slot_2013 - 1)
            Else
                PictureBox_Hairs_Preview.BackgroundImage = Nothing
            End If
        Else
            ' Players whose FaceMode is not "Special" get an empty hair preview, whatever the
            ' toggle says.
            PictureBox_Hairs_Preview.BackgroundImage = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Commits a typed player ID when Enter is released in TextBoxID. Nothing happens while the box
    ''' is read-only, so the lock checkbox must be checked first. Other keys are ignored, so typing
    ''' alone never changes the table.
    ''' </summary>
    Private Sub TextBoxID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxID.KeyUp
        Select Case TextBoxID.ReadOnly

            Case True


            Case False

                If e.KeyCode = Keys.Enter Then
                    ' ToolStripComboBox1 selects which list feeds ToolStripListPlayer. The list
                    ' position must be mapped back through that same source to find the real row
                    ' in Table_Players_2014.
                    Dim flag As Integer = ToolStripComboBox1.SelectedIndex
                    Dim selection As Integer = ToolStripComboSelec.SelectedIndex
                    Dim index As Integer
                    ' A value of -1 means there is no target row. It stays -1 when nothing is
                    ' selected or when the filter index has no case below, and then no write
                    ' happens.
                    Dim index_array As Integer = -1


                    index = ToolStripListPlayer.SelectedIndex
                    ' The current list position is stored in the form-level ListIndex before any
                    ' mapping is done.
                    ListIndex = index

                    Select Case flag

                        ' These filter modes all show the sorted view vue_triee. Its Index column
                        ' gives the row number used in Table_Players_2014 below.
                        Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                            If index >= 0 Then index_array = vue_triee(index)("Index")

                        Case 3
                            ' Filter 3 lists the rows of Main_Form.TableFormationListPlayer_2014
                            ' in order, so the list position is the row number in that table.
                            If index >= 0 Then index_array = Main_Form.TableFormationListPlayer_2014.Rows(index)("Index")

                        ' Filters 9, 10 and 11 read the Index column from tableDuplicate,
                        ' tableDuplicate2 and tableSearch respectively.
                        Case 9
                            If index >= 0 Then index_array = tableDuplicate.Rows(index)("Index")

                        Case 10
                            If index >= 0 Then index_array = tableDuplicate2.Rows(index)("Index")

                        Case 11
                            If index >= 0 Then index_array = tableSearch.Rows(index)("Index")

                        ' Any other filter index leaves index_array at -1, so Enter does nothing.
                        Case Else
                    End Select

                    If index_array >= 0 Then
                        ' CInt throws InvalidCastException for text that is not a number, such as
                        ' "abc" or an empty box. It throws OverflowException for a number outside
                        ' the Integer range, such as 3000000000. Both cases leave the row
                        ' unchanged and the box still unlocked, so the user can correct the entry.
                        Try
                            Main_Form.Table_Players_2014.Rows(index_array)("ID") = CInt(TextBoxID.Text)
                        Catch ex As InvalidCastException
                            Exit Sub
                        Catch ex As OverflowException
                            Exit Sub
                        End Try
                        ' Reads the stored value back so the box shows the number as saved. Typing
                        ' "0042" stores and then displays 42, and "12.5" becomes 12, because CInt
                        ' rounds halves to the nearest even number.
                        TextBoxID.Text = Main_Form.Table_Players_2014.Rows(index_array)("ID")
                        ' Unchecking raises CheckBox_Edit_Player_ID_CheckedChanged, which sets the
                        ' box back to read-only, so every successful commit locks the ID again.
                        CheckBox_Edit_Player_ID.Checked = False
                    End If


                End If

        End Select
    End Sub

    ''' <summary>
    ''' Switches TextBoxID between editable and locked. The ReadOnly flag set here is what
    ''' TextBoxID_KeyUp checks before committing. The Window or Control background colour and the
    ''' open or closed lock icon show the current state.
    ''' </summary>
    Private Sub CheckBox_Edit_Player_ID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Edit_Player_ID.CheckedChanged
        If CheckBox_Edit_Player_ID.Checked = True Then
            TextBoxID.ReadOnly = False
            TextBoxID.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Window)
            CheckBox_Edit_Player_ID.BackgroundImage = My.Resources.lock_open
        Else
            TextBoxID.ReadOnly = True
            TextBoxID.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)
            CheckBox_Edit_Player_ID.BackgroundImage = My.Resources.lock_edit
        End If
    End Sub

    ''' <summary>
    ''' Paints the logo for the team at row Index_Team of Main_Form.Table_Teams_2014 into
    ''' Panel_Team1. Only "OF_MODE" does any work. In "DB_MODE", "KITSERVER_MODE",
    ''' "OF_KITSERVER_MODE" or any other EDIT_MODE, the panel keeps whatever image it had.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team1(ByVal Index_Team As Integer)
        Dim Index_Team_Array As Integer
        Dim Strings_IdLogo As String
        Dim Index_ID As Integer
        Dim Order_Base As Integer
        Dim Licensed As Boolean
        Dim TeamAbrev As String

        Select Case EDIT_MODE

            Case "DB_MODE"

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"

            Case "OF_MODE"

                Index_Team_Array = Index_Team

                Index_ID = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("IDLogo")
                ' Index_ID ends up holding Real_ID, which replaces the IDLogo value read just
                ' above, so only Real_ID feeds the emblem file names built below.
                Index_ID = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Real_ID")
                Order_Base = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Order_Base")
                Licensed = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Licensed")
                TeamAbrev = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("TeamAbrev")

                Strings_IdLogo = ""

                ' Order_Base places the team in a group. Clubs, classic teams and extra clubs get
                ' an emblem file name from Index_ID, and national teams get a flag name from
                ' TeamAbrev. An Order_Base outside all four ranges leaves Strings_IdLogo empty.
                Select Case Order_Base

                    Case First_Club_2014 To Last_Club_2014

                        ' Emblem names pad Index_ID with zeros to four digits and end in _f for an
                        ' unlicensed team or _r for a licensed one. For example, Real_ID 7
                        ' unlicensed gives emblem_0007_f, 42 licensed gives emblem_0042_r, and
                        ' 1234 unlicensed gives emblem_1234_f. An ID of 10000 or more, or below
                        ' zero, matches no case and leaves the name empty.
                        If Licensed = False Then

                            Select Case Index_ID.ToString
                                    '0 to 000_1234
                                Case 0 To 9
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"
                                    '10 to 00_1234
                                Case 10 To 99
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"
                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"
                                    '1000 to 1234
                                Case 1000 To 9999
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"

                            End Select

                        Else

                            If Licensed = True Then

                                Select Case Index_ID.ToString
                                    '0 to 000_1234
                                    Case 0 To 9
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"
                                        '10 to 00_1234
                                    Case 10 To 99
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"
                                        '1000 to 1234
                                    Case 1000 To 9999
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"
                                End Select

                            End If

                        End If

                    Case First_National_2014 To Last_National_Team_2014
                        ' National teams use their abbreviation in upper case, so a TeamAbrev of
                        ' "abc" gives flag_ABC.
                        Strings_IdLogo = "flag_" & TeamAbrev.ToUpper

                    ' Classic teams follow the same zero-padding and _f/_r rule as clubs.
                    Case First_Classic_2014 To Last_Classic_2014

                        If Licensed = False Then

                            Select Case Index_ID.ToString
                                    '0 to 000_1234
                                Case 0 To 9
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"
                                    '10 to 00_1234
                                Case 10 To 99
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"
                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"
                                    '1000 to 1234
                                Case 1000 To 9999
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"
                            End Select

                        Else

                            If Licensed = True Then
                                Select Case Index_ID.ToString
                                    '0 to 000_1234
                                    Case 0 To 9
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"
                                        '10 to 00_1234
                                    Case 10 To 99
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"
                                        '1000 to 1234
                                    Case 1000 To 9999
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"
                                End Select
                            End If

                        End If

                    ' Extra clubs also use the club emblem rule.
                    Case First_Extra_Club_2014 To Last_Extra_Club_2014

                        If Licensed = False Then

                            Select Case Index_ID.ToString
                                    '0 to 000_1234
                                Case 0 To 9
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"
                                    '10 to 00_1234
                                Case 10 To 99
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"
                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"
                                    '1000 to 1234
                                Case 1000 To 9999
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"
                            End Select

                        Else

                            If Licensed = True Then

                                Select Case Index_ID.ToString
                                        '0 to 000_1234
                                    Case 0 To 9
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"
                                        '10 to 00_1234
                                    Case 10 To 99
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"
                                        '1000 to 1234
                                    Case 1000 To 9999
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"
                                End Select
                            End If

                        End If


                End Select

                ' The current image is kept so it can be disposed after the panel gets its new
                ' one. Image.FromFile holds the PNG file open until that image is disposed.
                Dim Old_Image As System.Drawing.Image = Panel_Team1.BackgroundImage
                ' The image source depends on the team's row index, not on Order_Base or the ID.
                ' Rows 0 through NB_Teams_Logos_128_2014 inclusive try the PNG, row 65535 gets a
                ' generated emblem, and any other row gets the default flag.
                Select Case Index_Team_Array
                    Case 0 To NB_Teams_Logos_128_2014

                        ' If the name was left empty, the path ends in \128x128\.png, and the
                        ' default flag is shown unless a file with exactly that name exists.
                        If System.IO.File.Exists(Application.StartupPath & "\Ressources\Flags\128x128\" & Strings_IdLogo & ".png") Then
                            Panel_Team1.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\Ressources\Flags\128x128\" & Strings_IdLogo & ".png")

                        Else
                            Panel_Team1.BackgroundImage = My.Resources.flag128

                        End If

                    Case 65535

                        ' A VB array bound is the last index, so this allocates exactly
                        ' Data_Logos_Lenght_2014 bytes, all zero-initialised. The emblem is built
                        ' from that fresh buffer rather than from any data read from the team row.
                        Dim pesBytes(Data_Logos_Lenght_2014 - 1) As Byte
                        Dim emblem As New PesEmblem.Grafika.Emblem
                        emblem.Bytes = pesBytes
                        Panel_Team1.BackgroundImage = emblem.Bitmap

                    Case Else
                        Panel_Team1.BackgroundImage = My.Resources.flag128
                End Select
                ' Disposes the replaced image only when it exists, differs from the new one and is
                ' not flag128, so the image now on the panel is never disposed.
                If Old_Image IsNot Nothing AndAlso Old_Image IsNot Panel_Team1.BackgroundImage AndAlso Old_Image IsNot My.Resources.flag128 Then Old_Image.Dispose()

        End Select


    End Sub
    ''' <summary>
    ''' Uses the same lookup and loading as Afficher_Logos_Panel_Team1, but draws into Panel_Team2
    ''' and disposes Panel_Team2's previous image. A change to the naming or fallback rules must be
    ''' made in all three panel methods to keep the panels consistent.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team2(ByVal Index_Team As Integer)
        Dim Index_Team_Array As Integer
        Dim Strings_IdLogo As String
        Dim Index_ID As Integer
        Dim Order_Base As Integer
        Dim Licensed As Boolean
        Dim TeamAbrev As String

        Select Case EDIT_MODE

            Case "DB_MODE"

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"

            Case "OF_MODE"

                Index_Team_Array = Index_Team


                Index_ID = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("IDLogo")
                ' As in the Panel_Team1 version, Real_ID replaces IDLogo, so the emblem names come
                ' from Real_ID.
                Index_ID = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Real_ID")
                Order_Base = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Order_Base")
                Licensed = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Licensed")
                TeamAbrev = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("TeamAbrev")

                Strings_IdLogo = ""


                Select Case Order_Base

                    Case First_Club_2014 To Last_Club_2014
                        ' Unlicensed clubs get the _f suffix and licensed clubs get _r, each
                        ' padded to four digits.
                        If Licensed = False Then

                            Select Case Index_ID.ToString
                                    '0 to 000_1234
                                Case 0 To 9
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"
                                    '10 to 00_1234
                                Case 10 To 99
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"
                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"
                                    '1000 to 1234
                                Case 1000 To 9999
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"
                            End Select
                        Else
                            If Licensed = True Then
                                Select Case Index_ID.ToString
                                    '0 to 000_1234
                                    Case 0 To 9
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"
                                        '10 to 00_1234
                                    Case 10 To 99
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"
                                        '1000 to 1234
                                    Case 1000 To 9999
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"
                                End Select
                            End If
                        End If


                    Case First_National_2014 To Last_National_Team_2014

                        ' The flag name is "flag_" plus the upper-cased abbreviation, with no
                        ' padding.
                        Strings_IdLogo = "flag_" & TeamAbrev.ToUpper


                    Case First_Classic_2014 To Last_Classic_2014

                        If Licensed = False Then

                            Select Case Index_ID.ToString

                                Case 0 To 9 '0 to 000_1234
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"
                                Case 10 To 99  '10 to 00_1234
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"
                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"
                                Case 1000 To 9999
                                    '1000 to 1234
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"

                            End Select

                        Else

                            If Licensed = True Then


                                Select Case Index_ID.ToString

                                    Case 0 To 9    '0 to 000_1234
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"
                                    Case 10 To 99    '10 to 00_1234
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"
                                    Case 1000 To 9999
                                        '1000 to 1234
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"
                                End Select
                            End If
                        End If


                    Case First_Extra_Club_2014 To Last_Extra_Club_2014
                        If Licensed = False Then

                            Select Case Index_ID.ToString
                                    '0 to 000_1234
                                Case 0 To 9
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"
                                    '10 to 00_1234
                                Case 10 To 99
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"
                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"
                                    '1000 to 1234
                                Case 1000 To 9999
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"
                            End Select
                        Else
                            If Licensed = True Then
                                Select Case Index_ID.ToString
                                        '0 to 000_1234
                                    Case 0 To 9
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"
                                        '10 to 00_1234
                                    Case 10 To 99
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"
                                        '1000 to 1234
                                    Case 1000 To 9999
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"
                                End Select
                            End If

                        End If


                End Select

                Dim Old_Image As System.Drawing.Image = Panel_Team2.BackgroundImage
                ' Row index 0 through NB_Teams_Logos_128_2014 tries the PNG, 65535 builds an
                ' emblem, and any other index falls back to flag128.
                Select Case Index_Team_Array
                    Case 0 To NB_Teams_Logos_128_2014

                        If System.IO.File.Exists(Application.StartupPath & "\Ressources\Flags\128x128\" & Strings_IdLogo & ".png") Then
                            Panel_Team2.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\Ressources\Flags\128x128\" & Strings_IdLogo & ".png")

                        Else
                            Panel_Team2.BackgroundImage = My.Resources.flag128

                        End If

                    Case 65535

                        ' Allocates Data_Logos_Lenght_2014 zero-initialised bytes for the emblem,
                        ' as in Panel_Team1.
                        Dim pesBytes(Data_Logos_Lenght_2014 - 1) As Byte
                        Dim emblem As New PesEmblem.Grafika.Emblem
                        emblem.Bytes = pesBytes
                        Panel_Team2.BackgroundImage = emblem.Bitmap

                    Case Else
                        Panel_Team2.BackgroundImage = My.Resources.flag128
                End Select
                ' The same three checks as in Panel_Team1 keep the image now shown on Panel_Team2
                ' from being disposed.
                If Old_Image IsNot Nothing AndAlso Old_Image IsNot Panel_Team2.BackgroundImage AndAlso Old_Image IsNot My.Resources.flag128 Then Old_Image.Dispose()

        End Select


    End Sub
    ''' <summary>
    ''' Third copy of the logo routine, for Panel_Team3. It shares the EDIT_MODE gate, so outside
    ''' "OF_MODE" Panel_Team3 is left unchanged.
    ''' </summary>
    Private Sub Afficher_Logos_Panel_Team3(ByVal Index_Team As Integer)
        Dim Index_Team_Array As Integer
        Dim Strings_IdLogo As String
        Dim Index_ID As Integer
        Dim Order_Base As Integer
        Dim Licensed As Boolean
        Dim TeamAbrev As String

        Select Case EDIT_MODE

            Case "DB_MODE"

            Case "KITSERVER_MODE"

            Case "OF_KITSERVER_MODE"

            Case "OF_MODE"

                Index_Team_Array = Index_Team


                Index_ID = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("IDLogo")
                ' Real_ID again overwrites IDLogo before the name is built.
                Index_ID = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Real_ID")
                Order_Base = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Order_Base")
                Licensed = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("Licensed")
                TeamAbrev = Main_Form.Table_Teams_2014.Rows(Index_Team_Array)("TeamAbrev")

                Strings_IdLogo = ""
                ' An Order_Base outside the four group ranges leaves Strings_IdLogo empty, and the
                ' panel then falls back to the default flag.
                Select Case Order_Base

                    Case First_Club_2014 To Last_Club_2014
                        If Licensed = False Then

                            Select Case Index_ID.ToString

                                Case 0 To 9 '0 to 000_1234
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"

                                Case 10 To 99  '10 to 00_1234
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"

                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"

                                Case 1000 To 9999
                                    '1000 to 1234
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"

                            End Select

                        Else

                            If Licensed = True Then
                                Select Case Index_ID.ToString

                                    Case 0 To 9
                                        'numerique 00 0 to 000_1234

                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"

                                    Case 10 To 99
                                        'numerique 00 10 to 00_1234
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"

                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"

                                    Case 1000 To 9999
                                        '1000 to 1234
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"

                                End Select
                            End If
                        End If

                    Case First_National_2014 To Last_National_Team_2014
                        ' National teams are named from TeamAbrev, so their Real_ID plays no part
                        ' in the file name.
                        Strings_IdLogo = "flag_" & TeamAbrev.ToUpper

                    Case First_Classic_2014 To Last_Classic_2014

                        If Licensed = False Then
                            Select Case Index_ID.ToString

                                Case 0 To 9 '0 to 000_1234
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f"

                                Case 10 To 99  '10 to 00_1234
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f"

                                Case 100 To 999
                                    '100 to 0_1234
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f"

                                Case 1000 To 9999
                                    '1000 to 1234
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f"

                            End Select
                        Else
                            If Licensed = True Then
                                Select Case Index_ID.ToString

                                    Case 0 To 9    '0 to 000_1234
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r"

                                    Case 10 To 99    '10 to 00_1234
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"

                                    Case 100 To 999
                                        '100 to 0_1234
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r"

                                    Case 1000 To 9999
                                        '1000 to 1234
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r"

                                End Select
                            End If
                        End If


                    Case First_Extra_Club_2014 To Last_Extra_Club_2014

                        If Licensed = False Then

                            Select Case Index_ID.ToString
                                Case 0 To 9
                                    Strings_IdLogo = "emblem_000" & Index_ID & "_f" '0 to 000_1234
                                Case 10 To 99
                                    Strings_IdLogo = "emblem_00" & Index_ID & "_f" '10 to 00_1234
                                Case 100 To 999
                                    Strings_IdLogo = "emblem_0" & Index_ID & "_f" '100 to 0_1234
                                Case 1000 To 9999
                                    Strings_IdLogo = "emblem_" & Index_ID & "_f" '1000 to 1234
                            End Select

                        Else

                            If Licensed = True Then

                                Select Case Index_ID.ToString
                                    Case 0 To 9
                                        Strings_IdLogo = "emblem_000" & Index_ID & "_r" '0 to 000_1234
                                    Case 10 To 99 '10 to 00_1234
                                        Strings_IdLogo = "emblem_00" & Index_ID & "_r"
                                    Case 100 To 999
                                        Strings_IdLogo = "emblem_0" & Index_ID & "_r" '100 to 0_1234
                                    Case 1000 To 9999
                                        Strings_IdLogo = "emblem_" & Index_ID & "_r" '1000 to 1234
                                End Select

                            End If

                        End If

                End Select

                Dim Old_Image As System.Drawing.Image = Panel_Team3.BackgroundImage
                Select Case Index_Team_Array
                    ' The bounds are inclusive, so row NB_Teams_Logos_128_2014 itself still tries
                    ' the PNG file.
                    Case 0 To NB_Teams_Logos_128_2014

                        If System.IO.File.Exists(Application.StartupPath & "\Ressources\Flags\128x128\" & Strings_IdLogo & ".png") Then
                            Panel_Team3.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\Ressources\Flags\128x128\" & Strings_IdLogo & ".png")

                        Else
                            Panel_Team3.BackgroundImage = My.Resources.flag128

                        End If

                    Case 65535

                        ' The emblem buffer holds Data_Logos_Lenght_2014 zero bytes, not data read
                        ' from the team row.
                        Dim pesBytes(Data_Logos_Lenght_2014 - 1) As Byte
                        Dim emblem As New PesEmblem.Grafika.Emblem
                        emblem.Bytes = pesBytes
                        Panel_Team3.BackgroundImage = emblem.Bitmap

                    Case Else
                        Panel_Team3.BackgroundImage = My.Resources.flag128
                End Select
                ' The previous image is released only when it is a different object from the new
                ' one and is not flag128.
                If Old_Image IsNot Nothing AndAlso Old_Image IsNot Panel_Team3.BackgroundImage AndAlso Old_Image IsNot My.Resources.flag128 Then Old_Image.Dispose()

        End Select

    End Sub
    ''' <summary>
    ''' Returns the Slot of the first Main_Form.Table_Logos_2014 row whose ID equals Index, or 99999
    ''' when no row matches. The filter also requires ID &gt; 0, so an Index of 0 or any negative
    ''' value always returns 99999.
    ''' </summary>
    Private Function Find_Slot_Logo(ByVal Index As Integer) As Integer

        Dim filter As String
        Dim vueTeamsLogos As New DataView
        vueTeamsLogos.Table = Main_Form.Table_Logos_2014
        filter = Index.ToString
        ' The value is quoted in the filter expression, and the DataView converts it to the ID
        ' column's type for the comparison. A new view is built on each call, so no filter carries
        ' over between lookups.
        vueTeamsLogos.RowFilter = "ID >0 and ID =  '" & filter & "' "

        ' Count is an Integer used as a condition, so any non-zero count is treated as a match,
        ' and only the row at position 0 is read.
        If vueTeamsLogos.Count Then
            Return (vueTeamsLogos.Item(0)("Slot"))
        Else
            ' 99999 is a fixed not-found value that callers must test for, since it is not read
            ' from the table.
            Return 99999
        End If
    End Function

End Class
