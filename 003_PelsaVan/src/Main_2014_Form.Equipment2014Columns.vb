' Declares fields of the main form that hold DataTable and DataColumn objects; nothing here
' creates, fills or links them, so each field stays Nothing until something assigns it. Every
' field is Friend WithEvents, so a handler in the class whose Handles clause names a field follows
' whatever object that field currently holds. A type name found in more than one imported
' namespace must be qualified where it is used, or the reference is ambiguous.
Imports PES2014.DataBase
Imports PES2011.DataBase
Imports Be.Windows.Forms
Imports PES_DB_Tool

Imports PROEVO.DB.PES2012

Partial Public Class Main_2014_Form

    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' The order of these declarations does not join a column to a table. A column belongs to a
    ''' table only once it is added to that table's Columns collection. Adding a column that already
    ''' belongs to one table to another table throws.
    ''' </summary>
    Friend WithEvents DataColumn5829 As DataColumn
    Friend WithEvents DataColumn5830 As DataColumn
    Friend WithEvents DataColumn5831 As DataColumn
    Friend WithEvents DataColumn5832 As DataColumn
    Friend WithEvents DataColumn5833 As DataColumn
    Friend WithEvents DataColumn5834 As DataColumn
    Friend WithEvents DataColumn5835 As DataColumn
    Friend WithEvents DataColumn5836 As DataColumn
    Friend WithEvents DataColumn5837 As DataColumn
    Friend WithEvents DataColumn5838 As DataColumn
    Friend WithEvents DataColumn5839 As DataColumn
    ''' <summary>
    ''' Assigning a different DataTable here moves any Handles-bound event handlers from the old
    ''' table to the new one. Assigning Nothing leaves those handlers attached to no object.
    ''' </summary>
    Friend WithEvents Table_ID_Teams_2014 As DataTable
    Friend WithEvents DataColumn5840 As DataColumn
    Friend WithEvents DataColumn5841 As DataColumn
    Friend WithEvents DataColumn5842 As DataColumn
    Friend WithEvents DataColumn5843 As DataColumn
    Friend WithEvents DataColumn5844 As DataColumn
    ''' <summary>
    ''' Numbered tables follow the same rules as the named ones: they start with no columns or rows.
    ''' </summary>
    Friend WithEvents DataTable57 As DataTable
    Friend WithEvents Table_Callnames_2014 As DataTable
    Friend WithEvents DataColumn5845 As DataColumn
    Friend WithEvents DataColumn5846 As DataColumn
    Friend WithEvents DataColumn5847 As DataColumn
    Friend WithEvents DataColumn5848 As DataColumn
    Friend WithEvents DataColumn5849 As DataColumn
    Friend WithEvents DataColumn5850 As DataColumn
    Friend WithEvents DataColumn5851 As DataColumn
    Friend WithEvents DataColumn5852 As DataColumn
    Friend WithEvents DataColumn5853 As DataColumn
    Friend WithEvents DataTable59 As DataTable
    Friend WithEvents DataColumn5854 As DataColumn
    Friend WithEvents DataColumn5855 As DataColumn
    Friend WithEvents DataColumn5856 As DataColumn
    Friend WithEvents DataColumn5857 As DataColumn
    Friend WithEvents DataColumn5858 As DataColumn
    Friend WithEvents DataColumn5859 As DataColumn
    Friend WithEvents DataColumn5860 As DataColumn
    Friend WithEvents DataColumn5861 As DataColumn
    Friend WithEvents DataColumn5862 As DataColumn
    Friend WithEvents DataColumn5863 As DataColumn
    Friend WithEvents DataColumn5864 As DataColumn
    Friend WithEvents DataColumn5865 As DataColumn
    Friend WithEvents DataColumn5866 As DataColumn
    Friend WithEvents DataColumn5867 As DataColumn
    Friend WithEvents DataColumn5868 As DataColumn
    Friend WithEvents DataColumn5869 As DataColumn
    Friend WithEvents DataColumn5870 As DataColumn
    Friend WithEvents DataColumn5871 As DataColumn
    Friend WithEvents DataColumn5872 As DataColumn
    Friend WithEvents DataColumn5873 As DataColumn
    Friend WithEvents DataColumn5874 As DataColumn
    Friend WithEvents DataColumn5875 As DataColumn
    ''' <summary>
    ''' Replacing this table object does not carry over columns or rows from the old one. Each
    ''' column has to be added again, and a column still in the old table must be removed from it
    ''' first.
    ''' </summary>
    Friend WithEvents Table_Boots_2014 As DataTable
    Friend WithEvents DataColumn5876 As DataColumn
    Friend WithEvents DataColumn5877 As DataColumn
    Friend WithEvents DataColumn5878 As DataColumn
    Friend WithEvents DataColumn5879 As DataColumn
    Friend WithEvents DataColumn5880 As DataColumn
    Friend WithEvents DataColumn5881 As DataColumn
    Friend WithEvents DataColumn5882 As DataColumn
    Friend WithEvents DataColumn5883 As DataColumn
    Friend WithEvents DataColumn5884 As DataColumn
    Friend WithEvents DataColumn5885 As DataColumn
    Friend WithEvents DataColumn5886 As DataColumn
    Friend WithEvents DataColumn5887 As DataColumn
    Friend WithEvents DataColumn5888 As DataColumn
    Friend WithEvents Table_Balls_2014 As DataTable
    Friend WithEvents DataColumn5889 As DataColumn
    Friend WithEvents DataColumn5890 As DataColumn
    Friend WithEvents DataColumn5891 As DataColumn
    Friend WithEvents DataColumn5892 As DataColumn
    Friend WithEvents DataColumn5893 As DataColumn
    Friend WithEvents DataColumn5894 As DataColumn
    Friend WithEvents DataColumn5895 As DataColumn
    Friend WithEvents DataColumn5896 As DataColumn
    Friend WithEvents DataColumn5897 As DataColumn
    Friend WithEvents Table_Kits_2014 As DataTable
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace this field. Replacing it
    ''' rewires its WithEvents handlers just as it would inside the form.
    ''' </summary>
    Friend WithEvents DataColumn5898 As DataColumn

End Class
