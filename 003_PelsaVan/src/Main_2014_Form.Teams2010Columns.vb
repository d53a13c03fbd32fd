Imports PES2008Lib, PES2009Lib, PES2010Lib, PES2011Lib, PES2012Lib, PES2013Lib, PES2014Lib, StickyWindow
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Devices
Imports System.Drawing

Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Imports PelsaVan.PES2014DBLib
Imports zlib
Imports System.Drawing.Imaging
Imports System.Xml.Serialization
Imports PES2014DBLib
Imports DevExpress.XtraTab


Imports System.Media
Imports Un4seen.Bass
Imports PES2011DBLib
Imports PelsaVan.AddOnsFramework
Imports System.Timers

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended


#Region "Controls declaration"


    ''' <summary>
    ''' These fields are declared WithEvents, so any Handles clause naming one is bound to whatever
    ''' object the field currently holds. Assigning a new instance detaches those handlers from the
    ''' old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents DataColumn1422 As System.Data.DataColumn
    ''' <summary>
    ''' Each of these fields starts as Nothing, so code that reads a column's properties before an
    ''' instance has been assigned to the field raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents DataColumn1423 As System.Data.DataColumn
    Friend WithEvents DataColumn1424 As System.Data.DataColumn
    Friend WithEvents DataColumn1425 As System.Data.DataColumn
    Friend WithEvents DataColumn1426 As System.Data.DataColumn
    Friend WithEvents DataColumn1427 As System.Data.DataColumn
    Friend WithEvents DataColumn1428 As System.Data.DataColumn
    Friend WithEvents DataColumn1429 As System.Data.DataColumn
    Friend WithEvents DataColumn1430 As System.Data.DataColumn
    Friend WithEvents DataColumn1431 As System.Data.DataColumn
    Friend WithEvents DataColumn1432 As System.Data.DataColumn
    Friend WithEvents DataColumn1433 As System.Data.DataColumn
    Friend WithEvents DataColumn1434 As System.Data.DataColumn
    Friend WithEvents DataColumn1435 As System.Data.DataColumn
    Friend WithEvents DataColumn1436 As System.Data.DataColumn
    Friend WithEvents DataColumn1437 As System.Data.DataColumn
    Friend WithEvents DataColumn1438 As System.Data.DataColumn
    Friend WithEvents DataColumn1439 As System.Data.DataColumn
    Friend WithEvents DataColumn1440 As System.Data.DataColumn
    Friend WithEvents DataColumn1441 As System.Data.DataColumn
    Friend WithEvents DataColumn1442 As System.Data.DataColumn
    Friend WithEvents DataColumn1443 As System.Data.DataColumn
    ''' <summary>
    ''' Declaring a DataColumn field does not attach it to any table. The column becomes part of a
    ''' table's schema only once it is added to that DataTable's Columns collection, and ADO.NET
    ''' rejects adding a column object to a second table while it still belongs to the first.
    ''' </summary>
    Friend WithEvents DataColumn1444 As System.Data.DataColumn
    Friend WithEvents DataColumn1445 As System.Data.DataColumn
    Friend WithEvents DataColumn1446 As System.Data.DataColumn
    Friend WithEvents DataColumn1447 As System.Data.DataColumn
    Friend WithEvents DataColumn1448 As System.Data.DataColumn
    Friend WithEvents DataColumn1449 As System.Data.DataColumn
    Friend WithEvents DataColumn1450 As System.Data.DataColumn
    Friend WithEvents DataColumn1451 As System.Data.DataColumn
    Friend WithEvents DataColumn1452 As System.Data.DataColumn
    Friend WithEvents DataColumn1453 As System.Data.DataColumn
    Friend WithEvents DataColumn1454 As System.Data.DataColumn
    Friend WithEvents DataColumn1455 As System.Data.DataColumn
    Friend WithEvents DataColumn1456 As System.Data.DataColumn
    Friend WithEvents DataColumn1457 As System.Data.DataColumn
    Friend WithEvents DataColumn1458 As System.Data.DataColumn
    Friend WithEvents DataColumn1459 As System.Data.DataColumn
    Friend WithEvents DataColumn1460 As System.Data.DataColumn
    Friend WithEvents DataColumn1461 As System.Data.DataColumn
    Friend WithEvents DataColumn1462 As System.Data.DataColumn
    Friend WithEvents DataColumn1463 As System.Data.DataColumn
    Friend WithEvents DataColumn1464 As System.Data.DataColumn
    Friend WithEvents DataColumn1465 As System.Data.DataColumn
    Friend WithEvents DataColumn1466 As System.Data.DataColumn
    Friend WithEvents DataColumn1467 As System.Data.DataColumn
    Friend WithEvents DataColumn1468 As System.Data.DataColumn
    ''' <summary>
    ''' Because these fields are Friend, code anywhere in the same assembly can assign a new column
    ''' to them. A table that already holds the old column keeps it, since the field and the table's
    ''' Columns collection are separate references to the object.
    ''' </summary>
    Friend WithEvents DataColumn1469 As System.Data.DataColumn
    Friend WithEvents DataColumn1470 As System.Data.DataColumn
    Friend WithEvents DataColumn1471 As System.Data.DataColumn
    Friend WithEvents DataColumn1472 As System.Data.DataColumn
    Friend WithEvents DataColumn1473 As System.Data.DataColumn
    Friend WithEvents DataColumn1474 As System.Data.DataColumn
    Friend WithEvents DataColumn1475 As System.Data.DataColumn
    Friend WithEvents DataColumn1476 As System.Data.DataColumn
    Friend WithEvents DataColumn1477 As System.Data.DataColumn
    Friend WithEvents DataColumn1478 As System.Data.DataColumn
    Friend WithEvents DataColumn1479 As System.Data.DataColumn
    Friend WithEvents DataColumn1480 As System.Data.DataColumn
    Friend WithEvents DataColumn1481 As System.Data.DataColumn
    Friend WithEvents DataColumn1482 As System.Data.DataColumn
    Friend WithEvents DataColumn1483 As System.Data.DataColumn
    Friend WithEvents DataColumn1484 As System.Data.DataColumn
    Friend WithEvents DataColumn1485 As System.Data.DataColumn
    Friend WithEvents DataColumn1486 As System.Data.DataColumn
    Friend WithEvents DataColumn1487 As System.Data.DataColumn
    Friend WithEvents DataColumn1488 As System.Data.DataColumn
    Friend WithEvents DataColumn1489 As System.Data.DataColumn
    Friend WithEvents DataColumn1490 As System.Data.DataColumn
    Friend WithEvents DataColumn1491 As System.Data.DataColumn
    ''' <summary>
    ''' Rows index a column by its ColumnName property or by its position, not by the field name, so
    ''' renaming a field here does not change how row values are looked up.
    ''' </summary>
    Friend WithEvents DataColumn1492 As System.Data.DataColumn
    ''' <summary>
    ''' This is the temporary table that holds formation data while an import runs. Its rows only
    ''' matter for the duration of that import.
    ''' </summary>
    Friend WithEvents TableFormationTMPImport_OF2 As System.Data.DataTable
    ''' <summary>
    ''' The order of these declarations has no effect on column order inside any table. That order
    ''' follows the sequence in which the columns are added to the table's Columns collection.
    ''' </summary>
    Friend WithEvents DataColumn1493 As System.Data.DataColumn
    Friend WithEvents DataColumn1494 As System.Data.DataColumn
    Friend WithEvents DataColumn1495 As System.Data.DataColumn
    Friend WithEvents DataColumn1496 As System.Data.DataColumn
    ''' <summary>
    ''' Removing or renaming a field here breaks, at compile time, any Handles clause or other code
    ''' that names it. The column object itself can still be reached through the Columns collection
    ''' of a table it was added to.
    ''' </summary>
    Friend WithEvents DataColumn1497 As System.Data.DataColumn


#End Region


End Class
