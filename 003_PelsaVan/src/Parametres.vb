Imports Microsoft.Win32
Imports System.IO
Imports System.Configuration
''' <summary>
''' All members are Shared, so these settings exist once per process; Get_Main_Batch_File fills most
''' of them.
''' </summary>
Public Class Parametres_Generaux

    Shared Property Main_Form As _Main_Form
    Shared Property Name_Of_App As String
    Shared Property lbl_Editor_Name As System.Windows.Forms.Label
    Shared Property Lang_ As String
    Shared Property Temp_Folder As String
    Shared Property Temp_File As String
    Shared Property Replaced_Data_Folder As String

    Shared Property pBar1 As System.Windows.Forms.ProgressBar
    Shared Property lbl_Progress As System.Windows.Forms.Label
    Shared Property Table_PBar_Base As String
    Shared Property PBar_Step_Value As Integer

    Shared Property Path_LastUsed As String
    Shared Property BMP_LastUsed As String
    Shared Property PES_Key_Registry As String
    Shared Property Original_Game_Version As String
    Shared Property IniName_Of_Editor As String
    Shared Property Key_INI_Shortcut As String
    Shared Property Key_INI_Menu As String

    Shared Property DB_Name As String
    Shared Property OF_Folder As String
    Shared Property File_BIN_CLS_Name As String

    Shared Property EXE_Name As String

    Shared Property Path_PES_EXE As String
    Shared Property Path_PESCOM_EXE As String

    Shared Property ExePESTableadapter As Object
    Shared Property PCETableadapter As Object
    Shared Property RamTableadapter As Object

    Public Shared MyLog As cLog

    ''' <summary>
    ''' Only "Patch_4.00" is handled, and any other value leaves every setting unchanged. Run this
    ''' before Get_Main_File, which uses the EXE_Name set here.
    ''' </summary>
    Public Shared Sub Get_Main_Batch_File(Version As String)
        Select Case Version
            Case "Patch_4.00"
                Original_Game_Version = PES2014
                PES_Key_Registry = PES2014_Key_Registry
                ' AppSettings returns Nothing for a key missing from the config file.
                IniName_Of_Editor = ConfigurationManager.AppSettings("PES2014")
                Key_INI_Shortcut = ConfigurationManager.AppSettings("Key_INI_Shortcut_PES2014")
                Key_INI_Menu = ConfigurationManager.AppSettings("Key_INI_Menu_PES2014")
                Name_Of_App = ConfigurationManager.AppSettings("PESEditorName_Reference")
                Lang_ = Lang
                Temp_Folder = Temp_Folder_Name_PES2014
                Temp_File = Temp_File_Name_PES2014
                Replaced_Data_Folder = Replaced_Files_Folder_Name_PES2014
                DB_Name = DB_Name_PES2014
                ' TrouverPathOF can later replace OF_Folder with the folder of a chosen file.
                OF_Folder = Path_PES_Folder
                EXE_Name = PES2014_EXE_Name & ".exe"
                Path_DT_Folder = Path_DT_Folder_PES2014
                Path_DT_File = Path_DT_File_PES2014

        End Select
    End Sub

    Public Shared Sub Get_Main_File(Version As String)

        Select Case Version
            Case "Patch_4.00"
                ' The LogDirectory value is joined to "log" with no separator, so it must end with
                ' a backslash: "Logs\" gives "Logs\log".
                Dim MyLogPath = CheckString_With_FIle_Database("LogDirectory", INIPath) & "log"

                ' MyLog exists only after this line, and LireINI4 writes to it.
                MyLog = New cLog(MyLogPath)

                MyLog.Write("OF :" & OF_Folder)

                ' The test = "" is also True while the property is still Nothing, so an unset path
                ' gets the default.
                If Path_PES_EXE = "" Then
                    ' The parts are joined without a separator, so Path_PES_Folder must end with a
                    ' backslash.
                    Path_PES_EXE = Path_PES_Folder & EXE_Name
                End If

                If Path_PESCOM_EXE = "" Then
                    Path_PESCOM_EXE = Path_PES_EXE
                End If
                File_BIN_CLS_Name = "2014"
        End Select

    End Sub


End Class

#Region "Module GetFolderSize"
' ftp://ftp.microsoft.com/ServerTools/GetFolderSize.exe
Namespace PInvokeDlls

#Region "GetFolderSize"
    ''' <summary>
    ''' These are flag values to combine with Or. CANMONIKER and SFGAO_STREAM share &amp;H400000,
    ''' and SFGAO_FILESYSTEM and SFGAO_RESERVED share &amp;H40000000, so the members of each pair
    ''' cannot be told apart. &amp;H80000000 is negative as an Integer.
    ''' </summary>
    Public Enum FileInfoFlags
        SFGAO_CANCOPY = 1
        ' Objects can be copied 
        SFGAO_CANMOVE = 2
        ' Objects can be moved 
        SFGAO_CANLINK = 4
        ' Objects can be linked 
        SFGAO_CANRENAME = &H10
        ' Objects can be renamed 
        SFGAO_CANDELETE = &H20
        ' Objects can be deleted 
        SFGAO_HASPROPSHEET = &H40
        ' Objects have property sheets 
        SFGAO_DROPTARGET = &H100
        ' Objects are drop target 
        SFGAO_CAPABILITYMASK = &H177
        ' This flag is a mask for the capability flags. 
        SFGAO_LINK = &H10000
        ' Shortcut (link) 
        SFGAO_SHARE = &H20000
        ' Shared 
        SFGAO_READONLY = &H40000
        ' Read-only item 
        SFGAO_GHOSTED = &H80000
        ' Ghosted icon 
        SFGAO_DISPLAYATTRMASK = &HF0000
        ' This flag is a mask for the display attributes. 
        SFGAO_FILESYSANCESTOR = &H10000000
        ' An ancestor of a file system object 
        SFGAO_FOLDER = &H20000000
        ' Contains child folders
        SFGAO_FILESYSTEM = &H40000000
        ' Belongs to a file system 
        SFGAO_HASSUBFOLDER = &H80000000
        ' Contains subfolders 
        SFGAO_VALIDATE = &H1000000
        ' Objects are invalid. The item must be revalidated.
        SFGAO_REMOVABLE = &H2000000
        'Contains removable media items.
        SFGAO_COMPRESSED = &H4000000
        'Contains compressed items (Zip, etc.)
        SFGAO_BROWSABLE = &H8000000
        'May not be a folder, but looks and acts like a folder such as ZIP files.
        SFGAO_NONENUMERATED = &H100000
        'Items that are marked non-enumerated.
        SFGAO_NEWCONTENT = &H200000
        'New content.
        CANMONIKER = &H400000
        'Absolute file system path.
        SFGAO_STREAM = &H400000
        'Supports BindToObject(pbc,NULL,IID_IStream,out ppv).
        SFGAO_RESERVED = &H40000000
        'Reserved. Previously used to indicate drop target through Macintosh alias.
    End Enum

#End Region

    Public Enum WinErrors
        ERROR_NOT_FOUND = 0
        ERROR_SUCCESS = 1
        ERROR_NO_MORE_FILES = 18
        ERROR_BROKEN_PIPE = 109
        ERROR_SIGNAL_PENDING = 156
        ERROR_FILE_NOT_FOUND = 2
        ERROR_PATH_NOT_FOUND = 3
    End Enum

#End Region


End Namespace
