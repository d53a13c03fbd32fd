Imports System.IO

''' <summary>
''' The editor's log: one line per message, with date and level, in Logs\(name).log beside the
''' program. A message is written when the log is enabled and its level is at or under the
''' level set.
''' </summary>
Public Class cLog

    Public Enum LEVEL
        _ERROR = 0
        _WARNING = 1
        _NORMAL = 2
        _EVENT = 3
        _DEBUG = 4
    End Enum

    Private Log_Path As String
    Private Log_Level As LEVEL
    Private Log_Enabled As Boolean

    ''' <summary>Append False starts a new file, True adds to the one there.</summary>
    Public Sub New(ByVal Append As Boolean, ByVal Name As String, ByVal Level As LEVEL)
        Dim Folder As String = Path.Combine(Application.StartupPath, "Logs")
        Directory.CreateDirectory(Folder)
        Log_Path = Path.Combine(Folder, Name & ".log")
        Log_Level = Level
        If Not Append Then File.WriteAllText(Log_Path, "")
    End Sub

    Public Sub Enable()
        Log_Enabled = True
    End Sub

    Public Sub SetLevel(ByVal Level As LEVEL)
        Log_Level = Level
    End Sub

    Public Sub Write(ByVal Message As String, Optional ByVal Level As LEVEL = LEVEL._NORMAL)
        If Not Log_Enabled OrElse Level > Log_Level Then Exit Sub
        File.AppendAllText(Log_Path, Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & Level.ToString.TrimStart("_"c) & "] " & Message & Environment.NewLine)
    End Sub

End Class
