Imports System.Math
Imports Be.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Drawing
Imports System.ComponentModel

Partial Public Class Main_2014_Form

	Inherits PESLib.Player.FormExtended

#Region "Partie Designer"

	''' <summary>
	''' InitializeComponentPart5 constructs DataColumn4251 inside one unbroken run from
	''' DataColumn4233 to DataColumn4452, which is 220 columns (4452 - 4233 + 1). Three statements
	''' follow that run: DataColumn4077, then DataColumn3542, then Table_Teams_2013. The field is
	''' declared WithEvents, so any Handles clause that names it is bound when
	''' InitializeComponentPart5 assigns it, and that binding moves to the new instance whenever the
	''' field is reassigned. Until the method runs, the field is Nothing, and reading a member
	''' through it throws NullReferenceException.
	''' </summary>
	Friend WithEvents DataColumn4251 As System.Data.DataColumn
	''' <summary>
	''' Because of the DebuggerStepThrough attribute on InitializeComponentPart5, the debugger steps
	''' over the whole method, including this column's construction, instead of stopping on each New
	''' statement.
	''' </summary>
	Friend WithEvents DataColumn4252 As System.Data.DataColumn
	Friend WithEvents DataColumn4253 As System.Data.DataColumn
	Friend WithEvents DataColumn4254 As System.Data.DataColumn
	Friend WithEvents DataColumn4255 As System.Data.DataColumn
	Friend WithEvents DataColumn4256 As System.Data.DataColumn
	Friend WithEvents DataColumn4257 As System.Data.DataColumn
	Friend WithEvents DataColumn4258 As System.Data.DataColumn
	Friend WithEvents DataColumn4259 As System.Data.DataColumn
	Friend WithEvents DataColumn4260 As System.Data.DataColumn
	Friend WithEvents DataColumn4261 As System.Data.DataColumn
	Friend WithEvents DataColumn4262 As System.Data.DataColumn
	Friend WithEvents DataColumn4263 As System.Data.DataColumn
	Friend WithEvents DataColumn4264 As System.Data.DataColumn
	Friend WithEvents DataColumn4265 As System.Data.DataColumn
	Friend WithEvents DataColumn4266 As System.Data.DataColumn
	Friend WithEvents DataColumn4267 As System.Data.DataColumn
	Friend WithEvents DataColumn4268 As System.Data.DataColumn
	Friend WithEvents DataColumn4269 As System.Data.DataColumn
	Friend WithEvents DataColumn4270 As System.Data.DataColumn
	Friend WithEvents DataColumn4271 As System.Data.DataColumn
	Friend WithEvents DataColumn4272 As System.Data.DataColumn
	Friend WithEvents DataColumn4273 As System.Data.DataColumn
	Friend WithEvents DataColumn4274 As System.Data.DataColumn
	Friend WithEvents DataColumn4275 As System.Data.DataColumn
	Friend WithEvents DataColumn4276 As System.Data.DataColumn
	Friend WithEvents DataColumn4277 As System.Data.DataColumn
	Friend WithEvents DataColumn4278 As System.Data.DataColumn
	Friend WithEvents DataColumn4279 As System.Data.DataColumn
	Friend WithEvents DataColumn4280 As System.Data.DataColumn
	Friend WithEvents DataColumn4281 As System.Data.DataColumn
	Friend WithEvents DataColumn4282 As System.Data.DataColumn
	Friend WithEvents DataColumn4283 As System.Data.DataColumn
	Friend WithEvents DataColumn4284 As System.Data.DataColumn
	Friend WithEvents DataColumn4285 As System.Data.DataColumn
	Friend WithEvents DataColumn4286 As System.Data.DataColumn
	Friend WithEvents DataColumn4287 As System.Data.DataColumn
	Friend WithEvents DataColumn4288 As System.Data.DataColumn
	Friend WithEvents DataColumn4289 As System.Data.DataColumn
	''' <summary>
	''' Every field in this run is assigned exactly once in InitializeComponentPart5, with a bare
	''' New System.Data.DataColumn(). Each field therefore refers to its own instance, and no two
	''' fields share a column.
	''' </summary>
	Friend WithEvents DataColumn4290 As System.Data.DataColumn
	Friend WithEvents DataColumn4291 As System.Data.DataColumn
	Friend WithEvents DataColumn4292 As System.Data.DataColumn
	Friend WithEvents DataColumn4293 As System.Data.DataColumn
	Friend WithEvents DataColumn4294 As System.Data.DataColumn
	Friend WithEvents DataColumn4295 As System.Data.DataColumn
	Friend WithEvents DataColumn4296 As System.Data.DataColumn
	Friend WithEvents DataColumn4297 As System.Data.DataColumn
	Friend WithEvents DataColumn4298 As System.Data.DataColumn
	Friend WithEvents DataColumn4299 As System.Data.DataColumn
	Friend WithEvents DataColumn4300 As System.Data.DataColumn
	Friend WithEvents DataColumn4301 As System.Data.DataColumn
	Friend WithEvents DataColumn4302 As System.Data.DataColumn
	Friend WithEvents DataColumn4303 As System.Data.DataColumn
	Friend WithEvents DataColumn4304 As System.Data.DataColumn
	Friend WithEvents DataColumn4305 As System.Data.DataColumn
	Friend WithEvents DataColumn4306 As System.Data.DataColumn
	Friend WithEvents DataColumn4307 As System.Data.DataColumn
	Friend WithEvents DataColumn4308 As System.Data.DataColumn
	Friend WithEvents DataColumn4309 As System.Data.DataColumn
	Friend WithEvents DataColumn4310 As System.Data.DataColumn
	Friend WithEvents DataColumn4311 As System.Data.DataColumn
	Friend WithEvents DataColumn4312 As System.Data.DataColumn
	Friend WithEvents DataColumn4313 As System.Data.DataColumn
	Friend WithEvents DataColumn4314 As System.Data.DataColumn
	Friend WithEvents DataColumn4315 As System.Data.DataColumn
	Friend WithEvents DataColumn4316 As System.Data.DataColumn
	Friend WithEvents DataColumn4317 As System.Data.DataColumn
	Friend WithEvents DataColumn4318 As System.Data.DataColumn
	Friend WithEvents DataColumn4319 As System.Data.DataColumn
	Friend WithEvents DataColumn4320 As System.Data.DataColumn
	Friend WithEvents DataColumn4321 As System.Data.DataColumn
	Friend WithEvents DataColumn4322 As System.Data.DataColumn
	Friend WithEvents DataColumn4323 As System.Data.DataColumn
	Friend WithEvents DataColumn4324 As System.Data.DataColumn
	Friend WithEvents DataColumn4325 As System.Data.DataColumn
	Friend WithEvents DataColumn4326 As System.Data.DataColumn
	''' <summary>
	''' DataColumn4327 ends this declared run of 77 fields (4327 - 4251 + 1). Its construction sits
	''' in the middle of the larger 4233 to 4452 run, so the order of the declarations says nothing
	''' about the order of construction.
	''' </summary>
	Friend WithEvents DataColumn4327 As System.Data.DataColumn
	''' <summary>
	''' The parameterless DataColumn constructor gives a column with no ColumnName, DataType String
	''' and AllowDBNull True. Once the column's table holds data, changing DataType throws, so the
	''' type has to be set before rows are loaded.
	''' </summary>
	Friend WithEvents DataColumn3542 As System.Data.DataColumn
	''' <summary>
	''' InitializeComponentPart5 constructs DataColumn4481 after Table_Teams_2013, within a run from
	''' DataColumn4453 to DataColumn4623. That run holds 171 columns (4623 - 4453 + 1) and ends just
	''' before TableFormationTmp1_2013 is created. A DataColumn belongs to at most one table's
	''' Columns collection at a time, and adding it to a second table throws ArgumentException. Any
	''' code that moves a column between tables must remove it from the first table before adding it
	''' to the second.
	''' </summary>
	Friend WithEvents DataColumn4481 As System.Data.DataColumn
	Friend WithEvents DataColumn4482 As System.Data.DataColumn
	Friend WithEvents DataColumn4483 As System.Data.DataColumn
	Friend WithEvents DataColumn4484 As System.Data.DataColumn
	Friend WithEvents DataColumn4485 As System.Data.DataColumn
	Friend WithEvents DataColumn4486 As System.Data.DataColumn
	Friend WithEvents DataColumn4487 As System.Data.DataColumn
	Friend WithEvents DataColumn4488 As System.Data.DataColumn
	Friend WithEvents DataColumn4489 As System.Data.DataColumn
	Friend WithEvents DataColumn4490 As System.Data.DataColumn
	Friend WithEvents DataColumn4491 As System.Data.DataColumn
	Friend WithEvents DataColumn4492 As System.Data.DataColumn
	Friend WithEvents DataColumn4493 As System.Data.DataColumn
	Friend WithEvents DataColumn4494 As System.Data.DataColumn
	Friend WithEvents DataColumn4495 As System.Data.DataColumn
	Friend WithEvents DataColumn4496 As System.Data.DataColumn
	Friend WithEvents DataColumn4497 As System.Data.DataColumn
	Friend WithEvents DataColumn4498 As System.Data.DataColumn
	Friend WithEvents DataColumn4499 As System.Data.DataColumn
	Friend WithEvents DataColumn4500 As System.Data.DataColumn
	Friend WithEvents DataColumn4501 As System.Data.DataColumn
	Friend WithEvents DataColumn4502 As System.Data.DataColumn
	Friend WithEvents DataColumn4503 As System.Data.DataColumn
	Friend WithEvents DataColumn4504 As System.Data.DataColumn
	Friend WithEvents DataColumn4505 As System.Data.DataColumn
	Friend WithEvents DataColumn4506 As System.Data.DataColumn
	Friend WithEvents DataColumn4507 As System.Data.DataColumn
	Friend WithEvents DataColumn4508 As System.Data.DataColumn
	Friend WithEvents DataColumn4509 As System.Data.DataColumn
	Friend WithEvents DataColumn4510 As System.Data.DataColumn
	Friend WithEvents DataColumn4511 As System.Data.DataColumn
	Friend WithEvents DataColumn4512 As System.Data.DataColumn
	Friend WithEvents DataColumn4513 As System.Data.DataColumn
	Friend WithEvents DataColumn4514 As System.Data.DataColumn
	Friend WithEvents DataColumn4515 As System.Data.DataColumn
	Friend WithEvents DataColumn4516 As System.Data.DataColumn
	Friend WithEvents DataColumn4517 As System.Data.DataColumn
	Friend WithEvents DataColumn4518 As System.Data.DataColumn
	Friend WithEvents DataColumn4519 As System.Data.DataColumn
	Friend WithEvents DataColumn4520 As System.Data.DataColumn
	''' <summary>
	''' This declared run has the same length, 77 fields, as the DataColumn4251 to DataColumn4327
	''' run above. The two runs are numbered 230 apart (4481 - 4251), and nothing in the code links
	''' the columns at matching positions.
	''' </summary>
	Friend WithEvents DataColumn4521 As System.Data.DataColumn
	Friend WithEvents DataColumn4522 As System.Data.DataColumn
	Friend WithEvents DataColumn4523 As System.Data.DataColumn
	Friend WithEvents DataColumn4524 As System.Data.DataColumn
	Friend WithEvents DataColumn4525 As System.Data.DataColumn
	Friend WithEvents DataColumn4526 As System.Data.DataColumn
	Friend WithEvents DataColumn4527 As System.Data.DataColumn
	Friend WithEvents DataColumn4528 As System.Data.DataColumn
	Friend WithEvents DataColumn4529 As System.Data.DataColumn
	Friend WithEvents DataColumn4530 As System.Data.DataColumn
	Friend WithEvents DataColumn4531 As System.Data.DataColumn
	Friend WithEvents DataColumn4532 As System.Data.DataColumn
	Friend WithEvents DataColumn4533 As System.Data.DataColumn
	Friend WithEvents DataColumn4534 As System.Data.DataColumn
	Friend WithEvents DataColumn4535 As System.Data.DataColumn
	Friend WithEvents DataColumn4536 As System.Data.DataColumn
	Friend WithEvents DataColumn4537 As System.Data.DataColumn
	Friend WithEvents DataColumn4538 As System.Data.DataColumn
	Friend WithEvents DataColumn4539 As System.Data.DataColumn
	Friend WithEvents DataColumn4540 As System.Data.DataColumn
	Friend WithEvents DataColumn4541 As System.Data.DataColumn
	Friend WithEvents DataColumn4542 As System.Data.DataColumn
	Friend WithEvents DataColumn4543 As System.Data.DataColumn
	Friend WithEvents DataColumn4544 As System.Data.DataColumn
	Friend WithEvents DataColumn4545 As System.Data.DataColumn
	Friend WithEvents DataColumn4546 As System.Data.DataColumn
	Friend WithEvents DataColumn4547 As System.Data.DataColumn
	Friend WithEvents DataColumn4548 As System.Data.DataColumn
	Friend WithEvents DataColumn4549 As System.Data.DataColumn
	Friend WithEvents DataColumn4550 As System.Data.DataColumn
	Friend WithEvents DataColumn4551 As System.Data.DataColumn
	Friend WithEvents DataColumn4552 As System.Data.DataColumn
	Friend WithEvents DataColumn4553 As System.Data.DataColumn
	Friend WithEvents DataColumn4554 As System.Data.DataColumn
	Friend WithEvents DataColumn4555 As System.Data.DataColumn
	Friend WithEvents DataColumn4556 As System.Data.DataColumn
	''' <summary>
	''' DataColumn4557 is the last field in this declared run. In InitializeComponentPart5,
	''' construction carries on past it, without a break, up to DataColumn4623.
	''' </summary>
	Friend WithEvents DataColumn4557 As System.Data.DataColumn
	''' <summary>
	''' InitializeComponentPart5 constructs DataColumn3349 directly after DataColumn5645 and before
	''' DataColumn3509 to DataColumn3512. It is one of 43 columns created between
	''' Table_PES_Players_Database_2013 and Table_ID_Teams_2013: 37 from DataColumn4784 to
	''' DataColumn4820, then DataColumn5645, then these five.
	''' </summary>
	Friend WithEvents DataColumn3349 As System.Data.DataColumn
	Friend WithEvents DataColumn3509 As System.Data.DataColumn
	Friend WithEvents DataColumn3510 As System.Data.DataColumn
	Friend WithEvents DataColumn3511 As System.Data.DataColumn
	''' <summary>
	''' DataColumn3512 is the last object InitializeComponentPart5 constructs before
	''' Table_ID_Teams_2013. DataColumn3513, the next number, is constructed much later, after
	''' Table_PES_Teams_Database_2013.
	''' </summary>
	Friend WithEvents DataColumn3512 As System.Data.DataColumn
	''' <summary>
	''' The numbering drops back from DataColumn4874 to DataColumn3348. Nothing in a column's name
	''' ties it to the fields beside it.
	''' </summary>
	Friend WithEvents DataColumn3348 As System.Data.DataColumn
	''' <summary>
	''' InitializeComponentPart5 constructs DataColumn3360 together with DataColumn3361 and
	''' DataColumn3362, right after DataColumn4879 to DataColumn4885. That makes 10 columns (7 + 3)
	''' created between Table_Teams_Manager_2013 and Table_Teams_Location_2013.
	''' </summary>
	Friend WithEvents DataColumn3360 As System.Data.DataColumn
	''' <summary>
	''' 88 column fields come before this table: 8 from DataColumn3368 to DataColumn3375, 34 from
	''' DataColumn3382 to DataColumn3415 and 46 from DataColumn3442 to DataColumn3487.
	''' </summary>
	Friend WithEvents Table_PES_Teams_Database_2013 As System.Data.DataTable
	''' <summary>
	''' DataColumn3513 begins a run that InitializeComponentPart5 constructs immediately after
	''' Table_PES_Teams_Database_2013. The run covers DataColumn3513 to DataColumn3527 and then
	''' DataColumn3531, 16 columns in all, because the numbering jumps from 3527 to 3531. The run
	''' ends just before DataSet_Divers is created.
	''' </summary>
	Friend WithEvents DataColumn3513 As System.Data.DataColumn
	Friend WithEvents DataColumn3514 As System.Data.DataColumn
	Friend WithEvents DataColumn3515 As System.Data.DataColumn
	Friend WithEvents DataColumn3516 As System.Data.DataColumn
	Friend WithEvents DataColumn3517 As System.Data.DataColumn
	Friend WithEvents DataColumn3518 As System.Data.DataColumn
	Friend WithEvents DataColumn3519 As System.Data.DataColumn
	Friend WithEvents DataColumn3520 As System.Data.DataColumn
	Friend WithEvents DataColumn3521 As System.Data.DataColumn
	Friend WithEvents DataColumn3522 As System.Data.DataColumn
	Friend WithEvents DataColumn3523 As System.Data.DataColumn
	Friend WithEvents DataColumn3524 As System.Data.DataColumn
	Friend WithEvents DataColumn3525 As System.Data.DataColumn
	Friend WithEvents DataColumn3526 As System.Data.DataColumn
	Friend WithEvents DataColumn3527 As System.Data.DataColumn
	''' <summary>
	''' DataColumn3531 is the last object created before DataSet_Divers. Table_Faces comes next,
	''' followed by 9 columns before Table_Open_IMG_File: DataColumn4923 to DataColumn4930, then
	''' DataColumn4939.
	''' </summary>
	Friend WithEvents DataColumn3531 As System.Data.DataColumn
	''' <summary>
	''' 7 column fields come before this table: DataColumn5616 and the 6 from DataColumn5638 to
	''' DataColumn5643.
	''' </summary>
	Friend WithEvents Table_Open_IMG2_File As System.Data.DataTable
	''' <summary>
	''' InitializeComponentPart5 constructs DataColumn3340 after Table_Open_IMG2_File. The numbers
	''' in this run are lower than DataColumn3348 and DataColumn3349, yet both of those are created
	''' much earlier in the method. A column's number therefore cannot be used to find where it is
	''' created.
	''' </summary>
	Friend WithEvents DataColumn3340 As System.Data.DataColumn
	Friend WithEvents DataColumn3341 As System.Data.DataColumn
	Friend WithEvents DataColumn3342 As System.Data.DataColumn
	Friend WithEvents DataColumn3343 As System.Data.DataColumn
	Friend WithEvents DataColumn3344 As System.Data.DataColumn
	Friend WithEvents DataColumn3345 As System.Data.DataColumn
	Friend WithEvents DataColumn3346 As System.Data.DataColumn
	''' <summary>
	''' DataColumn3347 is created immediately before Table_Leagues_DB. A DataTable belongs to at
	''' most one DataSet at a time, and adding it to a second DataSet throws ArgumentException. This
	''' holds for Table_Leagues_DB as for every other table constructed here.
	''' </summary>
	Friend WithEvents DataColumn3347 As System.Data.DataColumn
	''' <summary>
	''' 8 column fields come before this table (3347 - 3340 + 1).
	''' </summary>
	Friend WithEvents Table_Leagues_DB As System.Data.DataTable
	''' <summary>
	''' DataColumn3350 comes one number after DataColumn3349, but InitializeComponentPart5 creates
	''' the two far apart. DataColumn3349 is created before Table_ID_Teams_2013, and DataColumn3350
	''' right after Table_Leagues_DB.
	''' </summary>
	Friend WithEvents DataColumn3350 As System.Data.DataColumn
	Friend WithEvents DataColumn3351 As System.Data.DataColumn
	Friend WithEvents DataColumn3352 As System.Data.DataColumn
	Friend WithEvents DataColumn3353 As System.Data.DataColumn
	Friend WithEvents DataColumn3354 As System.Data.DataColumn
	''' <summary>
	''' This table and the next four, Table_Logos_128, Table_Banners_Preview, Table_Locked_Players
	''' and Table_Players, each follow a run of exactly 5 column fields, for example DataColumn3350
	''' to DataColumn3354 here.
	''' </summary>
	Friend WithEvents Table_Nationalities_DB As System.Data.DataTable
	''' <summary>
	''' DataColumn3355 to DataColumn3359 are created between Table_Nationalities_DB and
	''' Table_Logos_128. The next three numbers, DataColumn3360 to DataColumn3362, are created much
	''' earlier, before Table_Teams_Location_2013. The run after Table_Logos_128 therefore resumes
	''' at DataColumn3363.
	''' </summary>
	Friend WithEvents DataColumn3355 As System.Data.DataColumn
	Friend WithEvents DataColumn3356 As System.Data.DataColumn
	Friend WithEvents DataColumn3357 As System.Data.DataColumn
	Friend WithEvents DataColumn3358 As System.Data.DataColumn
	Friend WithEvents DataColumn3359 As System.Data.DataColumn
	''' <summary>
	''' 2 column fields come before this table: DataColumn3499 and DataColumn3500.
	''' </summary>
	Friend WithEvents Table_GDB_Uni As System.Data.DataTable
	''' <summary>
	''' DataColumn3505 follows Table_GDB_Uni in InitializeComponentPart5. The neighbouring numbers
	''' are scattered: DataColumn3499 and DataColumn3500 come just before Table_GDB_Uni, and
	''' DataColumn3501 to DataColumn3504 come much earlier, before Table_Kits_2013.
	''' </summary>
	Friend WithEvents DataColumn3505 As System.Data.DataColumn
	Friend WithEvents DataColumn3506 As System.Data.DataColumn
	Friend WithEvents DataColumn3507 As System.Data.DataColumn
	Friend WithEvents DataColumn3508 As System.Data.DataColumn
	''' <summary>
	''' 4 column fields come before this table (3508 - 3505 + 1).
	''' </summary>
	Friend WithEvents Table_PES2014 As System.Data.DataTable
	''' <summary>
	''' DataColumn3543 begins 43 columns (3585 - 3543 + 1) that InitializeComponentPart5 constructs
	''' after Table_PES2014 and before DataSet_OF2_2013. The number just below, DataColumn3542, is
	''' created far earlier, immediately before Table_Teams_2013.
	''' </summary>
	Friend WithEvents DataColumn3543 As System.Data.DataColumn
	Friend WithEvents DataColumn3544 As System.Data.DataColumn
	Friend WithEvents DataColumn3545 As System.Data.DataColumn
	Friend WithEvents DataColumn3546 As System.Data.DataColumn
	Friend WithEvents DataColumn3547 As System.Data.DataColumn
	Friend WithEvents DataColumn3548 As System.Data.DataColumn
	Friend WithEvents DataColumn3549 As System.Data.DataColumn
	Friend WithEvents DataColumn3550 As System.Data.DataColumn
	Friend WithEvents DataColumn3551 As System.Data.DataColumn
	Friend WithEvents DataColumn3552 As System.Data.DataColumn
	Friend WithEvents DataColumn3553 As System.Data.DataColumn
	Friend WithEvents DataColumn3554 As System.Data.DataColumn
	Friend WithEvents DataColumn3555 As System.Data.DataColumn
	Friend WithEvents DataColumn3556 As System.Data.DataColumn
	Friend WithEvents DataColumn3557 As System.Data.DataColumn
	Friend WithEvents DataColumn3558 As System.Data.DataColumn
	Friend WithEvents DataColumn3559 As System.Data.DataColumn
	Friend WithEvents DataColumn3560 As System.Data.DataColumn
	Friend WithEvents DataColumn3561 As System.Data.DataColumn
	Friend WithEvents DataColumn3562 As System.Data.DataColumn
	Friend WithEvents DataColumn3563 As System.Data.DataColumn
	''' <summary>
	''' Every column in this run is a new instance with default settings; InitializeComponentPart5
	''' sets no property on any of them. Name, type and table membership all stay at their defaults
	''' after this method.
	''' </summary>
	Friend WithEvents DataColumn3564 As System.Data.DataColumn
	Friend WithEvents DataColumn3565 As System.Data.DataColumn
	Friend WithEvents DataColumn3566 As System.Data.DataColumn
	Friend WithEvents DataColumn3567 As System.Data.DataColumn
	Friend WithEvents DataColumn3568 As System.Data.DataColumn
	Friend WithEvents DataColumn3569 As System.Data.DataColumn
	Friend WithEvents DataColumn3570 As System.Data.DataColumn
	Friend WithEvents DataColumn3571 As System.Data.DataColumn
	Friend WithEvents DataColumn3572 As System.Data.DataColumn
	Friend WithEvents DataColumn3573 As System.Data.DataColumn
	Friend WithEvents DataColumn3574 As System.Data.DataColumn
	Friend WithEvents DataColumn3575 As System.Data.DataColumn
	Friend WithEvents DataColumn3576 As System.Data.DataColumn
	Friend WithEvents DataColumn3577 As System.Data.DataColumn
	Friend WithEvents DataColumn3578 As System.Data.DataColumn
	Friend WithEvents DataColumn3579 As System.Data.DataColumn
	Friend WithEvents DataColumn3580 As System.Data.DataColumn
	Friend WithEvents DataColumn3581 As System.Data.DataColumn
	Friend WithEvents DataColumn3582 As System.Data.DataColumn
	Friend WithEvents DataColumn3583 As System.Data.DataColumn
	Friend WithEvents DataColumn3584 As System.Data.DataColumn
	''' <summary>
	''' DataColumn3585 is the last column created before DataSet_OF2_2013. After that set come
	''' TableFormationTMPImport_OF2_2013 and 65 columns: DataColumn4931 to DataColumn4938, then
	''' DataColumn4940 to DataColumn4996, because DataColumn4939 was created with Table_Faces. Then
	''' come Table_Players_2013_OF2 and 61 columns, DataColumn4997 to DataColumn5057. The last of
	''' these, DataColumn5057, is the final statement of the method.
	''' </summary>
	Friend WithEvents DataColumn3585 As System.Data.DataColumn

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart5()
		Me.DataColumn4233 = New System.Data.DataColumn()
		Me.DataColumn4234 = New System.Data.DataColumn()
		Me.DataColumn4235 = New System.Data.DataColumn()
		Me.DataColumn4236 = New System.Data.DataColumn()
		Me.DataColumn4237 = New System.Data.DataColumn()
		Me.DataColumn4238 = New System.Data.DataColumn()
		Me.DataColumn4239 = New System.Data.DataColumn()
		Me.DataColumn4240 = New System.Data.DataColumn()
		Me.DataColumn4241 = New System.Data.DataColumn()
		Me.DataColumn4242 = New System.Data.DataColumn()
		Me.DataColumn4243 = New System.Data.DataColumn()
		Me.DataColumn4244 = New System.Data.DataColumn()
		Me.DataColumn4245 = New System.Data.DataColumn()
		Me.DataColumn4246 = New System.Data.DataColumn()
		Me.DataColumn4247 = New System.Data.DataColumn()
		Me.DataColumn4248 = New System.Data.DataColumn()
		Me.DataColumn4249 = New System.Data.DataColumn()
		Me.DataColumn4250 = New System.Data.DataColumn()
		Me.DataColumn4251 = New System.Data.DataColumn()
		Me.DataColumn4252 = New System.Data.DataColumn()
		Me.DataColumn4253 = New System.Data.DataColumn()
		Me.DataColumn4254 = New System.Data.DataColumn()
		Me.DataColumn4255 = New System.Data.DataColumn()
		Me.DataColumn4256 = New System.Data.DataColumn()
		Me.DataColumn4257 = New System.Data.DataColumn()
		Me.DataColumn4258 = New System.Data.DataColumn()
		Me.DataColumn4259 = New System.Data.DataColumn()
		Me.DataColumn4260 = New System.Data.DataColumn()
		Me.DataColumn4261 = New System.Data.DataColumn()
		Me.DataColumn4262 = New System.Data.DataColumn()
		Me.DataColumn4263 = New System.Data.DataColumn()
		Me.DataColumn4264 = New System.Data.DataColumn()
		Me.DataColumn4265 = New System.Data.DataColumn()
		Me.DataColumn4266 = New System.Data.DataColumn()
		Me.DataColumn4267 = New System.Data.DataColumn()
		Me.DataColumn4268 = New System.Data.DataColumn()
		Me.DataColumn4269 = New System.Data.DataColumn()
		Me.DataColumn4270 = New System.Data.DataColumn()
		Me.DataColumn4271 = New System.Data.DataColumn()
		Me.DataColumn4272 = New System.Data.DataColumn()
		Me.DataColumn4273 = New System.Data.DataColumn()
		Me.DataColumn4274 = New System.Data.DataColumn()
		Me.DataColumn4275 = New System.Data.DataColumn()
		Me.DataColumn4276 = New System.Data.DataColumn()
		Me.DataColumn4277 = New System.Data.DataColumn()
		Me.DataColumn4278 = New System.Data.DataColumn()
		Me.DataColumn4279 = New System.Data.DataColumn()
		Me.DataColumn4280 = New System.Data.DataColumn()
		Me.DataColumn4281 = New System.Data.DataColumn()
		Me.DataColumn4282 = New System.Data.DataColumn()
		Me.DataColumn4283 = New System.Data.DataColumn()
		Me.DataColumn4284 = New System.Data.DataColumn()
		Me.DataColumn4285 = New System.Data.DataColumn()
		Me.DataColumn4286 = New System.Data.DataColumn()
		Me.DataColumn4287 = New System.Data.DataColumn()
		Me.DataColumn4288 = New System.Data.DataColumn()
		Me.DataColumn4289 = New System.Data.DataColumn()
		Me.DataColumn4290 = New System.Data.DataColumn()
		Me.DataColumn4291 = New System.Data.DataColumn()
		Me.DataColumn4292 = New System.Data.DataColumn()
		Me.DataColumn4293 = New System.Data.DataColumn()
		Me.DataColumn4294 = New System.Data.DataColumn()
		Me.DataColumn4295 = New System.Data.DataColumn()
		Me.DataColumn4296 = New System.Data.DataColumn()
		Me.DataColumn4297 = New System.Data.DataColumn()
		Me.DataColumn4298 = New System.Data.DataColumn()
		Me.DataColumn4299 = New System.Data.DataColumn()
		Me.DataColumn4300 = New System.Data.DataColumn()
		Me.DataColumn4301 = New System.Data.DataColumn()
		Me.DataColumn4302 = New System.Data.DataColumn()
		Me.DataColumn4303 = New System.Data.DataColumn()
		Me.DataColumn4304 = New System.Data.DataColumn()
		Me.DataColumn4305 = New System.Data.DataColumn()
		Me.DataColumn4306 = New System.Data.DataColumn()
		Me.DataColumn4307 = New System.Data.DataColumn()
		Me.DataColumn4308 = New System.Data.DataColumn()
		Me.DataColumn4309 = New System.Data.DataColumn()
		Me.DataColumn4310 = New System.Data.DataColumn()
		Me.DataColumn4311 = New System.Data.DataColumn()
		Me.DataColumn4312 = New System.Data.DataColumn()
		Me.DataColumn4313 = New System.Data.DataColumn()
		Me.DataColumn4314 = New System.Data.DataColumn()
		Me.DataColumn4315 = New System.Data.DataColumn()
		Me.DataColumn4316 = New System.Data.DataColumn()
		Me.DataColumn4317 = New System.Data.DataColumn()
		Me.DataColumn4318 = New System.Data.DataColumn()
		Me.DataColumn4319 = New System.Data.DataColumn()
		Me.DataColumn4320 = New System.Data.DataColumn()
		Me.DataColumn4321 = New System.Data.DataColumn()
		Me.DataColumn4322 = New System.Data.DataColumn()
		Me.DataColumn4323 = New System.Data.DataColumn()
		Me.DataColumn4324 = New System.Data.DataColumn()
		Me.DataColumn4325 = New System.Data.DataColumn()
		Me.DataColumn4326 = New System.Data.DataColumn()
		Me.DataColumn4327 = New System.Data.DataColumn()
		Me.DataColumn4328 = New System.Data.DataColumn()
		Me.DataColumn4329 = New System.Data.DataColumn()
		Me.DataColumn4330 = New System.Data.DataColumn()
		Me.DataColumn4331 = New System.Data.DataColumn()
		Me.DataColumn4332 = New System.Data.DataColumn()
		Me.DataColumn4333 = New System.Data.DataColumn()
		Me.DataColumn4334 = New System.Data.DataColumn()
		Me.DataColumn4335 = New System.Data.DataColumn()
		Me.DataColumn4336 = New System.Data.DataColumn()
		Me.DataColumn4337 = New System.Data.DataColumn()
		Me.DataColumn4338 = New System.Data.DataColumn()
		Me.DataColumn4339 = New System.Data.DataColumn()
		Me.DataColumn4340 = New System.Data.DataColumn()
		Me.DataColumn4341 = New System.Data.DataColumn()
		Me.DataColumn4342 = New System.Data.DataColumn()
		Me.DataColumn4343 = New System.Data.DataColumn()
		Me.DataColumn4344 = New System.Data.DataColumn()
		Me.DataColumn4345 = New System.Data.DataColumn()
		Me.DataColumn4346 = New System.Data.DataColumn()
		Me.DataColumn4347 = New System.Data.DataColumn()
		Me.DataColumn4348 = New System.Data.DataColumn()
		Me.DataColumn4349 = New System.Data.DataColumn()
		Me.DataColumn4350 = New System.Data.DataColumn()
		Me.DataColumn4351 = New System.Data.DataColumn()
		Me.DataColumn4352 = New System.Data.DataColumn()
		Me.DataColumn4353 = New System.Data.DataColumn()
		Me.DataColumn4354 = New System.Data.DataColumn()
		Me.DataColumn4355 = New System.Data.DataColumn()
		Me.DataColumn4356 = New System.Data.DataColumn()
		Me.DataColumn4357 = New System.Data.DataColumn()
		Me.DataColumn4358 = New System.Data.DataColumn()
		Me.DataColumn4359 = New System.Data.DataColumn()
		Me.DataColumn4360 = New System.Data.DataColumn()
		Me.DataColumn4361 = New System.Data.DataColumn()
		Me.DataColumn4362 = New System.Data.DataColumn()
		Me.DataColumn4363 = New System.Data.DataColumn()
		Me.DataColumn4364 = New System.Data.DataColumn()
		Me.DataColumn4365 = New System.Data.DataColumn()
		Me.DataColumn4366 = New System.Data.DataColumn()
		Me.DataColumn4367 = New System.Data.DataColumn()
		Me.DataColumn4368 = New System.Data.DataColumn()
		Me.DataColumn4369 = New System.Data.DataColumn()
		Me.DataColumn4370 = New System.Data.DataColumn()
		Me.DataColumn4371 = New System.Data.DataColumn()
		Me.DataColumn4372 = New System.Data.DataColumn()
		Me.DataColumn4373 = New System.Data.DataColumn()
		Me.DataColumn4374 = New System.Data.DataColumn()
		Me.DataColumn4375 = New System.Data.DataColumn()
		Me.DataColumn4376 = New System.Data.DataColumn()
		Me.DataColumn4377 = New System.Data.DataColumn()
		Me.DataColumn4378 = New System.Data.DataColumn()
		Me.DataColumn4379 = New System.Data.DataColumn()
		Me.DataColumn4380 = New System.Data.DataColumn()
		Me.DataColumn4381 = New System.Data.DataColumn()
		Me.DataColumn4382 = New System.Data.DataColumn()
		Me.DataColumn4383 = New System.Data.DataColumn()
		Me.DataColumn4384 = New System.Data.DataColumn()
		Me.DataColumn4385 = New System.Data.DataColumn()
		Me.DataColumn4386 = New System.Data.DataColumn()
		Me.DataColumn4387 = New System.Data.DataColumn()
		Me.DataColumn4388 = New System.Data.DataColumn()
		Me.DataColumn4389 = New System.Data.DataColumn()
		Me.DataColumn4390 = New System.Data.DataColumn()
		Me.DataColumn4391 = New System.Data.DataColumn()
		Me.DataColumn4392 = New System.Data.DataColumn()
		Me.DataColumn4393 = New System.Data.DataColumn()
		Me.DataColumn4394 = New System.Data.DataColumn()
		Me.DataColumn4395 = New System.Data.DataColumn()
		Me.DataColumn4396 = New System.Data.DataColumn()
		Me.DataColumn4397 = New System.Data.DataColumn()
		Me.DataColumn4398 = New System.Data.DataColumn()
		Me.DataColumn4399 = New System.Data.DataColumn()
		Me.DataColumn4400 = New System.Data.DataColumn()
		Me.DataColumn4401 = New System.Data.DataColumn()
		Me.DataColumn4402 = New System.Data.DataColumn()
		Me.DataColumn4403 = New System.Data.DataColumn()
		Me.DataColumn4404 = New System.Data.DataColumn()
		Me.DataColumn4405 = New System.Data.DataColumn()
		Me.DataColumn4406 = New System.Data.DataColumn()
		Me.DataColumn4407 = New System.Data.DataColumn()
		Me.DataColumn4408 = New System.Data.DataColumn()
		Me.DataColumn4409 = New System.Data.DataColumn()
		Me.DataColumn4410 = New System.Data.DataColumn()
		Me.DataColumn4411 = New System.Data.DataColumn()
		Me.DataColumn4412 = New System.Data.DataColumn()
		Me.DataColumn4413 = New System.Data.DataColumn()
		Me.DataColumn4414 = New System.Data.DataColumn()
		Me.DataColumn4415 = New System.Data.DataColumn()
		Me.DataColumn4416 = New System.Data.DataColumn()
		Me.DataColumn4417 = New System.Data.DataColumn()
		Me.DataColumn4418 = New System.Data.DataColumn()
		Me.DataColumn4419 = New System.Data.DataColumn()
		Me.DataColumn4420 = New System.Data.DataColumn()
		Me.DataColumn4421 = New System.Data.DataColumn()
		Me.DataColumn4422 = New System.Data.DataColumn()
		Me.DataColumn4423 = New System.Data.DataColumn()
		Me.DataColumn4424 = New System.Data.DataColumn()
		Me.DataColumn4425 = New System.Data.DataColumn()
		Me.DataColumn4426 = New System.Data.DataColumn()
		Me.DataColumn4427 = New System.Data.DataColumn()
		Me.DataColumn4428 = New System.Data.DataColumn()
		Me.DataColumn4429 = New System.Data.DataColumn()
		Me.DataColumn4430 = New System.Data.DataColumn()
		Me.DataColumn4431 = New System.Data.DataColumn()
		Me.DataColumn4432 = New System.Data.DataColumn()
		Me.DataColumn4433 = New System.Data.DataColumn()
		Me.DataColumn4434 = New System.Data.DataColumn()
		Me.DataColumn4435 = New System.Data.DataColumn()
		Me.DataColumn4436 = New System.Data.DataColumn()
		Me.DataColumn4437 = New System.Data.DataColumn()
		Me.DataColumn4438 = New System.Data.DataColumn()
		Me.DataColumn4439 = New System.Data.DataColumn()
		Me.DataColumn4440 = New System.Data.DataColumn()
		Me.DataColumn4441 = New System.Data.DataColumn()
		Me.DataColumn4442 = New System.Data.DataColumn()
		Me.DataColumn4443 = New System.Data.DataColumn()
		Me.DataColumn4444 = New System.Data.DataColumn()
		Me.DataColumn4445 = New System.Data.DataColumn()
		Me.DataColumn4446 = New System.Data.DataColumn()
		Me.DataColumn4447 = New System.Data.DataColumn()
		Me.DataColumn4448 = New System.Data.DataColumn()
		Me.DataColumn4449 = New System.Data.DataColumn()
		Me.DataColumn4450 = New System.Data.DataColumn()
		Me.DataColumn4451 = New System.Data.DataColumn()
		Me.DataColumn4452 = New System.Data.DataColumn()
		Me.DataColumn4077 = New System.Data.DataColumn()
		Me.DataColumn3542 = New System.Data.DataColumn()
		Me.Table_Teams_2013 = New System.Data.DataTable()
		Me.DataColumn4453 = New System.Data.DataColumn()
		Me.DataColumn4454 = New System.Data.DataColumn()
		Me.DataColumn4455 = New System.Data.DataColumn()
		Me.DataColumn4456 = New System.Data.DataColumn()
		Me.DataColumn4457 = New System.Data.DataColumn()
		Me.DataColumn4458 = New System.Data.DataColumn()
		Me.DataColumn4459 = New System.Data.DataColumn()
		Me.DataColumn4460 = New System.Data.DataColumn()
		Me.DataColumn4461 = New System.Data.DataColumn()
		Me.DataColumn4462 = New System.Data.DataColumn()
		Me.DataColumn4463 = New System.Data.DataColumn()
		Me.DataColumn4464 = New System.Data.DataColumn()
		Me.DataColumn4465 = New System.Data.DataColumn()
		Me.DataColumn4466 = New System.Data.DataColumn()
		Me.DataColumn4467 = New System.Data.DataColumn()
		Me.DataColumn4468 = New System.Data.DataColumn()
		Me.DataColumn4469 = New System.Data.DataColumn()
		Me.DataColumn4470 = New System.Data.DataColumn()
		Me.DataColumn4471 = New System.Data.DataColumn()
		Me.DataColumn4472 = New System.Data.DataColumn()
		Me.DataColumn4473 = New System.Data.DataColumn()
		Me.DataColumn4474 = New System.Data.DataColumn()
		Me.DataColumn4475 = New System.Data.DataColumn()
		Me.DataColumn4476 = New System.Data.DataColumn()
		Me.DataColumn4477 = New System.Data.DataColumn()
		Me.DataColumn4478 = New System.Data.DataColumn()
		Me.DataColumn4479 = New System.Data.DataColumn()
		Me.DataColumn4480 = New System.Data.DataColumn()
		Me.DataColumn4481 = New System.Data.DataColumn()
		Me.DataColumn4482 = New System.Data.DataColumn()
		Me.DataColumn4483 = New System.Data.DataColumn()
		Me.DataColumn4484 = New System.Data.DataColumn()
		Me.DataColumn4485 = New System.Data.DataColumn()
		Me.DataColumn4486 = New System.Data.DataColumn()
		Me.DataColumn4487 = New System.Data.DataColumn()
		Me.DataColumn4488 = New System.Data.DataColumn()
		Me.DataColumn4489 = New System.Data.DataColumn()
		Me.DataColumn4490 = New System.Data.DataColumn()
		Me.DataColumn4491 = New System.Data.DataColumn()
		Me.DataColumn4492 = New System.Data.DataColumn()
		Me.DataColumn4493 = New System.Data.DataColumn()
		Me.DataColumn4494 = New System.Data.DataColumn()
		Me.DataColumn4495 = New System.Data.DataColumn()
		Me.DataColumn4496 = New System.Data.DataColumn()
		Me.DataColumn4497 = New System.Data.DataColumn()
		Me.DataColumn4498 = New System.Data.DataColumn()
		Me.DataColumn4499 = New System.Data.DataColumn()
		Me.DataColumn4500 = New System.Data.DataColumn()
		Me.DataColumn4501 = New System.Data.DataColumn()
		Me.DataColumn4502 = New System.Data.DataColumn()
		Me.DataColumn4503 = New System.Data.DataColumn()
		Me.DataColumn4504 = New System.Data.DataColumn()
		Me.DataColumn4505 = New System.Data.DataColumn()
		Me.DataColumn4506 = New System.Data.DataColumn()
		Me.DataColumn4507 = New System.Data.DataColumn()
		Me.DataColumn4508 = New System.Data.DataColumn()
		Me.DataColumn4509 = New System.Data.DataColumn()
		Me.DataColumn4510 = New System.Data.DataColumn()
		Me.DataColumn4511 = New System.Data.DataColumn()
		Me.DataColumn4512 = New System.Data.DataColumn()
		Me.DataColumn4513 = New System.Data.DataColumn()
		Me.DataColumn4514 = New System.Data.DataColumn()
		Me.DataColumn4515 = New System.Data.DataColumn()
		Me.DataColumn4516 = New System.Data.DataColumn()
		Me.DataColumn4517 = New System.Data.DataColumn()
		Me.DataColumn4518 = New System.Data.DataColumn()
		Me.DataColumn4519 = New System.Data.DataColumn()
		Me.DataColumn4520 = New System.Data.DataColumn()
		Me.DataColumn4521 = New System.Data.DataColumn()
		Me.DataColumn4522 = New System.Data.DataColumn()
		Me.DataColumn4523 = New System.Data.DataColumn()
		Me.DataColumn4524 = New System.Data.DataColumn()
		Me.DataColumn4525 = New System.Data.DataColumn()
		Me.DataColumn4526 = New System.Data.DataColumn()
		Me.DataColumn4527 = New System.Data.DataColumn()
		Me.DataColumn4528 = New System.Data.DataColumn()
		Me.DataColumn4529 = New System.Data.DataColumn()
		Me.DataColumn4530 = New System.Data.DataColumn()
		Me.DataColumn4531 = New System.Data.DataColumn()
		Me.DataColumn4532 = New System.Data.DataColumn()
		Me.DataColumn4533 = New System.Data.DataColumn()
		Me.DataColumn4534 = New System.Data.DataColumn()
		Me.DataColumn4535 = New System.Data.DataColumn()
		Me.DataColumn4536 = New System.Data.DataColumn()
		Me.DataColumn4537 = New System.Data.DataColumn()
		Me.DataColumn4538 = New System.Data.DataColumn()
		Me.DataColumn4539 = New System.Data.DataColumn()
		Me.DataColumn4540 = New System.Data.DataColumn()
		Me.DataColumn4541 = New System.Data.DataColumn()
		Me.DataColumn4542 = New System.Data.DataColumn()
		Me.DataColumn4543 = New System.Data.DataColumn()
		Me.DataColumn4544 = New System.Data.DataColumn()
		Me.DataColumn4545 = New System.Data.DataColumn()
		Me.DataColumn4546 = New System.Data.DataColumn()
		Me.DataColumn4547 = New System.Data.DataColumn()
		Me.DataColumn4548 = New System.Data.DataColumn()
		Me.DataColumn4549 = New System.Data.DataColumn()
		Me.DataColumn4550 = New System.Data.DataColumn()
		Me.DataColumn4551 = New System.Data.DataColumn()
		Me.DataColumn4552 = New System.Data.DataColumn()
		Me.DataColumn4553 = New System.Data.DataColumn()
		Me.DataColumn4554 = New System.Data.DataColumn()
		Me.DataColumn4555 = New System.Data.DataColumn()
		Me.DataColumn4556 = New System.Data.DataColumn()
		Me.DataColumn4557 = New System.Data.DataColumn()
		Me.DataColumn4558 = New System.Data.DataColumn()
		Me.DataColumn4559 = New System.Data.DataColumn()
		Me.DataColumn4560 = New System.Data.DataColumn()
		Me.DataColumn4561 = New System.Data.DataColumn()
		Me.DataColumn4562 = New System.Data.DataColumn()
		Me.DataColumn4563 = New System.Data.DataColumn()
		Me.DataColumn4564 = New System.Data.DataColumn()
		Me.DataColumn4565 = New System.Data.DataColumn()
		Me.DataColumn4566 = New System.Data.DataColumn()
		Me.DataColumn4567 = New System.Data.DataColumn()
		Me.DataColumn4568 = New System.Data.DataColumn()
		Me.DataColumn4569 = New System.Data.DataColumn()
		Me.DataColumn4570 = New System.Data.DataColumn()
		Me.DataColumn4571 = New System.Data.DataColumn()
		Me.DataColumn4572 = New System.Data.DataColumn()
		Me.DataColumn4573 = New System.Data.DataColumn()
		Me.DataColumn4574 = New System.Data.DataColumn()
		Me.DataColumn4575 = New System.Data.DataColumn()
		Me.DataColumn4576 = New System.Data.DataColumn()
		Me.DataColumn4577 = New System.Data.DataColumn()
		Me.DataColumn4578 = New System.Data.DataColumn()
		Me.DataColumn4579 = New System.Data.DataColumn()
		Me.DataColumn4580 = New System.Data.DataColumn()
		Me.DataColumn4581 = New System.Data.DataColumn()
		Me.DataColumn4582 = New System.Data.DataColumn()
		Me.DataColumn4583 = New System.Data.DataColumn()
		Me.DataColumn4584 = New System.Data.DataColumn()
		Me.DataColumn4585 = New System.Data.DataColumn()
		Me.DataColumn4586 = New System.Data.DataColumn()
		Me.DataColumn4587 = New System.Data.DataColumn()
		Me.DataColumn4588 = New System.Data.DataColumn()
		Me.DataColumn4589 = New System.Data.DataColumn()
		Me.DataColumn4590 = New System.Data.DataColumn()
		Me.DataColumn4591 = New System.Data.DataColumn()
		Me.DataColumn4592 = New System.Data.DataColumn()
		Me.DataColumn4593 = New System.Data.DataColumn()
		Me.DataColumn4594 = New System.Data.DataColumn()
		Me.DataColumn4595 = New System.Data.DataColumn()
		Me.DataColumn4596 = New System.Data.DataColumn()
		Me.DataColumn4597 = New System.Data.DataColumn()
		Me.DataColumn4598 = New System.Data.DataColumn()
		Me.DataColumn4599 = New System.Data.DataColumn()
		Me.DataColumn4600 = New System.Data.DataColumn()
		Me.DataColumn4601 = New System.Data.DataColumn()
		Me.DataColumn4602 = New System.Data.DataColumn()
		Me.DataColumn4603 = New System.Data.DataColumn()
		Me.DataColumn4604 = New System.Data.DataColumn()
		Me.DataColumn4605 = New System.Data.DataColumn()
		Me.DataColumn4606 = New System.Data.DataColumn()
		Me.DataColumn4607 = New System.Data.DataColumn()
		Me.DataColumn4608 = New System.Data.DataColumn()
		Me.DataColumn4609 = New System.Data.DataColumn()
		Me.DataColumn4610 = New System.Data.DataColumn()
		Me.DataColumn4611 = New System.Data.DataColumn()
		Me.DataColumn4612 = New System.Data.DataColumn()
		Me.DataColumn4613 = New System.Data.DataColumn()
		Me.DataColumn4614 = New System.Data.DataColumn()
		Me.DataColumn4615 = New System.Data.DataColumn()
		Me.DataColumn4616 = New System.Data.DataColumn()
		Me.DataColumn4617 = New System.Data.DataColumn()
		Me.DataColumn4618 = New System.Data.DataColumn()
		Me.DataColumn4619 = New System.Data.DataColumn()
		Me.DataColumn4620 = New System.Data.DataColumn()
		Me.DataColumn4621 = New System.Data.DataColumn()
		Me.DataColumn4622 = New System.Data.DataColumn()
		Me.DataColumn4623 = New System.Data.DataColumn()
		Me.TableFormationTmp1_2013 = New System.Data.DataTable()
		Me.DataColumn4624 = New System.Data.DataColumn()
		Me.DataColumn4625 = New System.Data.DataColumn()
		Me.DataColumn4626 = New System.Data.DataColumn()
		Me.DataColumn4627 = New System.Data.DataColumn()
		Me.DataColumn4628 = New System.Data.DataColumn()
		Me.DataColumn4629 = New System.Data.DataColumn()
		Me.DataColumn4630 = New System.Data.DataColumn()
		Me.DataColumn4631 = New System.Data.DataColumn()
		Me.DataColumn4632 = New System.Data.DataColumn()
		Me.DataColumn4633 = New System.Data.DataColumn()
		Me.DataColumn4634 = New System.Data.DataColumn()
		Me.DataColumn4635 = New System.Data.DataColumn()
		Me.DataColumn4636 = New System.Data.DataColumn()
		Me.DataColumn4637 = New System.Data.DataColumn()
		Me.DataColumn4638 = New System.Data.DataColumn()
		Me.DataColumn4639 = New System.Data.DataColumn()
		Me.DataColumn4640 = New System.Data.DataColumn()
		Me.DataColumn4641 = New System.Data.DataColumn()
		Me.DataColumn4642 = New System.Data.DataColumn()
		Me.DataColumn4643 = New System.Data.DataColumn()
		Me.DataColumn4644 = New System.Data.DataColumn()
		Me.DataColumn4645 = New System.Data.DataColumn()
		Me.DataColumn4646 = New System.Data.DataColumn()
		Me.DataColumn4647 = New System.Data.DataColumn()
		Me.DataColumn4648 = New System.Data.DataColumn()
		Me.DataColumn4649 = New System.Data.DataColumn()
		Me.DataColumn4650 = New System.Data.DataColumn()
		Me.DataColumn4651 = New System.Data.DataColumn()
		Me.DataColumn4652 = New System.Data.DataColumn()
		Me.DataColumn4653 = New System.Data.DataColumn()
		Me.DataColumn4654 = New System.Data.DataColumn()
		Me.DataColumn4655 = New System.Data.DataColumn()
		Me.DataColumn4656 = New System.Data.DataColumn()
		Me.DataColumn4657 = New System.Data.DataColumn()
		Me.DataColumn4658 = New System.Data.DataColumn()
		Me.DataColumn4659 = New System.Data.DataColumn()
		Me.DataColumn4660 = New System.Data.DataColumn()
		Me.DataColumn4661 = New System.Data.DataColumn()
		Me.DataColumn4662 = New System.Data.DataColumn()
		Me.DataColumn4663 = New System.Data.DataColumn()
		Me.DataColumn4664 = New System.Data.DataColumn()
		Me.DataColumn4665 = New System.Data.DataColumn()
		Me.DataColumn4666 = New System.Data.DataColumn()
		Me.DataColumn4667 = New System.Data.DataColumn()
		Me.DataColumn4668 = New System.Data.DataColumn()
		Me.DataColumn4669 = New System.Data.DataColumn()
		Me.DataColumn4670 = New System.Data.DataColumn()
		Me.DataColumn4671 = New System.Data.DataColumn()
		Me.DataColumn4672 = New System.Data.DataColumn()
		Me.DataColumn4673 = New System.Data.DataColumn()
		Me.DataColumn4674 = New System.Data.DataColumn()
		Me.DataColumn4675 = New System.Data.DataColumn()
		Me.DataColumn4676 = New System.Data.DataColumn()
		Me.DataColumn4677 = New System.Data.DataColumn()
		Me.DataColumn4678 = New System.Data.DataColumn()
		Me.DataColumn4679 = New System.Data.DataColumn()
		Me.DataColumn4680 = New System.Data.DataColumn()
		Me.DataColumn4681 = New System.Data.DataColumn()
		Me.DataColumn4682 = New System.Data.DataColumn()
		Me.DataColumn4683 = New System.Data.DataColumn()
		Me.DataColumn4684 = New System.Data.DataColumn()
		Me.DataColumn4685 = New System.Data.DataColumn()
		Me.TableFormationTmp2_2013 = New System.Data.DataTable()
		Me.DataColumn4686 = New System.Data.DataColumn()
		Me.DataColumn4687 = New System.Data.DataColumn()
		Me.DataColumn4688 = New System.Data.DataColumn()
		Me.DataColumn4689 = New System.Data.DataColumn()
		Me.DataColumn4690 = New System.Data.DataColumn()
		Me.DataColumn4691 = New System.Data.DataColumn()
		Me.DataColumn4692 = New System.Data.DataColumn()
		Me.DataColumn4693 = New System.Data.DataColumn()
		Me.DataColumn4694 = New System.Data.DataColumn()
		Me.DataColumn4695 = New System.Data.DataColumn()
		Me.DataColumn4696 = New System.Data.DataColumn()
		Me.DataColumn4697 = New System.Data.DataColumn()
		Me.DataColumn4698 = New System.Data.DataColumn()
		Me.DataColumn4699 = New System.Data.DataColumn()
		Me.DataColumn4700 = New System.Data.DataColumn()
		Me.DataColumn4701 = New System.Data.DataColumn()
		Me.DataColumn4702 = New System.Data.DataColumn()
		Me.DataColumn4703 = New System.Data.DataColumn()
		Me.DataColumn4704 = New System.Data.DataColumn()
		Me.DataColumn4705 = New System.Data.DataColumn()
		Me.DataColumn4706 = New System.Data.DataColumn()
		Me.DataColumn4707 = New System.Data.DataColumn()
		Me.DataColumn4708 = New System.Data.DataColumn()
		Me.DataColumn4709 = New System.Data.DataColumn()
		Me.DataColumn4710 = New System.Data.DataColumn()
		Me.DataColumn4711 = New System.Data.DataColumn()
		Me.DataColumn4712 = New System.Data.DataColumn()
		Me.DataColumn4713 = New System.Data.DataColumn()
		Me.DataColumn4714 = New System.Data.DataColumn()
		Me.DataColumn4715 = New System.Data.DataColumn()
		Me.DataColumn4716 = New System.Data.DataColumn()
		Me.DataColumn4717 = New System.Data.DataColumn()
		Me.DataColumn4718 = New System.Data.DataColumn()
		Me.DataColumn4719 = New System.Data.DataColumn()
		Me.DataColumn4720 = New System.Data.DataColumn()
		Me.DataColumn4721 = New System.Data.DataColumn()
		Me.DataColumn4722 = New System.Data.DataColumn()
		Me.DataColumn4723 = New System.Data.DataColumn()
		Me.DataColumn4724 = New System.Data.DataColumn()
		Me.DataColumn4725 = New System.Data.DataColumn()
		Me.DataColumn4726 = New System.Data.DataColumn()
		Me.DataColumn4727 = New System.Data.DataColumn()
		Me.DataColumn4728 = New System.Data.DataColumn()
		Me.DataColumn4729 = New System.Data.DataColumn()
		Me.DataColumn4730 = New System.Data.DataColumn()
		Me.DataColumn4731 = New System.Data.DataColumn()
		Me.DataColumn4732 = New System.Data.DataColumn()
		Me.DataColumn4733 = New System.Data.DataColumn()
		Me.DataColumn4734 = New System.Data.DataColumn()
		Me.DataColumn4735 = New System.Data.DataColumn()
		Me.DataColumn4736 = New System.Data.DataColumn()
		Me.DataColumn4737 = New System.Data.DataColumn()
		Me.DataColumn4738 = New System.Data.DataColumn()
		Me.DataColumn4739 = New System.Data.DataColumn()
		Me.DataColumn4740 = New System.Data.DataColumn()
		Me.DataColumn4741 = New System.Data.DataColumn()
		Me.DataColumn4742 = New System.Data.DataColumn()
		Me.DataColumn4743 = New System.Data.DataColumn()
		Me.DataColumn4744 = New System.Data.DataColumn()
		Me.DataColumn4745 = New System.Data.DataColumn()
		Me.DataColumn4746 = New System.Data.DataColumn()
		Me.DataColumn4747 = New System.Data.DataColumn()
		Me.TableFormationListPlayer_2013 = New System.Data.DataTable()
		Me.DataColumn4748 = New System.Data.DataColumn()
		Me.DataColumn4749 = New System.Data.DataColumn()
		Me.DataColumn4750 = New System.Data.DataColumn()
		Me.DataColumn4751 = New System.Data.DataColumn()
		Me.Table_Nationalites_2013 = New System.Data.DataTable()
		Me.DataColumn4752 = New System.Data.DataColumn()
		Me.DataColumn4753 = New System.Data.DataColumn()
		Me.DataColumn4754 = New System.Data.DataColumn()
		Me.DataColumn4755 = New System.Data.DataColumn()
		Me.DataColumn4756 = New System.Data.DataColumn()
		Me.DataColumn4757 = New System.Data.DataColumn()
		Me.DataColumn4758 = New System.Data.DataColumn()
		Me.DataColumn4759 = New System.Data.DataColumn()
		Me.DataColumn4760 = New System.Data.DataColumn()
		Me.DataColumn4761 = New System.Data.DataColumn()
		Me.DataColumn4762 = New System.Data.DataColumn()
		Me.DataColumn4763 = New System.Data.DataColumn()
		Me.DataColumn4764 = New System.Data.DataColumn()
		Me.DataColumn4765 = New System.Data.DataColumn()
		Me.DataColumn4766 = New System.Data.DataColumn()
		Me.DataColumn4767 = New System.Data.DataColumn()
		Me.DataColumn4768 = New System.Data.DataColumn()
		Me.DataColumn4769 = New System.Data.DataColumn()
		Me.DataColumn4770 = New System.Data.DataColumn()
		Me.DataColumn4771 = New System.Data.DataColumn()
		Me.DataColumn4772 = New System.Data.DataColumn()
		Me.DataColumn4773 = New System.Data.DataColumn()
		Me.DataColumn4774 = New System.Data.DataColumn()
		Me.DataColumn4775 = New System.Data.DataColumn()
		Me.DataColumn5644 = New System.Data.DataColumn()
		Me.Table_Chants_2013 = New System.Data.DataTable()
		Me.DataColumn4776 = New System.Data.DataColumn()
		Me.DataColumn4777 = New System.Data.DataColumn()
		Me.DataColumn4778 = New System.Data.DataColumn()
		Me.DataColumn4779 = New System.Data.DataColumn()
		Me.DataColumn4780 = New System.Data.DataColumn()
		Me.DataColumn5617 = New System.Data.DataColumn()
		Me.DataColumn5618 = New System.Data.DataColumn()
		Me.DataColumn5619 = New System.Data.DataColumn()
		Me.DataColumn5620 = New System.Data.DataColumn()
		Me.DataColumn5621 = New System.Data.DataColumn()
		Me.DataColumn5622 = New System.Data.DataColumn()
		Me.DataColumn5623 = New System.Data.DataColumn()
		Me.DataColumn5624 = New System.Data.DataColumn()
		Me.DataColumn5625 = New System.Data.DataColumn()
		Me.DataColumn5626 = New System.Data.DataColumn()
		Me.DataColumn5627 = New System.Data.DataColumn()
		Me.DataColumn5628 = New System.Data.DataColumn()
		Me.DataColumn5629 = New System.Data.DataColumn()
		Me.DataColumn5630 = New System.Data.DataColumn()
		Me.DataColumn5631 = New System.Data.DataColumn()
		Me.DataColumn5632 = New System.Data.DataColumn()
		Me.DataColumn5633 = New System.Data.DataColumn()
		Me.DataColumn5634 = New System.Data.DataColumn()
		Me.DataColumn5635 = New System.Data.DataColumn()
		Me.DataColumn5636 = New System.Data.DataColumn()
		Me.DataColumn5637 = New System.Data.DataColumn()
		Me.Table_Logos_2013 = New System.Data.DataTable()
		Me.DataColumn4781 = New System.Data.DataColumn()
		Me.DataColumn4782 = New System.Data.DataColumn()
		Me.DataColumn4783 = New System.Data.DataColumn()
		Me.DataColumn3493 = New System.Data.DataColumn()
		Me.Table_PES_Players_Database_2013 = New System.Data.DataTable()
		Me.DataColumn4784 = New System.Data.DataColumn()
		Me.DataColumn4785 = New System.Data.DataColumn()
		Me.DataColumn4786 = New System.Data.DataColumn()
		Me.DataColumn4787 = New System.Data.DataColumn()
		Me.DataColumn4788 = New System.Data.DataColumn()
		Me.DataColumn4789 = New System.Data.DataColumn()
		Me.DataColumn4790 = New System.Data.DataColumn()
		Me.DataColumn4791 = New System.Data.DataColumn()
		Me.DataColumn4792 = New System.Data.DataColumn()
		Me.DataColumn4793 = New System.Data.DataColumn()
		Me.DataColumn4794 = New System.Data.DataColumn()
		Me.DataColumn4795 = New System.Data.DataColumn()
		Me.DataColumn4796 = New System.Data.DataColumn()
		Me.DataColumn4797 = New System.Data.DataColumn()
		Me.DataColumn4798 = New System.Data.DataColumn()
		Me.DataColumn4799 = New System.Data.DataColumn()
		Me.DataColumn4800 = New System.Data.DataColumn()
		Me.DataColumn4801 = New System.Data.DataColumn()
		Me.DataColumn4802 = New System.Data.DataColumn()
		Me.DataColumn4803 = New System.Data.DataColumn()
		Me.DataColumn4804 = New System.Data.DataColumn()
		Me.DataColumn4805 = New System.Data.DataColumn()
		Me.DataColumn4806 = New System.Data.DataColumn()
		Me.DataColumn4807 = New System.Data.DataColumn()
		Me.DataColumn4808 = New System.Data.DataColumn()
		Me.DataColumn4809 = New System.Data.DataColumn()
		Me.DataColumn4810 = New System.Data.DataColumn()
		Me.DataColumn4811 = New System.Data.DataColumn()
		Me.DataColumn4812 = New System.Data.DataColumn()
		Me.DataColumn4813 = New System.Data.DataColumn()
		Me.DataColumn4814 = New System.Data.DataColumn()
		Me.DataColumn4815 = New System.Data.DataColumn()
		Me.DataColumn4816 = New System.Data.DataColumn()
		Me.DataColumn4817 = New System.Data.DataColumn()
		Me.DataColumn4818 = New System.Data.DataColumn()
		Me.DataColumn4819 = New System.Data.DataColumn()
		Me.DataColumn4820 = New System.Data.DataColumn()
		Me.DataColumn5645 = New System.Data.DataColumn()
		Me.DataColumn3349 = New System.Data.DataColumn()
		Me.DataColumn3509 = New System.Data.DataColumn()
		Me.DataColumn3510 = New System.Data.DataColumn()
		Me.DataColumn3511 = New System.Data.DataColumn()
		Me.DataColumn3512 = New System.Data.DataColumn()
		Me.Table_ID_Teams_2013 = New System.Data.DataTable()
		Me.DataColumn4821 = New System.Data.DataColumn()
		Me.DataColumn4822 = New System.Data.DataColumn()
		Me.DataColumn4823 = New System.Data.DataColumn()
		Me.DataColumn4824 = New System.Data.DataColumn()
		Me.DataColumn4825 = New System.Data.DataColumn()
		Me.DataTable61 = New System.Data.DataTable()
		Me.Table_Callnames_2013 = New System.Data.DataTable()
		Me.DataColumn4826 = New System.Data.DataColumn()
		Me.DataColumn4827 = New System.Data.DataColumn()
		Me.DataColumn4828 = New System.Data.DataColumn()
		Me.DataColumn4829 = New System.Data.DataColumn()
		Me.DataColumn4830 = New System.Data.DataColumn()
		Me.DataColumn4831 = New System.Data.DataColumn()
		Me.DataColumn4832 = New System.Data.DataColumn()
		Me.DataColumn4833 = New System.Data.DataColumn()
		Me.DataColumn4834 = New System.Data.DataColumn()
		Me.DataTable63 = New System.Data.DataTable()
		Me.DataColumn4835 = New System.Data.DataColumn()
		Me.DataColumn4836 = New System.Data.DataColumn()
		Me.DataColumn4837 = New System.Data.DataColumn()
		Me.DataColumn4838 = New System.Data.DataColumn()
		Me.DataColumn4839 = New System.Data.DataColumn()
		Me.DataColumn4840 = New System.Data.DataColumn()
		Me.DataColumn4841 = New System.Data.DataColumn()
		Me.DataColumn4842 = New System.Data.DataColumn()
		Me.DataColumn4843 = New System.Data.DataColumn()
		Me.DataColumn4844 = New System.Data.DataColumn()
		Me.DataColumn4845 = New System.Data.DataColumn()
		Me.DataColumn4846 = New System.Data.DataColumn()
		Me.DataColumn4847 = New System.Data.DataColumn()
		Me.DataColumn4848 = New System.Data.DataColumn()
		Me.DataColumn4849 = New System.Data.DataColumn()
		Me.DataColumn4850 = New System.Data.DataColumn()
		Me.DataColumn4851 = New System.Data.DataColumn()
		Me.DataColumn4852 = New System.Data.DataColumn()
		Me.DataColumn4853 = New System.Data.DataColumn()
		Me.DataColumn4854 = New System.Data.DataColumn()
		Me.DataColumn4855 = New System.Data.DataColumn()
		Me.DataColumn4856 = New System.Data.DataColumn()
		Me.Table_Boots_2013 = New System.Data.DataTable()
		Me.DataColumn4857 = New System.Data.DataColumn()
		Me.DataColumn4858 = New System.Data.DataColumn()
		Me.DataColumn4859 = New System.Data.DataColumn()
		Me.DataColumn4860 = New System.Data.DataColumn()
		Me.DataColumn4861 = New System.Data.DataColumn()
		Me.DataColumn4862 = New System.Data.DataColumn()
		Me.DataColumn4863 = New System.Data.DataColumn()
		Me.DataColumn4864 = New System.Data.DataColumn()
		Me.DataColumn4865 = New System.Data.DataColumn()
		Me.DataColumn4866 = New System.Data.DataColumn()
		Me.DataColumn4867 = New System.Data.DataColumn()
		Me.DataColumn4868 = New System.Data.DataColumn()
		Me.DataColumn4869 = New System.Data.DataColumn()
		Me.Table_Balls_2013 = New System.Data.DataTable()
		Me.DataColumn4870 = New System.Data.DataColumn()
		Me.DataColumn4871 = New System.Data.DataColumn()
		Me.DataColumn4872 = New System.Data.DataColumn()
		Me.DataColumn4874 = New System.Data.DataColumn()
		Me.DataColumn3348 = New System.Data.DataColumn()
		Me.DataColumn3501 = New System.Data.DataColumn()
		Me.DataColumn3502 = New System.Data.DataColumn()
		Me.DataColumn3503 = New System.Data.DataColumn()
		Me.DataColumn3504 = New System.Data.DataColumn()
		Me.Table_Kits_2013 = New System.Data.DataTable()
		Me.DataColumn4875 = New System.Data.DataColumn()
		Me.DataColumn4876 = New System.Data.DataColumn()
		Me.DataColumn4877 = New System.Data.DataColumn()
		Me.DataColumn4878 = New System.Data.DataColumn()
		Me.Table_Teams_Manager_2013 = New System.Data.DataTable()
		Me.DataColumn4879 = New System.Data.DataColumn()
		Me.DataColumn4880 = New System.Data.DataColumn()
		Me.DataColumn4881 = New System.Data.DataColumn()
		Me.DataColumn4882 = New System.Data.DataColumn()
		Me.DataColumn4883 = New System.Data.DataColumn()
		Me.DataColumn4884 = New System.Data.DataColumn()
		Me.DataColumn4885 = New System.Data.DataColumn()
		Me.DataColumn3360 = New System.Data.DataColumn()
		Me.DataColumn3361 = New System.Data.DataColumn()
		Me.DataColumn3362 = New System.Data.DataColumn()
		Me.Table_Teams_Location_2013 = New System.Data.DataTable()
		Me.DataColumn4886 = New System.Data.DataColumn()
		Me.DataColumn4887 = New System.Data.DataColumn()
		Me.DataColumn4888 = New System.Data.DataColumn()
		Me.DataColumn4889 = New System.Data.DataColumn()
		Me.DataColumn4890 = New System.Data.DataColumn()
		Me.DataColumn4891 = New System.Data.DataColumn()
		Me.DataColumn4892 = New System.Data.DataColumn()
		Me.Table_Teams_DB_Datas_2013 = New System.Data.DataTable()
		Me.DataColumn4893 = New System.Data.DataColumn()
		Me.DataColumn4894 = New System.Data.DataColumn()
		Me.DataColumn4895 = New System.Data.DataColumn()
		Me.Table_Leagues_Structure_2013 = New System.Data.DataTable()
		Me.DataColumn4896 = New System.Data.DataColumn()
		Me.DataColumn4897 = New System.Data.DataColumn()
		Me.Table_Formations_2013 = New System.Data.DataTable()
		Me.DataColumn4898 = New System.Data.DataColumn()
		Me.DataColumn4899 = New System.Data.DataColumn()
		Me.DataColumn4900 = New System.Data.DataColumn()
		Me.DataColumn4901 = New System.Data.DataColumn()
		Me.DataColumn4902 = New System.Data.DataColumn()
		Me.DataColumn4903 = New System.Data.DataColumn()
		Me.DataColumn4904 = New System.Data.DataColumn()
		Me.DataColumn4905 = New System.Data.DataColumn()
		Me.DataColumn4906 = New System.Data.DataColumn()
		Me.DataColumn4907 = New System.Data.DataColumn()
		Me.DataColumn4908 = New System.Data.DataColumn()
		Me.DataColumn4909 = New System.Data.DataColumn()
		Me.DataColumn4910 = New System.Data.DataColumn()
		Me.DataColumn4911 = New System.Data.DataColumn()
		Me.DataColumn4912 = New System.Data.DataColumn()
		Me.DataColumn4913 = New System.Data.DataColumn()
		Me.DataColumn4914 = New System.Data.DataColumn()
		Me.DataColumn4915 = New System.Data.DataColumn()
		Me.DataColumn4916 = New System.Data.DataColumn()
		Me.DataColumn4917 = New System.Data.DataColumn()
		Me.DataColumn4918 = New System.Data.DataColumn()
		Me.DataColumn4919 = New System.Data.DataColumn()
		Me.DataColumn4920 = New System.Data.DataColumn()
		Me.DataColumn5653 = New System.Data.DataColumn()
		Me.DataColumn5654 = New System.Data.DataColumn()
		Me.DataColumn5655 = New System.Data.DataColumn()
		Me.DataColumn5656 = New System.Data.DataColumn()
		Me.DataColumn5657 = New System.Data.DataColumn()
		Me.DataColumn5658 = New System.Data.DataColumn()
		Me.DataColumn5659 = New System.Data.DataColumn()
		Me.DataColumn5660 = New System.Data.DataColumn()
		Me.DataColumn5661 = New System.Data.DataColumn()
		Me.DataColumn5662 = New System.Data.DataColumn()
		Me.DataColumn5663 = New System.Data.DataColumn()
		Me.DataColumn5664 = New System.Data.DataColumn()
		Me.DataColumn5665 = New System.Data.DataColumn()
		Me.DataColumn5666 = New System.Data.DataColumn()
		Me.DataColumn5667 = New System.Data.DataColumn()
		Me.DataColumn5668 = New System.Data.DataColumn()
		Me.DataColumn5669 = New System.Data.DataColumn()
		Me.DataColumn5670 = New System.Data.DataColumn()
		Me.DataColumn5671 = New System.Data.DataColumn()
		Me.DataColumn5672 = New System.Data.DataColumn()
		Me.DataColumn5673 = New System.Data.DataColumn()
		Me.DataColumn5674 = New System.Data.DataColumn()
		Me.DataColumn5675 = New System.Data.DataColumn()
		Me.DataColumn5676 = New System.Data.DataColumn()
		Me.DataColumn5677 = New System.Data.DataColumn()
		Me.DataColumn5678 = New System.Data.DataColumn()
		Me.DataColumn5679 = New System.Data.DataColumn()
		Me.DataColumn5680 = New System.Data.DataColumn()
		Me.DataColumn5681 = New System.Data.DataColumn()
		Me.DataColumn5682 = New System.Data.DataColumn()
		Me.DataColumn5683 = New System.Data.DataColumn()
		Me.DataColumn5684 = New System.Data.DataColumn()
		Me.DataColumn5685 = New System.Data.DataColumn()
		Me.DataColumn5686 = New System.Data.DataColumn()
		Me.DataColumn5687 = New System.Data.DataColumn()
		Me.DataColumn5688 = New System.Data.DataColumn()
		Me.DataColumn5689 = New System.Data.DataColumn()
		Me.DataColumn5690 = New System.Data.DataColumn()
		Me.DataColumn5691 = New System.Data.DataColumn()
		Me.DataColumn5692 = New System.Data.DataColumn()
		Me.DataColumn5693 = New System.Data.DataColumn()
		Me.DataColumn5694 = New System.Data.DataColumn()
		Me.DataColumn5695 = New System.Data.DataColumn()
		Me.DataColumn4073 = New System.Data.DataColumn()
		Me.DataColumn4074 = New System.Data.DataColumn()
		Me.DataColumn4075 = New System.Data.DataColumn()
		Me.Table_Rosters_2013 = New System.Data.DataTable()
		Me.DataColumn4921 = New System.Data.DataColumn()
		Me.DataColumn4922 = New System.Data.DataColumn()
		Me.Table_CL_Kits_2013 = New System.Data.DataTable()
		Me.DataColumn3368 = New System.Data.DataColumn()
		Me.DataColumn3369 = New System.Data.DataColumn()
		Me.DataColumn3370 = New System.Data.DataColumn()
		Me.DataColumn3371 = New System.Data.DataColumn()
		Me.DataColumn3372 = New System.Data.DataColumn()
		Me.DataColumn3373 = New System.Data.DataColumn()
		Me.DataColumn3374 = New System.Data.DataColumn()
		Me.DataColumn3375 = New System.Data.DataColumn()
		Me.DataColumn3382 = New System.Data.DataColumn()
		Me.DataColumn3383 = New System.Data.DataColumn()
		Me.DataColumn3384 = New System.Data.DataColumn()
		Me.DataColumn3385 = New System.Data.DataColumn()
		Me.DataColumn3386 = New System.Data.DataColumn()
		Me.DataColumn3387 = New System.Data.DataColumn()
		Me.DataColumn3388 = New System.Data.DataColumn()
		Me.DataColumn3389 = New System.Data.DataColumn()
		Me.DataColumn3390 = New System.Data.DataColumn()
		Me.DataColumn3391 = New System.Data.DataColumn()
		Me.DataColumn3392 = New System.Data.DataColumn()
		Me.DataColumn3393 = New System.Data.DataColumn()
		Me.DataColumn3394 = New System.Data.DataColumn()
		Me.DataColumn3395 = New System.Data.DataColumn()
		Me.DataColumn3396 = New System.Data.DataColumn()
		Me.DataColumn3397 = New System.Data.DataColumn()
		Me.DataColumn3398 = New System.Data.DataColumn()
		Me.DataColumn3399 = New System.Data.DataColumn()
		Me.DataColumn3400 = New System.Data.DataColumn()
		Me.DataColumn3401 = New System.Data.DataColumn()
		Me.DataColumn3402 = New System.Data.DataColumn()
		Me.DataColumn3403 = New System.Data.DataColumn()
		Me.DataColumn3404 = New System.Data.DataColumn()
		Me.DataColumn3405 = New System.Data.DataColumn()
		Me.DataColumn3406 = New System.Data.DataColumn()
		Me.DataColumn3407 = New System.Data.DataColumn()
		Me.DataColumn3408 = New System.Data.DataColumn()
		Me.DataColumn3409 = New System.Data.DataColumn()
		Me.DataColumn3410 = New System.Data.DataColumn()
		Me.DataColumn3411 = New System.Data.DataColumn()
		Me.DataColumn3412 = New System.Data.DataColumn()
		Me.DataColumn3413 = New System.Data.DataColumn()
		Me.DataColumn3414 = New System.Data.DataColumn()
		Me.DataColumn3415 = New System.Data.DataColumn()
		Me.DataColumn3442 = New System.Data.DataColumn()
		Me.DataColumn3443 = New System.Data.DataColumn()
		Me.DataColumn3444 = New System.Data.DataColumn()
		Me.DataColumn3445 = New System.Data.DataColumn()
		Me.DataColumn3446 = New System.Data.DataColumn()
		Me.DataColumn3447 = New System.Data.DataColumn()
		Me.DataColumn3448 = New System.Data.DataColumn()
		Me.DataColumn3449 = New System.Data.DataColumn()
		Me.DataColumn3450 = New System.Data.DataColumn()
		Me.DataColumn3451 = New System.Data.DataColumn()
		Me.DataColumn3452 = New System.Data.DataColumn()
		Me.DataColumn3453 = New System.Data.DataColumn()
		Me.DataColumn3454 = New System.Data.DataColumn()
		Me.DataColumn3455 = New System.Data.DataColumn()
		Me.DataColumn3456 = New System.Data.DataColumn()
		Me.DataColumn3457 = New System.Data.DataColumn()
		Me.DataColumn3458 = New System.Data.DataColumn()
		Me.DataColumn3459 = New System.Data.DataColumn()
		Me.DataColumn3460 = New System.Data.DataColumn()
		Me.DataColumn3461 = New System.Data.DataColumn()
		Me.DataColumn3462 = New System.Data.DataColumn()
		Me.DataColumn3463 = New System.Data.DataColumn()
		Me.DataColumn3464 = New System.Data.DataColumn()
		Me.DataColumn3465 = New System.Data.DataColumn()
		Me.DataColumn3466 = New System.Data.DataColumn()
		Me.DataColumn3467 = New System.Data.DataColumn()
		Me.DataColumn3468 = New System.Data.DataColumn()
		Me.DataColumn3469 = New System.Data.DataColumn()
		Me.DataColumn3470 = New System.Data.DataColumn()
		Me.DataColumn3471 = New System.Data.DataColumn()
		Me.DataColumn3472 = New System.Data.DataColumn()
		Me.DataColumn3473 = New System.Data.DataColumn()
		Me.DataColumn3474 = New System.Data.DataColumn()
		Me.DataColumn3475 = New System.Data.DataColumn()
		Me.DataColumn3476 = New System.Data.DataColumn()
		Me.DataColumn3477 = New System.Data.DataColumn()
		Me.DataColumn3478 = New System.Data.DataColumn()
		Me.DataColumn3479 = New System.Data.DataColumn()
		Me.DataColumn3480 = New System.Data.DataColumn()
		Me.DataColumn3481 = New System.Data.DataColumn()
		Me.DataColumn3482 = New System.Data.DataColumn()
		Me.DataColumn3483 = New System.Data.DataColumn()
		Me.DataColumn3484 = New System.Data.DataColumn()
		Me.DataColumn3485 = New System.Data.DataColumn()
		Me.DataColumn3486 = New System.Data.DataColumn()
		Me.DataColumn3487 = New System.Data.DataColumn()
		Me.Table_PES_Teams_Database_2013 = New System.Data.DataTable()
		Me.DataColumn3513 = New System.Data.DataColumn()
		Me.DataColumn3514 = New System.Data.DataColumn()
		Me.DataColumn3515 = New System.Data.DataColumn()
		Me.DataColumn3516 = New System.Data.DataColumn()
		Me.DataColumn3517 = New System.Data.DataColumn()
		Me.DataColumn3518 = New System.Data.DataColumn()
		Me.DataColumn3519 = New System.Data.DataColumn()
		Me.DataColumn3520 = New System.Data.DataColumn()
		Me.DataColumn3521 = New System.Data.DataColumn()
		Me.DataColumn3522 = New System.Data.DataColumn()
		Me.DataColumn3523 = New System.Data.DataColumn()
		Me.DataColumn3524 = New System.Data.DataColumn()
		Me.DataColumn3525 = New System.Data.DataColumn()
		Me.DataColumn3526 = New System.Data.DataColumn()
		Me.DataColumn3527 = New System.Data.DataColumn()
		Me.DataColumn3531 = New System.Data.DataColumn()
		Me.DataSet_Divers = New System.Data.DataSet()
		Me.Table_Faces = New System.Data.DataTable()
		Me.DataColumn4923 = New System.Data.DataColumn()
		Me.DataColumn4924 = New System.Data.DataColumn()
		Me.DataColumn4925 = New System.Data.DataColumn()
		Me.DataColumn4926 = New System.Data.DataColumn()
		Me.DataColumn4927 = New System.Data.DataColumn()
		Me.DataColumn4928 = New System.Data.DataColumn()
		Me.DataColumn4929 = New System.Data.DataColumn()
		Me.DataColumn4930 = New System.Data.DataColumn()
		Me.DataColumn4939 = New System.Data.DataColumn()
		Me.Table_Open_IMG_File = New System.Data.DataTable()
		Me.DataColumn5616 = New System.Data.DataColumn()
		Me.DataColumn5638 = New System.Data.DataColumn()
		Me.DataColumn5639 = New System.Data.DataColumn()
		Me.DataColumn5640 = New System.Data.DataColumn()
		Me.DataColumn5641 = New System.Data.DataColumn()
		Me.DataColumn5642 = New System.Data.DataColumn()
		Me.DataColumn5643 = New System.Data.DataColumn()
		Me.Table_Open_IMG2_File = New System.Data.DataTable()
		Me.DataColumn3340 = New System.Data.DataColumn()
		Me.DataColumn3341 = New System.Data.DataColumn()
		Me.DataColumn3342 = New System.Data.DataColumn()
		Me.DataColumn3343 = New System.Data.DataColumn()
		Me.DataColumn3344 = New System.Data.DataColumn()
		Me.DataColumn3345 = New System.Data.DataColumn()
		Me.DataColumn3346 = New System.Data.DataColumn()
		Me.DataColumn3347 = New System.Data.DataColumn()
		Me.Table_Leagues_DB = New System.Data.DataTable()
		Me.DataColumn3350 = New System.Data.DataColumn()
		Me.DataColumn3351 = New System.Data.DataColumn()
		Me.DataColumn3352 = New System.Data.DataColumn()
		Me.DataColumn3353 = New System.Data.DataColumn()
		Me.DataColumn3354 = New System.Data.DataColumn()
		Me.Table_Nationalities_DB = New System.Data.DataTable()
		Me.DataColumn3355 = New System.Data.DataColumn()
		Me.DataColumn3356 = New System.Data.DataColumn()
		Me.DataColumn3357 = New System.Data.DataColumn()
		Me.DataColumn3358 = New System.Data.DataColumn()
		Me.DataColumn3359 = New System.Data.DataColumn()
		Me.Table_Logos_128 = New System.Data.DataTable()
		Me.DataColumn3363 = New System.Data.DataColumn()
		Me.DataColumn3364 = New System.Data.DataColumn()
		Me.DataColumn3365 = New System.Data.DataColumn()
		Me.DataColumn3366 = New System.Data.DataColumn()
		Me.DataColumn3367 = New System.Data.DataColumn()
		Me.Table_Banners_Preview = New System.Data.DataTable()
		Me.DataColumn3488 = New System.Data.DataColumn()
		Me.DataColumn3489 = New System.Data.DataColumn()
		Me.DataColumn3490 = New System.Data.DataColumn()
		Me.DataColumn3491 = New System.Data.DataColumn()
		Me.DataColumn3492 = New System.Data.DataColumn()
		Me.Table_Locked_Players = New System.Data.DataTable()
		Me.DataColumn3494 = New System.Data.DataColumn()
		Me.DataColumn3495 = New System.Data.DataColumn()
		Me.DataColumn3496 = New System.Data.DataColumn()
		Me.DataColumn3497 = New System.Data.DataColumn()
		Me.DataColumn3498 = New System.Data.DataColumn()
		Me.Table_Players = New System.Data.DataTable()
		Me.DataColumn3499 = New System.Data.DataColumn()
		Me.DataColumn3500 = New System.Data.DataColumn()
		Me.Table_GDB_Uni = New System.Data.DataTable()
		Me.DataColumn3505 = New System.Data.DataColumn()
		Me.DataColumn3506 = New System.Data.DataColumn()
		Me.DataColumn3507 = New System.Data.DataColumn()
		Me.DataColumn3508 = New System.Data.DataColumn()
		Me.Table_PES2014 = New System.Data.DataTable()
		Me.DataColumn3543 = New System.Data.DataColumn()
		Me.DataColumn3544 = New System.Data.DataColumn()
		Me.DataColumn3545 = New System.Data.DataColumn()
		Me.DataColumn3546 = New System.Data.DataColumn()
		Me.DataColumn3547 = New System.Data.DataColumn()
		Me.DataColumn3548 = New System.Data.DataColumn()
		Me.DataColumn3549 = New System.Data.DataColumn()
		Me.DataColumn3550 = New System.Data.DataColumn()
		Me.DataColumn3551 = New System.Data.DataColumn()
		Me.DataColumn3552 = New System.Data.DataColumn()
		Me.DataColumn3553 = New System.Data.DataColumn()
		Me.DataColumn3554 = New System.Data.DataColumn()
		Me.DataColumn3555 = New System.Data.DataColumn()
		Me.DataColumn3556 = New System.Data.DataColumn()
		Me.DataColumn3557 = New System.Data.DataColumn()
		Me.DataColumn3558 = New System.Data.DataColumn()
		Me.DataColumn3559 = New System.Data.DataColumn()
		Me.DataColumn3560 = New System.Data.DataColumn()
		Me.DataColumn3561 = New System.Data.DataColumn()
		Me.DataColumn3562 = New System.Data.DataColumn()
		Me.DataColumn3563 = New System.Data.DataColumn()
		Me.DataColumn3564 = New System.Data.DataColumn()
		Me.DataColumn3565 = New System.Data.DataColumn()
		Me.DataColumn3566 = New System.Data.DataColumn()
		Me.DataColumn3567 = New System.Data.DataColumn()
		Me.DataColumn3568 = New System.Data.DataColumn()
		Me.DataColumn3569 = New System.Data.DataColumn()
		Me.DataColumn3570 = New System.Data.DataColumn()
		Me.DataColumn3571 = New System.Data.DataColumn()
		Me.DataColumn3572 = New System.Data.DataColumn()
		Me.DataColumn3573 = New System.Data.DataColumn()
		Me.DataColumn3574 = New System.Data.DataColumn()
		Me.DataColumn3575 = New System.Data.DataColumn()
		Me.DataColumn3576 = New System.Data.DataColumn()
		Me.DataColumn3577 = New System.Data.DataColumn()
		Me.DataColumn3578 = New System.Data.DataColumn()
		Me.DataColumn3579 = New System.Data.DataColumn()
		Me.DataColumn3580 = New System.Data.DataColumn()
		Me.DataColumn3581 = New System.Data.DataColumn()
		Me.DataColumn3582 = New System.Data.DataColumn()
		Me.DataColumn3583 = New System.Data.DataColumn()
		Me.DataColumn3584 = New System.Data.DataColumn()
		Me.DataColumn3585 = New System.Data.DataColumn()
		Me.DataSet_OF2_2013 = New System.Data.DataSet()
		Me.TableFormationTMPImport_OF2_2013 = New System.Data.DataTable()
		Me.DataColumn4931 = New System.Data.DataColumn()
		Me.DataColumn4932 = New System.Data.DataColumn()
		Me.DataColumn4933 = New System.Data.DataColumn()
		Me.DataColumn4934 = New System.Data.DataColumn()
		Me.DataColumn4935 = New System.Data.DataColumn()
		Me.DataColumn4936 = New System.Data.DataColumn()
		Me.DataColumn4937 = New System.Data.DataColumn()
		Me.DataColumn4938 = New System.Data.DataColumn()
		Me.DataColumn4940 = New System.Data.DataColumn()
		Me.DataColumn4941 = New System.Data.DataColumn()
		Me.DataColumn4942 = New System.Data.DataColumn()
		Me.DataColumn4943 = New System.Data.DataColumn()
		Me.DataColumn4944 = New System.Data.DataColumn()
		Me.DataColumn4945 = New System.Data.DataColumn()
		Me.DataColumn4946 = New System.Data.DataColumn()
		Me.DataColumn4947 = New System.Data.DataColumn()
		Me.DataColumn4948 = New System.Data.DataColumn()
		Me.DataColumn4949 = New System.Data.DataColumn()
		Me.DataColumn4950 = New System.Data.DataColumn()
		Me.DataColumn4951 = New System.Data.DataColumn()
		Me.DataColumn4952 = New System.Data.DataColumn()
		Me.DataColumn4953 = New System.Data.DataColumn()
		Me.DataColumn4954 = New System.Data.DataColumn()
		Me.DataColumn4955 = New System.Data.DataColumn()
		Me.DataColumn4956 = New System.Data.DataColumn()
		Me.DataColumn4957 = New System.Data.DataColumn()
		Me.DataColumn4958 = New System.Data.DataColumn()
		Me.DataColumn4959 = New System.Data.DataColumn()
		Me.DataColumn4960 = New System.Data.DataColumn()
		Me.DataColumn4961 = New System.Data.DataColumn()
		Me.DataColumn4962 = New System.Data.DataColumn()
		Me.DataColumn4963 = New System.Data.DataColumn()
		Me.DataColumn4964 = New System.Data.DataColumn()
		Me.DataColumn4965 = New System.Data.DataColumn()
		Me.DataColumn4966 = New System.Data.DataColumn()
		Me.DataColumn4967 = New System.Data.DataColumn()
		Me.DataColumn4968 = New System.Data.DataColumn()
		Me.DataColumn4969 = New System.Data.DataColumn()
		Me.DataColumn4970 = New System.Data.DataColumn()
		Me.DataColumn4971 = New System.Data.DataColumn()
		Me.DataColumn4972 = New System.Data.DataColumn()
		Me.DataColumn4973 = New System.Data.DataColumn()
		Me.DataColumn4974 = New System.Data.DataColumn()
		Me.DataColumn4975 = New System.Data.DataColumn()
		Me.DataColumn4976 = New System.Data.DataColumn()
		Me.DataColumn4977 = New System.Data.DataColumn()
		Me.DataColumn4978 = New System.Data.DataColumn()
		Me.DataColumn4979 = New System.Data.DataColumn()
		Me.DataColumn4980 = New System.Data.DataColumn()
		Me.DataColumn4981 = New System.Data.DataColumn()
		Me.DataColumn4982 = New System.Data.DataColumn()
		Me.DataColumn4983 = New System.Data.DataColumn()
		Me.DataColumn4984 = New System.Data.DataColumn()
		Me.DataColumn4985 = New System.Data.DataColumn()
		Me.DataColumn4986 = New System.Data.DataColumn()
		Me.DataColumn4987 = New System.Data.DataColumn()
		Me.DataColumn4988 = New System.Data.DataColumn()
		Me.DataColumn4989 = New System.Data.DataColumn()
		Me.DataColumn4990 = New System.Data.DataColumn()
		Me.DataColumn4991 = New System.Data.DataColumn()
		Me.DataColumn4992 = New System.Data.DataColumn()
		Me.DataColumn4993 = New System.Data.DataColumn()
		Me.DataColumn4994 = New System.Data.DataColumn()
		Me.DataColumn4995 = New System.Data.DataColumn()
		Me.DataColumn4996 = New System.Data.DataColumn()
		Me.Table_Players_2013_OF2 = New System.Data.DataTable()
		Me.DataColumn4997 = New System.Data.DataColumn()
		Me.DataColumn4998 = New System.Data.DataColumn()
		Me.DataColumn4999 = New System.Data.DataColumn()
		Me.DataColumn5000 = New System.Data.DataColumn()
		Me.DataColumn5001 = New System.Data.DataColumn()
		Me.DataColumn5002 = New System.Data.DataColumn()
		Me.DataColumn5003 = New System.Data.DataColumn()
		Me.DataColumn5004 = New System.Data.DataColumn()
		Me.DataColumn5005 = New System.Data.DataColumn()
		Me.DataColumn5006 = New System.Data.DataColumn()
		Me.DataColumn5007 = New System.Data.DataColumn()
		Me.DataColumn5008 = New System.Data.DataColumn()
		Me.DataColumn5009 = New System.Data.DataColumn()
		Me.DataColumn5010 = New System.Data.DataColumn()
		Me.DataColumn5011 = New System.Data.DataColumn()
		Me.DataColumn5012 = New System.Data.DataColumn()
		Me.DataColumn5013 = New System.Data.DataColumn()
		Me.DataColumn5014 = New System.Data.DataColumn()
		Me.DataColumn5015 = New System.Data.DataColumn()
		Me.DataColumn5016 = New System.Data.DataColumn()
		Me.DataColumn5017 = New System.Data.DataColumn()
		Me.DataColumn5018 = New System.Data.DataColumn()
		Me.DataColumn5019 = New System.Data.DataColumn()
		Me.DataColumn5020 = New System.Data.DataColumn()
		Me.DataColumn5021 = New System.Data.DataColumn()
		Me.DataColumn5022 = New System.Data.DataColumn()
		Me.DataColumn5023 = New System.Data.DataColumn()
		Me.DataColumn5024 = New System.Data.DataColumn()
		Me.DataColumn5025 = New System.Data.DataColumn()
		Me.DataColumn5026 = New System.Data.DataColumn()
		Me.DataColumn5027 = New System.Data.DataColumn()
		Me.DataColumn5028 = New System.Data.DataColumn()
		Me.DataColumn5029 = New System.Data.DataColumn()
		Me.DataColumn5030 = New System.Data.DataColumn()
		Me.DataColumn5031 = New System.Data.DataColumn()
		Me.DataColumn5032 = New System.Data.DataColumn()
		Me.DataColumn5033 = New System.Data.DataColumn()
		Me.DataColumn5034 = New System.Data.DataColumn()
		Me.DataColumn5035 = New System.Data.DataColumn()
		Me.DataColumn5036 = New System.Data.DataColumn()
		Me.DataColumn5037 = New System.Data.DataColumn()
		Me.DataColumn5038 = New System.Data.DataColumn()
		Me.DataColumn5039 = New System.Data.DataColumn()
		Me.DataColumn5040 = New System.Data.DataColumn()
		Me.DataColumn5041 = New System.Data.DataColumn()
		Me.DataColumn5042 = New System.Data.DataColumn()
		Me.DataColumn5043 = New System.Data.DataColumn()
		Me.DataColumn5044 = New System.Data.DataColumn()
		Me.DataColumn5045 = New System.Data.DataColumn()
		Me.DataColumn5046 = New System.Data.DataColumn()
		Me.DataColumn5047 = New System.Data.DataColumn()
		Me.DataColumn5048 = New System.Data.DataColumn()
		Me.DataColumn5049 = New System.Data.DataColumn()
		Me.DataColumn5050 = New System.Data.DataColumn()
		Me.DataColumn5051 = New System.Data.DataColumn()
		Me.DataColumn5052 = New System.Data.DataColumn()
		Me.DataColumn5053 = New System.Data.DataColumn()
		Me.DataColumn5054 = New System.Data.DataColumn()
		Me.DataColumn5055 = New System.Data.DataColumn()
		Me.DataColumn5056 = New System.Data.DataColumn()
		Me.DataColumn5057 = New System.Data.DataColumn()
	End Sub

#End Region

End Class
