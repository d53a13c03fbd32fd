Imports System.IO

''' <summary>
''' Fields and routines of Editeur that its other files use and none declared.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ' Kitserver GDB: the stadium and ball maps being read or written, a stadium's info file, and the
    ' split lines of the maps and of the face list.
    Dim FilenameMapStadium As String
    Dim FilenameMapBall As String
    Dim FilenameGDBBall As String
    Dim swGDBMapStadium As StreamWriter
    Dim swGDBMapBall As StreamWriter
    Dim swFileInfo As StreamWriter
    Dim tbStadium As String()
    Dim tbBalls As String()
    Dim tbFaces As String()
    Dim tbFacesGDB As String()
    Dim rowFaceGDB As DataRow
    Dim rowShowBoots As DataRow

    ''' <summary>
    ''' Alpha of each palette entry of the last 8-bit image ConvertirImageEnPNG converted, one byte
    ''' per entry: the data of the PNG tRNS chunk TransparenceAlphaPNG adds.
    ''' </summary>
    Dim tRNSpng As Byte()

    ''' <summary>
    ''' Number of ticked skill card boxes, kept by their CheckedChanged handlers.
    ''' </summary>
    Dim Count_Cards As Integer

End Class
