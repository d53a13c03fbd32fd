' Shirt numbers and squad order are edited and saved here. Three text boxes each commit a typed
' 0–255 number for the row selected in their list view: ComboLST1/ListView1, ComboLST2/ListView2,
' or ListTeam/ListViewForm. Each commit writes the number to a temporary formation table, the list
' view, the shared player table and the team's number byte array, then refreshes the lists and
' moves to the next row. ListViewForm's drag handlers start a move drag and select the row under
' the pointer. The save routines copy a 32-row TableFormationTmp into byte buffers, choosing by
' Parametres_Generaux.DB_Load_TMP between a roster-and-numbers block and a formation block.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Replaced by a brand-new two-column table on every ChargerTeamdansTableFormationAffichage
    ''' call, so a reference taken before that call keeps the old rows.
    ''' </summary>
    Public TableFormationAffichage As DataTable

    ''' <summary>
    ''' Only Return does anything: it commits the number typed for the ListView1 row of the team
    ''' chosen in ComboLST1. With no row selected, SelectedIndices.Item(0) throws and the outer
    ''' handler shows "Select a player !". That same message covers any later failure in the block,
    ''' including the reload and refresh calls.
    ''' </summary>
    Private Sub TextBox283_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox283.KeyUp
        Try
            Dim index As Integer
            Dim teamL1 As Integer
            If e.KeyCode = System.Windows.Forms.Keys.Return Then
                teamL1 = ComboLST1.SelectedIndex

                Dim sic As Integer
                ' sic is the row position shared by ListView1 and TableFormationTmp1, so both must
                ' list the same players in the same order.
                sic = CInt(ListView1.SelectedIndices.Item(0).ToString)

                Try
                    ' The conversion serves only as a check. Non-numeric text throws, and so does
                    ' a value above 255 such as "300". The handler then leaves before any table,
                    ' list or byte is changed.
                    CByte(TextBox283.Text).ToString()
                Catch exNum As Exception
                    MsgBox("Enter a number from 0 to 255 !")
                    Exit Sub
                End Try

                TableFormationTmp1.Rows(sic)("N°") = TextBox283.Text

                ' The list cell gets the exact typed text, so "07" shows as "07" here while the
                ' byte written below holds 7.
                ListView1.Items(sic).SubItems(2).Text = TextBox283.Text
                ' Index is the row of the shared player table that this formation row points to;
                ' it is not the same as sic.
                index = CInt(TableFormationTmp1.Rows(sic)("Index"))
                ' The team index picks which number column of the player table is written. Team 80
                ' falls in 79 to 85 and writes NumeroClassic; team 275 writes NumeroClub; team 274
                ' or anything above 275 writes Numero_Other. These ranges differ from the ones
                ' used for ComboLST2 and ListTeam.
                Select Case teamL1
                    Case 0 To 78
                        table.Rows(index)("NumeroSelNat") = TextBox283.Text
                    Case 79 To 85
                        table.Rows(index)("NumeroClassic") = TextBox283.Text
                    Case 86 To 273
                        table.Rows(index)("NumeroClub") = TextBox283.Text
                    Case 275
                        table.Rows(index)("NumeroClub") = TextBox283.Text
                    Case Else ' cas par défaut de l'absence de reconnaisancce 
                        table.Rows(index)("Numero_Other") = TextBox283.Text
                End Select
                ' sic is also the byte position within the team's 32 number bytes. The text was
                ' checked above to convert to a Byte (0–255) before the tables and list changed.
                numbers_OF2012(teamL1)(sic) = CByte(TableFormationTmp1.Rows(sic)("N°"))
                ' The reload and both list refreshes run only after the new number is in every
                ' store above, so each list shows the committed value.
                ChargerTeamdansTableFormationTMP1(ComboLST1.SelectedIndex)
                AfficherListTeam1()
                AfficherListTeam2()
                Dim max As Integer
                max = TableFormationTmp1.Rows.Count
                ' Moves the selection to the next row so numbers can be typed straight down the
                ' squad. On the last row (sic = Count − 1, e.g. 31 of 32 rows) the selection stays
                ' put. Selecting the whole text lets the next digits replace the old number.
                If sic < max - 1 Then
                    ListView1.Items(sic + 1).Selected = True
                    TextBox283.Select(0, TextBox283.Text.Length)
                End If
            End If
        Catch ex As Exception
            MsgBox("Select a player !")
        End Try
    End Sub

    ''' <summary>
    ''' Selecting all text on click makes the next entry overwrite the number instead of appending
    ''' to it.
    ''' </summary>
    Private Sub TextBox283_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox283.Click
        TextBox283.Select(0, TextBox283.Text.Length)
    End Sub

    ''' <summary>
    ''' Same commit as TextBox283_KeyUp, but it uses ComboLST2, ListView2 and TableFormationTmp2,
    ''' and its own team ranges.
    ''' </summary>
    Private Sub TextBox282_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox282.KeyUp
        Try
            Dim index As Integer
            Dim teamL2 As Integer
            If e.KeyCode = System.Windows.Forms.Keys.Return Then
                teamL2 = ComboLST2.SelectedIndex

                Dim sic As Integer
                sic = CInt(ListView2.SelectedIndices.Item(0).ToString)

                Try
                    CByte(TextBox282.Text).ToString()
                Catch exNum As Exception
                    MsgBox("Enter a number from 0 to 255 !")
                    Exit Sub
                End Try

                TableFormationTmp2.Rows(sic)("N°") = TextBox282.Text

                ListView2.Items(sic).SubItems(2).Text = TextBox282.Text
                index = CInt(TableFormationTmp2.Rows(sic)("Index"))
                ' Ranges here are 0–80 NumeroSelNat, 81–87 NumeroClassic, and 88–258, 260 and
                ' 310–349 NumeroClub; anything else goes to Numero_Other. For example, team 259 or
                ' 300 writes Numero_Other while team 320 writes NumeroClub.
                Select Case teamL2
                    Case 0 To 80
                        table.Rows(index)("NumeroSelNat") = TextBox282.Text
                    Case 81 To 87
                        table.Rows(index)("NumeroClassic") = TextBox282.Text
                    Case 88 To 258
                        table.Rows(index)("NumeroClub") = TextBox282.Text
                    Case 260
                        table.Rows(index)("NumeroClub") = TextBox282.Text
                    Case 310 To 349
                        table.Rows(index)("NumeroClub") = TextBox282.Text
                    Case Else ' cas par défaut de l'absence de reconnaisancce 
                        table.Rows(index)("Numero_Other") = TextBox282.Text
                End Select
                ' As in the first handler, the row position sic is also the byte position in this
                ' team's number array.
                numbers_OF2012(teamL2)(sic) = CByte(TableFormationTmp2.Rows(sic)("N°"))
                ' Only the second temporary table is reloaded, but both team lists are refreshed,
                ' not just ListView2.
                ChargerTeamdansTableFormationTMP2(ComboLST2.SelectedIndex)
                AfficherListTeam1()
                AfficherListTeam2()
                Dim max As Integer
                max = TableFormationTmp2.Rows.Count
                If sic < max - 1 Then
                    ListView2.Items(sic + 1).Selected = True
                    TextBox282.Select(0, TextBox282.Text.Length)
                End If
            End If
        Catch ex As Exception
            MsgBox("Select a player !")
        End Try
    End Sub

    Private Sub TextBox282_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox282.Click
        TextBox282.Select(0, TextBox282.Text.Length)
    End Sub

    ''' <summary>
    ''' Commit for the formation view: the team comes from ListTeam, the row from ListViewForm, and
    ''' the temporary table is TableFormationTmp, with the same team ranges as the ComboLST2
    ''' handler. It also updates the pitch labels and the formation list on
    ''' Parametres_Generaux.Teams_Form, which the two team handlers do not touch.
    ''' </summary>
    Private Sub TextBoxNum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxNum.KeyUp
        Try
            Dim index As Integer
            Dim ListePos As Integer
            If e.KeyCode = System.Windows.Forms.Keys.Return Then
                ListePos = ListTeam.SelectedIndex

                Dim sic As Integer
                sic = CInt(ListViewForm.SelectedIndices.Item(0).ToString)

                Try
                    CByte(TextBoxNum.Text).ToString()
                Catch exNum As Exception
                    MsgBox("Enter a number from 0 to 255 !")
                    Exit Sub
                End Try

                TableFormationTmp.Rows(sic)("N°") = TextBoxNum.Text

                ListViewForm.Items(sic).SubItems(2).Text = TextBoxNum.Text
                index = CInt(TableFormationTmp.Rows(sic)("Index"))
                Select Case ListePos
                    Case 0 To 80
                        table.Rows(index)("NumeroSelNat") = TextBoxNum.Text
                    Case 81 To 87
                        table.Rows(index)("NumeroClassic") = TextBoxNum.Text
                    Case 88 To 258
                        table.Rows(index)("NumeroClub") = TextBoxNum.Text
                    Case 260
                        table.Rows(index)("NumeroClub") = TextBoxNum.Text
                    Case 310 To 349
                        table.Rows(index)("NumeroClub") = TextBoxNum.Text
                    Case Else ' cas par défaut de l'absence de reconnaisancce 
                        table.Rows(index)("Numero_Other") = TextBoxNum.Text
                End Select
                numbers_OF2012(ListePos)(sic) = CByte(TableFormationTmp.Rows(sic)("N°"))

                ' Only rows 0 to 10 have a label, LabelP1 to LabelP11. For example, sic 4 updates
                ' LabelP5, while sic 11 or above changes no label.
                Select Case sic
                    Case 0
                        LabelP1.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 1
                        LabelP2.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 2
                        LabelP3.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 3
                        LabelP4.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 4
                        LabelP5.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 5
                        LabelP6.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 6
                        LabelP7.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 7
                        LabelP8.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 8
                        LabelP9.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 9
                        LabelP10.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                    Case 10
                        LabelP11.Text = CStr(TableFormationTmp.Rows(sic)("N°"))
                End Select
                ChargerTeamdansTableFormationTMP(ListTeam.SelectedIndex)
                ' Refreshes the formation list of the Teams_Form held by Parametres_Generaux for
                ' the same team index, after the temporary table has been reloaded.
                Parametres_Generaux.Teams_Form.AfficherListTeamFormation(ListTeam.SelectedIndex)
                AfficherListTeam1()
                AfficherListTeam2()
                Dim max As Integer
                max = TableFormationTmp.Rows.Count
                ' Same step to the next row as in the team handlers, applied to ListViewForm and
                ' TextBoxNum.
                If sic < max - 1 Then
                    ListViewForm.Items(sic + 1).Selected = True
                    TextBoxNum.Select(0, TextBoxNum.Text.Length)
                End If
            End If
        Catch ex As Exception
            MsgBox("Select a player !")
        End Try
    End Sub

    Private Sub ListViewForm_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewForm.Click


    End Sub

    Private Sub TextBoxNum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxNum.Click
        TextBoxNum.Select(0, TextBoxNum.Text.Length)
    End Sub
    ''' <summary>
    ''' Builds a fresh TableFormationAffichage holding only player ID and order from the first 32
    ''' rows of TableFormationTmp. TableFormationTmp must already have at least 32 rows, or Rows(k)
    ''' throws.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationAffichage(ByVal index As Integer)
        TableFormationAffichage = New DataTable
        Dim myColumne As DataColumn
        myColumne = TableFormationAffichage.Columns.Add("IDJoueur", Type.GetType("System.String"))
        ' A value copied into this Int16 column is converted when the row field is set; a value
        ' that does not fit in 16 bits throws there.
        myColumne = TableFormationAffichage.Columns.Add("PlayerOrder", Type.GetType("System.Int16"))

        ' k runs from 0 to 31, matching the 32 player slots the save routines also read.
        For k = 0 To 31
            row = TableFormationAffichage.NewRow()
            row("IDJoueur") = TableFormationTmp.Rows(k)("IDJoueur")
            row("PlayerOrder") = TableFormationTmp.Rows(k)("PlayerOrder")
            TableFormationAffichage.Rows.Add(row)
        Next

    End Sub

    ''' <summary>
    ''' Starts a move drag with the dragged ListViewItem as its data. DoDragDrop does not return
    ''' until the drop finishes or is cancelled. AllowDrop is set first so the list receives
    ''' DragOver during this drag.
    ''' </summary>
    Private Sub ListViewForm_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles ListViewForm.ItemDrag
        ListViewForm.AllowDrop = True
        DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Private Sub ListViewForm_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListViewForm.DragOver
        Dim ItemDrag As New ListViewItem()
        Dim ptOnClient As System.Drawing.Point
        ' DragEventArgs carries screen coordinates, so they are converted to the list's client
        ' area before hit-testing.
        ptOnClient = DirectCast(sender, ListView).PointToClient(New System.Drawing.Point(e.X, e.Y))
        Dim X As Integer = ptOnClient.X
        Dim Y As Integer = ptOnClient.Y
        ' GetItemAt returns Nothing when the pointer is not over a row. idx then stays -1, and
        ' neither the selection nor Effect is changed.
        ItemDrag = DirectCast(sender, ListView).GetItemAt(X, Y)
        Dim idx As Integer = -1
        If ItemDrag IsNot Nothing Then idx = ItemDrag.Index
        If idx >= 0 Then
            ' Selecting the hovered row shows where the drop will land as the pointer moves. Move
            ' is allowed only while the pointer is over a row.
            ListViewForm.Items(idx).Selected = True
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    ''' <summary>
    ''' Saves the current TableFormationTmp into one of two stores, chosen by
    ''' Parametres_Generaux.DB_Load_TMP, using index as the team slot in either.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP(ByVal index As Integer)
        Dim DB_Load As Boolean
        DB_Load = Parametres_Generaux.DB_Load_TMP
        Select Case DB_Load
            Case False
                SaveTeamdansTableFormationTMP_Data_OF(index)  ''' Charement Team (Open File) OF
            Case True
                SaveTeamdansTableFormationTMP_Data_DB(index)  ''' Charement Team (Data Base) DB
        End Select
    End Sub
    ''' <summary>
    ''' Each team has a record in Rosters_Numbers_Data_2011 starting at 4 + 164 × index: 128 roster
    ''' bytes, then 32 number bytes at 132 + 164 × index. For index 2 the roster spans bytes 332–459
    ''' and the numbers 460–491. The next team starts at 496, which leaves 4 bytes before each
    ''' record.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP_Data_DB(ByVal index As Integer)
        ' New arrays are cut from the buffer first, so earlier edits held only in
        ' numbers_OF2012(index) are replaced by the buffer's bytes. What counts afterwards are the
        ' values assigned from TableFormationTmp below.
        rosters_OF2011(index) = New Byte(127) {}
        System.Buffer.BlockCopy(Rosters_Numbers_Data_2011, 4 + 164 * index, rosters_OF2011(index), 0, 128)
        ' The write-back at the end copies these same two arrays. The Pl and NPl assignments
        ' therefore reach the buffer only through changes they make to the arrays handed over
        ' here.
        rost10.RosterData = rosters_OF2011(index)
        numbers_OF2012(index) = New Byte(31) {}
        System.Buffer.BlockCopy(Rosters_Numbers_Data_2011, 132 + 164 * index, numbers_OF2012(index), 0, 32)
        numb10.NumberData = numbers_OF2012(index)
        ' All 32 rows are read, so TableFormationTmp needs at least 32 rows. An N° or IDJoueur
        ' value that does not convert to Integer throws and stops the save before the buffer is
        ' written.
        numb10.NPl1 = CType(TableFormationTmp.Rows(0)("N°"), Integer)
        numb10.NPl2 = CType(TableFormationTmp.Rows(1)("N°"), Integer)
        numb10.NPl3 = CType(TableFormationTmp.Rows(2)("N°"), Integer)
        numb10.NPl4 = CType(TableFormationTmp.Rows(3)("N°"), Integer)
        numb10.NPl5 = CType(TableFormationTmp.Rows(4)("N°"), Integer)
        numb10.NPl6 = CType(TableFormationTmp.Rows(5)("N°"), Integer)
        numb10.NPl7 = CType(TableFormationTmp.Rows(6)("N°"), Integer)
        numb10.NPl8 = CType(TableFormationTmp.Rows(7)("N°"), Integer)
        numb10.NPl9 = CType(TableFormationTmp.Rows(8)("N°"), Integer)
        numb10.NPl10 = CType(TableFormationTmp.Rows(9)("N°"), Integer)
        numb10.NPl11 = CType(TableFormationTmp.Rows(10)("N°"), Integer)
        numb10.NPl12 = CType(TableFormationTmp.Rows(11)("N°"), Integer)
        numb10.NPl13 = CType(TableFormationTmp.Rows(12)("N°"), Integer)
        numb10.NPl14 = CType(TableFormationTmp.Rows(13)("N°"), Integer)
        numb10.NPl15 = CType(TableFormationTmp.Rows(14)("N°"), Integer)
        numb10.NPl16 = CType(TableFormationTmp.Rows(15)("N°"), Integer)
        numb10.NPl17 = CType(TableFormationTmp.Rows(16)("N°"), Integer)
        numb10.NPl18 = CType(TableFormationTmp.Rows(17)("N°"), Integer)
        numb10.NPl19 = CType(TableFormationTmp.Rows(18)("N°"), Integer)
        numb10.NPl20 = CType(TableFormationTmp.Rows(19)("N°"), Integer)
        numb10.NPl21 = CType(TableFormationTmp.Rows(20)("N°"), Integer)
        numb10.NPl22 = CType(TableFormationTmp.Rows(21)("N°"), Integer)
        numb10.NPl23 = CType(TableFormationTmp.Rows(22)("N°"), Integer)
        numb10.NPl24 = CType(TableFormationTmp.Rows(23)("N°"), Integer)
        numb10.NPl25 = CType(TableFormationTmp.Rows(24)("N°"), Integer)
        numb10.NPl26 = CType(TableFormationTmp.Rows(25)("N°"), Integer)
        numb10.NPl27 = CType(TableFormationTmp.Rows(26)("N°"), Integer)
        numb10.NPl28 = CType(TableFormationTmp.Rows(27)("N°"), Integer)
        numb10.NPl29 = CType(TableFormationTmp.Rows(28)("N°"), Integer)
        numb10.NPl30 = CType(TableFormationTmp.Rows(29)("N°"), Integer)
        numb10.NPl31 = CType(TableFormationTmp.Rows(30)("N°"), Integer)
        numb10.NPl32 = CType(TableFormationTmp.Rows(31)("N°"), Integer)
        rost10.Pl1 = CType(TableFormationTmp.Rows(0)("IDJoueur"), Integer)
        rost10.Pl2 = CType(TableFormationTmp.Rows(1)("IDJoueur"), Integer)
        rost10.Pl3 = CType(TableFormationTmp.Rows(2)("IDJoueur"), Integer)
        rost10.Pl4 = CType(TableFormationTmp.Rows(3)("IDJoueur"), Integer)
        rost10.Pl5 = CType(TableFormationTmp.Rows(4)("IDJoueur"), Integer)
        rost10.Pl6 = CType(TableFormationTmp.Rows(5)("IDJoueur"), Integer)
        rost10.Pl7 = CType(TableFormationTmp.Rows(6)("IDJoueur"), Integer)
        rost10.Pl8 = CType(TableFormationTmp.Rows(7)("IDJoueur"), Integer)
        rost10.Pl9 = CType(TableFormationTmp.Rows(8)("IDJoueur"), Integer)
        rost10.Pl10 = CType(TableFormationTmp.Rows(9)("IDJoueur"), Integer)
        rost10.Pl11 = CType(TableFormationTmp.Rows(10)("IDJoueur"), Integer)
        rost10.Pl12 = CType(TableFormationTmp.Rows(11)("IDJoueur"), Integer)
        rost10.Pl13 = CType(TableFormationTmp.Rows(12)("IDJoueur"), Integer)
        rost10.Pl14 = CType(TableFormationTmp.Rows(13)("IDJoueur"), Integer)
        rost10.Pl15 = CType(TableFormationTmp.Rows(14)("IDJoueur"), Integer)
        rost10.Pl16 = CType(TableFormationTmp.Rows(15)("IDJoueur"), Integer)
        rost10.Pl17 = CType(TableFormationTmp.Rows(16)("IDJoueur"), Integer)
        rost10.Pl18 = CType(TableFormationTmp.Rows(17)("IDJoueur"), Integer)
        rost10.Pl19 = CType(TableFormationTmp.Rows(18)("IDJoueur"), Integer)
        rost10.Pl20 = CType(TableFormationTmp.Rows(19)("IDJoueur"), Integer)
        rost10.Pl21 = CType(TableFormationTmp.Rows(20)("IDJoueur"), Integer)
        rost10.Pl22 = CType(TableFormationTmp.Rows(21)("IDJoueur"), Integer)
        rost10.Pl23 = CType(TableFormationTmp.Rows(22)("IDJoueur"), Integer)
        rost10.Pl24 = CType(TableFormationTmp.Rows(23)("IDJoueur"), Integer)
        rost10.Pl25 = CType(TableFormationTmp.Rows(24)("IDJoueur"), Integer)
        rost10.Pl26 = CType(TableFormationTmp.Rows(25)("IDJoueur"), Integer)
        rost10.Pl27 = CType(TableFormationTmp.Rows(26)("IDJoueur"), Integer)
        rost10.Pl28 = CType(TableFormationTmp.Rows(27)("IDJoueur"), Integer)
        rost10.Pl29 = CType(TableFormationTmp.Rows(28)("IDJoueur"), Integer)
        rost10.Pl30 = CType(TableFormationTmp.Rows(29)("IDJoueur"), Integer)
        rost10.Pl31 = CType(TableFormationTmp.Rows(30)("IDJoueur"), Integer)
        rost10.Pl32 = CType(TableFormationTmp.Rows(31)("IDJoueur"), Integer)
        ' Writes both arrays back to the offsets they were read from. The 4 bytes in front of each
        ' record are not written.
        System.Buffer.BlockCopy(rosters_OF2011(index), 0, Rosters_Numbers_Data_2011, 4 + 164 * index, 128)
        System.Buffer.BlockCopy(numbers_OF2012(index), 0, Rosters_Numbers_Data_2011, 132 + 164 * index, 32)
    End Sub

    ''' <summary>
    ''' File path: only the PlayerOrder column is saved here, while shirt numbers and player IDs are
    ''' not written. form11_OF is pointed at formation_OF2012(index) before the 32 order values are
    ''' assigned.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTMP_Data_OF(ByVal index As Integer)
        form11_OF.formationData = formation_OF2012(index)
        form11_OF.Po1 = CType(TableFormationTmp.Rows(0)("PlayerOrder"), Integer)
        form11_OF.Po2 = CType(TableFormationTmp.Rows(1)("PlayerOrder"), Integer)
        form11_OF.Po3 = CType(TableFormationTmp.Rows(2)("PlayerOrder"), Integer)
        form11_OF.Po4 = CType(TableFormationTmp.Rows(3)("PlayerOrder"), Integer)
        form11_OF.Po5 = CType(TableFormationTmp.Rows(4)("PlayerOrder"), Integer)
        form11_OF.Po6 = CType(TableFormationTmp.Rows(5)("PlayerOrder"), Integer)
        form11_OF.Po7 = CType(TableFormationTmp.Rows(6)("PlayerOrder"), Integer)
        form11_OF.Po8 = CType(TableFormationTmp.Rows(7)("PlayerOrder"), Integer)
        form11_OF.Po9 = CType(TableFormationTmp.Rows(8)("PlayerOrder"), Integer)
        form11_OF.Po10 = CType(TableFormationTmp.Rows(9)("PlayerOrder"), Integer)
        form11_OF.Po11 = CType(TableFormationTmp.Rows(10)("PlayerOrder"), Integer)
        form11_OF.Po12 = CType(TableFormationTmp.Rows(11)("PlayerOrder"), Integer)
        form11_OF.Po13 = CType(TableFormationTmp.Rows(12)("PlayerOrder"), Integer)
        form11_OF.Po14 = CType(TableFormationTmp.Rows(13)("PlayerOrder"), Integer)
        form11_OF.Po15 = CType(TableFormationTmp.Rows(14)("PlayerOrder"), Integer)
        form11_OF.Po16 = CType(TableFormationTmp.Rows(15)("PlayerOrder"), Integer)
        form11_OF.Po17 = CType(TableFormationTmp.Rows(16)("PlayerOrder"), Integer)
        form11_OF.Po18 = CType(TableFormationTmp.Rows(17)("PlayerOrder"), Integer)
        form11_OF.Po19 = CType(TableFormationTmp.Rows(18)("PlayerOrder"), Integer)
        form11_OF.Po20 = CType(TableFormationTmp.Rows(19)("PlayerOrder"), Integer)
        form11_OF.Po21 = CType(TableFormationTmp.Rows(20)("PlayerOrder"), Integer)
        form11_OF.Po22 = CType(TableFormationTmp.Rows(21)("PlayerOrder"), Integer)
        form11_OF.Po23 = CType(TableFormationTmp.Rows(22)("PlayerOrder"), Integer)
        form11_OF.Po24 = CType(TableFormationTmp.Rows(23)("PlayerOrder"), Integer)
        form11_OF.Po25 = CType(TableFormationTmp.Rows(24)("PlayerOrder"), Integer)
        form11_OF.Po26 = CType(TableFormationTmp.Rows(25)("PlayerOrder"), Integer)
        form11_OF.Po27 = CType(TableFormationTmp.Rows(26)("PlayerOrder"), Integer)
        form11_OF.Po28 = CType(TableFormationTmp.Rows(27)("PlayerOrder"), Integer)
        form11_OF.Po29 = CType(TableFormationTmp.Rows(28)("PlayerOrder"), Integer)
        form11_OF.Po30 = CType(TableFormationTmp.Rows(29)("PlayerOrder"), Integer)
        form11_OF.Po31 = CType(TableFormationTmp.Rows(30)("PlayerOrder"), Integer)
        form11_OF.Po32 = CType(TableFormationTmp.Rows(31)("PlayerOrder"), Integer)
        ' Each team's formation block lies at 1896 × index, e.g. team 3 at byte 5688. The full
        ' 1896 bytes are copied, so formation_OF2012(index) must hold at least that many.
        System.Buffer.BlockCopy(formation_OF2012(index), 0, Formations_Data_2011, 1896 * index, 1896)
    End Sub
End Class
