Option Strict Off
Option Explicit On

#Region "Imports"

Imports ComponentFactory
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Workspace
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Ribbon
Imports PES2014Lib
Imports PESLib.Player
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports PelsaVan.Editeur.FreeImage
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.PowerPacks
Imports Queens_ImageControl
Imports System.Security.Cryptography

#End Region

#Region "Namespace"
#End Region
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Code Générer par le concepteur Windows Form"

#Region "Fonctions"

#End Region

#End Region

End Class
