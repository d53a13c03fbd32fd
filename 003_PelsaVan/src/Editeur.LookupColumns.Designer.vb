Imports PESEdit
Imports PESInfo.FileManager
Imports System.Drawing.Imaging
Imports Be.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports PESEdit.Ui
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    Friend WithEvents DataColumn1573 As System.Data.DataColumn
    Friend WithEvents DataColumn1574 As System.Data.DataColumn
    Friend WithEvents DataColumn1575 As System.Data.DataColumn
    Friend WithEvents DataColumn1576 As System.Data.DataColumn
    Friend WithEvents DataColumn1577 As System.Data.DataColumn
    Friend WithEvents DataColumn1578 As System.Data.DataColumn
    Friend WithEvents DataColumn1579 As System.Data.DataColumn
    Friend WithEvents DataColumn1580 As System.Data.DataColumn
    Friend WithEvents DataColumn1581 As System.Data.DataColumn
    Friend WithEvents DataColumn1582 As System.Data.DataColumn
    Friend WithEvents DataColumn1583 As System.Data.DataColumn
    Friend WithEvents DataColumn1584 As System.Data.DataColumn
    Friend WithEvents DataColumn1585 As System.Data.DataColumn
    Friend WithEvents DataColumn1586 As System.Data.DataColumn
    Friend WithEvents DataColumn1587 As System.Data.DataColumn
    Friend WithEvents DataColumn1588 As System.Data.DataColumn
    Friend WithEvents DataColumn1589 As System.Data.DataColumn
    Friend WithEvents DataColumn1590 As System.Data.DataColumn
    Friend WithEvents DataColumn1591 As System.Data.DataColumn
    Friend WithEvents DataColumn1592 As System.Data.DataColumn
    Friend WithEvents DataColumn1593 As System.Data.DataColumn
    Friend WithEvents DataColumn1594 As System.Data.DataColumn
    Friend WithEvents DataColumn1595 As System.Data.DataColumn
    Friend WithEvents DataColumn1596 As System.Data.DataColumn
    Friend WithEvents DataColumn1597 As System.Data.DataColumn
    Friend WithEvents DataColumn1598 As System.Data.DataColumn
    Friend WithEvents DataColumn1599 As System.Data.DataColumn
    Friend WithEvents DataColumn1600 As System.Data.DataColumn
    Friend WithEvents DataColumn1601 As System.Data.DataColumn
    Friend WithEvents DataColumn1602 As System.Data.DataColumn
    Friend WithEvents DataColumn1603 As System.Data.DataColumn
    Friend WithEvents DataColumn1604 As System.Data.DataColumn
    Friend WithEvents DataColumn1605 As System.Data.DataColumn
    Friend WithEvents DataColumn1606 As System.Data.DataColumn
    Friend WithEvents DataColumn1607 As System.Data.DataColumn
    Friend WithEvents DataColumn1608 As System.Data.DataColumn
    Friend WithEvents DataColumn1609 As System.Data.DataColumn
    Friend WithEvents DataColumn1610 As System.Data.DataColumn
    Friend WithEvents DataColumn1611 As System.Data.DataColumn
    Friend WithEvents DataColumn1612 As System.Data.DataColumn
    Friend WithEvents TableFormationListPlayer_OF2 As System.Data.DataTable
    Friend WithEvents DataColumn1613 As System.Data.DataColumn
    Friend WithEvents DataColumn1614 As System.Data.DataColumn
    Friend WithEvents DataColumn1615 As System.Data.DataColumn
    Friend WithEvents DataColumn1616 As System.Data.DataColumn
    Friend WithEvents DataTable17 As System.Data.DataTable
    Friend WithEvents DataColumn1617 As System.Data.DataColumn
    Friend WithEvents DataColumn1618 As System.Data.DataColumn
    Friend WithEvents DataColumn1619 As System.Data.DataColumn
    Friend WithEvents DataTable18 As System.Data.DataTable
    Friend WithEvents DataColumn1620 As System.Data.DataColumn
    Friend WithEvents DataColumn1621 As System.Data.DataColumn
    Friend WithEvents DataColumn1622 As System.Data.DataColumn
    Friend WithEvents DataTable19 As System.Data.DataTable
    Friend WithEvents DataColumn1623 As System.Data.DataColumn
    Friend WithEvents DataColumn1624 As System.Data.DataColumn
    Friend WithEvents DataTable20 As System.Data.DataTable
    Friend WithEvents DataColumn1625 As System.Data.DataColumn
    Friend WithEvents DataColumn1626 As System.Data.DataColumn
    Friend WithEvents DataTable21 As System.Data.DataTable
    Friend WithEvents DataColumn1627 As System.Data.DataColumn
    Friend WithEvents DataColumn1628 As System.Data.DataColumn
    Friend WithEvents DataTable22 As System.Data.DataTable
    Friend WithEvents DataTable23 As System.Data.DataTable
    Friend WithEvents DataColumn1629 As System.Data.DataColumn
    Friend WithEvents DataColumn1630 As System.Data.DataColumn
    Friend WithEvents DataColumn1631 As System.Data.DataColumn
    Friend WithEvents DataColumn1632 As System.Data.DataColumn
    Friend WithEvents DataColumn1633 As System.Data.DataColumn
    Friend WithEvents DataColumn1634 As System.Data.DataColumn
    Friend WithEvents DataColumn1635 As System.Data.DataColumn
    Friend WithEvents DataColumn1636 As System.Data.DataColumn
    Friend WithEvents DataColumn1637 As System.Data.DataColumn
    Friend WithEvents DataTable24 As System.Data.DataTable
    Friend WithEvents DataColumn1638 As System.Data.DataColumn
    Friend WithEvents DataColumn1639 As System.Data.DataColumn
    Friend WithEvents DataColumn1640 As System.Data.DataColumn
End Class
