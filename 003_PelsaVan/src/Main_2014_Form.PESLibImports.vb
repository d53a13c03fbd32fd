Imports PES2014Lib
Imports PESLib.Player
Imports PESLib.FreeKick
Imports PESLib
Imports PESLib.Stadium
Imports PESLib.Commentaries
Imports PESLib.Form_PES
Imports PelsaVan.Main_2014_Form
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Toolkit
Imports PelsaVan.Common_Script
Imports Queens_ImageControl
Imports PES2014Lib.PES2014_Images
Imports PES2014Lib.DAT
Imports PES2014Lib.Common
Imports PES2014Lib.PES2014_Images.Info

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended
End Class
