Imports System.Windows.Forms.ToolStripItem
Imports PESLib
Imports PESLib.Player

Partial Class Main_2014_Form
    Inherits FormExtended

    Friend WithEvents DataColumn1498 As System.Data.DataColumn
    Friend WithEvents DataColumn1499 As System.Data.DataColumn
    Friend WithEvents DataColumn1500 As System.Data.DataColumn
    Friend WithEvents DataColumn1501 As System.Data.DataColumn
    Friend WithEvents DataColumn1502 As System.Data.DataColumn
    Friend WithEvents DataColumn1503 As System.Data.DataColumn
    Friend WithEvents DataColumn1504 As System.Data.DataColumn
    Friend WithEvents DataColumn1505 As System.Data.DataColumn
    Friend WithEvents DataColumn1506 As System.Data.DataColumn
    Friend WithEvents DataColumn1507 As System.Data.DataColumn
    Friend WithEvents DataColumn1508 As System.Data.DataColumn
    Friend WithEvents DataColumn1509 As System.Data.DataColumn
    Friend WithEvents DataColumn1510 As System.Data.DataColumn
    Friend WithEvents DataColumn1511 As System.Data.DataColumn
    Friend WithEvents DataColumn1512 As System.Data.DataColumn
    Friend WithEvents DataColumn1513 As System.Data.DataColumn
    Friend WithEvents DataColumn1514 As System.Data.DataColumn
    Friend WithEvents DataColumn1515 As System.Data.DataColumn
    Friend WithEvents DataColumn1516 As System.Data.DataColumn
    Friend WithEvents DataColumn1517 As System.Data.DataColumn
    Friend WithEvents DataColumn1518 As System.Data.DataColumn
    Friend WithEvents DataColumn1519 As System.Data.DataColumn
    Friend WithEvents DataColumn1520 As System.Data.DataColumn
    Friend WithEvents DataColumn1521 As System.Data.DataColumn
    Friend WithEvents DataColumn1522 As System.Data.DataColumn
    Friend WithEvents DataColumn1523 As System.Data.DataColumn
    Friend WithEvents DataColumn1524 As System.Data.DataColumn
    Friend WithEvents DataColumn1525 As System.Data.DataColumn
    Friend WithEvents DataColumn1526 As System.Data.DataColumn
    Friend WithEvents DataColumn1527 As System.Data.DataColumn
    Friend WithEvents DataColumn1528 As System.Data.DataColumn
    Friend WithEvents DataColumn1529 As System.Data.DataColumn
    Friend WithEvents DataColumn1530 As System.Data.DataColumn
    Friend WithEvents DataColumn1531 As System.Data.DataColumn
    Friend WithEvents DataColumn1532 As System.Data.DataColumn
    Friend WithEvents DataColumn1533 As System.Data.DataColumn
    Friend WithEvents DataColumn1534 As System.Data.DataColumn
    Friend WithEvents DataColumn1535 As System.Data.DataColumn
    Friend WithEvents DataColumn1536 As System.Data.DataColumn
    Friend WithEvents DataColumn1537 As System.Data.DataColumn
    Friend WithEvents DataColumn1538 As System.Data.DataColumn
    Friend WithEvents DataColumn1539 As System.Data.DataColumn
    Friend WithEvents DataColumn1540 As System.Data.DataColumn
    Friend WithEvents DataColumn1541 As System.Data.DataColumn
    Friend WithEvents DataColumn1542 As System.Data.DataColumn
    Friend WithEvents DataColumn1543 As System.Data.DataColumn
    Friend WithEvents DataColumn1544 As System.Data.DataColumn
    Friend WithEvents DataColumn1545 As System.Data.DataColumn
    Friend WithEvents DataColumn1546 As System.Data.DataColumn
    Friend WithEvents DataColumn1547 As System.Data.DataColumn
    Friend WithEvents DataColumn1548 As System.Data.DataColumn
    Friend WithEvents DataColumn1549 As System.Data.DataColumn
    Friend WithEvents DataColumn1550 As System.Data.DataColumn
    Friend WithEvents DataColumn1551 As System.Data.DataColumn
    Friend WithEvents DataColumn1552 As System.Data.DataColumn
    Friend WithEvents DataTable15 As System.Data.DataTable
    Friend WithEvents DataColumn1553 As System.Data.DataColumn
    Friend WithEvents DataColumn1554 As System.Data.DataColumn
    Friend WithEvents DataColumn1555 As System.Data.DataColumn
    Friend WithEvents DataColumn1556 As System.Data.DataColumn
    Friend WithEvents DataColumn1557 As System.Data.DataColumn
    Friend WithEvents DataColumn1558 As System.Data.DataColumn
    Friend WithEvents DataColumn1559 As System.Data.DataColumn
    Friend WithEvents DataColumn1560 As System.Data.DataColumn
    Friend WithEvents DataColumn1561 As System.Data.DataColumn
    Friend WithEvents DataColumn1562 As System.Data.DataColumn
    Friend WithEvents DataColumn1563 As System.Data.DataColumn
    Friend WithEvents DataColumn1564 As System.Data.DataColumn
    Friend WithEvents DataColumn1565 As System.Data.DataColumn
    Friend WithEvents DataColumn1566 As System.Data.DataColumn
    Friend WithEvents DataColumn1567 As System.Data.DataColumn
    Friend WithEvents DataColumn1568 As System.Data.DataColumn
    Friend WithEvents DataColumn1569 As System.Data.DataColumn
    Friend WithEvents DataColumn1570 As System.Data.DataColumn
    Friend WithEvents DataColumn1571 As System.Data.DataColumn
    Friend WithEvents DataColumn1572 As System.Data.DataColumn
    Friend WithEvents DataColumn1573 As System.Data.DataColumn
End Class
