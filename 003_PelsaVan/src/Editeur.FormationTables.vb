Imports PESDirectLib
Imports PERLib
Imports PES2014Lib
Imports PES2014Lib.Constantes.Editeur
Imports PESEditeurLib
Imports WeifenLuo.WinFormsUI.Docking
Imports PESLib
Imports PESLib.Constantes
Imports PESLib.Utilities
Imports PESLib.Player
Imports PESLib.MacroComplexe
Imports PESLib.UtilitiesForm
Imports PESLib.UtilitiesFile
Imports PESLib.UtilitiesImages
Imports PESLib.UtilitiesString
Imports Tee_Photo_Studio
Imports nQuant
Imports System.Math
Imports System.Data.OleDb
Imports PESLib.Player.EditeurConstantes
Imports DevExpress.XtraEditors.Controls


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' Column fields are declared one per line with no link to any table. A DataColumn joins a
    ''' table only when it is added to that table's Columns collection, and it can belong to at most
    ''' one table at a time. Adding one of these objects to a second table while it is still in the
    ''' first throws an ArgumentException.
    ''' </summary>
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn75 As System.Data.DataColumn
    Friend WithEvents DataColumn76 As System.Data.DataColumn
    Friend WithEvents DataColumn77 As System.Data.DataColumn
    Friend WithEvents DataColumn78 As System.Data.DataColumn
    Friend WithEvents DataColumn79 As System.Data.DataColumn
    Friend WithEvents DataColumn80 As System.Data.DataColumn
    Friend WithEvents DataColumn81 As System.Data.DataColumn
    Friend WithEvents DataColumn82 As System.Data.DataColumn
    Friend WithEvents DataColumn83 As System.Data.DataColumn
    Friend WithEvents DataColumn84 As System.Data.DataColumn
    Friend WithEvents DataColumn85 As System.Data.DataColumn
    Friend WithEvents DataColumn86 As System.Data.DataColumn
    Friend WithEvents DataColumn87 As System.Data.DataColumn
    Friend WithEvents DataColumn88 As System.Data.DataColumn
    Friend WithEvents DataColumn89 As System.Data.DataColumn
    Friend WithEvents DataColumn90 As System.Data.DataColumn
    ''' <summary>
    ''' TableFormationTmp2 sits among the column fields, but its place in the declarations gives it
    ''' no columns. Its schema is whatever columns end up in its own Columns collection.
    ''' </summary>
    Friend WithEvents TableFormationTmp2 As System.Data.DataTable
    Friend WithEvents DataColumn91 As System.Data.DataColumn
    Friend WithEvents DataColumn92 As System.Data.DataColumn
    Friend WithEvents DataColumn93 As System.Data.DataColumn
    Friend WithEvents DataColumn94 As System.Data.DataColumn
    Friend WithEvents DataColumn95 As System.Data.DataColumn
    Friend WithEvents DataColumn96 As System.Data.DataColumn
    Friend WithEvents DataColumn97 As System.Data.DataColumn
    Friend WithEvents DataColumn98 As System.Data.DataColumn
    Friend WithEvents DataColumn99 As System.Data.DataColumn
    Friend WithEvents DataColumn100 As System.Data.DataColumn
    Friend WithEvents DataColumn101 As System.Data.DataColumn
    Friend WithEvents DataColumn102 As System.Data.DataColumn
    Friend WithEvents DataColumn103 As System.Data.DataColumn
    Friend WithEvents DataColumn104 As System.Data.DataColumn
    Friend WithEvents DataColumn105 As System.Data.DataColumn
    Friend WithEvents DataColumn106 As System.Data.DataColumn
    Friend WithEvents DataColumn107 As System.Data.DataColumn
    ''' <summary>
    ''' The numeric suffixes jump here and again further down, so the numbers do not show how many
    ''' columns exist or which table each column belongs to.
    ''' </summary>
    Friend WithEvents DataColumn198 As System.Data.DataColumn
    Friend WithEvents DataColumn199 As System.Data.DataColumn
    Friend WithEvents DataColumn200 As System.Data.DataColumn
    Friend WithEvents DataColumn201 As System.Data.DataColumn
    Friend WithEvents DataColumn202 As System.Data.DataColumn
    Friend WithEvents DataColumn203 As System.Data.DataColumn
    Friend WithEvents DataColumn204 As System.Data.DataColumn
    Friend WithEvents DataColumn205 As System.Data.DataColumn
    Friend WithEvents DataColumn206 As System.Data.DataColumn
    Friend WithEvents DataColumn207 As System.Data.DataColumn
    Friend WithEvents DataColumn208 As System.Data.DataColumn
    Friend WithEvents DataColumn209 As System.Data.DataColumn
    Friend WithEvents DataColumn210 As System.Data.DataColumn
    Friend WithEvents DataColumn275 As System.Data.DataColumn
    Friend WithEvents DataColumn276 As System.Data.DataColumn
    Friend WithEvents DataColumn277 As System.Data.DataColumn
    Friend WithEvents DataColumn278 As System.Data.DataColumn
    Friend WithEvents DataColumn279 As System.Data.DataColumn
    Friend WithEvents DataColumn280 As System.Data.DataColumn
    Friend WithEvents DataColumn281 As System.Data.DataColumn
    Friend WithEvents DataColumn282 As System.Data.DataColumn
    Friend WithEvents DataColumn283 As System.Data.DataColumn
    Friend WithEvents DataColumn284 As System.Data.DataColumn
    Friend WithEvents DataColumn285 As System.Data.DataColumn
    Friend WithEvents DataColumn286 As System.Data.DataColumn
    Friend WithEvents DataColumn287 As System.Data.DataColumn
    Friend WithEvents DataColumn288 As System.Data.DataColumn
    Friend WithEvents DataColumn289 As System.Data.DataColumn
    ''' <summary>
    ''' Being Friend, this field and the others can be read and reassigned by any code in the same
    ''' assembly, not only by the form. Reassigning a WithEvents field moves its Handles bindings to
    ''' the newly assigned table.
    ''' </summary>
    Friend WithEvents TableFormationListPlayer As System.Data.DataTable
    Friend WithEvents DataColumn290 As System.Data.DataColumn
    Friend WithEvents DataColumn291 As System.Data.DataColumn
    Friend WithEvents DataColumn292 As System.Data.DataColumn
    ''' <summary>
    ''' TableNationalite is a DataTable reference only, and this declaration defines no schema or
    ''' rows for it.
    ''' </summary>
    Friend WithEvents TableNationalite As System.Data.DataTable
End Class
