Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Variables Designer"
    ''' <summary>
    ''' These fields are Nothing until a DataColumn is assigned to them, so any code that reads one
    ''' earlier gets a NullReferenceException. Because they are WithEvents, assigning a different
    ''' column to a field detaches any Handles-bound handlers from the old instance and attaches
    ''' them to the new one. Friend access lets other code in the same assembly use these columns,
    ''' so renaming or removing one can break references outside this file.
    ''' </summary>
    Friend WithEvents DataColumn5300 As DataColumn
    ''' <summary>
    ''' Every field in this run follows the rules in the summary above, and the number in each name
    ''' is only part of an identifier: nothing in these declarations ties it to a column's ordinal
    ''' or position inside any DataTable, so code must not work out where a column sits from its
    ''' suffix.
    ''' </summary>
    Friend WithEvents DataColumn5301 As DataColumn
    Friend WithEvents DataColumn5302 As DataColumn
    Friend WithEvents DataColumn5303 As DataColumn
    Friend WithEvents DataColumn5304 As DataColumn
    Friend WithEvents DataColumn5305 As DataColumn
    Friend WithEvents DataColumn5306 As DataColumn
    Friend WithEvents DataColumn5307 As DataColumn
    Friend WithEvents DataColumn5308 As DataColumn
    Friend WithEvents DataColumn5309 As DataColumn
    Friend WithEvents DataColumn5310 As DataColumn
    Friend WithEvents DataColumn5311 As DataColumn
    Friend WithEvents DataColumn5312 As DataColumn
    Friend WithEvents DataColumn5313 As DataColumn
    ''' <summary>
    ''' Because the class is Partial, these names share one member scope with every other part of
    ''' Main_2014_Form, so declaring another member with any of these names in any part of the class
    ''' stops compilation.
    ''' </summary>
    Friend WithEvents DataColumn5314 As DataColumn
    Friend WithEvents DataColumn5315 As DataColumn
    Friend WithEvents DataColumn5316 As DataColumn
    Friend WithEvents DataColumn5317 As DataColumn
    Friend WithEvents DataColumn5318 As DataColumn
    Friend WithEvents DataColumn5319 As DataColumn
    Friend WithEvents DataColumn5320 As DataColumn
    Friend WithEvents DataColumn5321 As DataColumn
    Friend WithEvents DataColumn5322 As DataColumn
    Friend WithEvents DataColumn5323 As DataColumn
    Friend WithEvents DataColumn5324 As DataColumn
    Friend WithEvents DataColumn5325 As DataColumn
    Friend WithEvents DataColumn5326 As DataColumn
    Friend WithEvents DataColumn5327 As DataColumn
    Friend WithEvents DataColumn5328 As DataColumn
    Friend WithEvents DataColumn5329 As DataColumn
    Friend WithEvents DataColumn5330 As DataColumn
    ''' <summary>
    ''' Visual Basic compiles each WithEvents variable as a property over a hidden backing field
    ''' whose name starts with an underscore, so reflection code that looks up a field by the plain
    ''' name gets no match and must look for the property instead.
    ''' </summary>
    Friend WithEvents DataColumn5331 As DataColumn
    Friend WithEvents DataColumn5332 As DataColumn
    Friend WithEvents DataColumn5333 As DataColumn
    Friend WithEvents DataColumn5334 As DataColumn
    Friend WithEvents DataColumn5335 As DataColumn
    Friend WithEvents DataColumn5336 As DataColumn
    Friend WithEvents DataColumn5337 As DataColumn
    Friend WithEvents DataColumn5338 As DataColumn
    Friend WithEvents DataColumn5339 As DataColumn
    Friend WithEvents DataColumn5340 As DataColumn
    Friend WithEvents DataColumn5341 As DataColumn
    Friend WithEvents DataColumn5342 As DataColumn
    Friend WithEvents DataColumn5343 As DataColumn
    Friend WithEvents DataColumn5344 As DataColumn
    Friend WithEvents DataColumn5345 As DataColumn
    Friend WithEvents DataColumn5346 As DataColumn
    Friend WithEvents DataColumn5347 As DataColumn
    Friend WithEvents DataColumn5348 As DataColumn
    ''' <summary>
    ''' The WithEvents setter removes handlers from the old object before storing the new one and
    ''' adds them after. Assigning the same column again therefore leaves each handler attached
    ''' once, not twice, and assigning Nothing leaves no handler attached.
    ''' </summary>
    Friend WithEvents DataColumn5349 As DataColumn
    Friend WithEvents DataColumn5350 As DataColumn
    Friend WithEvents DataColumn5351 As DataColumn
    Friend WithEvents DataColumn5352 As DataColumn
    Friend WithEvents DataColumn5353 As DataColumn
    Friend WithEvents DataColumn5354 As DataColumn
    Friend WithEvents DataColumn5355 As DataColumn
    Friend WithEvents DataColumn5356 As DataColumn
    Friend WithEvents DataColumn5357 As DataColumn
    Friend WithEvents DataColumn5358 As DataColumn
    Friend WithEvents DataColumn5359 As DataColumn
    Friend WithEvents DataColumn5360 As DataColumn
    Friend WithEvents DataColumn5361 As DataColumn
    Friend WithEvents DataColumn5362 As DataColumn
    Friend WithEvents DataColumn5363 As DataColumn
    Friend WithEvents DataColumn5364 As DataColumn
    Friend WithEvents DataColumn5365 As DataColumn
    Friend WithEvents DataColumn5366 As DataColumn
    Friend WithEvents DataColumn5367 As DataColumn
    Friend WithEvents DataColumn5368 As DataColumn
    Friend WithEvents DataColumn5369 As DataColumn
    Friend WithEvents DataColumn5370 As DataColumn
    Friend WithEvents DataColumn5371 As DataColumn
    Friend WithEvents DataColumn5372 As DataColumn
    Friend WithEvents DataColumn5373 As DataColumn
    Friend WithEvents DataColumn5374 As DataColumn
    Friend WithEvents DataColumn5375 As DataColumn
    ''' <summary>
    ''' This is the last of 77 fields, numbered 5300 through 5376. A Handles clause only accepts
    ''' WithEvents variables, so any further column that needs one must be declared here in the same
    ''' way.
    ''' </summary>
    Friend WithEvents DataColumn5376 As DataColumn
#End Region
End Class
