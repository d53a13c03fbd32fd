' Lets the user browse and edit the 2014 nationalities table held by Main_Form.
' Tri_Nationalities_ToolStrip builds a DataView over that table, sorted by Index or ID. It then
' fills the toolbar list with each row's name in the language set by Language_OF, so list position
' i matches view row i. Picking an entry turns that position into a table row number in SI and
' copies the row into the text boxes. The save button writes the boxes back into row SI, so the
' list must be built before any selection or save.
Imports System.Data
Imports DevExpress.XtraEditors
Imports nQuant
Imports System.Drawing.Imaging
Imports PES2008
Imports Microsoft.Office.Interop
Imports checksum
Imports PelsaVan.HacksKonami

Partial Public Class Countries_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the toolbar country list from scratch. Filter "Index" or "ID" sets an ascending
    ''' sort; any other value leaves the view in table order. The view is kept in vue_triee because
    ''' the selection handler reads rows from it by list position.
    ''' </summary>
    Sub Tri_Nationalities_ToolStrip(Filter As String)
        ' Clearing first means repeated calls replace the entries instead of appending a second
        ' copy of every country.
        Me.ToolStripList_Countries.Items.Clear()
        ' A new view is created on each call, replacing the one the selection handler reads from.
        vue_triee = New DataView(Main_Form.Table_Nationalites_2014)
        Select Case Filter
            Case "Index"
                vue_triee.Sort = "Index ASC"
            Case "ID"
                vue_triee.Sort = "ID ASC"
        End Select

        Dim taille As Integer
        taille = vue_triee.Count
        ' Each view row adds one item when Language_OF matches a case, which keeps list item i
        ' aligned with vue_triee(i). If Language_OF matches none of the cases, no item is added
        ' and the list stays empty.
        For i As Integer = 0 To taille - 1
            Select Case Language_OF
                Case "English"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_English"))
                Case "French"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_French"))
                Case "German"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_German"))
                Case "Italian"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Italian"))
                Case "Spanish"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Spanish"))
                Case "Japanese"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Japanese"))
                Case "Korean"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Korean"))
                Case "Chinese"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Chinese"))
                Case "USA"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_USA"))
                Case "Polish"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Polish"))
                Case "Portugues"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Portugues"))
                Case "Mexican"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Mexican"))
                Case "Russian"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Russian"))
                Case "Greek"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Greek"))
                Case "Swedish"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Swedish"))
                Case "Dutch"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Dutch"))
                Case "Brasilian"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Brasilian"))
                Case "Turkish"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Turkish"))
                Case "Unknown"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Unk"))
                Case "Arabic"
                    ToolStripList_Countries.Items.Add(vue_triee(i)("Name_Arabic"))
            End Select

        Next
    End Sub

    ''' <summary>
    ''' Loads the chosen country into the edit boxes and records its table row in SI for the save
    ''' handler.
    ''' </summary>
    Private Sub ToolStripList_Countries_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripList_Countries.SelectedIndexChanged
        Dim Index As Integer

        Index = ToolStripList_Countries.SelectedIndex

        ' SelectedIndex is -1 when nothing is selected, for example right after the list is
        ' cleared, so nothing is loaded then.
        If Index >= 0 Then
            ' Converts list position to table row: the Index column of the view row is used as a
            ' row number in Rows(...), so each row's Index must equal its position in the table.
            ' Example: sorted by ID, if the smallest ID is on the row whose Index is 7, choosing
            ' the first entry sets SI to 7 and loads Rows(7).
            SI = vue_triee(Index)("Index")

            ' Index and ID are assigned without ToString and rely on Visual Basic's implicit
            ' conversion to String.
            TextBox_Index.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Index")
            TextBoxIDTeam.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("ID")
            ' ToString on a DBNull cell gives an empty string, so a missing name shows as a blank
            ' box instead of failing.
            TextBox_ENG.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_English").ToString
            TextBox_FRE.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_French").ToString
            TextBox_GER.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_German").ToString
            TextBox_ITA.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Italian").ToString
            TextBox_SPA.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Spanish").ToString
            TextBox_JAP.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Japanese").ToString
            TextBox_KOR.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Korean").ToString
            TextBox_CHI.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Chinese").ToString
            TextBox_USA.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_USA").ToString
            TextBox_POL.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Polish").ToString
            TextBox_POR.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Portugues").ToString
            TextBox_MEX.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Mexican").ToString
            TextBox_RUS.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Russian").ToString
            TextBox_GRE.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Greek").ToString
            TextBox_SWE.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Swedish").ToString
            TextBox_DUT.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Dutch").ToString
            TextBox_BRA.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Brasilian").ToString
            TextBox_TUR.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Turkish").ToString
            TextBox_UNK.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Unk").ToString
            TextBox_ARA.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Arabic").ToString
            TextAbrev.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Abrev").ToString

            TextBox_PSD_Flag.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Flag_PSD").ToString
            TextBox_PSD_Nationality.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Nationalite_PSD").ToString

        End If

    End Sub

    ''' <summary>
    ''' Writes the text boxes back into row SI of the shared table, renames the visible list entry
    ''' and reports the save. The Index column is not written, so the row's position mapping is
    ''' unchanged.
    ''' </summary>
    Private Sub Button_Save_Countries_Click(sender As System.Object, e As System.EventArgs) Handles Button_Save_Countries.Click
        ' A negative SI means no row has been loaded, so the handler returns before touching the
        ' table.
        If SI < 0 Then
            Return
        End If
        ' CInt throws if the ID box is empty or not numeric; as this is the first write, the row
        ' is left unchanged in that case.
        Main_Form.Table_Nationalites_2014.Rows(SI)("ID") = CInt(TextBoxIDTeam.Text)
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_English") = TextBox_ENG.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_French") = TextBox_FRE.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_German") = TextBox_GER.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Italian") = TextBox_ITA.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Spanish") = TextBox_SPA.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Japanese") = TextBox_JAP.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Korean") = TextBox_KOR.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Chinese") = TextBox_CHI.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_USA") = TextBox_USA.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Polish") = TextBox_POL.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Portugues") = TextBox_POR.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Mexican") = TextBox_MEX.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Russian") = TextBox_RUS.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Greek") = TextBox_GRE.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Swedish") = TextBox_SWE.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Dutch") = TextBox_DUT.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Brasilian") = TextBox_BRA.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Turkish") = TextBox_TUR.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Unk") = TextBox_UNK.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Arabic") = TextBox_ARA.Text
        Main_Form.Table_Nationalites_2014.Rows(SI)("Name_Abrev") = TextAbrev.Text

        ' Only the text of the selected entry is replaced, in place, so list positions stay
        ' aligned with vue_triee. The name used follows Language_OF, the same choice
        ' Tri_Nationalities_ToolStrip made when filling the list.
        If ToolStripList_Countries.SelectedIndex >= 0 Then
        Select Case Language_OF
            Case "English"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_ENG.Text
            Case "French"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_FRE.Text
            Case "German"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_GER.Text
            Case "Italian"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_ITA.Text
            Case "Spanish"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_SPA.Text
            Case "Japanese"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_JAP.Text
            Case "Korean"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_KOR.Text
            Case "Chinese"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_CHI.Text
            Case "USA"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_USA.Text
            Case "Polish"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_POL.Text
            Case "Portugues"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_POR.Text
            Case "Mexican"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_MEX.Text
            Case "Russian"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_RUS.Text
            Case "Greek"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_GRE.Text
            Case "Swedish"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_SWE.Text
            Case "Dutch"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_DUT.Text
            Case "Brasilian"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_BRA.Text
            Case "Turkish"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_TUR.Text
            Case "Unknown"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_UNK.Text
            Case "Arabic"
                ToolStripList_Countries.Items(ToolStripList_Countries.SelectedIndex) = TextBox_ARA.Text
        End Select
        End If
        ' The status text and log line always use the English name, whatever Language_OF is.
        Me.ToolStripStatusLabel1.Text = Main_Form.Table_Nationalites_2014.Rows(SI)("Name_English") & " save !"

        MyLog.Write(Main_Form.Table_Nationalites_2014.Rows(SI)("Name_English") & " save !", cLog.LEVEL._EVENT)
    End Sub


    ''' <summary>
    ''' Combo position 0 sorts by Index and 1 by ID; any other position changes nothing. This calls
    ''' Tri_Nationalities, not Tri_Nationalities_ToolStrip, so the toolbar list is not rebuilt here.
    ''' </summary>
    Private Sub ComboBox_Teams_In_OF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Countries_In_DB.SelectedIndexChanged

        Select Case Me.ComboBox_Countries_In_DB.SelectedIndex
            Case 0
                Tri_Nationalities("Index")
            Case 1
                Tri_Nationalities("ID")

        End Select
        ' The count is read from ListView11 after the sort call, so the label reflects that list
        ' and not the toolbar list.
        Me.LabelControl1.Text = "Nb Nationalities: " + CStr(Me.ListView11.Items.Count)

    End Sub

End Class
