Imports System.IO

''' <summary>
''' Reads option files into the shared buffers: src for PES 2014, src_OF2013 for a PES 2013 OF2.
''' Each loader returns False, and leaves its buffer as it was, when the file is not one it can
''' read.
''' </summary>
Module Load_Option_File

    ''' <summary>
    ''' Decrypts a PES 2014 PC option file into src (the plain buffer every reader and Save use).
    ''' </summary>
    Public Function Load_OF2014_PC(ByVal filename As String) As Boolean
        Dim Decrypted_Data As Byte() = Read_OF2014_PC(filename)
        If Decrypted_Data Is Nothing Then Return False
        src = Decrypted_Data
        OF_Lenght_2014 = src.Length
        MyLog.Write("[PES 2014] Option File Decrypted", cLog.LEVEL._EVENT)
        Return True
    End Function

    ''' <summary>
    ''' The plain bytes of a PES 2014 PC option file, or Nothing when it is not one: a file too short
    ''' or whose section lengths run past its end makes decryptFile throw.
    ''' </summary>
    Public Function Read_OF2014_PC(ByVal filename As String) As Byte()
        Try
            Return OptionsFileUtility.EditFile.decryptFile(File.ReadAllBytes(filename))
        Catch ex As Exception
            MyLog.Write("[PES 2014] Option File not loaded : " & ex.Message, cLog.LEVEL._ERROR)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The DLC version of a PES 2014 PC option file, read from its own version block, or Nothing
    ''' when it is not one. The loaded file (src) and its version block are left as they are.
    ''' </summary>
    Public Function Read_DLC_Version_OF2014_PC(ByVal filename As String) As String
        Dim OF_Data As Byte() = Read_OF2014_PC(filename)
        If OF_Data Is Nothing Then Return Nothing
        Return Get_DLC_Version_2014(OF_Data, Find_DLC_Version_Checksum_Offset(OF_Data) + Offset_OF_DLC_Version_2014)
    End Function

    ''' <summary>
    ''' Where the version and checksum block of a plain PES 2014 file starts: right after the PNG
    ''' block, which is a 4-byte length field at Offset_OF_PNG_2014 followed by that many bytes.
    ''' For example, a PNG offset of 80 and a length of 1000 give 80 + 4 + 1000 = 1084.
    ''' </summary>
    Public Function Find_DLC_Version_Checksum_Offset(ByVal data As Byte()) As Integer
        Return Offset_OF_PNG_2014 + 4 + BitConverter.ToUInt32(data, Offset_OF_PNG_2014)
    End Function

    ''' <summary>
    ''' Reads a PES 2013 PC option file into src_OF2013. Every 2013 offset assumes the exact length
    ''' OF_Lenght_2013, so a file of any other size is refused.
    ''' </summary>
    Public Function Load_OF2013(ByVal filename As String) As Boolean
        Try
            Dim File_Data As Byte() = File.ReadAllBytes(filename)
            If File_Data.Length <> OF_Lenght_2013 Then
                Return False
            End If
            src_OF2013 = File_Data
            Return True
        Catch ex As Exception
            MyLog.Write("[PES 2013] Option File not loaded : " & ex.Message, cLog.LEVEL._ERROR)
            Return False
        End Try
    End Function

End Module
