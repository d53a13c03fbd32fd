Imports PES2008Lib.ClassPES2008
Imports PES2009Lib.ClassPes2009
Imports PES2010Lib.ClassPES2010
Imports PES2011Lib.ClassPES2011
Imports PES2012Lib.ClassPES2012
Imports PES2013Lib.ClassPES2013
Imports PES2014Lib.ClassPES2014
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports PelsaVan.PESLib.Player
Imports PelsaVan.PESLib.Team
Imports PelsaVan.PESLib.Kit
Imports PelsaVan.PESLib.Link

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


End Class
