' Declares an empty Save_Kits method on the main form that takes a byte array.
Imports PelsaVan.PES2014Lib.PESPlayer
Partial Public Class _Main_Form

#Region "Sauvegarde"

    Private Sub Save_Kits(ByVal source As Byte())


    End Sub

#End Region


End Class
