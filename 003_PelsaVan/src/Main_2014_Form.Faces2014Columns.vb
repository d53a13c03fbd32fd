' Declares, as part of the form class, a block of ADO.NET DataColumn fields and one DataTable
' field, with no logic of its own. Each field is Friend WithEvents, so code elsewhere in the
' assembly can reach it and the form can handle its events through Handles clauses. Every field
' holds Nothing until it is assigned, so code that reads one must run after it has been set.
Imports System.IO
Imports File = System.IO.File
Imports PES2014Lib.PES2014DB
Imports PES2014Lib
Imports PESLib
Imports System.Drawing.Imaging

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a different DataColumn to one moves any
    ''' Handles-clause handlers from the old instance to the new one, and setting the field to
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents DataColumn3828 As DataColumn
    Friend WithEvents DataColumn3829 As DataColumn
    Friend WithEvents DataColumn3830 As DataColumn
    Friend WithEvents DataColumn3831 As DataColumn
    Friend WithEvents DataColumn3832 As DataColumn
    Friend WithEvents DataColumn3833 As DataColumn
    Friend WithEvents DataColumn3834 As DataColumn
    Friend WithEvents DataColumn3835 As DataColumn
    Friend WithEvents DataColumn3836 As DataColumn
    Friend WithEvents DataColumn3837 As DataColumn
    Friend WithEvents DataColumn3838 As DataColumn
    Friend WithEvents DataColumn3839 As DataColumn
    Friend WithEvents DataColumn3840 As DataColumn
    Friend WithEvents DataColumn3841 As DataColumn
    Friend WithEvents DataColumn3842 As DataColumn
    Friend WithEvents DataColumn3843 As DataColumn
    Friend WithEvents DataColumn3844 As DataColumn
    Friend WithEvents DataColumn3845 As DataColumn
    Friend WithEvents DataColumn3846 As DataColumn
    Friend WithEvents DataColumn3847 As DataColumn
    Friend WithEvents DataColumn3848 As DataColumn
    Friend WithEvents DataColumn3849 As DataColumn
    Friend WithEvents DataColumn3850 As DataColumn
    Friend WithEvents DataColumn3851 As DataColumn
    Friend WithEvents DataColumn3852 As DataColumn
    Friend WithEvents DataColumn3853 As DataColumn
    Friend WithEvents DataColumn3854 As DataColumn
    Friend WithEvents DataColumn3855 As DataColumn
    Friend WithEvents DataColumn3856 As DataColumn
    Friend WithEvents DataColumn3857 As DataColumn
    Friend WithEvents DataColumn3858 As DataColumn
    Friend WithEvents DataColumn3859 As DataColumn
    Friend WithEvents DataColumn3860 As DataColumn
    Friend WithEvents DataColumn3861 As DataColumn
    Friend WithEvents DataColumn3862 As DataColumn
    Friend WithEvents DataColumn3863 As DataColumn
    Friend WithEvents DataColumn3864 As DataColumn
    Friend WithEvents DataColumn3865 As DataColumn
    Friend WithEvents DataColumn3866 As DataColumn
    Friend WithEvents DataColumn3867 As DataColumn
    Friend WithEvents DataColumn3868 As DataColumn
    Friend WithEvents DataColumn3869 As DataColumn
    Friend WithEvents DataColumn3870 As DataColumn
    Friend WithEvents DataColumn3871 As DataColumn
    Friend WithEvents DataColumn3872 As DataColumn
    Friend WithEvents DataColumn3873 As DataColumn
    Friend WithEvents DataColumn3874 As DataColumn
    Friend WithEvents DataColumn3875 As DataColumn
    Friend WithEvents DataColumn3876 As DataColumn
    Friend WithEvents DataColumn3877 As DataColumn
    Friend WithEvents DataColumn3878 As DataColumn
    Friend WithEvents DataColumn3879 As DataColumn
    Friend WithEvents DataColumn3880 As DataColumn
    Friend WithEvents DataColumn3881 As DataColumn
    Friend WithEvents DataColumn3882 As DataColumn
    Friend WithEvents DataColumn3883 As DataColumn
    Friend WithEvents DataColumn3884 As DataColumn
    Friend WithEvents DataColumn3885 As DataColumn
    Friend WithEvents DataColumn3886 As DataColumn
    Friend WithEvents DataColumn3887 As DataColumn
    Friend WithEvents DataColumn3888 As DataColumn
    Friend WithEvents DataColumn3889 As DataColumn
    Friend WithEvents DataColumn3890 As DataColumn
    Friend WithEvents DataColumn3891 As DataColumn
    Friend WithEvents DataColumn3892 As DataColumn
    Friend WithEvents DataColumn3893 As DataColumn
    Friend WithEvents DataColumn3894 As DataColumn
    Friend WithEvents DataColumn3911 As DataColumn
    Friend WithEvents DataColumn3912 As DataColumn
    ''' <summary>
    ''' This is the only DataTable in the block; a DataTable raises row and column change events,
    ''' which WithEvents lets the form handle by name. Its position among the columns does not tie
    ''' any column to it, since a DataColumn's Table property is set only once the column is added
    ''' to a table's Columns collection.
    ''' </summary>
    Friend WithEvents Table_Teams_2014 As DataTable
    ''' <summary>
    ''' Adding a column to a table's Columns collection fails with an ArgumentException if that
    ''' column already belongs to another DataTable, so each of these columns can be in only one
    ''' table at a time.
    ''' </summary>
    Friend WithEvents DataColumn3914 As DataColumn
    Friend WithEvents DataColumn3915 As DataColumn
    Friend WithEvents DataColumn3916 As DataColumn
    Friend WithEvents DataColumn3917 As DataColumn
    Friend WithEvents DataColumn3918 As DataColumn
    Friend WithEvents DataColumn3919 As DataColumn
    ''' <summary>
    ''' These fields are Friend rather than Private, so any code in the assembly can read them, and
    ''' renaming or removing one can break code outside this form.
    ''' </summary>
    Friend WithEvents DataColumn3920 As DataColumn
End Class
