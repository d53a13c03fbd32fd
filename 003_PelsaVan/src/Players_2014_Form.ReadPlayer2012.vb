Imports Be.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms


Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Méthodes PES2012"


    ''' <summary>
    ''' Brings one .player12 record into row index of Table_Players_2014. A 2012 record has the
    ''' 2013 layout (Player12 is a Player13), so it goes through LireDataPlayer_2013, which writes
    ''' the 2014 columns that the import options select.
    ''' </summary>
    Public Sub LireDataPlayer_2012(ByVal source As Byte(), ByVal index As Integer)
        pl12.playerData = source
        ' The older record has nothing for S15 to S26, so those it would bring in are cleared.
        pl12.S15 = False
        pl12.S17 = False
        pl12.S19 = False
        pl12.S22 = False
        pl12.S26 = False
        LireDataPlayer_2013(index, pl12.playerData)
    End Sub

#End Region
End Class
