Namespace Global.PESLib.Player

    ''' <summary>
    ''' Base form of the editor's windows (Main_2014_Form, Editeur, Global_Editing_2014_Form,
    ''' PES_DB_2014_Form). It holds the components container that their designer code fills.
    ''' </summary>
    Public Class FormExtended
        Inherits System.Windows.Forms.Form

        Protected components As System.ComponentModel.IContainer

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
