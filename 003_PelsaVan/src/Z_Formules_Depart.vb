' Turns binary game database files into text configuration files and DataTables on Main_Form, and
' exports those tables back out as delimited text. Each reader loads a file into a shared byte
' array and, for some files, strips a 16-byte header and zlib-decompresses the rest. It then cuts
' the data into fixed-length records and hands each one to a decoder object, writing the decoded
' fields as a line, adding them as a table row, or both. The readers share the module's row,
' counter and byte-array globals, so they must run one at a time, and each overwrites what the
' previous one left. The export routines only read the Main_Form tables, so those tables must be
' filled before they run; only Lire_Leagues_DB clears its table before filling it.
Imports System.IO
Imports System.Data

Module Z_Formules_Depart
''' <summary>
''' Shared DataRow taken from NewRow in each reader loop. Every iteration replaces it with a fresh
''' row and adds that row to its table before the next one, so once a loop ends it holds the last
''' row added.
''' </summary>
Public row As DataRow
''' <summary>
''' Number of boot records counted in the decompressed buffer, set by Lire_Boots_Data before its
''' loop.
''' </summary>
Private NBBoots_9 As Integer
Private Nb_Blocks_un9 As Integer
''' <summary>
''' Record count reused by the balls, call-name, nationality and league readers. Each one overwrites
''' it before its loop, so after a call it belongs to whichever reader ran last.
''' </summary>
Private NBBalls_1 As Integer
Private Nb_Blocks_un1 As Integer
#Region " Lire Config File "
    ''' <summary>
    ''' Copies everything after the first 16 bytes into Data and decompresses it with mZlib. It then
    ''' splits the result into records of Data_Boots_Lenght_2014 bytes and writes one line per
    ''' record: ID, name, material, color and order, separated by CsvSeparator. The Finally closes
    ''' the writer even when reading or decompressing throws, so a failure leaves an empty or partly
    ''' written file behind.
    ''' </summary>
    Sub Lire_Boots_Data()
        Dim Data() As Byte
        Dim Data_Decompres() As Byte
        ' The writer is opened before Try with append set to False, so the output file is created
        ' or emptied straight away, whatever happens to the read that follows.
        Dim DataBootsStream As New StreamWriter("PES2014_Boots.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Boots = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_win_dat\common\etc\pesdb\Boots.bin")

        ' The upper bound is the length minus 17, so the array holds the length minus 16 bytes; a
        ' 1040-byte file yields 1024 bytes at indexes 0 to 1023 for the decompressor.
        ReDim Data(src_Boots.Length - 16 - 1)
        System.Buffer.BlockCopy(src_Boots, 16, Data, 0, Data.Length)

        Data_Decompres = mZlib.Zlib_Decompress(Data)

        ' With the offset at zero, the next copy takes the whole decompressed buffer unchanged.
        Offset_DB_04_Boots_2014 = 0

        ReDim Boots_Data_OF2014(Data_Decompres.Length - 1)
        System.Buffer.BlockCopy(Data_Decompres, Offset_DB_04_Boots_2014, Boots_Data_OF2014, 0, Data_Decompres.Length)

        ' CInt rounds the floating-point division to the nearest integer, with halves going to the
        ' even value. With 100-byte records, 250 bytes gives 2 and the trailing fragment is
        ' ignored. But 350 bytes gives 4, and the fourth copy would need bytes 300 to 399, so
        ' BlockCopy throws.
        NBBoots_9 = CInt(Boots_Data_OF2014.Length / Data_Boots_Lenght_2014)

        For K = 0 To NBBoots_9 - 1

            ' Each element of the jagged array gets its own freshly sized buffer, so the outer
            ' array must already have at least NBBoots_9 slots.
            ReDim boots_OF2014(K)(Data_Boots_Lenght_2014 - 1)

            ' Record K starts at Data_Boots_Lenght_2014 times K; with 100-byte records, record 3
            ' covers bytes 300 to 399.
            System.Buffer.BlockCopy(Boots_Data_OF2014, Data_Boots_Lenght_2014 * K, boots_OF2014(K), 0, Data_Boots_Lenght_2014)

            ' The current record is handed to Boots14 before any field is read, so the five values
            ' written below come from record K.
            Boots14.BootsData = boots_OF2014(K)


            DataBootsStream.Write(Boots14.ID)
            DataBootsStream.Write(CsvSeparator)
            DataBootsStream.Write(Boots14.BootsName)
            DataBootsStream.Write(CsvSeparator)
            DataBootsStream.Write(Boots14.Material)
            DataBootsStream.Write(CsvSeparator)
            DataBootsStream.Write(Boots14.Color)
            DataBootsStream.Write(CsvSeparator)
            DataBootsStream.WriteLine(Boots14.Order)


        Next


        Finally
            DataBootsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Uses the same header skip, decompression and slicing as Lire_Boots_Data, with the ball
    ''' record length and globals. Each line holds ID, name and order, followed by a literal True as
    ''' a fourth field.
    ''' </summary>
    Sub Lire_Balls_Data()
        Dim Data() As Byte
        Dim Data_Decompres() As Byte
        Dim DataBallsStream As New StreamWriter("PES2014_Balls.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\TORRETRO\Documents\Cyrelio\Divers\Full Game\DLC\pes14_win_dat\common\etc\pesdb\Ball.bin")

        ' As with boots, the first 16 bytes are left out of the data passed to Zlib_Decompress.
        ReDim Data(src_Balls.Length - 16 - 1)
        System.Buffer.BlockCopy(src_Balls, 16, Data, 0, Data.Length)

        Data_Decompres = mZlib.Zlib_Decompress(Data)

        Offset_DB_04_Balls_2014 = 0

        ReDim Balls_Data_OF2014(Data_Decompres.Length - 1)
        System.Buffer.BlockCopy(Data_Decompres, Offset_DB_04_Balls_2014, Balls_Data_OF2014, 0, Data_Decompres.Length)

        ' Same rounding rule as the boot count: a trailing fragment is dropped when the fraction
        ' rounds down, and makes the last copy throw when it rounds up.
        NBBalls_1 = CInt(Balls_Data_OF2014.Length / Data_Balls_Lenght_2014)

        For K = 0 To NBBalls_1 - 1

            ReDim balls_OF2014(K)(Data_Balls_Lenght_2014 - 1)

            System.Buffer.BlockCopy(Balls_Data_OF2014, Data_Balls_Lenght_2014 * K, balls_OF2014(K), 0, Data_Balls_Lenght_2014)

            Balls14.BallsData = balls_OF2014(K)


            DataBallsStream.Write(Balls14.ID)
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Balls14.Name)
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Balls14.Order)
            DataBallsStream.Write(CsvSeparator)
            ' Every ball line ends with the same True value; nothing in the record decides it.
            DataBallsStream.WriteLine("True")

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Reads an uncompressed file whose record count is a 32-bit value at byte 16 and whose records
    ''' begin at byte 144, each Data_Callnames_Lenght_2014 bytes long. Every record becomes a row in
    ''' Table_Callnames_2014 and an "ID;Name" line in the output file. The table is not cleared, so
    ''' running several language readers in a row gathers them all in one table, with Index
    ''' restarting at 0 for each language.
    ''' </summary>
    Sub Lire_Callnames_Data_AGS()
        Dim DataBallsStream As New StreamWriter("PES2014_Argentinian_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try

        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_AGS.bin")

        ' The unsigned count is stored in an Integer. A count of zero skips the loop and leaves an
        ' output file with no lines.
        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            ' Record K starts at 144 plus K record lengths; with 40-byte records, record 2 would
            ' cover bytes 224 to 263.
            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            ' Index is the record's position within this file only, not within the combined table.
            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            ' These lines use a literal semicolon, while Export_Callnames separates the same
            ' fields with CsvSeparator.
            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same layout and handling as Lire_Callnames_Data_AGS; only the source file and output name
    ''' differ, and rows append to the same table.
    ''' </summary>
    Sub Lire_Callnames_Data_BRA()
        Dim DataBallsStream As New StreamWriter("PES2014_Brasilian_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_BRA.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)


            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub


    ''' <summary>
    ''' Identical to the other call-name readers apart from the input file and output .cfg name.
    ''' </summary>
    Sub Lire_Callnames_Data_CHL()
        Dim DataBallsStream As New StreamWriter("PES2014_Chilean_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_CHL.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same reading loop as Lire_Callnames_Data_AGS, writing its own output file and appending to
    ''' the shared call-name table.
    ''' </summary>
    Sub Lire_Callnames_Data_ENG()
        Dim DataBallsStream As New StreamWriter("PES2014_English_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_ENG.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same reading loop again; Index values restart at 0 even if the table already holds other
    ''' languages.
    ''' </summary>
    Sub Lire_Callnames_Data_FRA()
        Dim DataBallsStream As New StreamWriter("PES2014_French_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_FRA.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same as the other call-name readers except for the file names.
    ''' </summary>
    Sub Lire_Callnames_Data_GER()
        Dim DataBallsStream As New StreamWriter("PES2014_German_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_GER.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same layout and loop as Lire_Callnames_Data_AGS, appending to Table_Callnames_2014.
    ''' </summary>
    Sub Lire_Callnames_Data_GRE()
        Dim DataBallsStream As New StreamWriter("PES2014_Greek_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_GRE.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same as the other call-name readers except for the file names.
    ''' </summary>
    Sub Lire_Callnames_Data_ITA()
        Dim DataBallsStream As New StreamWriter("PES2014_Italian_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_ITA.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same reading loop; the count at byte 16 and record start at byte 144 hold here as well.
    ''' </summary>
    Sub Lire_Callnames_Data_MEX()
        Dim DataBallsStream As New StreamWriter("PES2014_Mexican_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_MEX.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same as the other call-name readers except for the file names.
    ''' </summary>
    Sub Lire_Callnames_Data_POR()
        Dim DataBallsStream As New StreamWriter("PES2014_Portuguese_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_POR.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Same reading loop as the others, appending its rows after whatever languages were read
    ''' before it.
    ''' </summary>
    Sub Lire_Callnames_Data_SPA()
        Dim DataBallsStream As New StreamWriter("PES2014_Spanish_Callnames.cfg", False, System.Text.Encoding.UTF8)
        Try
        src_Balls = File.ReadAllBytes("C:\Users\Dalvafen\Documents\PES 2014\Full Game\DLC 2.00\pes14_snd\common\edit\EditPlayerName_SPA.bin")

        NBBalls_1 = BitConverter.ToUInt32(src_Balls, 16)

        For K = 0 To NBBalls_1 - 1

            ReDim callnames_OF2014(K)(Data_Callnames_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, 144 + Data_Callnames_Lenght_2014 * K, callnames_OF2014(K), 0, Data_Callnames_Lenght_2014)

            Callnames14.CallnamesData = callnames_OF2014(K)

            row = Main_Form.Table_Callnames_2014.NewRow

            row.Item("Index") = K

            row.Item("ID") = Callnames14.ID
            row.Item("Callname") = Callnames14.Name


            Main_Form.Table_Callnames_2014.Rows.Add(row)

            DataBallsStream.WriteLine(Callnames14.ID & ";" & Callnames14.Name)

        Next


        Finally
            DataBallsStream.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Writes every row of Table_Callnames_2014 in table order as ID, Callname and Slot1 to Slot6,
    ''' joined by CsvSeparator. The call-name readers here fill only Index, ID and Callname. Each
    ''' value is written through its ToString, so a DBNull slot prints as an empty field.
    ''' </summary>
    Sub Export_Callnames(ByVal Name As String)
        ' The file is named from the prefix, the Name argument and the suffix, for example
        ' "French" gives PES2014_French_Callnames.cfg.
        Dim DataBallsStream As New StreamWriter("PES2014_" & Name & "_Callnames.cfg", False, System.Text.Encoding.UTF8)


        For K = 0 To Main_Form.Table_Callnames_2014.Rows.Count - 1

            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("ID"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("Callname"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("Slot1"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("Slot2"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("Slot3"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("Slot4"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.Write(Main_Form.Table_Callnames_2014.Rows(K).Item("Slot5"))
            DataBallsStream.Write(CsvSeparator)
            DataBallsStream.WriteLine(Main_Form.Table_Callnames_2014.Rows(K).Item("Slot6"))

        Next


        ' Close flushes the buffered lines to the file, and it is reached only when the loop
        ' finishes.
        DataBallsStream.Close()


    End Sub
    ''' <summary>
    ''' Reads an already-decompressed file with no header and cuts it into records of
    ''' Data_Nationalities_Lenght_2014 bytes. Each record becomes a row in Table_Nationalites_2014
    ''' holding its ID, its position, twenty localized names, the abbreviation, and Byte_4 to Byte_8
    ''' in columns named "4" to "8". Nothing is written to disk, and the table is not cleared first,
    ''' so a second call duplicates every country.
    ''' </summary>
    Sub Lire_Nationalities()
        src_Balls = File.ReadAllBytes("C:\Users\TORRETRO\Downloads\Full Game\pes14_win_dat\common\etc\pesdb\Country.bin.unz")

        ' The count follows the same rounding rule as the boots reader.
        NBBalls_1 = CInt(src_Balls.Length / Data_Nationalities_Lenght_2014)

        For K = 0 To NBBalls_1 - 1

            ReDim nationalities_OF2014(K)(Data_Nationalities_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, Data_Nationalities_Lenght_2014 * K, nationalities_OF2014(K), 0, Data_Nationalities_Lenght_2014)

            Nationalities14.NationalitiesData = nationalities_OF2014(K)

            row = Main_Form.Table_Nationalites_2014.NewRow

            row.Item("ID") = Nationalities14.ID
            ' Index keeps the record's position in the file, which can differ from its ID.
            row.Item("Index") = K

            row.Item("Name_English") = Nationalities14.Name_English
            row.Item("Name_French") = Nationalities14.Name_French
            row.Item("Name_German") = Nationalities14.Name_German
            row.Item("Name_Italian") = Nationalities14.Name_Italian
            row.Item("Name_Spanish") = Nationalities14.Name_Spanish
            row.Item("Name_Japanese") = Nationalities14.Name_Japanese
            row.Item("Name_Korean") = Nationalities14.Name_Korean
            row.Item("Name_Chinese") = Nationalities14.Name_Chinese
            row.Item("Name_USA") = Nationalities14.Name_USA
            row.Item("Name_Polish") = Nationalities14.Name_Polish
            row.Item("Name_Portugues") = Nationalities14.Name_Portugues
            row.Item("Name_Mexican") = Nationalities14.Name_Mexican
            row.Item("Name_Russian") = Nationalities14.Name_Russian
            row.Item("Name_Greek") = Nationalities14.Name_Greek
            row.Item("Name_Swedish") = Nationalities14.Name_Swedish
            row.Item("Name_Dutch") = Nationalities14.Name_Dutch
            row.Item("Name_Brasilian") = Nationalities14.Name_Brasilian
            row.Item("Name_Turkish") = Nationalities14.Name_Turkish
            row.Item("Name_Unk") = Nationalities14.Name_Unk
            row.Item("Name_Arabic") = Nationalities14.Name_Arabic
            row.Item("Name_Abrev") = Nationalities14.Abreviation
            ' Columns "4" to "8" take the decoder's Byte_4 to Byte_8 values one to one.
            row.Item("4") = Nationalities14.Byte_4
            row.Item("5") = Nationalities14.Byte_5
            row.Item("6") = Nationalities14.Byte_6
            row.Item("7") = Nationalities14.Byte_7
            row.Item("8") = Nationalities14.Byte_8


            Main_Form.Table_Nationalites_2014.Rows.Add(row)

        Next

    End Sub

    ''' <summary>
    ''' Exports Table_Nationalites_2013 one country per line: the ID and twenty names, each followed
    ''' by CsvSeparator, then the PSD pair from a matching row of Table_Nationalites_2012_OF2. Every
    ''' country scans the whole 2012 table, so the work grows with the product of the two row
    ''' counts.
    ''' </summary>
    Sub Export_Nationalities()
        Dim DataStream As New StreamWriter("PES2013_Nationalities.cfg", False, System.Text.Encoding.UTF8)


        For K = 0 To Main_Form.Table_Nationalites_2013.Rows.Count - 1

            ' Because each name is followed by a separator, the text already ends in one before
            ' the PSD values or the bare line end are written.
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("ID"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_English"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_French"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_German"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Italian"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Spanish"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Japanese"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Korean"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Chinese"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_USA"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Polish"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Portugues"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Mexican"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Russian"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Greek"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Swedish"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Dutch"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Brasilian"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Turkish"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Unk"))
            DataStream.Write(CsvSeparator)
            DataStream.Write(Main_Form.Table_Nationalites_2013.Rows(K).Item("Name_Arabic"))
            DataStream.Write(CsvSeparator)

            ' The PSD pair is written only when an ID matches in Table_Nationalites_2012_OF2. A
            ' country with no match gets a bare line end after its names. A duplicate ID writes
            ' the PSD pair again.
            Dim Matched As Boolean = False
            For j = 0 To Main_Form.Table_Nationalites_2012_OF2.Rows.Count - 1
                If Main_Form.Table_Nationalites_2013.Rows(K).Item("ID") = Main_Form.Table_Nationalites_2012_OF2.Rows(j).Item("ID") Then
                    Matched = True
                    DataStream.Write(Main_Form.Table_Nationalites_2012_OF2.Rows(j).Item("Nationalite_PSD"))
                    DataStream.Write(CsvSeparator)
                    DataStream.WriteLine(Main_Form.Table_Nationalites_2012_OF2.Rows(j).Item("Flag_PSD"))
                End If
            Next
            If Not Matched Then DataStream.WriteLine()

        Next

        DataStream.Close()

    End Sub
    ''' <summary>
    ''' Writes the Nom of every player in Table_Players_2012 that has a positive PlayerID,
    ''' LinkingFace set and FaceSlot at most 1700. Names go one per line, in ascending FaceSlot
    ''' order, to Faces.txt. When Output_Directory is "Default", the file goes in the Docs folder
    ''' under the startup path; any other value is used as the folder. The writer uses
    ''' Encoding.Default, not the UTF-8 used by the other writers here.
    ''' </summary>
    Sub Lire_Face_List()
        Dim FileName_IDTeams As String

        If Output_Directory = "Default" Then
            FileName_IDTeams = Application.StartupPath & "\Docs\Faces.txt"
        Else
            FileName_IDTeams = Output_Directory & "\Faces.txt"
        End If




        Dim RowNb As Integer
        Dim DataIDTeamsStream As New StreamWriter(FileName_IDTeams, False, System.Text.Encoding.Default)
        Dim SortTable As New DataView(Main_Form.Table_Players_2012)

        ' The view applies the filter and the sort together, so SortTable(K) is the K-th matching
        ' row by FaceSlot and RowNb counts only the matches.
        SortTable.Sort = "FaceSlot ASC"
        SortTable.RowFilter = "PlayerID >0 and LinkingFace = True and FaceSlot <= 1700"
        RowNb = SortTable.Count


        For K = 0 To RowNb - 1


            DataIDTeamsStream.WriteLine(SortTable(K).Item("Nom"))


        Next

        DataIDTeamsStream.Close()

    End Sub

    ''' <summary>
    ''' Writes a header line and then the first 348 rows of Table_ID_Teams_2012_OF2 as index, ID,
    ''' name and real name, joined by semicolons. A table with fewer rows makes Rows(K) throw before
    ''' the file is closed. The folder is chosen as in Lire_Face_List.
    ''' </summary>
    Sub Lire_Teams_Names()
        Dim FileName_IDTeams As String

        If Output_Directory = "Default" Then
            FileName_IDTeams = Application.StartupPath & "\Docs\PES2012_Teams.cfg"
        Else
            FileName_IDTeams = Output_Directory + "\PES2012_Teams.cfg"
        End If


        Dim IndexTeam As Integer

        Dim DataIDTeamsStream As New StreamWriter(FileName_IDTeams, False, System.Text.Encoding.UTF8)

        DataIDTeamsStream.WriteLine("# Index;ID;Teams Names;Real Names")

        For K = 0 To 347

            ' The first column is Find_Index_Team's answer for the row's ID, not the loop position
            ' K.
            IndexTeam = Find_Index_Team(Main_Form.Table_ID_Teams_2012_OF2.Rows(K).Item("ID"))
            DataIDTeamsStream.WriteLine(CStr(IndexTeam) & ";" & Main_Form.Table_ID_Teams_2012_OF2.Rows(K).Item("ID") & ";" & Main_Form.Table_ID_Teams_2012_OF2.Rows(K).Item("Name") & ";" & Main_Form.Table_ID_Teams_2012_OF2.Rows(K).Item("Real_Name"))

        Next

        DataIDTeamsStream.Close()

    End Sub
    ''' <summary>
    ''' Writes each row of Table_Stadiums_2014 as ID, Nom, Index and a constant True, joined by
    ''' CsvSeparator.
    ''' </summary>
    Sub Export_Stadiums()

        Dim InfoStream As New StreamWriter("PES2014_Stadiums.cfg", False, System.Text.Encoding.UTF8)


        For K = 0 To Main_Form.Table_Stadiums_2014.Rows.Count - 1

            InfoStream.Write(Main_Form.Table_Stadiums_2014.Rows(K).Item("ID"))
            InfoStream.Write(CsvSeparator)
            InfoStream.Write(Main_Form.Table_Stadiums_2014.Rows(K).Item("Nom"))
            InfoStream.Write(CsvSeparator)
            InfoStream.Write(Main_Form.Table_Stadiums_2014.Rows(K).Item("Index"))
            InfoStream.Write(CsvSeparator)
            InfoStream.WriteLine("True")

        Next

        InfoStream.Close()


    End Sub
    ''' <summary>
    ''' Writes each league as ID and Nom followed by two empty fields, so every line ends with a
    ''' separator after an empty third field.
    ''' </summary>
    Sub Export_Leagues()

        Dim LeaguesStream As New StreamWriter("PES2014_Leagues_OF.cfg", False, System.Text.Encoding.UTF8)


        For K = 0 To Main_Form.Table_Leagues_2014.Rows.Count - 1

            LeaguesStream.Write(Main_Form.Table_Leagues_2014.Rows(K).Item("ID"))
            LeaguesStream.Write(CsvSeparator)
            LeaguesStream.Write(Main_Form.Table_Leagues_2014.Rows(K).Item("Nom"))
            LeaguesStream.Write(CsvSeparator)
            LeaguesStream.Write("")
            LeaguesStream.Write(CsvSeparator)
            LeaguesStream.WriteLine("")


        Next

        LeaguesStream.Close()



    End Sub
    ''' <summary>
    ''' Writes one "Real_ID;folder" line per team in Table_Teams_2014, ordered by Order_Base; the
    ''' folder name depends on which range Order_Base falls in. Clubs and classics get an emblem
    ''' folder with the ID zero-padded to four digits, with "_r" when Fake is False and "_f" when it
    ''' is True. National teams get "flag_" plus the uppercased TeamAbrev. A team in no range, or
    ''' with an ID outside 0 to 9999, gets an empty folder, so its line ends in a bare semicolon.
    ''' </summary>
    Sub Export_ID_Logos()
        ' Fake_Team stays True, so comparing Normal_Team to it tests whether the Fake column is
        ' True.
        Dim Fake_Team As Boolean = True
        Dim ID_in_File As Integer
        Dim ID_Logo_in_File As Integer
        Dim Normal_Team As Boolean
        Dim Order_in_File As Integer
        Dim TeamFolder As String
        Dim TeamAbrev As String
        Dim SortTable As DataView

        Dim LeaguesStream As New StreamWriter("PES2014_Logos.cfg", False, System.Text.Encoding.UTF8)
        SortTable = New DataView(Main_Form.Table_Teams_2014)
        SortTable.Sort = "Order_Base ASC"

        For K = 0 To SortTable.Count - 1

            ID_Logo_in_File = SortTable(K)("IDLogo")
            ID_in_File = SortTable(K)("Real_ID")
            Order_in_File = SortTable(K)("Order_Base")

            ' This holds the Fake column, so False selects the "_r" folders and True the "_f"
            ' ones.
            Normal_Team = SortTable(K)("Fake")
            TeamAbrev = SortTable(K)("TeamAbrev")
            TeamFolder = ""


            ' Select Case takes the first range that contains Order_in_File, so if the range
            ' constants overlap, the earlier Case wins.
            Select Case Order_in_File


                Case First_Club_2014 To Last_Club_2014
                    If Normal_Team = False Then
                        ' The padding follows the digit count: ID 7 gives emblem_0007_r, 42 gives
                        ' emblem_0042_r, 315 gives emblem_0315_r and 1234 gives emblem_1234_r.
                        Select Case CInt(ID_in_File.ToString)
                            Case 0 To 9
                                TeamFolder = "emblem_000" & ID_in_File & "_r"
                            Case 10 To 99
                                TeamFolder = "emblem_00" & ID_in_File & "_r"
                            Case 100 To 999
                                TeamFolder = "emblem_0" & ID_in_File & "_r"
                            Case 1000 To 9999
                                TeamFolder = "emblem_" & ID_in_File & "_r"
                        End Select
                    ElseIf Normal_Team = Fake_Team Then
                        Select Case CInt(ID_in_File.ToString)
                            Case 0 To 9
                                TeamFolder = "emblem_000" & ID_in_File & "_f"
                            Case 10 To 99
                                TeamFolder = "emblem_00" & ID_in_File & "_f"
                            Case 100 To 999
                                TeamFolder = "emblem_0" & ID_in_File & "_f"
                            Case 1000 To 9999
                                TeamFolder = "emblem_" & ID_in_File & "_f"
                        End Select
                    Else
                        Exit Select
                    End If


                Case First_National_2014 To Last_National_Team_2014

                    ' The abbreviation is uppercased, so "fra" and "FRA" both produce flag_FRA.
                    TeamFolder = "flag_" & TeamAbrev.ToUpper

                Case First_Classic_2014 To Last_Classic_2014
                    If Normal_Team = False Then
                        Select Case CInt(ID_in_File.ToString)
                            Case 0 To 9
                                TeamFolder = "emblem_000" & ID_in_File & "_r"
                            Case 10 To 99
                                TeamFolder = "emblem_00" & ID_in_File & "_r"
                            Case 100 To 999
                                TeamFolder = "emblem_0" & ID_in_File & "_r"
                            Case 1000 To 9999
                                TeamFolder = "emblem_" & ID_in_File & "_r"
                        End Select
                    ElseIf Normal_Team = Fake_Team Then
                        Select Case CInt(ID_in_File.ToString)
                            Case 0 To 9
                                TeamFolder = "emblem_000" & ID_in_File & "_f"
                            Case 10 To 99
                                TeamFolder = "emblem_00" & ID_in_File & "_f"
                            Case 100 To 999
                                TeamFolder = "emblem_0" & ID_in_File & "_f"
                            Case 1000 To 9999
                                TeamFolder = "emblem_" & ID_in_File & "_f"
                        End Select
                    Else

                        Exit Select
                    End If

                ' A False Fake flag does nothing inside the If and falls through to the "_r" block
                ' after End If. A True flag builds the "_f" name and leaves the Select before that
                ' block runs.
                Case First_Extra_Club_2014 To Last_Extra_Club_2014
                    If Normal_Team = False Then


                    ElseIf Normal_Team = Fake_Team Then
                        Select Case CInt(ID_in_File.ToString)
                            Case 0 To 9
                                TeamFolder = "emblem_000" & ID_in_File & "_f"
                            Case 10 To 99
                                TeamFolder = "emblem_00" & ID_in_File & "_f"
                            Case 100 To 999
                                TeamFolder = "emblem_0" & ID_in_File & "_f"
                            Case 1000 To 9999
                                TeamFolder = "emblem_" & ID_in_File & "_f"
                        End Select
                        ' Without this exit, the "_r" block below would replace the "_f" name just
                        ' built.
                        Exit Select
                    Else
                        Exit Select
                    End If

                    ' Reached only for extra clubs whose Fake flag is False.
                    Select Case CInt(ID_in_File.ToString)
                        Case 0 To 9
                            TeamFolder = "emblem_000" & ID_in_File & "_r"
                        Case 10 To 99
                            TeamFolder = "emblem_00" & ID_in_File & "_r"
                        Case 100 To 999
                            TeamFolder = "emblem_0" & ID_in_File & "_r"
                        Case 1000 To 9999
                            TeamFolder = "emblem_" & ID_in_File & "_r"
                    End Select


            End Select


            ' The ID and folder are joined with a literal semicolon regardless of CsvSeparator.
            LeaguesStream.WriteLine(CStr(ID_in_File) & ";" & TeamFolder)

        Next

        LeaguesStream.Close()

    End Sub

    ''' <summary>
    ''' Writes a header and one line per row of Table_Teams_2013: row position, ID and TeamName1.
    ''' The trailing semicolon leaves an empty Real Names field.
    ''' </summary>
    Sub Export_Teams_List()


        Dim DataIDTeamsStream As New StreamWriter("PES2013_Teams.cfg", False, System.Text.Encoding.UTF8)

        DataIDTeamsStream.WriteLine("# Index;ID;Teams Names;Real Names")
        For K = 0 To Main_Form.Table_Teams_2013.Rows.Count - 1

            DataIDTeamsStream.WriteLine(CStr(K) & ";" & Main_Form.Table_Teams_2013.Rows(K).Item("ID") & ";" & Main_Form.Table_Teams_2013.Rows(K).Item("TeamName1") & ";")
        Next


        DataIDTeamsStream.Close()

    End Sub

    ''' <summary>
    ''' Produces the same lines as Export_Teams_List from the same table, only under a different
    ''' file name.
    ''' </summary>
    Sub Export_Teams_COPA_List()


        Dim DataIDTeamsStream As New StreamWriter("PES2013_Teams_CLB.cfg", False, System.Text.Encoding.UTF8)

        DataIDTeamsStream.WriteLine("# Index;ID;Teams Names;Real Names")
        For K = 0 To Main_Form.Table_Teams_2013.Rows.Count - 1

            DataIDTeamsStream.WriteLine(CStr(K) & ";" & Main_Form.Table_Teams_2013.Rows(K).Item("ID") & ";" & Main_Form.Table_Teams_2013.Rows(K).Item("TeamName1") & ";")

        Next

        DataIDTeamsStream.Close()

    End Sub

    ''' <summary>
    ''' Empties Table_Leagues_2014, then reads an uncompressed file of fixed-length entries and adds
    ''' one row per entry. Each row holds the entry's position, a 16-bit ID read at byte 4, the
    ''' TeamName1 of the team found for that ID, and the same ID again as ID_Logo.
    ''' </summary>
    Sub Lire_Leagues_DB()


        ' Clearing first means a repeated call replaces the rows instead of adding to them.
        Main_Form.Table_Leagues_2014.Clear()

        src_Balls = File.ReadAllBytes("C:\Users\TORRETRO\Downloads\Full Game\pes14_win_dat\common\etc\pesdb\CompetitionEntry4.bin.unz")

        NBBalls_1 = CInt(src_Balls.Length / 12)

        For K = 0 To NBBalls_1 - 1

            ReDim ligues_OF2014(K)(Data_Leagues_Lenght_2014 - 1)

            System.Buffer.BlockCopy(src_Balls, Data_Leagues_Lenght_2014 * K, ligues_OF2014(K), 0, Data_Leagues_Lenght_2014)

            League14.LeagueData = ligues_OF2014(K)

            row = Main_Form.Table_Leagues_2014.NewRow

            row.Item("Index") = K

            ' Bytes 4 and 5 are read as an unsigned 16-bit value in the machine's byte order, so
            ' IDs range from 0 to 65535.
            Dim ID_League As Integer = BitConverter.ToUInt16(League14.LeagueData, 4)

            row.Item("ID") = ID_League

            Dim IndexTeam As Integer

            ' An empty result from Find_Index_Team leaves the name blank. Otherwise the lookup
            ' runs a second time, and its result picks a row of Table_Teams_2014 by position.
            If Find_Index_Team(ID_League) = "" Then

                row.Item("Nom") = ""

            Else

                IndexTeam = Find_Index_Team(ID_League)

                row.Item("Nom") = Main_Form.Table_Teams_2014.Rows(IndexTeam).Item("TeamName1")

            End If


            row.Item("ID_Logo") = BitConverter.ToUInt16(League14.LeagueData, 4)

            Main_Form.Table_Leagues_2014.Rows.Add(row)

        Next


    End Sub
    ''' <summary>
    ''' Writes "ID;Name" lines to Faces.txt for each subfolder of two fixed face directories whose
    ''' name converts to a player ID present in Table_Players_2014. The directories are scanned one
    ''' after the other, so an ID found in both is written twice. It writes the same Faces.txt path
    ''' as Lire_Face_List, replacing its contents, and uses UTF-8.
    ''' </summary>
    Sub Lire_Face_List_2014()


        Dim RowNb As Integer

        Dim FileName_Name_Faces As String


        If Output_Directory = "Default" Then
            FileName_Name_Faces = Application.StartupPath & "\Docs\Faces.txt"
        Else
            FileName_Name_Faces = Output_Directory & "\Faces.txt"
        End If

        Dim Path2012_real As String

        Dim Path2013_real As String

        Dim NameStream2014 As New StreamWriter(FileName_Name_Faces, False, System.Text.Encoding.UTF8)

        Path2012_real = "C:\Users\TORRETRO\Documents\Cyrelio\Divers\Full Game\pes14_win_dat\common\character0\model\character\face\real"

        Path2013_real = "C:\Users\TORRETRO\Documents\Cyrelio\Divers\Full Game\DLC 2.00\pes14_win_dat\common\character0\model\character\face\real"

        Dim SortTable As New DataView(Main_Form.Table_Players_2014)
        ' DataView.Find searches on the sort key, so sorting by ID is what lets Find locate a
        ' player by ID; it returns -1 when no row matches.
        SortTable.Sort = "ID"
        Dim ID_2014 As Integer
        Dim Index_2014 As Integer
        Dim objectArray_2014 As IO.DirectoryInfo
        For Each RepertoireEnCours As String In System.IO.Directory.GetDirectories(Path2012_real)
            ' récupère le directory name
            objectArray_2014 = New IO.DirectoryInfo(RepertoireEnCours)
            ' lires les éléments
            Try
                ' A folder name that doesn't convert to an integer throws here, and that folder is
                ' skipped.
                ID_2014 = CInt(objectArray_2014.Name)
            Catch ex As Exception
                Continue For

            End Try
            Index_2014 = 0
            RowNb = SortTable.Find(ID_2014)

            If RowNb >= 0 Then
                ' The Index column is used as a row position in Table_Players_2014 itself, not in
                ' the view, so it must equal that row's position in the table.
                Index_2014 = SortTable(RowNb).Item("Index")

                NameStream2014.WriteLine(CStr(ID_2014) & ";" & Main_Form.Table_Players_2014.Rows(Index_2014).Item("Name"))
            End If

        Next

        Dim ID_2013 As Integer
        ' The second directory goes through the same lookup, and its lines follow those of the
        ' first directory.
        For Each RepertoireEnCours As String In System.IO.Directory.GetDirectories(Path2013_real)
            ' récupère le directory name
            objectArray_2014 = New IO.DirectoryInfo(RepertoireEnCours)
            ' lires les éléments
            Try
                ID_2013 = CInt(objectArray_2014.Name)
            Catch ex As Exception
                Continue For

            End Try

            Index_2014 = 0

            RowNb = SortTable.Find(ID_2013)

            If RowNb >= 0 Then

                Index_2014 = SortTable(RowNb).Item("Index")
                NameStream2014.WriteLine(CStr(ID_2013) & ";" & Main_Form.Table_Players_2014.Rows(Index_2014).Item("Name"))
            End If
        Next

        ' Close flushes the lines from both passes to the file.
        NameStream2014.Close()

    End Sub

#End Region

End Module
