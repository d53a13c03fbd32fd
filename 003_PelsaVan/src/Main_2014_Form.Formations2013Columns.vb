Imports PESInfo.Lib
Imports System.IO.Compression
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports PES2014Lib
Imports nQuant
Imports Vestris.ResourceLib
Imports ManagedWinapi.Windows
Imports System.Security.Cryptography
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause on them binds to whatever
    ''' object the field holds right now. Assigning a new DataColumn moves those handlers to it and
    ''' detaches them from the old one. Each field stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents DataColumn2983 As System.Data.DataColumn
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these columns, and a
    ''' replacement from anywhere still moves the Handles bindings, because Visual Basic routes
    ''' every assignment to a WithEvents field through a setter that removes handlers from the old
    ''' object and adds them to the new one.
    ''' </summary>
    Friend WithEvents DataColumn2984 As System.Data.DataColumn
    Friend WithEvents DataColumn2985 As System.Data.DataColumn
    Friend WithEvents DataColumn2986 As System.Data.DataColumn
    Friend WithEvents DataColumn2987 As System.Data.DataColumn
    Friend WithEvents DataColumn2988 As System.Data.DataColumn
    Friend WithEvents DataColumn2989 As System.Data.DataColumn
    Friend WithEvents DataColumn2990 As System.Data.DataColumn
    Friend WithEvents DataColumn2991 As System.Data.DataColumn
    Friend WithEvents DataColumn2992 As System.Data.DataColumn
    Friend WithEvents DataColumn2993 As System.Data.DataColumn
    Friend WithEvents DataColumn2994 As System.Data.DataColumn
    Friend WithEvents DataColumn2995 As System.Data.DataColumn
    Friend WithEvents DataColumn2996 As System.Data.DataColumn
    Friend WithEvents DataColumn2997 As System.Data.DataColumn
    Friend WithEvents DataColumn2998 As System.Data.DataColumn
    ''' <summary>
    ''' Reading one of these fields works like reading an ordinary field, so code that uses a
    ''' column's members must allow for Nothing first, or the access throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents DataColumn2999 As System.Data.DataColumn
    Friend WithEvents DataColumn3000 As System.Data.DataColumn
    Friend WithEvents DataColumn3001 As System.Data.DataColumn
    Friend WithEvents DataColumn3002 As System.Data.DataColumn
    Friend WithEvents DataColumn3003 As System.Data.DataColumn
    Friend WithEvents DataColumn3004 As System.Data.DataColumn
    Friend WithEvents DataColumn3005 As System.Data.DataColumn
    Friend WithEvents DataColumn3006 As System.Data.DataColumn
    Friend WithEvents DataColumn3007 As System.Data.DataColumn
    Friend WithEvents DataColumn3008 As System.Data.DataColumn
    Friend WithEvents DataColumn3009 As System.Data.DataColumn
    Friend WithEvents DataColumn3010 As System.Data.DataColumn
    Friend WithEvents DataColumn3011 As System.Data.DataColumn
    ''' <summary>
    ''' Because Main_2014_Form is declared Partial, these fields belong to the same single type as
    ''' members declared in any other Partial declaration of the class, so a field name reused there
    ''' would be a duplicate-declaration error.
    ''' </summary>
    Friend WithEvents DataColumn3063 As System.Data.DataColumn
    Friend WithEvents DataColumn3064 As System.Data.DataColumn
    Friend WithEvents DataColumn3065 As System.Data.DataColumn
    Friend WithEvents DataColumn3066 As System.Data.DataColumn
    Friend WithEvents DataColumn3067 As System.Data.DataColumn
    Friend WithEvents DataColumn3068 As System.Data.DataColumn
    Friend WithEvents DataColumn3069 As System.Data.DataColumn
    Friend WithEvents DataColumn3100 As System.Data.DataColumn
    Friend WithEvents DataColumn3101 As System.Data.DataColumn
    Friend WithEvents DataColumn3109 As System.Data.DataColumn
    Friend WithEvents DataColumn3110 As System.Data.DataColumn
    Friend WithEvents DataColumn3111 As System.Data.DataColumn
    Friend WithEvents DataColumn3112 As System.Data.DataColumn
    ''' <summary>
    ''' The full System.Data.DataColumn name keeps these declarations independent of the Imports
    ''' list above, none of which brings System.Data into scope by name.
    ''' </summary>
    Friend WithEvents DataColumn3329 As System.Data.DataColumn
    Friend WithEvents DataColumn3330 As System.Data.DataColumn
    Friend WithEvents DataColumn3331 As System.Data.DataColumn
    Friend WithEvents DataColumn3332 As System.Data.DataColumn
    Friend WithEvents DataColumn3333 As System.Data.DataColumn
    Friend WithEvents DataColumn3334 As System.Data.DataColumn
    Friend WithEvents DataColumn3335 As System.Data.DataColumn
    Friend WithEvents DataColumn3336 As System.Data.DataColumn
    Friend WithEvents DataColumn3337 As System.Data.DataColumn
    Friend WithEvents DataColumn3338 As System.Data.DataColumn
    ''' <summary>
    ''' A DataColumn held here can belong to at most one DataTable's Columns collection at a time,
    ''' so adding the same column object to a second table fails until it is removed from the first.
    ''' </summary>
    Friend WithEvents DataColumn3339 As System.Data.DataColumn
End Class
