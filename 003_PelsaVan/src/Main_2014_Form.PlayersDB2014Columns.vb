' Declares, as one part of the partial form class, Friend fields that hold DataTable and
' DataColumn objects from System.Data. No code in this part creates, fills or links them. Because
' the fields are WithEvents, any method in the class can attach to their events through Handles
' clauses, and assigning a new object to a field moves those handlers to it. Each field stays
' Nothing until the class assigns it, so code that reads a field must run after that assignment.
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' These twelve columns come before any table field in this part. Their position does not tie
    ''' them to a table, since a column belongs to whichever table's Columns collection it is added
    ''' to.
    ''' </summary>
    Friend WithEvents DataColumn5754 As DataColumn
    Friend WithEvents DataColumn5755 As DataColumn
    Friend WithEvents DataColumn5756 As DataColumn
    Friend WithEvents DataColumn5757 As DataColumn
    Friend WithEvents DataColumn5758 As DataColumn
    Friend WithEvents DataColumn5759 As DataColumn
    Friend WithEvents DataColumn5760 As DataColumn
    Friend WithEvents DataColumn5761 As DataColumn
    Friend WithEvents DataColumn5762 As DataColumn
    Friend WithEvents DataColumn5763 As DataColumn
    Friend WithEvents DataColumn5764 As DataColumn
    Friend WithEvents DataColumn5765 As DataColumn

    ''' <summary>
    ''' DataTable53 is followed by twenty-six column fields, 5767 through 5792. Friend access lets
    ''' other types in the same assembly read or replace them, and replacing one also rebinds its
    ''' WithEvents handlers.
    ''' </summary>
    Friend WithEvents DataTable53 As DataTable
    Friend WithEvents DataColumn5767 As DataColumn
    Friend WithEvents DataColumn5768 As DataColumn
    Friend WithEvents DataColumn5769 As DataColumn
    Friend WithEvents DataColumn5770 As DataColumn
    Friend WithEvents DataColumn5771 As DataColumn
    Friend WithEvents DataColumn5772 As DataColumn
    Friend WithEvents DataColumn5773 As DataColumn
    Friend WithEvents DataColumn5774 As DataColumn
    Friend WithEvents DataColumn5775 As DataColumn
    Friend WithEvents DataColumn5776 As DataColumn
    Friend WithEvents DataColumn5777 As DataColumn
    Friend WithEvents DataColumn5778 As DataColumn
    Friend WithEvents DataColumn5779 As DataColumn
    Friend WithEvents DataColumn5780 As DataColumn
    Friend WithEvents DataColumn5781 As DataColumn
    Friend WithEvents DataColumn5782 As DataColumn
    Friend WithEvents DataColumn5783 As DataColumn
    Friend WithEvents DataColumn5784 As DataColumn
    Friend WithEvents DataColumn5785 As DataColumn
    Friend WithEvents DataColumn5786 As DataColumn
    Friend WithEvents DataColumn5787 As DataColumn
    Friend WithEvents DataColumn5788 As DataColumn
    Friend WithEvents DataColumn5789 As DataColumn
    Friend WithEvents DataColumn5790 As DataColumn
    Friend WithEvents DataColumn5791 As DataColumn
    Friend WithEvents DataColumn5792 As DataColumn

    ''' <summary>
    ''' Four column fields, 5793 through 5796, follow the logos table field.
    ''' </summary>
    Friend WithEvents Table_Logos_2014 As DataTable
    Friend WithEvents DataColumn5793 As DataColumn
    Friend WithEvents DataColumn5794 As DataColumn
    Friend WithEvents DataColumn5795 As DataColumn
    Friend WithEvents DataColumn5796 As DataColumn

    ''' <summary>
    ''' Thirty-two column fields, 5797 through 5828, follow this table field. Renaming any of them
    ''' breaks every Handles clause and reference that uses the old name.
    ''' </summary>
    Friend WithEvents Table_PES_Players_Database_2014 As DataTable
    Friend WithEvents DataColumn5797 As DataColumn
    Friend WithEvents DataColumn5798 As DataColumn
    Friend WithEvents DataColumn5799 As DataColumn
    Friend WithEvents DataColumn5800 As DataColumn
    Friend WithEvents DataColumn5801 As DataColumn
    Friend WithEvents DataColumn5802 As DataColumn
    Friend WithEvents DataColumn5803 As DataColumn
    Friend WithEvents DataColumn5804 As DataColumn
    Friend WithEvents DataColumn5805 As DataColumn
    Friend WithEvents DataColumn5806 As DataColumn
    Friend WithEvents DataColumn5807 As DataColumn
    Friend WithEvents DataColumn5808 As DataColumn
    Friend WithEvents DataColumn5809 As DataColumn
    Friend WithEvents DataColumn5810 As DataColumn
    Friend WithEvents DataColumn5811 As DataColumn
    Friend WithEvents DataColumn5812 As DataColumn
    Friend WithEvents DataColumn5813 As DataColumn
    Friend WithEvents DataColumn5814 As DataColumn
    Friend WithEvents DataColumn5815 As DataColumn
    Friend WithEvents DataColumn5816 As DataColumn
    Friend WithEvents DataColumn5817 As DataColumn
    Friend WithEvents DataColumn5818 As DataColumn
    Friend WithEvents DataColumn5819 As DataColumn
    Friend WithEvents DataColumn5820 As DataColumn
    Friend WithEvents DataColumn5821 As DataColumn
    Friend WithEvents DataColumn5822 As DataColumn
    Friend WithEvents DataColumn5823 As DataColumn
    Friend WithEvents DataColumn5824 As DataColumn
    Friend WithEvents DataColumn5825 As DataColumn
    Friend WithEvents DataColumn5826 As DataColumn
    Friend WithEvents DataColumn5827 As DataColumn
    Friend WithEvents DataColumn5828 As DataColumn

End Class
