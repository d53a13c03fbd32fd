Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Each field starts as Nothing, so using a column before an instance is assigned to it throws
    ''' a NullReferenceException.
    ''' </summary>
    Friend WithEvents DataColumn3921 As System.Data.DataColumn
    ''' <summary>
    ''' Because each field is declared WithEvents, Visual Basic wraps it in a property. Assigning a
    ''' new DataColumn detaches any Handles-clause handlers from the previous instance and attaches
    ''' them to the new one. Always replace a column through this field rather than through a
    ''' separate variable, or those handlers stay with the old object.
    ''' </summary>
    Friend WithEvents DataColumn3922 As System.Data.DataColumn
    Friend WithEvents DataColumn3923 As System.Data.DataColumn
    Friend WithEvents DataColumn3924 As System.Data.DataColumn
    Friend WithEvents DataColumn3925 As System.Data.DataColumn
    Friend WithEvents DataColumn3926 As System.Data.DataColumn
    Friend WithEvents DataColumn3927 As System.Data.DataColumn
    Friend WithEvents DataColumn3928 As System.Data.DataColumn
    Friend WithEvents DataColumn3929 As System.Data.DataColumn
    Friend WithEvents DataColumn3930 As System.Data.DataColumn
    Friend WithEvents DataColumn3931 As System.Data.DataColumn
    Friend WithEvents DataColumn3932 As System.Data.DataColumn
    Friend WithEvents DataColumn3933 As System.Data.DataColumn
    Friend WithEvents DataColumn3934 As System.Data.DataColumn
    Friend WithEvents DataColumn3935 As System.Data.DataColumn
    Friend WithEvents DataColumn3936 As System.Data.DataColumn
    ''' <summary>
    ''' Friend scope makes these columns reachable from any code in the same assembly, but not from
    ''' outside it. The partial declarations of Main_2014_Form merge into one type, so every other
    ''' part of the form reads and writes these same fields.
    ''' </summary>
    Friend WithEvents DataColumn3937 As System.Data.DataColumn
    Friend WithEvents DataColumn3938 As System.Data.DataColumn
    Friend WithEvents DataColumn3939 As System.Data.DataColumn
    Friend WithEvents DataColumn3940 As System.Data.DataColumn
    Friend WithEvents DataColumn3941 As System.Data.DataColumn
    Friend WithEvents DataColumn3942 As System.Data.DataColumn
    Friend WithEvents DataColumn3943 As System.Data.DataColumn
    Friend WithEvents DataColumn3944 As System.Data.DataColumn
    Friend WithEvents DataColumn3945 As System.Data.DataColumn
    Friend WithEvents DataColumn3946 As System.Data.DataColumn
    Friend WithEvents DataColumn3947 As System.Data.DataColumn
    Friend WithEvents DataColumn3948 As System.Data.DataColumn
    Friend WithEvents DataColumn3949 As System.Data.DataColumn
    Friend WithEvents DataColumn3950 As System.Data.DataColumn
    Friend WithEvents DataColumn3951 As System.Data.DataColumn
    ''' <summary>
    ''' A DataColumn instance can sit in only one DataTable's Columns collection at a time. Adding
    ''' one of these fields to a second table while it still belongs to the first throws an
    ''' ArgumentException, so each table that needs the column must get its own instance.
    ''' </summary>
    Friend WithEvents DataColumn3952 As System.Data.DataColumn
    Friend WithEvents DataColumn3953 As System.Data.DataColumn
    Friend WithEvents DataColumn3954 As System.Data.DataColumn
    Friend WithEvents DataColumn3955 As System.Data.DataColumn
    Friend WithEvents DataColumn3956 As System.Data.DataColumn
    Friend WithEvents DataColumn3957 As System.Data.DataColumn
    Friend WithEvents DataColumn3958 As System.Data.DataColumn
    Friend WithEvents DataColumn3959 As System.Data.DataColumn
    Friend WithEvents DataColumn3960 As System.Data.DataColumn
    Friend WithEvents DataColumn3961 As System.Data.DataColumn
    Friend WithEvents DataColumn3962 As System.Data.DataColumn
    Friend WithEvents DataColumn3963 As System.Data.DataColumn
    Friend WithEvents DataColumn3964 As System.Data.DataColumn
    Friend WithEvents DataColumn3965 As System.Data.DataColumn
    Friend WithEvents DataColumn3966 As System.Data.DataColumn
    ''' <summary>
    ''' The order of these declarations has no effect on a column's ordinal in a table. The ordinal
    ''' comes from the order in which Columns.Add is called, so reordering these lines is harmless,
    ''' but reordering the Add calls changes positional lookups.
    ''' </summary>
    Friend WithEvents DataColumn3967 As System.Data.DataColumn
    Friend WithEvents DataColumn3968 As System.Data.DataColumn
    Friend WithEvents DataColumn3969 As System.Data.DataColumn
    Friend WithEvents DataColumn3970 As System.Data.DataColumn
    Friend WithEvents DataColumn3971 As System.Data.DataColumn
    Friend WithEvents DataColumn3972 As System.Data.DataColumn
    Friend WithEvents DataColumn3973 As System.Data.DataColumn
    Friend WithEvents DataColumn3974 As System.Data.DataColumn
    Friend WithEvents DataColumn3975 As System.Data.DataColumn
    Friend WithEvents DataColumn3976 As System.Data.DataColumn
    Friend WithEvents DataColumn3977 As System.Data.DataColumn
    Friend WithEvents DataColumn3978 As System.Data.DataColumn
    Friend WithEvents DataColumn3979 As System.Data.DataColumn
    Friend WithEvents DataColumn3980 As System.Data.DataColumn
    Friend WithEvents DataColumn3981 As System.Data.DataColumn
    ''' <summary>
    ''' The fields are numbered 3921 through 3997, seventy-seven in all. Visual Basic binds Handles
    ''' clauses and other references by name at compile time, so renaming any one field means
    ''' updating every reference to it across the partial class, or the build fails.
    ''' </summary>
    Friend WithEvents DataColumn3982 As System.Data.DataColumn
    Friend WithEvents DataColumn3983 As System.Data.DataColumn
    Friend WithEvents DataColumn3984 As System.Data.DataColumn
    Friend WithEvents DataColumn3985 As System.Data.DataColumn
    Friend WithEvents DataColumn3986 As System.Data.DataColumn
    Friend WithEvents DataColumn3987 As System.Data.DataColumn
    Friend WithEvents DataColumn3988 As System.Data.DataColumn
    Friend WithEvents DataColumn3989 As System.Data.DataColumn
    Friend WithEvents DataColumn3990 As System.Data.DataColumn
    Friend WithEvents DataColumn3991 As System.Data.DataColumn
    Friend WithEvents DataColumn3992 As System.Data.DataColumn
    Friend WithEvents DataColumn3993 As System.Data.DataColumn
    Friend WithEvents DataColumn3994 As System.Data.DataColumn
    Friend WithEvents DataColumn3995 As System.Data.DataColumn
    Friend WithEvents DataColumn3996 As System.Data.DataColumn
    ''' <summary>
    ''' Setting a field to Nothing only detaches its event handlers. It does not remove the column
    ''' from a table it was already added to, and that table keeps the column until Columns.Remove
    ''' is called on it.
    ''' </summary>
    Friend WithEvents DataColumn3997 As System.Data.DataColumn
End Class
