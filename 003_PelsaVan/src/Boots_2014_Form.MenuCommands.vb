Imports System.IO

Partial Public Class Boots_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row of Table_Boots_2014 kept by "Copy boot"; -1 while nothing has been copied.
    ''' </summary>
    Dim Index_Copy_Boot As Integer = -1

#Region "Affichage des images"

    ''' <summary>
    ''' A checked show button displays its picture for the selected boot; unchecking clears it.
    ''' </summary>
    Private Sub Show_Boots_Picture(ByVal Button As ToolStripButton, ByVal Picture As PictureBox)

        ' Re-running the list's selection handler reloads every picture whose show button is
        ' checked for the current boot. With nothing selected, checking a button shows nothing
        ' until a boot is picked.
        If Button.Checked Then
            If ToolStripListBoots.SelectedIndex >= 0 Then
                ToolStripListBoots_SelectedIndexChanged(ToolStripListBoots, EventArgs.Empty)
            End If
        Else
            ' Both Image and BackgroundImage are cleared, because either may hold the picture.
            Picture.Image = Nothing
            Picture.BackgroundImage = Nothing
        End If

    End Sub

    Private Sub Show_Button_Image(ByVal Button As ToolStripButton)

        ' Only the button's icon changes here; loading or clearing the picture is left to
        ' Show_Boots_Picture.
        If Button.Checked Then
            Button.Image = My.Resources.Show
        Else
            Button.Image = My.Resources.No_Show_16
        End If

    End Sub

    ''' <summary>
    ''' For texture and preview, the icon is swapped on Click and the picture on CheckedChanged. For
    ''' brand and 3D, both are done in CheckedChanged.
    ''' </summary>
    Private Sub ToolStripButton_Show_Boots_Texture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_Boots_Texture.Click
        Show_Button_Image(ToolStripButton_Show_Boots_Texture)
    End Sub

    Private Sub ToolStripButton_Show_Boots_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_Boots_Preview.Click
        Show_Button_Image(ToolStripButton_Show_Boots_Preview)
    End Sub

    Private Sub ToolStripButton_Show_Boots_Texture_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_Boots_Texture.CheckedChanged
        Show_Boots_Picture(ToolStripButton_Show_Boots_Texture, PictureBox_Boots_Texture)
    End Sub

    Private Sub ToolStripButton_Show_Boots_Preview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_Boots_Preview.CheckedChanged
        Show_Boots_Picture(ToolStripButton_Show_Boots_Preview, PictureBox_Boots_Preview)
    End Sub

    Private Sub ToolStripButton_Show_Boots_Brand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_Boots_Brand.CheckedChanged
        Show_Button_Image(ToolStripButton_Show_Boots_Brand)
        Show_Boots_Picture(ToolStripButton_Show_Boots_Brand, PictureBox_Boots_Brand)
    End Sub

    Private Sub ToolStripButton_Show_3D_Boots_Preview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Show_3D_Boots_Preview.CheckedChanged
        Show_Button_Image(ToolStripButton_Show_3D_Boots_Preview)
        Show_Boots_Picture(ToolStripButton_Show_3D_Boots_Preview, PictureBox_Boots_3D_Preview)
    End Sub

#End Region

#Region "Copier / Coller / Effacer"

    Private Sub CopyPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlayerToolStripMenuItem.Click

        If ToolStripListBoots.SelectedIndex >= 0 Then
            ' Only the row is kept: a paste copies what the row holds at paste time.
            Index_Copy_Boot = Ligne_Table(ToolStripListBoots.SelectedIndex)
            ' Paste stays disabled until a first copy, and stays enabled after it.
            PastePlayerToolStripMenuItem.Enabled = True
        Else
            MessageBox.Show("Select a boot", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Copies the name, material, color and brand of the copied boot onto the selected one. The ID
    ''' of the selected boot is kept.
    ''' </summary>
    Private Sub PastePlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastePlayerToolStripMenuItem.Click

        ' This is a position in the list, not a table row; it is mapped through Ligne_Table only
        ' after both checks pass.
        Dim index As Integer = ToolStripListBoots.SelectedIndex

        If Index_Copy_Boot < 0 Then
            MessageBox.Show("No boot datas selected to copy !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf index < 0 Then
            MessageBox.Show("Select a boot", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Ligne_Table maps through the view that last filled the list, so the mapping is only
            ' right while that view still matches the list's contents.
            Dim Ligne As Integer = Ligne_Table(index)
            ' ID and Order are not in this list, so the target keeps its own ID and order. Pasting
            ' a boot onto itself writes the same values back.
            For Each Column As String In New String() {"Name", "Material", "Color", "Brand"}
                Main_Form.Table_Boots_2014.Rows(Ligne)(Column) = Main_Form.Table_Boots_2014.Rows(Index_Copy_Boot)(Column)
            Next
            ToolStripListBoots.Items(index) = Main_Form.Table_Boots_2014.Rows(Ligne)("Name")
            ' Running the selection handler again refreshes the detail boxes and pictures from the
            ' updated row.
            ToolStripListBoots_SelectedIndexChanged(ToolStripListBoots, EventArgs.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Blanks the name, material and color of the selected boot; its ID and slot stay.
    ''' </summary>
    Private Sub ErasePlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErasePlayerToolStripMenuItem.Click

        Dim index As Integer = ToolStripListBoots.SelectedIndex

        If index >= 0 Then
            Dim Ligne As Integer = Ligne_Table(index)
            ' Brand, ID and Order are left as they were, so an erased boot keeps its slot and
            ' still appears under its brand filter.
            Main_Form.Table_Boots_2014.Rows(Ligne)("Name") = ""
            Main_Form.Table_Boots_2014.Rows(Ligne)("Material") = ""
            Main_Form.Table_Boots_2014.Rows(Ligne)("Color") = ""
            ToolStripListBoots.Items(index) = ""
            ToolStripListBoots_SelectedIndexChanged(ToolStripListBoots, EventArgs.Empty)
        Else
            MessageBox.Show("Select a boot", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

#End Region

#Region "Ajouter / Exporter"

    ''' <summary>
    ''' Appends blank boot records to the unpacked boots DB (Boots_dt04_Unz) and to the table, each
    ''' with the next free ID and Order.
    ''' </summary>
    Private Sub ExpandNumberOfBootsInDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandNumberOfBootsInDBToolStripMenuItem.Click

        Dim Nb_Add As Integer
        ' Cancelling the InputBox returns an empty string, which fails TryParse. Zero, a negative
        ' number or non-numeric text also exits, so nothing is added.
        If Not Integer.TryParse(InputBox("Number of boots to add in the DB :", "PEES Boots", "1"), Nb_Add) OrElse Nb_Add <= 0 Then
            Exit Sub
        End If

        ' With an empty table both maxima stay 0, so the first new boot gets ID 1 and Order 1.
        Dim Max_ID As Integer = 0
        Dim Max_Order As Integer = 0
        For Each Boot As DataRow In Main_Form.Table_Boots_2014.Rows
            Max_ID = Math.Max(Max_ID, CInt(Boot("ID")))
            Max_Order = Math.Max(Max_Order, CInt(Boot("Order")))
        Next

        ' This is the record number where the new records start. For example, a 6400-byte DB with
        ' 64-byte records gives 100, and adding 2 makes New_DB 6528 bytes, with records at offsets
        ' 6400 and 6464.
        Dim First_New As Integer = Boots_dt04_Unz.Length \ Data_Boots_Lenght_2014
        Dim New_DB(Boots_dt04_Unz.Length + Nb_Add * Data_Boots_Lenght_2014 - 1) As Byte
        Buffer.BlockCopy(Boots_dt04_Unz, 0, New_DB, 0, Boots_dt04_Unz.Length)

        For k As Integer = 0 To Nb_Add - 1

            Dim i As Integer = First_New + k
            ' Each new record starts as a fresh zero-filled array of one record length.
            ReDim boots_OF2014(i)(Data_Boots_Lenght_2014 - 1)
            ' BootsData is pointed at the new array before the property writes. The array is
            ' copied into New_DB only after they run, so whatever the setters store in it is
            ' carried into the DB.
            Boots14.BootsData = boots_OF2014(i)
            ' IDs and Orders continue past the current maxima in input order. With Max_ID 120 and
            ' two boots added, the new IDs are 121 and 122.
            Boots14.ID = Max_ID + 1 + k
            Boots14.Order = Max_Order + 1 + k
            Boots14.BootsName = "New Boot " & (k + 1)
            Buffer.BlockCopy(boots_OF2014(i), 0, New_DB, Data_Boots_Lenght_2014 * i, Data_Boots_Lenght_2014)

            row = Main_Form.Table_Boots_2014.NewRow
            ' Index continues the 1-based file order, so Tri_All_Boots lists new boots after the
            ' existing ones.
            row.Item("Index") = i + 1
            row.Item("ID") = Boots14.ID
            row.Item("Name") = Boots14.BootsName
            row.Item("Material") = ""
            row.Item("Color") = ""
            row.Item("Order") = Boots14.Order
            Main_Form.Table_Boots_2014.Rows.Add(row)

        Next

        ' The enlarged array replaces the unpacked DB. The clone gives Boots_Data_OF2014 its own
        ' copy of the same bytes.
        Boots_dt04_Unz = New_DB
        Boots_Data_OF2014 = CType(New_DB.Clone(), Byte())

        ' The list is rebuilt from the table, which also updates NB_Boots and the status count and
        ' disables Accept until a boot is picked.
        Afficher_Boots_Datas()

    End Sub

    Private Sub ExportBootsListAstxtFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportBootsListAstxtFileToolStripMenuItem.Click

        Dim TextFile As String

        ' "Default" sends the export to the Docs folder under the application's startup folder.
        ' Any other value is used as the target directory.
        If Output_Directory = "Default" Then
            TextFile = Application.StartupPath + "\Docs\PES2014_Boots.txt"
        Else
            TextFile = Output_Directory + "\PES2014_Boots.txt"
        End If

        ' False overwrites an existing file instead of appending to it.
        Dim FileWriter As New StreamWriter(TextFile, False, System.Text.Encoding.UTF8)

        FileWriter.WriteLine("# Boots List" + vbCrLf + " ")
        FileWriter.WriteLine("# " & My.Application.Info.Title.ToString)
        FileWriter.WriteLine("# " & My.Application.Info.Version.ToString)
        FileWriter.WriteLine("# " & Date.Now)
        FileWriter.WriteLine(" ")
        FileWriter.WriteLine("# *******************************************")
        ' The column header uses the same CsvSeparator as the data rows, so the file can be split
        ' on that separator.
        FileWriter.WriteLine("ID" & CsvSeparator & "Name" & CsvSeparator & "Material" & CsvSeparator & "Color")
        FileWriter.WriteLine("# *******************************************")
        FileWriter.WriteLine(" ")

        ' Rows are written in table order. Brand and Order are not exported.
        For Each Boot As DataRow In Main_Form.Table_Boots_2014.Rows
            FileWriter.WriteLine(Boot("ID") & CsvSeparator & Boot("Name") & CsvSeparator & Boot("Material") & CsvSeparator & Boot("Color"))
        Next
        ' Closing flushes the writer, so the file is complete before it is offered for opening.
        FileWriter.Close()

        If MessageBox.Show("Boots File List has been saved here :" & vbNewLine & vbNewLine & TextFile & vbNewLine _
                           & vbNewLine & "Do you want to open it now ?", "PEES Export", MessageBoxButtons.YesNo,
                           MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' Process.Start on a file path opens it with the application registered for .txt
            ' files.
            Process.Start(TextFile)
        End If

    End Sub

#End Region

End Class
