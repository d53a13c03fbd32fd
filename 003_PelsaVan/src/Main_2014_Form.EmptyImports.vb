Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports PESInfo.Lib
Imports System.Media
Imports PES2014Lib
Imports KnownColor = System.Drawing.KnownColor



Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended
End Class
