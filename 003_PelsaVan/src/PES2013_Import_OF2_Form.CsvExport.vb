' Exports every row of the main form's 2013 player table to a delimited text file that the user
' picks. The click handler asks for a path and opens a StreamWriter whose encoding follows the
' Export_Encoding setting. It then writes one header line and one line per player, putting
' CsvSeparator after each field. Most fields are copied straight from named columns of
' Main_Form.Table_Players_2013. The nationality is looked up by ID in
' Main_Form.Table_Nationalites_2013, and the national and club team values become team names
' through Table_Teams_2013 and Find_IndexTeam_With_Order_Base_2013. The writer is closed in a
' Finally block, and the confirmation box appears only after every row has been written.
Imports System
Imports System.IO
Imports System.IO.Path
Imports System.Text

Imports System.Drawing.Graphics
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Drawing.Color
Imports System.Runtime.Serialization.Formatters.Binary
Imports PelsaVan.Parametres_2013
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.Constantes_2013
Imports PelsaVan.Shared_Components

Imports System.Windows.Forms
Imports System.Data
Imports Be.Windows.Forms

Imports System.Drawing.Text
Imports FreeImageAPI

Imports DevExpress.XtraEditors
Imports PelsaVan.Shared_Components.DataView_Functions


Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the export menu item is clicked. It only reads shared state (the Main_Form tables,
    ''' Export_Encoding, CsvSeparator and Original_Game_Version_2013) and changes nothing in the
    ''' tables.
    ''' </summary>
    Private Sub ExportAllPlayersInCsvToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportAllPlayersInCsvToolStripMenuItem.Click
        Dim saveFile1 As New SaveFileDialog
        saveFile1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFile1.Title = "Export Players in .csv file"
        ' The proposed name is the game version text followed by "_Players_export.csv", and the
        ' dialog opens in My Documents.
        saveFile1.FileName = Original_Game_Version_2013 + "_Players_export.csv"
        ' In a filter string the text before the pipe is what the user sees, and "*.csv" after it
        ' is the pattern the dialog applies.
        saveFile1.Filter = Original_Game_Version_2013 + " .csv File (*.csv)|*.csv"

        ' Cancel, or closing the dialog, returns here before any file is created or overwritten.
        If saveFile1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Dim Fichier_csv2 As String = saveFile1.FileName

        ' DataView.Find searches only on the view's sort key, so the view must be sorted on "ID"
        ' before Find is called; without a Sort, Find throws.
        Dim Country_dv2 As New DataView(Main_Form.Table_Nationalites_2013)
        Country_dv2.Sort = "ID"
        ' Holds the current player's nationality ID and is reused for every row.
        Dim Index_country2 As Integer
        ' Holds the row position that Find returns inside Country_dv2, not a name: -1 when no
        ' country has the ID, otherwise an index usable as Country_dv2(CountryName2).
        Dim CountryName2 As Integer

        ' Stays Nothing until the Select assigns a writer. The Finally block tests for Nothing
        ' before closing it.
        Dim csv_file As StreamWriter = Nothing
        ' Export_Encoding holds the name Options keeps ("ASCII", "Unicode", "UTF8"); any other
        ' value writes in the system ANSI code page.
        Select Case Export_Encoding
            Case "ASCII"
                ' The False argument means "do not append", so an existing file at the chosen path
                ' is truncated and rewritten. ASCII has no byte order mark, and characters outside
                ' 7-bit ASCII come out as "?".
                csv_file = New IO.StreamWriter(saveFile1. _
                FileName, False, System.Text.Encoding.ASCII)
            Case "Unicode"
                ' Encoding.Unicode is UTF-16 little-endian. StreamWriter writes its byte order
                ' mark at the start of the new file, which lets readers detect the encoding.
                csv_file = New IO.StreamWriter(saveFile1. _
                FileName, False, System.Text.Encoding.Unicode)
            Case "UTF8"
                ' Encoding.UTF8 also carries a byte order mark, so the file starts with the three
                ' UTF-8 BOM bytes before "PlayerID".
                csv_file = New IO.StreamWriter(saveFile1. _
                FileName, False, System.Text.Encoding.UTF8)
            ' Encoding.Default is the machine's ANSI code page, so such a file reads back
            ' correctly only under the same regional settings.
            Case Else
                csv_file = New IO.StreamWriter(saveFile1. _
                FileName, False, System.Text.Encoding.Default)
        End Select

        ' The Try starts only after the writer exists. If any row throws, the Finally still closes
        ' the file with the lines written so far, the exception continues to the caller, and the
        ' message box below is skipped.
        Try
        'Write the "headers" into the CSV file
        csv_file.Write("PlayerID")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Name")
        csv_file.Write(CsvSeparator)
        csv_file.Write("ShirtName")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Spacing")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Age")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Nationality")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Stronger Foot")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Fav. Side")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Height")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Weight")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Registered Pos")
        csv_file.Write(CsvSeparator)
        ' The twelve position labels GK to CF use the same text as the table columns that fill
        ' them, one column per field.
        csv_file.Write("GK")
        csv_file.Write(CsvSeparator)
        csv_file.Write("SW")
        csv_file.Write(CsvSeparator)
        csv_file.Write("CB")
        csv_file.Write(CsvSeparator)
        csv_file.Write("LB")
        csv_file.Write(CsvSeparator)
        csv_file.Write("RB")
        csv_file.Write(CsvSeparator)
        csv_file.Write("DMF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("CMF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("LMF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("RMF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("AMF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("LWF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("RWF")
        csv_file.Write(CsvSeparator)
        csv_file.Write("SS")
        csv_file.Write(CsvSeparator)
        csv_file.Write("CF")
        csv_file.Write(CsvSeparator)
        ' From here on the labels are English while the matching column keys are French-named
        ' (Attaque, Defense, Tete and so on), so pairing is by position only.
        csv_file.Write("Attack")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Defence")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Heading")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Dribble Acc")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S Pass Acc")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S Pass Speed")
        csv_file.Write(CsvSeparator)
        csv_file.Write("L Pass Acc")
        csv_file.Write(CsvSeparator)
        csv_file.Write("L Pass Speed")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Shot Acc")
        csv_file.Write(CsvSeparator)
        csv_file.Write("FK Acc")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Swerve")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Technique")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Weak Foot Acc")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Weak Foot Freq")
        csv_file.Write(CsvSeparator)
        csv_file.Write("GK Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Response")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Agility")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Dribble Speed")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Top Speed")
        csv_file.Write(CsvSeparator)
        ' BodyBalance, Stamina, Shot Power, Jump and Injury sit over Equilibre, ConditionPhysique,
        ' PuissanceTir, Detente and FrequenceBlessure, in that order.
        csv_file.Write("BodyBalance")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Stamina")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Shot Power")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Jump")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Injury")
        csv_file.Write(CsvSeparator)
        ' By position, the labels ATK Awareness, DEF Awareness Resistance and Condition sit over
        ' the columns Agressivite, Acceleration and Endurance, and Mentality and Teamwork sit over
        ' Mental and Jeud'equipe.
        csv_file.Write("ATK Awareness")
        csv_file.Write(CsvSeparator)
        csv_file.Write("DEF Awareness Resistance")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Condition")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Mentality")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Teamwork")
        csv_file.Write(CsvSeparator)
        ' Labels P01 to P18 sit over the table columns of the same codes, P01 to P18.
        csv_file.Write("P01 Classic N°10")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P02 Anchor Man")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P03 Trickster")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P04 Darting Run")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P05 Mazing Run")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P06 Pinpoint Pass")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P07 Early Cross")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P08 Box To Box")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P09 Incisive Run")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P10 Long Ranger")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P11 Enforcer")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P12 Goal Poacher")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P13 Dummy Runner")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P14 Free Roaming")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P15 Talisman")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P16 Fox In The Box")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P17 Offensive Fullback")
        csv_file.Write(CsvSeparator)
        csv_file.Write("P18 track Back")
        csv_file.Write(CsvSeparator)
        ' Labels S01 to S03 sit over Passesanscontrole, Exterieur and ToucheLongue. From S04 on,
        ' each label's code matches its column key up to "S24 Lunging Tackle".
        csv_file.Write("S01 1-Touch Play")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S02 Outside Curve")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S03 Long Throw")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S04 Super-Sub")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S05 Speed Merchant")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S06 Long Range Drive")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S07 Shoulder Feint Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S08 Turning Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S09 Roulette Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S10 Flip Flap Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S11 Flicking Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S12 Scissors Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S13 Step On Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S14 Deft Touch Skills")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S15 Knuckle Shot")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S16 Jumping Volley")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S17 Scissor Kick")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S18 Heel Flick")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S19 Weighted Pass")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S20 Double Touch")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S21 Run Around")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S22 Sombrero")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S23 180 Drag")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S24 Lunging Tackle")
        csv_file.Write(CsvSeparator)
        ' By position, "S23 Diving Header" and "S24 GK Long Throw" sit over the columns S25 and
        ' S26. Their code prefixes therefore repeat those of the two labels before them.
        csv_file.Write("S23 Diving Header")
        csv_file.Write(CsvSeparator)
        csv_file.Write("S24 GK Long Throw")
        csv_file.Write(CsvSeparator)
        ' The four style fields and the two goal celebration fields are written as the stored
        ' values, with no name lookup.
        csv_file.Write("Dribble Style")
        csv_file.Write(CsvSeparator)
        csv_file.Write("FK Style")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Penalty Style")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Drop Kick Style")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Goal Cel 1")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Goal Cel 2")
        csv_file.Write(CsvSeparator)
        ' The National Team and Club fields hold team names taken from Table_Teams_2013. The shirt
        ' numbers follow them as raw stored values.
        csv_file.Write("National Team")
        csv_file.Write(CsvSeparator)
        csv_file.Write("National Team Number")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Club")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Club Number")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Untucked Shirt")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Tight Kit")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Face Mode")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Face Slot")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Hair Mode")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Hair Slot")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Reputation")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Boots")
        csv_file.Write(CsvSeparator)
        csv_file.Write("Growth Type")
        ' The last label is also followed by a separator, and WriteLine then ends the line. Each
        ' line therefore ends with one trailing separator, and a reader splitting on it sees an
        ' empty last field after Growth Type. The data rows keep the same shape.
        csv_file.WriteLine(CsvSeparator)

        'Write the player data into the CSV file
        For i_2014 = 0 To Main_Form.Table_Players_2013.Rows.Count - 1
            ' Rows are visited in the DataTable's own order, from index 0 to Count - 1; a sort or
            ' filter set on a DataView over the table has no effect here. Write(Object) writes the
            ' cell's ToString text with no quoting, and a DBNull cell gives an empty field.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PlayerID"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Nom"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("NomDos"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("EspacementLettre"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Age"))
            csv_file.Write(CsvSeparator)
            ' The cell goes through ToString and then CInt. An empty (DBNull) or non-numeric
            ' Nationalite throws InvalidCastException, which ends the export with a partial file.
            Index_country2 = CInt(Main_Form.Table_Players_2013.Rows(i_2014).Item("Nationalite").ToString())
            ' Find does a lookup on the sorted ID key. For example, ID 7 returns the position of
            ' the country row whose ID is 7, or -1 if none exists.
            CountryName2 = Country_dv2.Find(Index_country2)
            ' When the ID is not found the nationality field stays empty, but the separator after
            ' it is still written, so the later columns stay aligned.
            If CountryName2 >= 0 Then
                ' Indexing the view gives a DataRowView, and its Name_English text replaces the
                ' numeric ID in the export.
                csv_file.Write(Country_dv2(CountryName2)("Name_English").ToString())
            End If
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PiedFort"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Coteprefere"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Taille"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Poids"))
            csv_file.Write(CsvSeparator)
            ' The registered position is written as the stored value, unlike the nationality,
            ' which is translated to a name.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Positionenregistree"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("GK"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("SW"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("CB"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("LB"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("RB"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("DMF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("CMF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("LMF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("RMF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("AMF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("LWF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("RWF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("SS"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("CF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Attaque"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Defense"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Tete"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PrDribble"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PrPasseCourte"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("VtPasseCourte"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PrPasseLongue"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("VtPasseLongue"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PrecisionTir"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PrecisionCF"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Effet"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Technique"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PrPiedFaible"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("FrPiedFaible"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("TechniqueGardien"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Reaction"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Agilite"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("VtDribble"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("VitesseMaximum"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Equilibre"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("ConditionPhysique"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("PuissanceTir"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Detente"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("FrequenceBlessure"))
            csv_file.Write(CsvSeparator)
            ' These five cells fill the fields labelled ATK Awareness, DEF Awareness Resistance,
            ' Condition, Mentality and Teamwork.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Agressivite"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Acceleration"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Endurance"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Mental"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Jeud'equipe"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P01"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P02"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P03"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P04"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P05"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P06"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P07"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P08"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P09"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P10"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P11"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P12"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P13"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P14"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P15"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P16"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P17"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("P18"))
            csv_file.Write(CsvSeparator)
            ' Together with the next two cells, these values fill the fields labelled S01, S02 and
            ' S03.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Passesanscontrole"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Exterieur"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("ToucheLongue"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S04"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S05"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S06"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S07"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S08"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S09"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S10"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S11"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S12"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S13"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S14"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S15"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S16"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S17"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S18"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S19"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S20"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S21"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S22"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S23"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S24"))
            csv_file.Write(CsvSeparator)
            ' S25 and S26 fill the fields labelled "S23 Diving Header" and "S24 GK Long Throw".
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S25"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("S26"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("MouvDribble"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("CoupFranc"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("TirauBut"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Degagement"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Danseapresbut1"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Danseapresbut2"))
            csv_file.Write(CsvSeparator)
            ' A negative SelNat means the player has no national team. CInt on a DBNull cell
            ' throws, like the nationality case above.
            Dim title1_2014 As Integer = CInt(Main_Form.Table_Players_2013.Rows(i_2014).Item("SelNat"))
            If title1_2014 >= 0 Then
                ' Find_IndexTeam_With_Order_Base_2013 turns the stored team value into a row index
                ' of Table_Teams_2013, and TeamName1 from that row is written. An index outside
                ' the Rows range throws IndexOutOfRangeException and ends the export.
                csv_file.Write(Main_Form.Table_Teams_2013.Rows(Find_IndexTeam_With_Order_Base_2013(title1_2014)).Item("TeamName1"))
            Else
                ' Writing an empty string adds nothing, so the field is empty but the following
                ' separator keeps the column count.
                csv_file.Write("")
            End If
            csv_file.Write(CsvSeparator)
            ' The national team number is written even when the team field above was left empty.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("NumeroSelNat"))
            csv_file.Write(CsvSeparator)
            ' Club membership follows the same rule: a negative Team value gives an empty Club
            ' field, and any other value is resolved to a name through the same helper and
            ' TeamName1.
            Dim title2_2014 As Integer = CInt(Main_Form.Table_Players_2013.Rows(i_2014).Item("Team"))
            If title2_2014 >= 0 Then
                csv_file.Write(Main_Form.Table_Teams_2013.Rows(Find_IndexTeam_With_Order_Base_2013(title2_2014)).Item("TeamName1"))
            Else
                csv_file.Write("")
            End If
            csv_file.Write(CsvSeparator)
            ' The club number is written as stored, even when the Club field above is empty.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("NumeroClub"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Untucked"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Tight_kit"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("FaceMode"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("FaceSlot"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("HairMode"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("HairSlot"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Reputation"))
            csv_file.Write(CsvSeparator)
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("Boots"))
            csv_file.Write(CsvSeparator)
            ' The last field is followed by a separator and a line break, which matches the header
            ' line.
            csv_file.Write(Main_Form.Table_Players_2013.Rows(i_2014).Item("TypedeProgression"))
            csv_file.WriteLine(CsvSeparator)

        Next

        Finally
            ' Close flushes the text still buffered in the StreamWriter and releases the file.
            ' Without it, the last rows could be missing and the file would stay locked until the
            ' writer is collected.
            If csv_file IsNot Nothing Then csv_file.Close()
        End Try

        ' Reached only when no exception was thrown. It shows the file name first and then the
        ' full chosen path.
        MessageBox.Show(System.IO.Path.GetFileName(saveFile1.FileName) + " have been exported and saved here :" & vbCrLf & vbCrLf + saveFile1.FileName, "PEES CSV Export Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

End Class
