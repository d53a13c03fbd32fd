Public Class Face_List_2013

    ''' <summary>
    ''' Row index in Table_Players_2013 of the player selected in the editor.
    ''' </summary>
    Private SI As Integer

    ''' <summary>
    ''' The row of Table_Players_2014 that the Players window relinks; Nothing when the 2013
    ''' importer opened the list.
    ''' </summary>
    Public Player_2014 As DataRow

    ''' <summary>
    ''' The faces listed: Table_Faces for 2013, the 2014 faces for the Players window.
    ''' </summary>
    Private Faces As DataTable

    Private Sub FaceRelink_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "PEES 2013 | Faces/Hairs Relink " & Faces_Relink_Version

        ' The face table must be filled before it is displayed, and the list must be filled before
        ' a face item can be selected below.
        If Player_2014 Is Nothing Then
            Faces = Main_Form.Table_Faces
            Update_Faces_List()     'On met à jour la table des faces
        Else
            Update_Faces_List_2014()
        End If
        AfficherAllListFace()   'On affiche tout
        FreeFaceSlot()          'On regarde combien de slot de faces sont libres
        FreeHairSlot()          'On regarde combien de slot de cheveux sont libres

        If Player_2014 IsNot Nothing Then
            Me.GroupControl1.Text = Player_2014("Name").ToString
            ' The player's linked face is selected and shown.
            For Each Item As ListViewItem In ListViewFaces.Items
                If Player_2014("LinkingFace").Equals(True) AndAlso Item.SubItems(1).Text = Player_2014("FaceSlot").ToString Then
                    Item.Selected = True
                    ListViewFaces.TopItem = Item
                End If
            Next
            Exit Sub
        End If

        Dim selectedIndex, joueurSelectionne As Integer

        selectedIndex = PES_2013_Import_OF2_Form.ToolStripComboBox1.SelectedIndex
        joueurSelectionne = PES_2013_Import_OF2_Form.ToolStripListPlayer.SelectedIndex

        ' The combo index decides which list the selected player position refers to; each branch
        ' maps that position back to a row of Table_Players_2013. Any index not listed leaves SI
        ' unchanged and selects nothing.
        Select Case selectedIndex

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                If joueurSelectionne >= 0 Then
                    SI = PES_2013_Import_OF2_Form.vue_triee.Item(joueurSelectionne)("Index")
                    Me.GroupControl1.Text = Main_Form.Table_Players_2013.Rows(SI).Item("Nom").ToString

                    If Main_Form.Table_Players_2013.Rows(SI).Item("LinkingFace") = True Then

                        ' FaceSlot counts from 1 while list items count from 0, so slot 1 is item
                        ' 0 and slot 250 is item 249. This holds only while the list shows every
                        ' slot in table order, as AfficherAllListFace leaves it, and FaceSlot must
                        ' not exceed the number of items.
                        Dim faceID = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("FaceSlot") - 1)

                        'On selectionne le numéro de la face dans la listview des faces
                        ListViewFaces.Focus()
                        ListViewFaces.Items.Item(faceID).Selected = True
                        'On rend visible la face qui vient d'être sélectionnée
                        ListViewFaces.TopItem = ListViewFaces.Items(faceID)
                    End If
                End If

            Case 3
                If joueurSelectionne >= 0 Then
                    SI = Main_Form.TableFormationListPlayer_2013.Rows(joueurSelectionne).Item("Index")
                    Me.GroupControl1.Text = Main_Form.Table_Players_2013.Rows(SI).Item("Nom").ToString

                    If Main_Form.Table_Players_2013.Rows(SI).Item("LinkingFace") = True Then

                        Dim faceID = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("FaceSlot") - 1)

                        'On selectionne le numéro de la face dans la listview des faces
                        ListViewFaces.Focus()
                        ListViewFaces.Items.Item(faceID).Selected = True
                        'On rend visible la face qui vient d'être sélectionnée
                        ListViewFaces.TopItem = ListViewFaces.Items(faceID)
                    End If
                End If

            Case 9
                If joueurSelectionne >= 0 Then
                    SI = PES_2013_Import_OF2_Form.tableDuplicate_2013.Rows(joueurSelectionne).Item("Index")
                    Me.GroupControl1.Text = Main_Form.Table_Players_2013.Rows(SI).Item("Nom").ToString

                    If Main_Form.Table_Players_2013.Rows(SI).Item("LinkingFace") = True Then

                        Dim faceID = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("FaceSlot") - 1)

                        'On selectionne le numéro de la face dans la listview des faces
                        ListViewFaces.Focus()
                        ListViewFaces.Items.Item(faceID).Selected = True
                        'On rend visible la face qui vient d'être sélectionnée
                        ListViewFaces.TopItem = ListViewFaces.Items(faceID)
                    End If
                End If

            Case 10
                If joueurSelectionne >= 0 Then
                    SI = PES_2013_Import_OF2_Form.tableDuplicate2_2013.Rows(joueurSelectionne).Item("Index")
                    Me.GroupControl1.Text = Main_Form.Table_Players_2013.Rows(SI).Item("Nom").ToString

                    If Main_Form.Table_Players_2013.Rows(SI).Item("LinkingFace") = True Then

                        Dim faceID = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("FaceSlot") - 1)

                        'On selectionne le numéro de la face dans la listview des faces
                        ListViewFaces.Focus()
                        ListViewFaces.Items.Item(faceID).Selected = True
                        'On rend visible la face qui vient d'être sélectionnée
                        ListViewFaces.TopItem = ListViewFaces.Items(faceID)
                    End If
                End If

            Case 11
                If joueurSelectionne >= 0 Then
                    SI = PES_2013_Import_OF2_Form.tableSearch.Rows(joueurSelectionne).Item("Index")
                    Me.GroupControl1.Text = Main_Form.Table_Players_2013.Rows(SI).Item("Nom").ToString

                    If Main_Form.Table_Players_2013.Rows(SI).Item("LinkingFace") = True Then

                        Dim faceID = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("FaceSlot") - 1)

                        'On selectionne le numéro de la face dans la listview des faces
                        ListViewFaces.Focus()
                        ListViewFaces.Items.Item(faceID).Selected = True
                        'On rend visible la face qui vient d'être sélectionnée
                        ListViewFaces.TopItem = ListViewFaces.Items(faceID)
                    End If
                End If

        End Select

    End Sub

    Public Sub Update_Faces_List()

        Dim constNB_Faces As String
        constNB_Faces = NB_Faces_2013 + NB_ExtraFaces_2013

        vueFaceList = New DataView(Main_Form.Table_Players_2013)
        ' Only players with a linked face and a slot within the total slot count are looked up.
        vueFaceList.RowFilter = "LinkingFace =  True and FaceSlot <= '" & constNB_Faces & "' "
        vueFaceList.Sort = "FaceSlot ASC"

        vueHairList = New DataView(Main_Form.Table_Players_2013)
        vueHairList.RowFilter = "LinkingHair =  True and HairSlot <= '" & constNB_Faces & "' "
        vueHairList.Sort = "HairSlot ASC"

        Dim nb As Integer = 0

        ' Table_Faces must hold at least NB_Faces_2013 + NB_ExtraFaces_2013 rows, one per slot.
        For i = 0 To NB_Faces_2013 + NB_ExtraFaces_2013 - 1
            Select Case i
                Case 0 To NB_Faces_2013 - 1

                    Dim idFace As Integer = i
                    ' Find searches on the Sort key, so it depends on the Sort set above. It gives
                    ' -1 when no linked player holds the slot, and only one row when several
                    ' players share it.
                    Dim idFaceRes As String = vueFaceList.Find(idFace + 1)

                    Dim idHair As Integer = i
                    Dim idHairRes As String = vueHairList.Find(idHair + 1)

                    If idFaceRes >= 0 Then
                        Main_Form.Table_Faces.Rows(i).Item("NomFace") = vueFaceList(idFaceRes).Item("Nom")
                        Main_Form.Table_Faces.Rows(i).Item("IndexFace") = vueFaceList(idFaceRes).Item("Index")
                    Else
                        ' The "-" marker is what the free-slot filters and counters match on, so
                        ' it must stay identical everywhere it is written or tested.
                        Main_Form.Table_Faces.Rows(i).Item("NomFace") = "-"
                        Main_Form.Table_Faces.Rows(i).Item("IndexFace") = ""
                    End If

                    If idHairRes >= 0 Then
                        Main_Form.Table_Faces.Rows(i).Item("NomHair") = vueHairList(idHairRes).Item("Nom")
                        Main_Form.Table_Faces.Rows(i).Item("IndexHair") = vueHairList(idHairRes).Item("Index")
                    Else
                        Main_Form.Table_Faces.Rows(i).Item("NomHair") = "-"
                        Main_Form.Table_Faces.Rows(i).Item("IndexHair") = ""
                    End If

                Case NB_Faces_2013 To NB_Faces_2013 + NB_ExtraFaces_2013 - 1

                    ' Here nb equals i minus NB_Faces_2013, so idFace is i + 1, the same slot
                    ' number the first branch uses. With i = NB_Faces_2013, nb is 0 and idFace is
                    ' NB_Faces_2013 + 1, so row i of Table_Faces always stands for slot i + 1.
                    Dim idFace As Integer = nb + (NB_Faces_2013 + 1)
                    Dim idFaceRes As String = vueFaceList.Find(idFace)

                    Dim idHair As Integer = nb + (NB_Faces_2013 + 1)
                    Dim idHairRes As String = vueHairList.Find(idHair)

                    If idFaceRes >= 0 Then
                        Main_Form.Table_Faces.Rows(i).Item("NomFace") = vueFaceList(idFaceRes).Item("Nom")
                        Main_Form.Table_Faces.Rows(i).Item("IndexFace") = vueFaceList(idFaceRes).Item("Index")
                    Else
                        Main_Form.Table_Faces.Rows(i).Item("NomFace") = "-"
                        Main_Form.Table_Faces.Rows(i).Item("IndexFace") = ""
                    End If

                    If idHairRes >= 0 Then
                        Main_Form.Table_Faces.Rows(i).Item("NomHair") = vueHairList(idHairRes).Item("Nom")
                        Main_Form.Table_Faces.Rows(i).Item("IndexHair") = vueHairList(idHairRes).Item("Index")
                    Else
                        Main_Form.Table_Faces.Rows(i).Item("NomHair") = "-"
                        Main_Form.Table_Faces.Rows(i).Item("IndexHair") = ""
                    End If

                    nb += 1

            End Select
        Next


    End Sub

    ''' <summary>
    ''' Lists the 2014 faces (Table_Real_Faces_2014) as Table_Faces lists the 2013 slots: each face
    ''' by its ID, with the player of Table_Players_2014 whose face or hair is linked to it, or "-".
    ''' </summary>
    Private Sub Update_Faces_List_2014()
        Faces = Main_Form.Table_Faces.Clone()
        For Each Face As DataRow In Main_Form.Table_Real_Faces_2014.Rows
            Dim Face_Players = Main_Form.Table_Players_2014.Select("LinkingFace = True And FaceSlot = " & Face("ID"))
            Dim Hair_Players = Main_Form.Table_Players_2014.Select("LinkingHair = True And HairSlot = " & Face("ID"))
            Dim row = Faces.NewRow()
            row("SlotFace") = Face("ID")
            row("NomFace") = If(Face_Players.Length > 0, Face_Players(0)("Name"), "-")
            row("IndexFace") = If(Face_Players.Length > 0, Face_Players(0)("Index"), "")
            row("SlotHair") = Face("ID")
            row("NomHair") = If(Hair_Players.Length > 0, Hair_Players(0)("Name"), "-")
            row("IndexHair") = If(Hair_Players.Length > 0, Hair_Players(0)("Index"), "")
            row("DefaultFace") = Face("Name")
            row("Index") = Face("Index")
            row("Img") = ""
            Faces.Rows.Add(row)
        Next
    End Sub

    Private Sub AfficherAllListFace()

        'On efface tout ce qui est dans la listview
        ListViewFaces.Items.Clear()

        vueFaceTriee = New DataView(Faces)

        For i = 0 To vueFaceTriee.Count - 1

            'On créer un objet ListViewItem qui va permettre de remplir notre control ListView
            Dim item As New ListViewItem
            ' Subitems follow the column order: name, face slot, face owner, hair slot, hair
            ' owner, image.
            item.Text = vueFaceTriee(i).Item("DefaultFace")
            'Puis on remplis nos colonnes avec cet objet
            item.SubItems.Add(vueFaceTriee.Item(i).Item("SlotFace"))
            item.SubItems.Add(vueFaceTriee.Item(i).Item("NomFace"))
            item.SubItems.Add(vueFaceTriee.Item(i).Item("SlotHair"))
            item.SubItems.Add(vueFaceTriee.Item(i).Item("NomHair"))
            item.SubItems.Add(vueFaceTriee.Item(i).Item("Img"))

            ListViewFaces.Items.Add(item)
        Next

        ' The grid in Show_Tables is bound to the same view as the list, so it shows the same
        ' rows.
        Show_Tables.DataGridView1.DataSource = vueFaceTriee

    End Sub

    Private Sub AfficherFreeSlotFace()

        'On efface tout ce qui est dans la listview
        ListViewFaces.Items.Clear()

        vueFaceTriee = New DataView(Faces)
        vueFaceTriee.RowFilter = "NomFace = '-'"

        'On récupère le nombre de ligne de notre vue
        Dim nbline As Integer = vueFaceTriee.Count

        For i = 0 To nbline - 1

            'On créer un objet ListViewItem qui va permettre de remplir notre control ListView
            Dim item As New ListViewItem
            ' The free-slot views add no image subitem, so the IMG column stays blank there.
            item.Text = vueFaceTriee(i).Item("DefaultFace")
            'Puis on remplis nos colonnes avec cet objet
            item.SubItems.Add(vueFaceTriee(i).Item("SlotFace"))
            item.SubItems.Add(vueFaceTriee(i).Item("NomFace"))
            item.SubItems.Add(vueFaceTriee(i).Item("SlotHair"))
            item.SubItems.Add(vueFaceTriee(i).Item("NomHair"))

            ListViewFaces.Items.Add(item)
        Next

        FreeFaceSlot()
        FreeHairSlot()

        Show_Tables.DataGridView1.DataSource = vueFaceTriee

    End Sub

    Private Sub AfficherFreeSlotHair()

        'On efface tout ce qui est dans la listview
        ListViewFaces.Items.Clear()

        vueFaceTriee = New DataView(Faces)
        vueFaceTriee.RowFilter = "NomHair = '-'"

        'On récupère le nombre de ligne de notre vue
        Dim nbline As Integer = vueFaceTriee.Count

        For i = 0 To nbline - 1

            'On créer un objet ListViewItem qui va permettre de remplir notre control ListView
            Dim item As New ListViewItem
            item.Text = vueFaceTriee(i).Item("DefaultFace")
            'Puis on remplis nos colonnes avec cet objet
            item.SubItems.Add(vueFaceTriee(i).Item("SlotFace"))
            item.SubItems.Add(vueFaceTriee(i).Item("NomFace"))
            item.SubItems.Add(vueFaceTriee(i).Item("SlotHair"))
            item.SubItems.Add(vueFaceTriee(i).Item("NomHair"))

            ListViewFaces.Items.Add(item)
        Next

        FreeFaceSlot()
        FreeHairSlot()

        Show_Tables.DataGridView1.DataSource = vueFaceTriee

    End Sub

    Private Sub CheckBoxFaceFreeSLot_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFaceFreeSLot.CheckedChanged
        If CheckBoxFaceFreeSLot.Checked = True Then
            AfficherFreeSlotFace()
        Else
            ' Unchecking either box returns to the full list, even while the other box is still
            ' checked.
            AfficherAllListFace()
        End If
        FreeFaceSlot()
        FreeHairSlot()
    End Sub

    Private Sub CheckBoxHairFreeSLot_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxHairFreeSLot.CheckedChanged
        If CheckBoxHairFreeSLot.Checked = True Then
            AfficherFreeSlotHair()
        Else
            AfficherAllListFace()
        End If
        FreeFaceSlot()
        FreeHairSlot()
    End Sub

    Private Sub FreeFaceSlot()

        ' A separate view keeps the count from replacing the filter on vueFaceTriee, which feeds
        ' both the list and the grid.
        vueFaceTriee2 = New DataView(Faces)
        vueFaceTriee2.RowFilter = "NomFace = '-'"
        TextBox1.Text = vueFaceTriee2.Count

    End Sub

    Private Sub FreeHairSlot()

        vueFaceTriee2 = New DataView(Faces)
        vueFaceTriee2.RowFilter = "NomHair = '-'"
        TextBox4.Text = vueFaceTriee2.Count

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' From the Players window, the selected face is linked to the 2014 player.
        If Player_2014 IsNot Nothing AndAlso ListViewFaces.SelectedItems.Count > 0 Then
            Player_2014("FaceSlot") = ListViewFaces.SelectedItems(0).SubItems(1).Text
            Player_2014("LinkingFace") = True
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' When a box was checked, unchecking it fires CheckedChanged and rebuilds the full list,
        ' so a reopened form starts unfiltered and the slot-to-item mapping used on load still
        ' holds.
        CheckBoxFaceFreeSLot.Checked = False
        CheckBoxHairFreeSLot.Checked = False
    End Sub
End Class
