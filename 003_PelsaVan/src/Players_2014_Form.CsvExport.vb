' Writes every player in Main_Form's player table whose ID is above zero to a CSV file the user
' picks, as a header row followed by one row per player in Index order. Players_2014_Form's export
' menu click opens a save dialog, opens a StreamWriter in the encoding named by Export_Encoding,
' and writes fields separated by CsvSeparator. Most fields are copied straight from the player
' row. Nationality is turned into an English name through a DataView of the nationality table
' sorted by ID. The national team and club indexes go through Find_IndexTeam_With_Order_Base to
' pick a row of Table_Teams_2014, and Main_Form's progress bar advances once per player.
Imports System.IO
Imports System.Data, System.Data.OleDb
Imports PelsaVan.PES2014Lib.HeaderStruct
Imports PelsaVan.PES2014Lib.dataStruct

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub ExportAllPlayersInCsvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportAllPlayersInCsvToolStripMenuItem.Click
        Dim sf As New SaveFileDialog
        ' The dialog opens in My Documents, and both the default file name and the filter label
        ' start with Original_Game_Version, so exports from different game tables get different
        ' default names.
        sf.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        sf.Title = "Export Players in .csv file"
        sf.FileName = Original_Game_Version + "_Players_export.csv"
        sf.Filter = Original_Game_Version + " .csv File (*.csv)|*.csv"
        If sf.ShowDialog(Me) = DialogResult.OK Then
            ' The progress bar is reset before writing starts, so a bar left full by an earlier
            ' export does not carry over.
            Main_Form.ToolStripProgressBar1.Value = 0
            'Code to write the stream goes here.
            Dim str As String
            str = sf.FileName
            Dim dv_Nation As DataView
            ' Sorting this view on ID is what lets dv_Nation.Find below look a player's
            ' nationality up by ID. Find searches on the sort key, so removing or changing this
            ' Sort would make those lookups fail.
            dv_Nation = New DataView(Main_Form.Table_Nationalites_2014)
            dv_Nation.Sort = "ID"
            Dim row_Nation As DataRowView
            Dim dv_player As New DataView(Main_Form.Table_Players_2014)
            ' Index ASC sets the row order of the file. The filter drops every row whose ID is
            ' zero or negative, so those players never appear in the export.
            dv_player.Sort = "Index ASC"
            dv_player.RowFilter = "ID >0"
            ' Every branch of the Select below assigns fs, including Case Else, so it is never
            ' still Nothing when the Try starts.
            Dim fs As System.IO.StreamWriter = Nothing
            ' Export_Encoding holds the name Options keeps; any other value gives the system ANSI
            ' code page. ASCII turns characters outside 7-bit ASCII into "?". Unicode is
            ' UTF-16 little-endian. Both Unicode and UTF8 start the file with a byte order mark.
            Select Case Export_Encoding
                Case "ASCII"
                    ' The False argument makes each branch overwrite an existing file at the
                    ' chosen path rather than append to it.
                    fs = New StreamWriter(sf.FileName, False, System.Text.Encoding.ASCII)
                Case "Unicode"
                    fs = New StreamWriter(sf.FileName, False, System.Text.Encoding.Unicode)
                Case "UTF8"
                    fs = New StreamWriter(sf.FileName, False, System.Text.Encoding.UTF8)
                Case Else
                    fs = New StreamWriter(sf.FileName, False, System.Text.Encoding.Default)
            End Select

            ' The Finally closes the writer even if a write throws, but the exception still
            ' propagates, so the success message and status text below are skipped. Opening the
            ' file happens before the Try, so a failure there leaves nothing open.
            Try
            ' Header labels pair with the data columns by position only. Adding, removing or
            ' reordering a column means changing the header writes and the row writes together.
            ' Some labels differ from their source columns: Injury Tolerance reads
            ' Injury_Resistance, and Dribble Style through Goal Cel 2 read MouvDribble, CoupFranc,
            ' TirauBut, Degagement, Danseapresbut1 and Danseapresbut2.
            fs.Write("ID")
            fs.Write(CsvSeparator)
            fs.Write("Name")
            fs.Write(CsvSeparator)
            fs.Write("Shirt Name")
            fs.Write(CsvSeparator)
            fs.Write("Age")
            fs.Write(CsvSeparator)
            fs.Write("Nationality")
            fs.Write(CsvSeparator)
            fs.Write("Stronger Foot")
            fs.Write(CsvSeparator)
            fs.Write("Height")
            fs.Write(CsvSeparator)
            fs.Write("Weight")
            fs.Write(CsvSeparator)
            fs.Write("Registered Position")
            fs.Write(CsvSeparator)
            fs.Write("GK")
            fs.Write(CsvSeparator)
            fs.Write("CB")
            fs.Write(CsvSeparator)
            fs.Write("LB")
            fs.Write(CsvSeparator)
            fs.Write("RB")
            fs.Write(CsvSeparator)
            fs.Write("DMF")
            fs.Write(CsvSeparator)
            fs.Write("CMF")
            fs.Write(CsvSeparator)
            fs.Write("LMF")
            fs.Write(CsvSeparator)
            fs.Write("RMF")
            fs.Write(CsvSeparator)
            fs.Write("AMF")
            fs.Write(CsvSeparator)
            fs.Write("LWF")
            fs.Write(CsvSeparator)
            fs.Write("RWF")
            fs.Write(CsvSeparator)
            fs.Write("SS")
            fs.Write(CsvSeparator)
            fs.Write("CF")
            fs.Write(CsvSeparator)
            fs.Write("Attacking Prowess")
            fs.Write(CsvSeparator)
            fs.Write("Ball Control")
            fs.Write(CsvSeparator)
            fs.Write("Dribbling")
            fs.Write(CsvSeparator)
            fs.Write("Low Pass")
            fs.Write(CsvSeparator)
            fs.Write("Lofted Pass")
            fs.Write(CsvSeparator)
            fs.Write("Finishing")
            fs.Write(CsvSeparator)
            fs.Write("Place Kicking")
            fs.Write(CsvSeparator)
            fs.Write("Controlled Spin")
            fs.Write(CsvSeparator)
            fs.Write("Header")
            fs.Write(CsvSeparator)
            fs.Write("Defensive Prowess")
            fs.Write(CsvSeparator)
            fs.Write("Ball Winning")
            fs.Write(CsvSeparator)
            fs.Write("Kicking Power")
            fs.Write(CsvSeparator)
            fs.Write("Speed")
            fs.Write(CsvSeparator)
            fs.Write("Explosive Power")
            fs.Write(CsvSeparator)
            fs.Write("Body Balance")
            fs.Write(CsvSeparator)
            fs.Write("Jump")
            fs.Write(CsvSeparator)
            fs.Write("Goalkeeping")
            fs.Write(CsvSeparator)
            fs.Write("Saving")
            fs.Write(CsvSeparator)
            fs.Write("Tenacity")
            fs.Write(CsvSeparator)
            fs.Write("Stamina")
            fs.Write(CsvSeparator)
            fs.Write("Form")
            fs.Write(CsvSeparator)
            fs.Write("Injury Tolerance")
            fs.Write(CsvSeparator)
            fs.Write("Weak Foot Usage")
            fs.Write(CsvSeparator)
            fs.Write("Weak Foot Accuracy")
            fs.Write(CsvSeparator)
            fs.Write("Playing Styles")
            fs.Write(CsvSeparator)
            fs.Write("Trickster")
            fs.Write(CsvSeparator)
            fs.Write("Mazing Run")
            fs.Write(CsvSeparator)
            fs.Write("Speeding Bullet")
            fs.Write(CsvSeparator)
            fs.Write("Incisive Run")
            fs.Write(CsvSeparator)
            fs.Write("Long Ball Expert")
            fs.Write(CsvSeparator)
            fs.Write("Early Cross")
            fs.Write(CsvSeparator)
            fs.Write("Long Ranger")
            fs.Write(CsvSeparator)
            fs.Write("Scissors Feint")
            fs.Write(CsvSeparator)
            fs.Write("Flip Flap")
            fs.Write(CsvSeparator)
            fs.Write("Marseille Turn")
            fs.Write(CsvSeparator)
            fs.Write("Sombrero")
            fs.Write(CsvSeparator)
            fs.Write("Precise Touch")
            fs.Write(CsvSeparator)
            fs.Write("Long Range Drive")
            fs.Write(CsvSeparator)
            fs.Write("Knuckle Shot")
            fs.Write(CsvSeparator)
            fs.Write("Acrobatic Finishing")
            fs.Write(CsvSeparator)
            fs.Write("First Time Shot")
            fs.Write(CsvSeparator)
            fs.Write("One Touch Pass")
            fs.Write(CsvSeparator)
            fs.Write("Weighted Pass")
            fs.Write(CsvSeparator)
            fs.Write("Pinpoint Crossing")
            fs.Write(CsvSeparator)
            fs.Write("Outside Curler")
            fs.Write(CsvSeparator)
            fs.Write("Low Punt Trajectory")
            fs.Write(CsvSeparator)
            fs.Write("Long Throw")
            fs.Write(CsvSeparator)
            fs.Write("GK Long Throw")
            fs.Write(CsvSeparator)
            fs.Write("Man Marking")
            fs.Write(CsvSeparator)
            fs.Write("Track Back")
            fs.Write(CsvSeparator)
            fs.Write("Captaincy")
            fs.Write(CsvSeparator)
            fs.Write("Super Sub")
            fs.Write(CsvSeparator)
            fs.Write("Dribble Style")
            fs.Write(CsvSeparator)
            fs.Write("FK Style")
            fs.Write(CsvSeparator)
            fs.Write("Penalty Style")
            fs.Write(CsvSeparator)
            fs.Write("Drop Kick Style")
            fs.Write(CsvSeparator)
            fs.Write("Goal Cel 1")
            fs.Write(CsvSeparator)
            fs.Write("Goal Cel 2")
            fs.Write(CsvSeparator)
            fs.Write("National Team")
            fs.Write(CsvSeparator)
            fs.Write("National Team Number")
            fs.Write(CsvSeparator)
            fs.Write("Club")
            fs.Write(CsvSeparator)
            fs.Write("Club Number")
            ' The header ends with a separator and then a line break, and every data row ends the
            ' same way, so each line carries one trailing empty field and the column counts match.
            fs.WriteLine(CsvSeparator)

            ' NationID, Index_Nation and IndexTeam are reused for every player. Each is
            ' overwritten before it is read, so no value carries over from one row to the next.
            Dim NationID As Integer
            Dim Index_Nation As Integer
            Dim j As Integer
            Dim IndexTeam As Integer
            For j = 0 To dv_player.Count - 1
                ' Maximum is set to the filtered row count on every pass, which is the same each
                ' time. PerformStep at the end of the loop moves the bar once per written player.
                Main_Form.ToolStripProgressBar1.Maximum = dv_player.Count
                ' Each field is written through StreamWriter.Write(Object), so the value goes out
                ' as its ToString text, unquoted. A DBNull value gives an empty field.
                fs.Write(dv_player(j)("ID"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Name"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Shirt_Name"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Age"))
                fs.Write(CsvSeparator)

                ' The nationality goes through its string form before CInt, so an empty or
                ' non-numeric value throws InvalidCastException. That ends the export, and the
                ' Finally still closes the file.
                NationID = CInt(dv_player(j)("Nationality").ToString)
                ' Find returns the position in the ID-sorted view, or -1 when no nationality has
                ' that ID. For example, a NationID missing from the nationality table gives -1 and
                ' an empty Nationality field.
                Index_Nation = dv_Nation.Find(NationID)
                If Index_Nation >= 0 Then
                    ' Name_English is read from the sorted view at the found position, not from
                    ' the base table. The position Find returns refers to the view's order.
                    fs.Write(dv_Nation(Index_Nation)("Name_English").ToString)
                Else
                    ' An unknown nationality still writes an empty field before the separator, so
                    ' the rest of the row stays aligned.
                    fs.Write("")
                End If
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Stronger_Foot"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Height"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Weight"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Registered_Position"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("GK"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("CB"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("LB"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("RB"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("DMF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("CMF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("LMF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("RMF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("AMF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("LWF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("RWF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("SS"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("CF"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Attacking_Prowess"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Ball_Control"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Dribbling"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Low_Pass"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Lofted_Pass"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Finishing"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Place_Kicking"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Controlled_Spin"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Header"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Defensive_Prowess"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Ball_Winning"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Kicking_Power"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Speed"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Explosive_Power"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Body_Balance"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Jump"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Goalkeeping"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Saving"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Tenacity"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Stamina"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Form"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Injury_Resistance"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Weak_Foot_Usage"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Weak_Foot_Accuracy"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Playing_Styles"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Trickster"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Mazing_Run"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Speeding_Bullet"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Incisive_Run"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Long_Ball_Expert"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Early_Cross"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Long_Ranger"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Scissors_Feint"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Flip_Flap"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Marseille_Turn"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Sombrero"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Precise_Touch"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Long_Range_Drive"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Knuckle_shot"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Acrobatic_Finishing"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("First_Time_Shot"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("One_Touch_Pass"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Weighted_Pass"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Pinpoint_Crossing"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Outside_Curler"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Low_Punt_Trajectory"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Long_Throw"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("GK_Long_Throw"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Man_Marking"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Track_Back"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Captaincy"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Super_Sub"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("MouvDribble"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("CoupFranc"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("TirauBut"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Degagement"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Danseapresbut1"))
                fs.Write(CsvSeparator)

                fs.Write(dv_player(j)("Danseapresbut2"))
                fs.Write(CsvSeparator)

                'SelNat
                IndexTeam = CInt(dv_player(j)("SelNat"))
                ' A negative SelNat is treated as no national team and leaves the field empty, for
                ' example -1. Any other value goes through Find_IndexTeam_With_Order_Base, whose
                ' result is used as a row position in Table_Teams_2014, and that row's TeamName1
                ' is written.
                If IndexTeam >= 0 Then
                    ' Rows(...) is indexed directly, so a position outside the team table throws,
                    ' and the export stops there.
                    fs.Write(Main_Form.Table_Teams_2014.Rows(Find_IndexTeam_With_Order_Base(IndexTeam))("TeamName1"))
                Else
                    fs.Write("")
                End If
                fs.Write(CsvSeparator)

                ' NumeroSelNat is written as stored, even when the player has no national team and
                ' the team field before it is empty.
                fs.Write(dv_player(j)("NumeroSelNat"))
                fs.Write(CsvSeparator)

                'Team
                IndexTeam = CInt(dv_player(j)("Team"))
                ' The club uses the same rule as the national team: a negative Team value gives an
                ' empty field, and other values are mapped to a Table_Teams_2014 row whose
                ' TeamName1 is written.
                If IndexTeam >= 0 Then
                    fs.Write(Main_Form.Table_Teams_2014.Rows(Find_IndexTeam_With_Order_Base(IndexTeam))("TeamName1"))
                Else
                    fs.Write("")
                End If
                fs.Write(CsvSeparator)

                ' NumeroClub is copied as stored, whether or not the club field before it was
                ' filled.
                fs.Write(dv_player(j)("NumeroClub"))
                ' WriteLine after the last separator ends the player's row, matching the header's
                ' trailing separator.
                fs.WriteLine(CsvSeparator)

                ' PerformStep advances the bar by its Step setting after the whole row is written,
                ' so the bar shows completed players.
                Main_Form.ToolStripProgressBar1.PerformStep()
            Next

            Finally

            ' Close flushes the StreamWriter's buffer and releases the file. Text still buffered
            ' is only written to disk here.
            fs.Close()
            End Try
            ' The message is reached only when the loop finished without an exception. It shows
            ' the file name followed by the full path.
            MessageBox.Show(Path.GetFileName(sf.FileName) + " have been exported and saved here :" + vbNewLine + vbNewLine + sf.FileName, "PEES CSV Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The status text goes to this form's own status label, while the progress bar used
            ' during the export belongs to Main_Form.
            ToolStripStatusLabel1.Text = "All players exported in CSV file"
        End If
    End Sub
End Class
