Imports System.Runtime.InteropServices.Marshal
Imports System.Resources
Imports System.Media
Imports Un4seen.Bass
Imports Queens_ImageControl
Imports System.Data.OleDb
Imports System.Net.WebRequestMethods
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports nQuant
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended



End Class
