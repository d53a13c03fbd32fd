' Declares a block of form-level fields: numbered data columns, the tableFMtoPES table, two
' background workers, and labels, a numeric box and text boxes whose names carry ML. Each field is
' Friend WithEvents, so any method of Main_2014_Form with a Handles clause naming one of them is
' hooked to that object's events when the field is assigned. The handler is unhooked when the
' field is reassigned or set to Nothing. The fields hold Nothing until assigned, so touching one
' earlier raises NullReferenceException.
Imports DevExpress.XtraTab
Imports DevExpress.XtraTabbedMdi
Imports PES2014Lib.Win32Functions
Imports DevExpress.XtraTreeList
Imports PES2014Lib.PESInfo
Imports PESLib.DirectX.Texture
Imports PESLib.DirectX.Misc
Imports PESLib.Player
Imports PESLib.Utils
Imports PES2014Lib
Imports PESLib.zlib
Imports System.Data.Odbc

Partial Public Class Main_2014_Form
    Inherits FormExtended

#Region "=> EVENTO DIVERSO"
    ''' <summary>
    ''' The numbers in these names do not follow declaration order: 1016 comes after 1019, and 1059
    ''' comes before 1053. Field order has no effect, so find a column by name, not by position
    ''' here.
    ''' </summary>
    Friend WithEvents DataColumn1013 As System.Data.DataColumn
    Friend WithEvents DataColumn1014 As System.Data.DataColumn
    Friend WithEvents DataColumn1015 As System.Data.DataColumn
    Friend WithEvents DataColumn1017 As System.Data.DataColumn
    Friend WithEvents DataColumn1018 As System.Data.DataColumn
    Friend WithEvents DataColumn1019 As System.Data.DataColumn
    Friend WithEvents DataColumn1016 As System.Data.DataColumn
    Friend WithEvents DataColumn1020 As System.Data.DataColumn
    Friend WithEvents DataColumn1021 As System.Data.DataColumn
    Friend WithEvents DataColumn1022 As System.Data.DataColumn
    Friend WithEvents DataColumn1023 As System.Data.DataColumn
    Friend WithEvents DataColumn1024 As System.Data.DataColumn
    Friend WithEvents DataColumn1025 As System.Data.DataColumn
    Friend WithEvents DataColumn1026 As System.Data.DataColumn
    Friend WithEvents DataColumn1027 As System.Data.DataColumn
    Friend WithEvents DataColumn1028 As System.Data.DataColumn
    Friend WithEvents DataColumn1029 As System.Data.DataColumn
    Friend WithEvents DataColumn1030 As System.Data.DataColumn
    Friend WithEvents DataColumn1031 As System.Data.DataColumn
    Friend WithEvents DataColumn1032 As System.Data.DataColumn
    Friend WithEvents DataColumn1033 As System.Data.DataColumn
    Friend WithEvents DataColumn1034 As System.Data.DataColumn
    Friend WithEvents DataColumn1035 As System.Data.DataColumn
    Friend WithEvents DataColumn1036 As System.Data.DataColumn
    Friend WithEvents DataColumn1037 As System.Data.DataColumn
    Friend WithEvents DataColumn1038 As System.Data.DataColumn
    Friend WithEvents DataColumn1039 As System.Data.DataColumn
    Friend WithEvents DataColumn1040 As System.Data.DataColumn
    Friend WithEvents DataColumn1041 As System.Data.DataColumn
    Friend WithEvents DataColumn1042 As System.Data.DataColumn
    Friend WithEvents DataColumn1043 As System.Data.DataColumn
    Friend WithEvents DataColumn1044 As System.Data.DataColumn
    Friend WithEvents DataColumn1045 As System.Data.DataColumn
    Friend WithEvents DataColumn1046 As System.Data.DataColumn
    Friend WithEvents DataColumn1047 As System.Data.DataColumn
    Friend WithEvents DataColumn1048 As System.Data.DataColumn
    Friend WithEvents DataColumn1049 As System.Data.DataColumn
    Friend WithEvents DataColumn1050 As System.Data.DataColumn
    Friend WithEvents DataColumn1051 As System.Data.DataColumn
    Friend WithEvents DataColumn1052 As System.Data.DataColumn
    Friend WithEvents DataColumn1059 As System.Data.DataColumn
    Friend WithEvents DataColumn1060 As System.Data.DataColumn
    Friend WithEvents DataColumn1053 As System.Data.DataColumn
    ''' <summary>
    ''' A DataColumn can sit in only one DataTable's Columns collection at a time, and adding one
    ''' that already has a table throws ArgumentException. So these columns cannot be shared between
    ''' tableFMtoPES and another table.
    ''' </summary>
    Friend WithEvents tableFMtoPES As System.Data.DataTable
    Friend WithEvents DataColumn1054 As System.Data.DataColumn
    Friend WithEvents DataColumn1055 As System.Data.DataColumn
    Friend WithEvents DataColumn1056 As System.Data.DataColumn
    Friend WithEvents DataColumn1057 As System.Data.DataColumn
    Friend WithEvents DataColumn1058 As System.Data.DataColumn
    Friend WithEvents DataColumn1061 As System.Data.DataColumn
    Friend WithEvents DataColumn1062 As System.Data.DataColumn
    Friend WithEvents DataColumn1063 As System.Data.DataColumn
    Friend WithEvents DataColumn1064 As System.Data.DataColumn
    Friend WithEvents DataColumn1065 As System.Data.DataColumn
    Friend WithEvents DataColumn1066 As System.Data.DataColumn
    Friend WithEvents DataColumn1067 As System.Data.DataColumn
    Friend WithEvents DataColumn1068 As System.Data.DataColumn
    Friend WithEvents DataColumn1069 As System.Data.DataColumn
    Friend WithEvents DataColumn1070 As System.Data.DataColumn
    Friend WithEvents DataColumn1071 As System.Data.DataColumn
    Friend WithEvents DataColumn1072 As System.Data.DataColumn
    Friend WithEvents DataColumn1073 As System.Data.DataColumn
    Friend WithEvents DataColumn1074 As System.Data.DataColumn
    Friend WithEvents DataColumn1075 As System.Data.DataColumn
    Friend WithEvents DataColumn1076 As System.Data.DataColumn
    Friend WithEvents DataColumn1077 As System.Data.DataColumn
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread-pool thread, so that handler must not touch
    ''' form controls directly. Calling RunWorkerAsync while IsBusy is True throws
    ''' InvalidOperationException, so each worker runs one job at a time, though the two may
    ''' overlap.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label935 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal held between Minimum and Maximum. Assigning outside that range throws
    ''' ArgumentOutOfRangeException; for example, 150 fails when Maximum is 100.
    ''' </summary>
    Friend WithEvents NUDMLMoney As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label874 As System.Windows.Forms.Label
    ''' <summary>
    ''' These text boxes return strings, so any numeric use needs a parse that can fail on empty or
    ''' non-numeric text.
    ''' </summary>
    Friend WithEvents TextBoxML_Season As System.Windows.Forms.TextBox
    Friend WithEvents Label992 As System.Windows.Forms.Label
    Friend WithEvents TextBoxML_League As System.Windows.Forms.TextBox
    Friend WithEvents Label993 As System.Windows.Forms.Label
    Friend WithEvents TextBoxML_Division As System.Windows.Forms.TextBox

#End Region

End Class
