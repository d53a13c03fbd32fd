' Loads the editor's lookup tables (nationalities, logos, boots, balls, callnames, chants and
' faces) from semicolon-separated text files, and shows a PNG image stored inside ModuleBase.src.
' Each reader empties its DataTable, opens the configured path with a fixed encoding, splits each
' line on ";" and appends one row per line with a running Index column. All the readers fill the
' same variable, row, which is declared outside these methods. Some readers skip lines that start
' with "#" and the logo reader skips the first line. The boot and ball readers choose a line
' layout from Parametres_Generaux.EDIT_MODE. Because every table is cleared first, calling a
' reader again replaces its rows instead of adding to them.
#Region "Imports"

Imports System.IO
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Linq.Enumerable
Imports System.Data.SqlClient

Imports libPES_Player = PESLib.Player
Imports libPES_Team = PESLib.Team

Imports System.Deployment.Application
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.Utils.Drawing
Imports PES2014Lib.PESDB
Imports PES2014Lib.PESPlayer

Imports ComponentFactory.Krypton.Toolkit

Imports DevExpress.XtraEditors

Imports Be.Windows.Forms

Imports Bass.Net


#End Region


Partial Public Class Main_2014_Form

    Inherits libPES_Player.FormExtended

#Region "Variables"

#End Region


#Region "Méthodes"


    ''' <summary>
    ''' Reads the file with the system ANSI code page (Encoding.Default), so non-ASCII names must be
    ''' saved in that code page or they will be decoded wrongly. Index is the zero-based line
    ''' position, so the first line becomes Index 0.
    ''' </summary>
    Public Sub LireNationalite_Konami_DB()

        Dim Line_txt_u As String

        ' Clearing first means a second call reloads the table instead of appending duplicates.
        Me.Table_Nationalites_2013.Clear()

        Using reader As StreamReader = New StreamReader(Parametres_Generaux.Path_Nationalities_Konami_DB_cfg, Encoding.Default)

        ' The file must hold at least NB_Nationalities_DB_2013 lines, each with at least 23
        ' semicolon-separated fields (indexes 0 to 22). A shorter file or line throws, and any
        ' lines past the count are never read.
        For index As Integer = 0 To Parametres_2013.NB_Nationalities_DB_2013 - 1

            Line_txt_u = reader.ReadLine()

            ' row is not local, so each new row goes into the same outer variable before it is
            ' added to this table.
            row = Me.Table_Nationalites_2013.NewRow

            row("Index") = index

            ' Split returns a String array, but it is held As Object, so each Nationality(n) below
            ' is resolved by late binding when it runs.
            Dim Nationality As Object = Split(Line_txt_u, ";")

            ' Fields 1 to 20 fill the twenty language name columns in file order, and fields 21
            ' and 22 fill the two PSD columns.
            row("ID") = Nationality(0)

            row("Name_English") = Nationality(1)
            row("Name_French") = Nationality(2)
            row("Name_German") = Nationality(3)
            row("Name_Italian") = Nationality(4)
            row("Name_Spanish") = Nationality(5)
            row("Name_Japanese") = Nationality(6)
            row("Name_Korean") = Nationality(7)
            row("Name_Chinese") = Nationality(8)
            row("Name_USA") = Nationality(9)
            row("Name_Polish") = Nationality(10)
            row("Name_Portugues") = Nationality(11)
            row("Name_Mexican") = Nationality(12)
            row("Name_Russian") = Nationality(13)
            row("Name_Greek") = Nationality(14)
            row("Name_Swedish") = Nationality(15)
            row("Name_Dutch") = Nationality(16)
            row("Name_Brasilian") = Nationality(17)
            row("Name_Turkish") = Nationality(18)
            row("Name_Unk") = Nationality(19)
            row("Name_Arabic") = Nationality(20)

            row("Nationalite_PSD") = Nationality(21)
            row("Flag_PSD") = Nationality(22)

            Me.Table_Nationalites_2013.Rows.Add(row)

        Next

        End Using

    End Sub

    ''' <summary>
    ''' Treats the first line as a header. Index counts only the data rows, so a three-line file
    ''' gives two rows with Index 0 and 1.
    ''' </summary>
    Public Sub LireLogos()

        Dim Line_txt_u As String
        Dim index As Integer

        Table_Logos_2014.Clear()

        Using reader As StreamReader = New StreamReader(Parametres_Generaux.Path_Logos_cfg, Encoding.Default)

        index = 0
        Dim Count_Team As Integer = 0

        While Not reader.EndOfStream

            Line_txt_u = reader.ReadLine()

            ' Count_Team counts every line read, including the header, so only the first line
            ' fails this test.
            If Count_Team > 0 Then
                row = Table_Logos_2014.NewRow

                Dim Logo As Object = Split(Line_txt_u, ";")

                ' Only fields 0 and 1 are used and any extra fields are ignored. A line with no
                ' ";" throws when Logo(1) is read.
                row("ID") = Logo(0)
                row("Slot") = Logo(1)


                row("Index") = index

                Table_Logos_2014.Rows.Add(row)
                index += 1
            End If

            Count_Team += 1

        End While

        End Using

    End Sub


    ''' <summary>
    ''' Always opens the file as UTF-8, even in DB_MODE, where nothing is parsed and the table stays
    ''' empty after the Clear. KITSERVER_MODE reads twelve fields per line into columns such as
    ''' "Nom", Brand and Location. OF_MODE reads five fields per line into "Name" and other columns.
    ''' The table must have the columns used by whichever mode runs.
    ''' </summary>
    Public Sub LireBoots()

        Dim Line_txt_u As String
        Dim index As Integer


        Table_Boots_2014.Clear()

        Using reader As StreamReader = New StreamReader(Parametres_Generaux.Path_Boots_cfg, System.Text.Encoding.UTF8)

        index = 0
        Select Case Parametres_Generaux.EDIT_MODE

            Case "DB_MODE"

            Case "KITSERVER_MODE"

                ' When AutoLoad_Boots_Data_DB is set, the file is opened but no line is read, so
                ' the table stays empty.
                If Not Parametres_Generaux.AutoLoad_Boots_Data_DB Then

                    While Not reader.EndOfStream

                        Line_txt_u = reader.ReadLine()

                        row = Table_Boots_2014.NewRow

                        Dim Boot As Object = Split(Line_txt_u, ";")

                        row("Index") = index

                        row("ID") = Boot(0)
                        row("Nom") = Boot(1)
                        row("Shot_Power") = Boot(2)
                        row("Shot_Accuracy") = Boot(3)
                        row("Acceleration") = Boot(4)
                        row("Top_Speed") = Boot(5)
                        row("Swerve") = Boot(6)
                        row("Material") = Boot(7)
                        row("Color") = Boot(8)
                        row("Order") = Boot(9)

                        row("Brand") = Boot(10)
                        row("Location") = Boot(11)

                        Table_Boots_2014.Rows.Add(row)

                        index += 1

                    End While

                Else

                    If Parametres_Generaux.Path_Boots_Data_DB = "" Then
                    End If

                End If

                If Parametres_Generaux.Path_Boots_Preview_File = "" Then
                End If

                If Parametres_Generaux.Path_Extra_DLC_Boots_Preview_File = "" Then

                    Exit Select

                End If

            Case "OF_MODE"

                While Not reader.EndOfStream
                    Line_txt_u = reader.ReadLine()

                    ' Lines starting with "#" are skipped and do not advance index, so Index stays
                    ' contiguous over the data lines. Any other line, including an empty one, must
                    ' hold at least five fields.
                    If Line_txt_u.StartsWith("#") Then

                    Else

                        row = Table_Boots_2014.NewRow

                        Dim Boot As Object = Split(Line_txt_u, ";")

                        row("Index") = index

                        row("ID") = Boot(0)
                        row("Name") = Boot(1)
                        row("Material") = Boot(2)
                        row("Color") = Boot(3)
                        row("Order") = Boot(4)

                        Table_Boots_2014.Rows.Add(row)

                        index += 1
                    End If
                End While

        End Select

        End Using

    End Sub

    ''' <summary>
    ''' DB_MODE and OF_KITSERVER_MODE read no lines, which leaves the table empty. The two modes
    ''' that read lines number rows differently: the first ball line gets Index 1 in KITSERVER_MODE
    ''' but Index 0 in OF_MODE.
    ''' </summary>
    Public Sub LireBalls()

        Dim Line_txt_u As String
        Dim index As Integer

        Table_Balls_2014.Clear()

        Using reader As StreamReader = New StreamReader(Parametres_Generaux.Path_Balls_cfg, Encoding.Default)

        index = 0

        Select Case Parametres_Generaux.EDIT_MODE

            Case "DB_MODE"

            Case "KITSERVER_MODE"
                ' As with the boots, setting AutoLoad_Balls_Data_DB skips parsing, and the table
                ' stays cleared.
                If Not Parametres_Generaux.AutoLoad_Balls_Data_DB Then
                    While Not reader.EndOfStream

                        Line_txt_u = reader.ReadLine()

                        row = Table_Balls_2014.NewRow

                        Dim Ball As Object = Split(Line_txt_u, ";")

                        ' One-based numbering in this mode: index starts at 0, so the first row
                        ' stores 1.
                        row("Index") = index + 1

                        row("ID") = Ball(0)
                        row("Nom") = Ball(1)
                        row("Brand") = Ball(2)

                        Table_Balls_2014.Rows.Add(row)

                        index += 1

                    End While
                End If

            Case "OF_KITSERVER_MODE"

            Case "OF_MODE"

                While Not reader.EndOfStream
                    Line_txt_u = reader.ReadLine()

                    If Line_txt_u.StartsWith("#") Then

                    Else

                        row = Table_Balls_2014.NewRow

                        Dim Ball As Object = Split(Line_txt_u, ";")

                        ' Zero-based numbering in this mode, and only data lines are counted
                        ' because "#" lines are skipped.
                        row("Index") = index

                        row("ID") = Ball(0)
                        row("Nom") = Ball(1)
                        row("Order") = Ball(2)
                        row("Visible") = Ball(3)


                        Table_Balls_2014.Rows.Add(row)

                        index += 1

                    End If
                End While

        End Select

        End Using

    End Sub


    ''' <summary>
    ''' The country string must match one of the listed names exactly, including case. Any other
    ''' value leaves the path as "", and the StreamReader constructor then throws an
    ''' ArgumentException.
    ''' </summary>
    Public Sub Lire_Callnames_OF(ByVal country As String)

        Dim Line_txt_u As String

        ' The table is cleared before the path is chosen or opened, so if opening the file fails,
        ' the table is left empty rather than holding the earlier callnames.
        Table_Callnames_2014.Clear()

        Dim Path_Callnames_cfg_u As String = ""

        Select Case country
            Case "Argentinian"

                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Argentinian_cfg

            Case "Arabic"

                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Arabic_cfg
            Case "Brasilian"

                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Brasilian_cfg
            Case "Chilean"


                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Chilean_cfg
            Case "English"

                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_English_cfg

            Case "French"
                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_French_cfg

            Case "German"

                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_German_cfg
            Case "Greek"
                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Greek_cfg
            Case "Italian"

                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Italian_cfg

            Case "Japanese"
                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Japanese_cfg
            Case "Mexican"
                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Mexican_cfg

            Case "Portuguese"
                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Portuguese_cfg
            Case "Spanish"
                Path_Callnames_cfg_u = Parametres_Generaux.Path_Callnames_Spanish_cfg

        End Select


        Using reader As StreamReader = New StreamReader(Path_Callnames_cfg_u, System.Text.Encoding.UTF8)

        Dim index As Integer = 0

        While Not reader.EndOfStream


            Line_txt_u = reader.ReadLine()

            ' Comment lines are skipped without advancing index. Every other line needs at least
            ' two fields, the ID and the callname.
            If Line_txt_u.StartsWith("#") Then

            Else

                row = Table_Callnames_2014.NewRow

                Dim Callname As Object = Split(Line_txt_u, ";")

                row("Index") = index

                row("ID") = Callname(0)
                row("Callname") = Callname(1)


                Table_Callnames_2014.Rows.Add(row)

                index += 1
            End If

        End While

        End Using

    End Sub


    ''' <summary>
    ''' No line is skipped here: every line, including a blank one or one starting with "#", must
    ''' hold at least three fields or Chant(2) throws.
    ''' </summary>
    Public Sub LireChants()

        Dim Line_txt_u As String



        Table_Chants_2013.Clear()

        Using reader As StreamReader = New StreamReader(Parametres_Generaux.Path_Chants_cfg, System.Text.Encoding.UTF8)

        Dim index As Integer = 0


        While Not reader.EndOfStream

            Line_txt_u = reader.ReadLine()

            row = Table_Chants_2013.NewRow

            Dim Chant As Object = Split(Line_txt_u, ";")

            row("Index") = index

            row("ID") = Chant(0)
            row("Pattern_Slot") = Chant(1)
            row("Pattern_Teams") = Chant(2)

            Table_Chants_2013.Rows.Add(row)

            index += 1

        End While

        End Using


    End Sub


    ''' <summary>
    ''' Reads the file only if it exists. Otherwise it writes an error to the log and returns
    ''' without throwing.
    ''' </summary>
    Public Sub Lire_Faces_List()

        If Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Faces_cfg) Then

            Dim Line_txt_u As String

            ' Clear sits inside the existence check, so when the file is missing, the table keeps
            ' whatever rows it held before.
            Table_Real_Faces_2014.Clear()
            Using reader As StreamReader = New StreamReader(Parametres_Generaux.Path_Faces_cfg, System.Text.Encoding.UTF8)

            Dim index As Integer = 0


            While Not reader.EndOfStream

                Line_txt_u = reader.ReadLine()

                If Line_txt_u.StartsWith("#") Then

                Else
                    row = Table_Real_Faces_2014.NewRow

                    ' Only the first two fields are read. Lines starting with "#" are skipped and
                    ' do not advance index.
                    Dim Chant As Object = Split(Line_txt_u, ";")

                    row("Index") = index

                    row("ID") = Chant(0)
                    row("Name") = Chant(1)

                    Table_Real_Faces_2014.Rows.Add(row)

                    index += 1
                End If
            End While

            End Using

        Else

            ' The missing file is only logged, so callers carry on with an unchanged
            ' Table_Real_Faces_2014.
            Parametres_Generaux.MyLog.Write(Parametres_Generaux.Path_Faces_cfg & "doesn't exist", cLog.LEVEL._ERROR)

        End If

    End Sub


    ''' <summary>
    ''' Copies an embedded PNG out of ModuleBase.src and shows it in a new PictureBox added to the
    ''' form. The byte count is the UInt32 stored at Parametres_2014.Offset_OF_PNG_2014, and that
    ''' many bytes are copied from the same offset, so they must lie inside src or BlockCopy
    ''' throws. The MemoryStream stays open because Image.FromStream needs its stream for as long as
    ''' the image is used.
    ''' </summary>
    Public Sub Lire_PNG_OF()

        ' A new PictureBox is created on each call and is never removed, so repeated calls stack
        ' several boxes in the same place.
        Dim PictureBox1 As New PictureBox

        ' On lit la taille du fichier PNG : 
        Dim taille As Integer = System.BitConverter.ToUInt32(ModuleBase.src, Parametres_2014.Offset_OF_PNG_2014)
        ' On crée le tableau qui va contenir le PNG : 
        Dim PNG_Data(taille - 1) As Byte
        ' On copie le PNG : 
        Buffer.BlockCopy(ModuleBase.src, Parametres_2014.Offset_OF_PNG_2014, PNG_Data, 0, taille)
        ' On crée un Stream : 
        Dim memstr As IO.Stream = New IO.MemoryStream(PNG_Data)
        ' On affiche l'image : 
        PictureBox1.Image = System.Drawing.Image.FromStream(memstr)
        PictureBox1.Visible = True
        ' The box is placed at a fixed spot, with its left edge at 347 and its top at 289, and it
        ' is 320 by 176 pixels.
        PictureBox1.Top = 289
        PictureBox1.Width = 320
        PictureBox1.Height = 176
        PictureBox1.Left = 347
        ' CenterImage does not scale the image: a larger PNG is cropped around its centre and a
        ' smaller one is centred with empty margins.
        PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
        PictureBox1.SendToBack()
        ' The box becomes part of the form only when it is added here. Until this line it is not
        ' shown.
        Me.Controls.Add(PictureBox1)


    End Sub

#End Region

End Class
