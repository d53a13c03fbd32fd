Imports System.IO

''' <summary>
''' Balls database files of the editor's database modes: the data file is unpacked into src_Balls,
''' which Editeur.Refresh_List_Balls reads into TableBalls; the DLC preview file fills
''' Block_Extra_DLC_Balls_Preview.
''' </summary>
Public Class Expand_Balls

    Public Sub Load_Balls_Data(ByVal Path_File As String)
        src_Balls = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_File))
        Editeur.Refresh_List_Balls()
    End Sub

    Public Sub Load_Extra_DLC_Balls_Preview(ByVal Path_File As String)
        src_Extra_DLC_Balls_Preview = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_File))
        Expand_Boots.Read_Images(src_Extra_DLC_Balls_Preview, Block_Extra_DLC_Balls_Preview)
    End Sub

End Class
