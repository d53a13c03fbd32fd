' Declares form-level DataColumn fields and one DataTable field for the Editeur form as one part
' of that partial class, so the class's other code can refer to these objects by name. The
' declarations create no objects: each field starts as Nothing, so code that reads a column's
' properties or adds it to a table must run only after the field has been given an instance.
' Because each field is Friend, any code in the same assembly can reach these objects, not only
' the form.
Imports System.Data.OleDb
Imports PESInfo.Lib
Imports PESDatabase.DB
Imports PESInfo
Imports PESLib
Imports PES2014Lib.Lib
Imports PES2014Lib.Player
Imports PES2014Lib
Imports PES2014Lib.Generators
Imports System.Drawing
Imports PROEVOEditor
Imports System.Data.SqlClient
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Components"

    ''' <summary>
    ''' WithEvents lets methods in any part of the class handle this column's events with a Handles
    ''' clause. Assigning a new DataColumn to the field moves those handlers from the old object to
    ''' the new one, and setting the field to Nothing detaches them. Every declaration below follows
    ''' the same pattern, so renaming a field means renaming it in each Handles clause and
    ''' assignment that uses it.
    ''' </summary>
    Friend WithEvents DataColumn1333 As System.Data.DataColumn
    Friend WithEvents DataColumn1334 As System.Data.DataColumn
    Friend WithEvents DataColumn1335 As System.Data.DataColumn
    Friend WithEvents DataColumn1336 As System.Data.DataColumn
    Friend WithEvents DataColumn1337 As System.Data.DataColumn
    Friend WithEvents DataColumn1338 As System.Data.DataColumn
    Friend WithEvents DataColumn1339 As System.Data.DataColumn
    Friend WithEvents DataColumn1340 As System.Data.DataColumn
    Friend WithEvents DataColumn1341 As System.Data.DataColumn
    Friend WithEvents DataColumn1342 As System.Data.DataColumn
    Friend WithEvents DataColumn1343 As System.Data.DataColumn
    Friend WithEvents DataColumn1344 As System.Data.DataColumn
    Friend WithEvents DataColumn1345 As System.Data.DataColumn
    Friend WithEvents DataColumn1346 As System.Data.DataColumn
    Friend WithEvents DataColumn1347 As System.Data.DataColumn
    Friend WithEvents DataColumn1348 As System.Data.DataColumn
    Friend WithEvents DataColumn1349 As System.Data.DataColumn
    Friend WithEvents DataColumn1350 As System.Data.DataColumn
    Friend WithEvents DataColumn1351 As System.Data.DataColumn
    Friend WithEvents DataColumn1352 As System.Data.DataColumn
    Friend WithEvents DataColumn1353 As System.Data.DataColumn
    Friend WithEvents DataColumn1354 As System.Data.DataColumn
    Friend WithEvents DataColumn1355 As System.Data.DataColumn
    Friend WithEvents DataColumn1356 As System.Data.DataColumn
    Friend WithEvents DataColumn1357 As System.Data.DataColumn
    Friend WithEvents DataColumn1358 As System.Data.DataColumn
    Friend WithEvents DataColumn1359 As System.Data.DataColumn
    Friend WithEvents DataColumn1360 As System.Data.DataColumn
    Friend WithEvents DataColumn1361 As System.Data.DataColumn
    Friend WithEvents DataColumn1362 As System.Data.DataColumn
    Friend WithEvents DataColumn1363 As System.Data.DataColumn
    Friend WithEvents DataColumn1364 As System.Data.DataColumn
    Friend WithEvents DataColumn1365 As System.Data.DataColumn
    Friend WithEvents DataColumn1366 As System.Data.DataColumn
    Friend WithEvents DataColumn1367 As System.Data.DataColumn
    Friend WithEvents DataColumn1368 As System.Data.DataColumn
    Friend WithEvents DataColumn1369 As System.Data.DataColumn
    Friend WithEvents DataColumn1370 As System.Data.DataColumn
    Friend WithEvents DataColumn1371 As System.Data.DataColumn
    Friend WithEvents DataColumn1372 As System.Data.DataColumn
    Friend WithEvents DataColumn1373 As System.Data.DataColumn
    Friend WithEvents DataColumn1374 As System.Data.DataColumn
    Friend WithEvents DataColumn1375 As System.Data.DataColumn
    Friend WithEvents DataColumn1376 As System.Data.DataColumn
    Friend WithEvents DataColumn1377 As System.Data.DataColumn
    Friend WithEvents DataColumn1378 As System.Data.DataColumn
    Friend WithEvents DataColumn1379 As System.Data.DataColumn
    Friend WithEvents DataColumn1380 As System.Data.DataColumn
    Friend WithEvents DataColumn1381 As System.Data.DataColumn
    Friend WithEvents DataColumn1382 As System.Data.DataColumn
    ''' <summary>
    ''' The order of these declarations does not set the order of columns in any table. A column's
    ''' position comes from when it is added to a table's Columns collection.
    ''' </summary>
    Friend WithEvents DataColumn1391 As System.Data.DataColumn
    Friend WithEvents DataColumn1394 As System.Data.DataColumn
    Friend WithEvents DataColumn1395 As System.Data.DataColumn
    Friend WithEvents DataColumn1396 As System.Data.DataColumn
    Friend WithEvents DataColumn1397 As System.Data.DataColumn
    Friend WithEvents DataColumn1398 As System.Data.DataColumn
    Friend WithEvents DataColumn1399 As System.Data.DataColumn
    Friend WithEvents DataColumn1400 As System.Data.DataColumn
    Friend WithEvents DataColumn1401 As System.Data.DataColumn
    Friend WithEvents DataColumn1402 As System.Data.DataColumn
    Friend WithEvents DataColumn1403 As System.Data.DataColumn
    Friend WithEvents DataColumn1404 As System.Data.DataColumn
    Friend WithEvents DataColumn1405 As System.Data.DataColumn
    Friend WithEvents DataColumn1406 As System.Data.DataColumn
    Friend WithEvents DataColumn1407 As System.Data.DataColumn
    Friend WithEvents DataColumn1408 As System.Data.DataColumn
    Friend WithEvents DataColumn1409 As System.Data.DataColumn
    Friend WithEvents DataColumn1410 As System.Data.DataColumn
    Friend WithEvents DataColumn1411 As System.Data.DataColumn
    Friend WithEvents DataColumn1412 As System.Data.DataColumn
    Friend WithEvents DataColumn1413 As System.Data.DataColumn
    Friend WithEvents DataColumn1414 As System.Data.DataColumn
    Friend WithEvents DataColumn1415 As System.Data.DataColumn
    Friend WithEvents DataColumn1418 As System.Data.DataColumn
    ''' <summary>
    ''' A DataColumn can belong to only one table's Columns collection at a time. Adding a column
    ''' that already belongs to another table throws an ArgumentException, so a column must be
    ''' removed from its current table before it goes into this one. Adding a column whose name is
    ''' already used in the table throws a DuplicateNameException.
    ''' </summary>
    Friend WithEvents dtTeam_OF2 As System.Data.DataTable
    Friend WithEvents DataColumn1419 As System.Data.DataColumn
    ''' <summary>
    ''' A column added to dtTeam_OF2 gets the next ordinal, counting from zero. For example, if the
    ''' table already holds 3 columns, the one added next gets Ordinal 3.
    ''' </summary>
    Friend WithEvents DataColumn1420 As System.Data.DataColumn

#End Region

End Class
