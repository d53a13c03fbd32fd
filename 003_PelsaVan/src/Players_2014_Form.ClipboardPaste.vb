' Fills one row of Main_Form.Table_Players_2014 from a player sheet pasted as text. The click
' handler finds the row from the position selected in ToolStripListPlayer and the list kind chosen
' in ToolStripComboBox1. It clears that row's skill flags and position grades, then reads the
' clipboard text line by line, matching each line's leading label and writing the value after its
' colon into a column. Foot and Side lines set local state that later Position lines read, so the
' pasted text has to give them first. Once every line is read, the player list is redrawn and the
' selection is put back.
Partial Public Class Players_2014_Form
  Inherits System.Windows.Forms.Form

#Region "Copier les données Joueurs"
  Private Sub PasteClipboardDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteClipboardDataToolStripMenuItem.Click
    Dim num As Integer = ToolStripComboBox1.SelectedIndex
    Dim pls As Integer
    Dim j As Integer = ToolStripComboSelec.SelectedIndex
    Dim i As Integer

    ' SelectedIndex is -1 when no row is chosen in the list, and that value later gates the whole
    ' paste.
    i = ToolStripListPlayer.SelectedIndex

    ' num picks which list the player list is showing, and the "Index" column of the row at
    ' position i gives the row in Table_Players_2014. When num matches no case, pls keeps its
    ' default of 0.
    Select Case num
      Case 0, 1, 2, 4, 5, 6, 7, 8, 12
        If i >= 0 Then
          ' vue_triee is read by position, so i must follow the order in which this view fills the
          ' list; the same holds for the other tables below, which also carry the Index column.
          pls = vue_triee(i)("Index")
        End If
      Case 3
        If i >= 0 Then
          pls = Main_Form.TableFormationListPlayer_2014.Rows(i)("Index")
        End If
      Case 9
        If i >= 0 Then
          pls = tableDuplicate.Rows(i)("Index")
        End If
      Case 10
        If i >= 0 Then
          pls = tableDuplicate2.Rows(i)("Index")
        End If
      Case 11
        If i >= 0 Then
          pls = tableSearch.Rows(i)("Index")
        End If
    End Select
    ' Nothing is changed and no message is shown when no player is selected (i < 0) or the
    ' clipboard holds no text. A value that
    ' CInt, CDbl or the lookups cannot handle stops the method part way, after the flags were
    ' cleared and earlier lines were already written.
    If i >= 0 AndAlso Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
      Dim texte As String
      Dim dv3 As New DataView(Main_Form.Table_Nationalites_2014)
      dv3.Sort = "Nationalite_PSD"
      ' The text is read once as a String, and the clipboard's other formats are ignored.
      texte = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))
      ' vbCrLf is a carriage return followed by a line feed, so character 1 is the line feed
      ' alone. Splitting on it leaves a trailing carriage return on each line of Windows text;
      ' StartsWith is not affected, and every value goes through Trim, which removes it.
      Dim le As String = vbCrLf.ToString.Substring(1, 1)
      Dim t, t2 As String
      t = ""
      Dim texte2 As String = texte 'Split Passage à la ligne
      Dim tt() As String
      ' Blank lines and an empty clipboard text give entries that match no label, so they are
      ' skipped in the loop.
      tt = texte2.Split(CChar(le)) 'Passage à la ligne

      ' Every skill is cleared and every position graded C before parsing, so only those present
      ' in the pasted text end up set (positions graded A). This must stay ahead of the loop. All
      ' other fields keep their old value when their line is missing.
      Main_Form.Table_Players_2014.Rows(pls)("Trickster") = False
      Main_Form.Table_Players_2014.Rows(pls)("Mazing_Run") = False
      Main_Form.Table_Players_2014.Rows(pls)("Speeding_Bullet") = False
      Main_Form.Table_Players_2014.Rows(pls)("Incisive_Run") = False
      Main_Form.Table_Players_2014.Rows(pls)("Long_Ball_Expert") = False
      Main_Form.Table_Players_2014.Rows(pls)("Early_Cross") = False
      Main_Form.Table_Players_2014.Rows(pls)("Long_Ranger") = False
      Main_Form.Table_Players_2014.Rows(pls)("Scissors_Feint") = False
      Main_Form.Table_Players_2014.Rows(pls)("Flip_Flap") = False
      Main_Form.Table_Players_2014.Rows(pls)("Marseille_Turn") = False
      Main_Form.Table_Players_2014.Rows(pls)("Marseille_Turn") = False
      Main_Form.Table_Players_2014.Rows(pls)("Sombrero") = False
      Main_Form.Table_Players_2014.Rows(pls)("Precise_Touch") = False
      Main_Form.Table_Players_2014.Rows(pls)("Long_Range_Drive") = False
      Main_Form.Table_Players_2014.Rows(pls)("Knuckle_Shot") = False
      Main_Form.Table_Players_2014.Rows(pls)("Acrobatic_Finishing") = False
      Main_Form.Table_Players_2014.Rows(pls)("First_Time_Shot") = False
      Main_Form.Table_Players_2014.Rows(pls)("One_Touch_Pass") = False
      Main_Form.Table_Players_2014.Rows(pls)("Weighted_Pass") = False
      Main_Form.Table_Players_2014.Rows(pls)("Pinpoint_Crossing") = False
      Main_Form.Table_Players_2014.Rows(pls)("Outside_Curler") = False
      Main_Form.Table_Players_2014.Rows(pls)("Low_Punt_Trajectory") = False
      Main_Form.Table_Players_2014.Rows(pls)("Long_Throw") = False
      Main_Form.Table_Players_2014.Rows(pls)("GK_Long_Throw") = False
      Main_Form.Table_Players_2014.Rows(pls)("Man_Marking") = False
      Main_Form.Table_Players_2014.Rows(pls)("Track_Back") = False
      Main_Form.Table_Players_2014.Rows(pls)("Captaincy") = False
      Main_Form.Table_Players_2014.Rows(pls)("Super_Sub") = False
      ' Grade columns hold letters; the Position branch below writes A for each position the line
      ' lists, and every other position keeps this C.
      Main_Form.Table_Players_2014.Rows(pls)("CF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("SS") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("RWF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("LWF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("AMF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("RMF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("LMF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("CMF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("DMF") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("LB") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("RB") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("CB") = "C"
      Main_Form.Table_Players_2014.Rows(pls)("GK") = "C"

      Dim foot As String = ""
      Dim cote As String = ""
      ' Branches are tested in order, and each line takes the first label it starts with, so a
      ' label that is a prefix of a later one has to be excluded, as Weight and Attack: are. Lines
      ' with no known label are passed over. StartsWith is case-sensitive, so "ATTACK / DEFENCE
      ' AWARENESS" reaches only its own branch.
      For Each s As String In tt
        ' Only the Name and Foot tests also accept one leading space; every other label must start
        ' at the first character of the line.
        If s.StartsWith("Name") Or s.StartsWith(" Name") Then
          ' Only the text between the first and second colon is kept, so a value that contains a
          ' colon is cut short, and a labelled line with no colon throws IndexOutOfRangeException.
          Dim n As String = s.Split(":")(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Name") = n
        ElseIf s.StartsWith("Shirt Name") Or s.StartsWith(" Shirt Name") Then
          Dim n As String = s.Split(":")(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Shirt_Name") = n
        ElseIf s.StartsWith("Foot") Or s.StartsWith(" Foot") Then
          Dim n As String = s.Split(":")(1).trim()
          ' A value other than R or L leaves foot as it was, so Stronger_Foot gets "" or the value
          ' from an earlier Foot line.
          Select Case n
            Case "R"
              foot = "Right"
            Case "L"
              foot = "Left"
          End Select
          Main_Form.Table_Players_2014.Rows(pls)("Stronger_Foot") = foot
        ElseIf s.StartsWith("Side") Then
          Dim n As String = s.Split(":")(1).trim()
          Dim s1 As String = ""
          Select Case n
            Case "R"
              cote = "Right"
            Case "L"
              cote = "Left"
            Case "B"
              cote = "Both"
          End Select
          Main_Form.Table_Players_2014.Rows(pls)("Coteprefere") = cote
        ElseIf s.StartsWith("Position") Then
          ' Colons, commas and asterisks all split, so "Position: SB, CB*" gives "Position", "
          ' SB", " CB" and "". Element 1, the first listed position, chooses Registered_Position,
          ' and the loop below grades all of them.
          Dim s2() As String = s.Split(":"c, ","c, "*"c)
          Dim n As Integer = s2.length
          Dim i2 As String = s2(1).trim()
          ' SW, SWP and CWP fold into CB. The two-sided codes SB, WB, SMF and WF take the right or
          ' left variant from foot alone; while foot is still "", Registered_Position keeps its
          ' old value.
          Select Case i2
            Case "GK"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "GK"
            Case "SW"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "CB"
            Case "SWP"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "CB"
            Case "CWP"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "CB"
            Case "CB"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "CB"
            Case "SB"
              Select Case foot
                Case "Right"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RB"
                Case "Left"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LB"
              End Select
            Case "LB"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LB"
            Case "RB"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RB"
            Case "DMF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "DMF"
            Case "WB"
              Select Case foot
                Case "Right"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RMF"
                Case "Left"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LMF"
              End Select
            Case "CMF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "CMF"
            Case "SMF"
              Select Case foot
                Case "Right"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RMF"
                Case "Left"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LMF"
              End Select
            Case "LMF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LMF"
            Case "RMF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RMF"
            Case "AMF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "AMF"
            Case "WF"
              Select Case foot
                Case "Right"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RWF"
                Case "Left"
                  Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LWF"
              End Select
            Case "LWF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "LWF"
            Case "RWF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "RWF"
            Case "SS"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "SS"
            Case "CF"
              Main_Form.Table_Players_2014.Rows(pls)("Registered_Position") = "CF"
          End Select
          ' Element 0 is the label "Position", and a trailing asterisk leaves an empty last
          ' element; neither matches a case, so both are passed over.
          For i7 As Integer = 0 To n - 1
            Dim pos As String = s2(i7).trim()
            Select Case pos
              Case "GK"
                Main_Form.Table_Players_2014.Rows(pls)("GK") = "A"
              Case "SW"
                Main_Form.Table_Players_2014.Rows(pls)("CB") = "A"
              Case "SWP"
                Main_Form.Table_Players_2014.Rows(pls)("CB") = "A"
              Case "CWP"
                Main_Form.Table_Players_2014.Rows(pls)("CB") = "A"
              Case "CB"
                Main_Form.Table_Players_2014.Rows(pls)("CB") = "A"
              Case "SB"
                ' A Both side grades both wings A, otherwise foot decides. Example: Foot R and
                ' Side B with "Position: SB" give LB A and RB A; with Side R they give RB A and LB
                ' C. Because the other side is set to C explicitly, a one-sided code later on the
                ' line can lower an A that an earlier LB or RB token set.
                Select Case If(cote = "Both", cote, foot)
                  Case "Right"
                    Main_Form.Table_Players_2014.Rows(pls)("LB") = "C"
                    Main_Form.Table_Players_2014.Rows(pls)("RB") = "A"
                  Case "Left"
                    Main_Form.Table_Players_2014.Rows(pls)("LB") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RB") = "C"
                  Case "Both"
                    Main_Form.Table_Players_2014.Rows(pls)("LB") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RB") = "A"
                End Select
              Case "LB"
                Main_Form.Table_Players_2014.Rows(pls)("LB") = "A"
              Case "RB"
                Main_Form.Table_Players_2014.Rows(pls)("RB") = "A"
              Case "DMF"
                Main_Form.Table_Players_2014.Rows(pls)("DMF") = "A"
              Case "WB"
                Select Case If(cote = "Both", cote, foot)
                  Case "Right"
                    Main_Form.Table_Players_2014.Rows(pls)("LMF") = "C"
                    Main_Form.Table_Players_2014.Rows(pls)("RMF") = "A"
                  Case "Left"
                    Main_Form.Table_Players_2014.Rows(pls)("LMF") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RMF") = "C"
                  Case "Both"
                    Main_Form.Table_Players_2014.Rows(pls)("LMF") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RMF") = "A"
                End Select
              Case "CMF"
                Main_Form.Table_Players_2014.Rows(pls)("CMF") = "A"
              Case "SMF"
                Select Case If(cote = "Both", cote, foot)
                  Case "Right"
                    Main_Form.Table_Players_2014.Rows(pls)("LMF") = "C"
                    Main_Form.Table_Players_2014.Rows(pls)("RMF") = "A"
                  Case "Left"
                    Main_Form.Table_Players_2014.Rows(pls)("LMF") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RMF") = "C"
                  Case "Both"
                    Main_Form.Table_Players_2014.Rows(pls)("LMF") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RMF") = "A"
                End Select
              Case "LMF"
                Main_Form.Table_Players_2014.Rows(pls)("LMF") = "A"
              Case "RMF"
                Main_Form.Table_Players_2014.Rows(pls)("RMF") = "A"
              Case "AMF"
                Main_Form.Table_Players_2014.Rows(pls)("AMF") = "A"
              Case "WF"
                Select Case If(cote = "Both", cote, foot)
                  Case "Right"
                    Main_Form.Table_Players_2014.Rows(pls)("LWF") = "C"
                    Main_Form.Table_Players_2014.Rows(pls)("RWF") = "A"
                  Case "Left"
                    Main_Form.Table_Players_2014.Rows(pls)("LWF") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RWF") = "C"
                  Case "Both"
                    Main_Form.Table_Players_2014.Rows(pls)("LWF") = "A"
                    Main_Form.Table_Players_2014.Rows(pls)("RWF") = "A"
                End Select
              Case "LWF"
                Main_Form.Table_Players_2014.Rows(pls)("LWF") = "A"
              Case "RWF"
                Main_Form.Table_Players_2014.Rows(pls)("RWF") = "A"
              Case "SS"
                Main_Form.Table_Players_2014.Rows(pls)("SS") = "A"
              Case "CF"
                Main_Form.Table_Players_2014.Rows(pls)("CF") = "A"
            End Select

          Next
        ElseIf s.StartsWith("Nationality") Then
          Dim pays() As String = s.Split(":")(1).Split(CChar("")) 'Nationalite
          Dim pays2 As String = pays(0)
          Dim pays3 As String = pays2.Trim()
          ' Single quotes are doubled so the value stays inside the quoted pattern. Without
          ' wildcard characters, LIKE compares the whole of Nationalite_PSD. The player gets the
          ' ID of the first matching row. A name with no match leaves rows3 empty, and
          ' rows3(0) throws.
          Dim expr3 As String = "Nationalite_PSD LIKE '" + pays3.Replace("'", "''") + "' "
          Dim rows3() As DataRow = Main_Form.Table_Nationalites_2014.Select(expr3)
          Main_Form.Table_Players_2014.Rows(pls)("Nationality") = rows3(0)("ID")
        ElseIf s.StartsWith("Age") Then
          ' Example: "Age: 60 (24)" splits into "Age", " 60 ", "24" and ""; 60 is above 45, so the
          ' bracketed 24 is stored. "Age: 24" stores 24 directly. A first number above 45 with no
          ' bracket after it leaves no age(2), and the line throws.
          Dim age() As String = s.Split(":"c, "("c, ")"c)
          Dim ag2 As String = age(1).trim()
          If CDbl(ag2) > 45 Then
            Main_Form.Table_Players_2014.Rows(pls)("Age") = CInt(age(2).trim())
          Else
            Main_Form.Table_Players_2014.Rows(pls)("Age") = CInt(ag2)
          End If
        ElseIf s.StartsWith("Height") Then
          Dim taille() As String = s.Split(":")
          Dim taille2 As String = taille(1).trim()
          ' Example: "Height: 180cm" becomes "180cm", then "180", and 180 is stored. Replace is
          ' case-sensitive, so "180 CM" makes CInt throw; Weight handles "kg" the same way.
          Dim taille3 = taille2.Replace("cm", "")
          Main_Form.Table_Players_2014.Rows(pls)("Height") = CInt(taille3.trim())
        ElseIf s.StartsWith("Weight") AndAlso Not s.StartsWith("Weighted_Pass") Then
          Dim poid() As String = s.Split(":")
          Dim poid2 As String = poid(1).trim()
          Dim poid3 = poid2.Replace("kg", "")
          Main_Form.Table_Players_2014.Rows(pls)("Weight") = CInt(poid3.trim())
        ElseIf s.StartsWith("Attack:") Then
          ' Each numeric line is read the same way: the trimmed text after the colon goes through
          ' CInt, which throws on a value that is not a number and stops the paste with earlier
          ' columns already written.
          Dim atprow() As String = s.Split(":") 'AtPro
          Dim atp As String = atprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Attacking_Prowess") = CInt(atp.trim())
        ElseIf s.StartsWith("Defence:") Then
          Dim defrow() As String = s.Split(":")
          Dim def As String = defrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Ball_Control") = CInt(def.trim())
        ElseIf s.StartsWith("Header") Then
          Dim headrow() As String = s.Split(":")
          Dim Head As String = headrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Stamina") = CInt(Head.trim())
        ElseIf s.StartsWith("Dribble Accuracy") Then
          Dim drirow() As String = s.Split(":")
          Dim dri As String = drirow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Header") = CInt(dri.trim())
        ElseIf s.StartsWith("Short Pass Accuracy") Then
          Dim sprow() As String = s.Split(":")
          Dim sp As String = sprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Ball_Winning") = CInt(sp.trim())
        ElseIf s.StartsWith("Short Pass Speed") Then
          Dim spsrow() As String = s.Split(":")
          Dim sps As String = spsrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Kicking_Power") = CInt(sps.trim())
        ElseIf s.StartsWith("Long Pass Accuracy") Then
          Dim spsrow() As String = s.Split(":") 'Speed
          Dim sps As String = spsrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Speed") = CInt(sps.trim())
        ElseIf s.StartsWith("Long Pass Speed") Then 'expo
          Dim expo() As String = s.Split(":")
          Dim exp As String = expo(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Explosive_Power") = CInt(exp.trim())
        ElseIf s.StartsWith("Shot Accuracy") Then
          Dim accurow() As String = s.Split(":")
          Dim accu As String = accurow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Body_Balance") = CInt(accu.trim())
        ElseIf s.StartsWith("Place Kicking") Then
          Dim penrow() As String = s.Split(":")
          Dim pen As String = penrow(1).trim()
          ' When several lines write one column, as Place Kicking and Goal Keeping Skills both do
          ' for Saving, the line that comes later in the pasted text wins.
          Main_Form.Table_Players_2014.Rows(pls)("Saving") = CInt(pen.trim())
        ElseIf s.StartsWith("Swerve") Then
          Dim serrow() As String = s.Split(":")
          Dim ser As String = serrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Tenacity") = CInt(ser.trim())
        ElseIf s.StartsWith("Ball Control") Then
          Dim trarow() As String = s.Split(":")
          Dim Tra As String = trarow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Injury_Resistance") = CInt(Tra.trim())
        ElseIf s.StartsWith("Weak Foot Accuracy") Then
          Dim piedsfaiblerow() As String = s.Split(":")
          Dim sk As String = piedsfaiblerow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Weak_Foot_Accuracy") = CInt(sk.trim())
        ElseIf s.StartsWith("Weak Foot Frequency") Then
          Dim japrow() As String = s.Split(":") 'freq
          Dim jap As String = japrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Weak_Foot_Usage") = CInt(jap.trim())
        ElseIf s.StartsWith("Goal Keeping Skills") Then
          Dim goalkprow() As String = s.Split(":") 'TechGardien
          Dim goalk As String = goalkprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Saving") = CInt(goalk.trim())
        ElseIf s.StartsWith("Response") Then
          Dim pcrow() As String = s.Split(":") 'PlaceKicking
          Dim pc As String = pcrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Place_Kicking") = CInt(pc.trim())
        ElseIf s.StartsWith("Explosive Power") Then
          Dim cprow() As String = s.Split(":") 'CTRSpin
          Dim ser As String = cprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Controlled_Spin") = CInt(ser.trim())
        ElseIf s.StartsWith("Dribble Speed") Then
          Dim drirow() As String = s.Split(":")
          Dim dri As String = drirow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Defensive_Prowess") = CInt(dri.trim())
        ElseIf s.StartsWith("Top Speed") Then
          Dim toprow() As String = s.Split(":")
          Dim top As String = toprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Lofted_Pass") = CInt(top.trim())
        ElseIf s.StartsWith("Body Balance") Then
          Dim bbrow() As String = s.Split(":")
          Dim bal As String = bbrow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Dribbling") = CInt(bal.trim())
        ElseIf s.StartsWith("Stamina") Then
          Dim stirow() As String = s.Split(":")
          Dim sti As String = stirow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Low_Pass") = CInt(sti.trim())
        ElseIf s.StartsWith("Kicking Power") Then
          Dim wkprow() As String = s.Split(":")
          Dim wkp As String = wkprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Jump") = CInt(wkp.trim())
        ElseIf s.StartsWith("Jump") Then
          Dim sprow() As String = s.Split(":")
          Dim sp As String = sprow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Form") = CInt(sp.trim())
        ElseIf s.StartsWith("Injury Tolerance") Then 'fréquence blessure
          Dim tbrow() As String = s.Split(":")
          Dim tb As String = tbrow(1).trim()
          Dim lap As String = ""
          ' Letter grades become "3", "2" or "1", and any other text is stored unchanged, so a
          ' number passes through. The row receives a string, and the DataTable converts it to the
          ' column's type or throws when it cannot.
          Select Case tb
            Case "A"
              lap = "3"
            Case "B"
              lap = "2"
            Case "C"
              lap = "1"
            Case Else
              lap = tb
          End Select
          Main_Form.Table_Players_2014.Rows(pls)("Injury_Resistance") = lap.trim()
        ElseIf s.StartsWith("Attack Awareness") Then
          Dim aarow() As String = s.Split(":")
          Dim aa As String = aarow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Weak_Foot_Usage") = CInt(aa.trim())
        ElseIf s.StartsWith("Defence Awareness") Then
          Dim darow() As String = s.Split(":")
          Dim dar As String = darow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Finishing") = CInt(dar.trim())
        ElseIf s.StartsWith("Form") Then
          Dim jarow() As String = s.Split(":")
          Dim ja As String = jarow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Form") = CInt(ja.trim())
        ElseIf s.StartsWith("Tenacity") Then
          Dim aarow() As String = s.Split(":")
          Dim aa As String = aarow(1).trim()
          Main_Form.Table_Players_2014.Rows(pls)("Weak_Foot_Accuracy") = CInt(aa.trim())
        ElseIf s.StartsWith("P01") Then
          ' A line starting with P01 sets Playing_Styles to 4 and carries no value of its own.
          Main_Form.Table_Players_2014.Rows(pls)("Playing_Styles") = 4
        ElseIf s.StartsWith("Trickster") Then
          ' Skill lines carry no value; the label alone sets the flag back to True after the reset
          ' done before the loop.
          Main_Form.Table_Players_2014.Rows(pls)("Trickster") = True
        ElseIf s.StartsWith("Mazing_Run") Then
          Main_Form.Table_Players_2014.Rows(pls)("Mazing_Run") = True
        ElseIf s.StartsWith("Speeding_Bullet") Then
          Main_Form.Table_Players_2014.Rows(pls)("Speeding_Bullet") = True
        ElseIf s.StartsWith("Incisive_Run") Then
          Main_Form.Table_Players_2014.Rows(pls)("Incisive_Run") = True
        ElseIf s.StartsWith("Long_Ball_Expert") Then
          Main_Form.Table_Players_2014.Rows(pls)("Long_Ball_Expert") = True
        ElseIf s.StartsWith("Early_Cross") Then
          Main_Form.Table_Players_2014.Rows(pls)("Early_Cross") = True
        ElseIf s.StartsWith("Long_Ranger") Then
          Main_Form.Table_Players_2014.Rows(pls)("Long_Ranger") = True
        ElseIf s.StartsWith("Scissors_Feint") Then
          Main_Form.Table_Players_2014.Rows(pls)("Scissors_Feint") = True
        ElseIf s.StartsWith("Flip_Flap") Then
          Main_Form.Table_Players_2014.Rows(pls)("Flip_Flap") = True
        ElseIf s.StartsWith("Marseille_Turn") Then
          Main_Form.Table_Players_2014.Rows(pls)("Marseille_Turn") = True
        ElseIf s.StartsWith("Sombrero") Then
          Main_Form.Table_Players_2014.Rows(pls)("Sombrero") = True
        ElseIf s.StartsWith("Precise_Touch") Then
          Main_Form.Table_Players_2014.Rows(pls)("Precise_Touch") = True
        ElseIf s.StartsWith("Long_Range_Drive") Then
          Main_Form.Table_Players_2014.Rows(pls)("Long_Range_Drive") = True
        ElseIf s.StartsWith("Knuckle_Shot") Then
          Main_Form.Table_Players_2014.Rows(pls)("Knuckle_Shot") = True
        ElseIf s.StartsWith("Acrobatic_Finishing") Then
          Main_Form.Table_Players_2014.Rows(pls)("Acrobatic_Finishing") = True
        ElseIf s.StartsWith("First_Time_Shot") Then
          Main_Form.Table_Players_2014.Rows(pls)("First_Time_Shot") = True
        ElseIf s.StartsWith("One_Touch_Pass") Then
          Main_Form.Table_Players_2014.Rows(pls)("One_Touch_Pass") = True
        ElseIf s.StartsWith("S01") Then
          Main_Form.Table_Players_2014.Rows(pls)("First_Time_Shot") = True
          Main_Form.Table_Players_2014.Rows(pls)("One_Touch_Pass") = True
        ElseIf s.StartsWith("S02") Then
          Main_Form.Table_Players_2014.Rows(pls)("Outside_Curler") = True
        ElseIf s.StartsWith("S03") Then
          Main_Form.Table_Players_2014.Rows(pls)("Long_Throw") = True
        ElseIf s.StartsWith("Weighted_Pass") Then
          Main_Form.Table_Players_2014.Rows(pls)("Weighted_Pass") = True
        ElseIf s.StartsWith("Pinpoint_Crossing") Then
          Main_Form.Table_Players_2014.Rows(pls)("Pinpoint_Crossing") = True
        ElseIf s.StartsWith("Outside_Curler") Then
          Main_Form.Table_Players_2014.Rows(pls)("Outside_Curler") = True
        ElseIf s.StartsWith("Low_Punt_Trajectory") Then
          Main_Form.Table_Players_2014.Rows(pls)("Low_Punt_Trajectory") = True
        ElseIf s.StartsWith("Long_Throw") Then
          Main_Form.Table_Players_2014.Rows(pls)("Long_Throw") = True
        ElseIf s.StartsWith("GK_Long_Throw") Then
          Main_Form.Table_Players_2014.Rows(pls)("GK_Long_Throw") = True
        ElseIf s.StartsWith("Man_Marking") Then
          Main_Form.Table_Players_2014.Rows(pls)("Man_Marking") = True
        ElseIf s.StartsWith("Track_Back") Then
          Main_Form.Table_Players_2014.Rows(pls)("Track_Back") = True
        ElseIf s.StartsWith("Captaincy") Then
          Main_Form.Table_Players_2014.Rows(pls)("Captaincy") = True
        ElseIf s.StartsWith("Super_Sub") Then
          Main_Form.Table_Players_2014.Rows(pls)("Super_Sub") = True
        ElseIf s.StartsWith("S15") Then
          Main_Form.Table_Players_2014.Rows(pls)("Knuckle_Shot") = True
        ElseIf s.StartsWith("S17") Then
          Main_Form.Table_Players_2014.Rows(pls)("Acrobatic_Finishing") = True
        ElseIf s.StartsWith("S19") Then
          Main_Form.Table_Players_2014.Rows(pls)("Weighted_Pass") = True
        ElseIf s.StartsWith("S22") Then
          Main_Form.Table_Players_2014.Rows(pls)("Sombrero") = True
        ElseIf s.StartsWith("S26") Then
          Main_Form.Table_Players_2014.Rows(pls)("GK_Long_Throw") = True
        ElseIf s.StartsWith("ATTACK / DEFENCE AWARENESS") Then
          Dim dltrow() As String = s.Split(":")
          Dim dlt As String = dltrow(1).trim()
          Select Case dlt
            Case "DEF"
              Main_Form.Table_Players_2014.Rows(pls)("Attack_Level") = 3
            Case "BAL"
              Main_Form.Table_Players_2014.Rows(pls)("Attack_Level") = 2
            Case "OFF"
              Main_Form.Table_Players_2014.Rows(pls)("Attack_Level") = 1
          End Select
        End If
      Next
      ' After AfficherListPlayer runs, i is selected again only while the list still has that many
      ' items, so a shorter list keeps whatever selection AfficherListPlayer left.
      AfficherListPlayer()
      If i < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = i
      ' This message appears only when every line was read without an exception; a failing line
      ' ends the handler before it.
      MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End If
  End Sub
#End Region

End Class
