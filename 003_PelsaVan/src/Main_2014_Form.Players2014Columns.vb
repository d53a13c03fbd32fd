' Declares, inside the partial main form class, the Table_Players_2014 DataTable field and a run
' of DataColumn fields, all declared WithEvents. Nothing here creates, configures or fills them,
' so each stays Nothing until the class assigns it an instance. Because of WithEvents, assigning a
' field detaches any Handles-clause handlers of the class from the old object and attaches them to
' the new one. Holding a column in a field does not add it to Table_Players_2014, since a column
' joins a table only through that table's Columns collection.
Imports PESLib
Imports Queens_ImageControl
Imports FreeImageNET
Imports System.Drawing.Drawing2D
Imports BinFileUtility

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Declaration"

    ''' <summary>
    ''' A DataColumn can belong to only one DataTable at a time. Adding the column held by one of
    ''' these fields to a second table's Columns collection throws an ArgumentException, so using
    ''' the same data in another table needs a new DataColumn.
    ''' </summary>
    Friend WithEvents DataColumn3636 As System.Data.DataColumn
    Friend WithEvents DataColumn3637 As System.Data.DataColumn
    ''' <summary>
    ''' This field is Public while the column fields are Friend, so code in other assemblies can
    ''' reach the table but not these column references. A handler bound to this field through
    ''' WithEvents keeps firing only while the field still points to the same DataTable instance.
    ''' </summary>
    Public WithEvents Table_Players_2014 As System.Data.DataTable
    Friend WithEvents DataColumn3638 As System.Data.DataColumn
    Friend WithEvents DataColumn3639 As System.Data.DataColumn
    Friend WithEvents DataColumn3640 As System.Data.DataColumn
    Friend WithEvents DataColumn3641 As System.Data.DataColumn
    Friend WithEvents DataColumn3642 As System.Data.DataColumn
    Friend WithEvents DataColumn3643 As System.Data.DataColumn
    Friend WithEvents DataColumn3644 As System.Data.DataColumn
    Friend WithEvents DataColumn3645 As System.Data.DataColumn
    Friend WithEvents DataColumn3646 As System.Data.DataColumn
    Friend WithEvents DataColumn3647 As System.Data.DataColumn
    Friend WithEvents DataColumn3648 As System.Data.DataColumn
    Friend WithEvents DataColumn3649 As System.Data.DataColumn
    Friend WithEvents DataColumn3650 As System.Data.DataColumn
    Friend WithEvents DataColumn3651 As System.Data.DataColumn
    Friend WithEvents DataColumn3652 As System.Data.DataColumn
    Friend WithEvents DataColumn3653 As System.Data.DataColumn
    Friend WithEvents DataColumn3654 As System.Data.DataColumn
    Friend WithEvents DataColumn3655 As System.Data.DataColumn
    Friend WithEvents DataColumn3656 As System.Data.DataColumn
    Friend WithEvents DataColumn3657 As System.Data.DataColumn
    Friend WithEvents DataColumn3658 As System.Data.DataColumn
    Friend WithEvents DataColumn3659 As System.Data.DataColumn
    Friend WithEvents DataColumn3660 As System.Data.DataColumn
    Friend WithEvents DataColumn3661 As System.Data.DataColumn
    Friend WithEvents DataColumn3662 As System.Data.DataColumn
    Friend WithEvents DataColumn3663 As System.Data.DataColumn
    Friend WithEvents DataColumn3664 As System.Data.DataColumn
    Friend WithEvents DataColumn3665 As System.Data.DataColumn
    Friend WithEvents DataColumn3666 As System.Data.DataColumn
    Friend WithEvents DataColumn3667 As System.Data.DataColumn
    Friend WithEvents DataColumn3668 As System.Data.DataColumn
    Friend WithEvents DataColumn3669 As System.Data.DataColumn
    Friend WithEvents DataColumn3670 As System.Data.DataColumn
    Friend WithEvents DataColumn3671 As System.Data.DataColumn
    Friend WithEvents DataColumn3672 As System.Data.DataColumn
    Friend WithEvents DataColumn3673 As System.Data.DataColumn
    Friend WithEvents DataColumn3674 As System.Data.DataColumn
    Friend WithEvents DataColumn3675 As System.Data.DataColumn
    Friend WithEvents DataColumn3676 As System.Data.DataColumn
    Friend WithEvents DataColumn3677 As System.Data.DataColumn
    Friend WithEvents DataColumn3678 As System.Data.DataColumn
    Friend WithEvents DataColumn3679 As System.Data.DataColumn
    Friend WithEvents DataColumn3680 As System.Data.DataColumn
    Friend WithEvents DataColumn3681 As System.Data.DataColumn
    Friend WithEvents DataColumn3682 As System.Data.DataColumn
    Friend WithEvents DataColumn3683 As System.Data.DataColumn
    Friend WithEvents DataColumn3684 As System.Data.DataColumn
    Friend WithEvents DataColumn3685 As System.Data.DataColumn
    Friend WithEvents DataColumn3686 As System.Data.DataColumn
    Friend WithEvents DataColumn3687 As System.Data.DataColumn
    Friend WithEvents DataColumn3688 As System.Data.DataColumn
    Friend WithEvents DataColumn3689 As System.Data.DataColumn
    Friend WithEvents DataColumn3690 As System.Data.DataColumn
    Friend WithEvents DataColumn3691 As System.Data.DataColumn
    Friend WithEvents DataColumn3692 As System.Data.DataColumn
    Friend WithEvents DataColumn3693 As System.Data.DataColumn
    ''' <summary>
    ''' These fields follow the same rules as the earlier run: Friend access, WithEvents binding,
    ''' and Nothing until assigned.
    ''' </summary>
    Friend WithEvents DataColumn3723 As System.Data.DataColumn
    Friend WithEvents DataColumn3724 As System.Data.DataColumn
    Friend WithEvents DataColumn3725 As System.Data.DataColumn
    Friend WithEvents DataColumn3726 As System.Data.DataColumn
    Friend WithEvents DataColumn3727 As System.Data.DataColumn
    Friend WithEvents DataColumn3728 As System.Data.DataColumn
    Friend WithEvents DataColumn3729 As System.Data.DataColumn
    Friend WithEvents DataColumn3730 As System.Data.DataColumn
    Friend WithEvents DataColumn3731 As System.Data.DataColumn
    Friend WithEvents DataColumn3732 As System.Data.DataColumn
    Friend WithEvents DataColumn3733 As System.Data.DataColumn
    Friend WithEvents DataColumn3734 As System.Data.DataColumn
    Friend WithEvents DataColumn3735 As System.Data.DataColumn
    Friend WithEvents DataColumn3736 As System.Data.DataColumn
    Friend WithEvents DataColumn3737 As System.Data.DataColumn
    Friend WithEvents DataColumn3738 As System.Data.DataColumn
    Friend WithEvents DataColumn3739 As System.Data.DataColumn
    ''' <summary>
    ''' This is the last column field of the region. A column added to the table needs its own field
    ''' here only if code refers to it by field name or handles its events, because the table's
    ''' Columns collection already holds the columns themselves.
    ''' </summary>
    Friend WithEvents DataColumn3740 As System.Data.DataColumn
#End Region

End Class
