' Declares Save_Auto_Liens and Sauvegarder on the main form; both take a byte array and have empty
' bodies.
Imports System.Data.OleDb
Imports PelsaVan.PES2014Lib.PESPlayer
Partial Public Class _Main_Form

#Region "Sauvegarde"

    Private Sub Save_Auto_Liens(ByVal source As Byte())

    End Sub

    Private Sub Sauvegarder(ByVal source As Byte())


    End Sub

#End Region


End Class
