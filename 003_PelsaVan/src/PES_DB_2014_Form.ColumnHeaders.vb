' Declares four column header fields for this partial form, marked WithEvents so Handles clauses
' can bind to their events.
Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

    Protected WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader

End Class
