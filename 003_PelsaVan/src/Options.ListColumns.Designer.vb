Partial Class Options
    Inherits System.Windows.Forms.Form

    Protected WithEvents Language As System.Windows.Forms.ColumnHeader
    Protected WithEvents Version As System.Windows.Forms.ColumnHeader
    Protected WithEvents Auteur As System.Windows.Forms.ColumnHeader
    Protected WithEvents SaveName As System.Windows.Forms.ColumnHeader
    Protected WithEvents Profile As System.Windows.Forms.ColumnHeader
    Protected WithEvents SaveDate As System.Windows.Forms.ColumnHeader
    Protected WithEvents Flag As System.Windows.Forms.ColumnHeader
    Protected WithEvents Fichier As System.Windows.Forms.ColumnHeader
    Protected WithEvents FileName As System.Windows.Forms.ColumnHeader
    Protected WithEvents Repertoire As System.Windows.Forms.ColumnHeader

End Class
