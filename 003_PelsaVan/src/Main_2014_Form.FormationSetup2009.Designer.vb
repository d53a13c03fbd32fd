Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        '
        'TableFormationTmpOF1
        '
        Me.TableFormationTmpOF1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn510, Me.DataColumn511, Me.DataColumn512, Me.DataColumn513, Me.DataColumn514, Me.DataColumn515, Me.DataColumn516, Me.DataColumn517, Me.DataColumn518, Me.DataColumn519, Me.DataColumn520, Me.DataColumn521, Me.DataColumn522, Me.DataColumn523, Me.DataColumn524, Me.DataColumn525, Me.DataColumn526, Me.DataColumn527, Me.DataColumn528, Me.DataColumn529, Me.DataColumn530, Me.DataColumn531, Me.DataColumn532, Me.DataColumn533, Me.DataColumn534, Me.DataColumn535, Me.DataColumn536, Me.DataColumn537, Me.DataColumn538, Me.DataColumn539, Me.DataColumn540, Me.DataColumn541, Me.DataColumn542, Me.DataColumn543, Me.DataColumn544, Me.DataColumn545, Me.DataColumn546, Me.DataColumn547, Me.DataColumn548, Me.DataColumn549, Me.DataColumn550, Me.DataColumn551, Me.DataColumn552, Me.DataColumn553, Me.DataColumn554, Me.DataColumn640, Me.DataColumn641, Me.DataColumn1093, Me.DataColumn1094, Me.DataColumn1680, Me.DataColumn1681, Me.DataColumn1682, Me.DataColumn1683, Me.DataColumn1684, Me.DataColumn1685})
        Me.TableFormationTmpOF1.TableName = "TableFormationTmpOF1"
        '
        'DataColumn510
        '
        Me.DataColumn510.ColumnName = "Nom"
        '
        'DataColumn511
        '
        Me.DataColumn511.ColumnName = "N°"
        '
        'DataColumn512
        '
        Me.DataColumn512.ColumnName = "IDJoueur"
        Me.DataColumn512.DataType = GetType(UInteger)
        '
        'DataColumn513
        '
        Me.DataColumn513.ColumnName = "Index"
        Me.DataColumn513.DataType = GetType(Integer)
        '
        'DataColumn514
        '
        Me.DataColumn514.ColumnName = "IDLigne"
        '
        'DataColumn515
        '
        Me.DataColumn515.ColumnName = "PositionEnre"
        '
        'DataColumn516
        '
        Me.DataColumn516.ColumnName = "PlayerPositionX"
        Me.DataColumn516.DataType = GetType(Short)
        '
        'DataColumn517
        '
        Me.DataColumn517.ColumnName = "PlayerPositionY"
        Me.DataColumn517.DataType = GetType(Short)
        '
        'DataColumn518
        '
        Me.DataColumn518.ColumnName = "PlayerPosition"
        Me.DataColumn518.DataType = GetType(Short)
        '
        'DataColumn519
        '
        Me.DataColumn519.ColumnName = "AttackArrow"
        Me.DataColumn519.DataType = GetType(Short)
        '
        'DataColumn520
        '
        Me.DataColumn520.ColumnName = "Defence"
        Me.DataColumn520.DataType = GetType(Short)
        '
        'DataColumn521
        '
        Me.DataColumn521.ColumnName = "Marking"
        Me.DataColumn521.DataType = GetType(Short)
        '
        'DataColumn522
        '
        Me.DataColumn522.ColumnName = "PlayerPositionXPA"
        Me.DataColumn522.DataType = GetType(Short)
        '
        'DataColumn523
        '
        Me.DataColumn523.ColumnName = "PlayerPositionYPA"
        Me.DataColumn523.DataType = GetType(Short)
        '
        'DataColumn524
        '
        Me.DataColumn524.ColumnName = "PlayerPositionPA"
        Me.DataColumn524.DataType = GetType(Short)
        '
        'DataColumn525
        '
        Me.DataColumn525.ColumnName = "AttackArrowPA"
        Me.DataColumn525.DataType = GetType(Short)
        '
        'DataColumn526
        '
        Me.DataColumn526.ColumnName = "DefencePA"
        Me.DataColumn526.DataType = GetType(Short)
        '
        'DataColumn527
        '
        Me.DataColumn527.ColumnName = "MarkingPA"
        Me.DataColumn527.DataType = GetType(Short)
        '
        'DataColumn528
        '
        Me.DataColumn528.ColumnName = "PlayerPositionXPB"
        Me.DataColumn528.DataType = GetType(Short)
        '
        'DataColumn529
        '
        Me.DataColumn529.ColumnName = "PlayerPositionYPB"
        Me.DataColumn529.DataType = GetType(Short)
        '
        'DataColumn530
        '
        Me.DataColumn530.ColumnName = "PlayerPositionPB"
        Me.DataColumn530.DataType = GetType(Short)
        '
        'DataColumn531
        '
        Me.DataColumn531.ColumnName = "AttackArrowPB"
        Me.DataColumn531.DataType = GetType(Short)
        '
        'DataColumn532
        '
        Me.DataColumn532.ColumnName = "DefencePB"
        Me.DataColumn532.DataType = GetType(Short)
        '
        'DataColumn533
        '
        Me.DataColumn533.ColumnName = "MarkingPB"
        Me.DataColumn533.DataType = GetType(Short)
        '
        'DataColumn534
        '
        Me.DataColumn534.ColumnName = "FKL"
        Me.DataColumn534.DataType = GetType(Short)
        '
        'DataColumn535
        '
        Me.DataColumn535.ColumnName = "FKS"
        Me.DataColumn535.DataType = GetType(Short)
        '
        'DataColumn536
        '
        Me.DataColumn536.ColumnName = "FK2"
        Me.DataColumn536.DataType = GetType(Short)
        '
        'DataColumn537
        '
        Me.DataColumn537.ColumnName = "CKL"
        Me.DataColumn537.DataType = GetType(Short)
        '
        'DataColumn538
        '
        Me.DataColumn538.ColumnName = "CKR"
        Me.DataColumn538.DataType = GetType(Short)
        '
        'DataColumn539
        '
        Me.DataColumn539.ColumnName = "Pen"
        Me.DataColumn539.DataType = GetType(Short)
        '
        'DataColumn540
        '
        Me.DataColumn540.ColumnName = "Cap"
        Me.DataColumn540.DataType = GetType(Short)
        '
        'DataColumn541
        '
        Me.DataColumn541.ColumnName = "GamePlanB"
        Me.DataColumn541.DataType = GetType(Short)
        '
        'DataColumn542
        '
        Me.DataColumn542.ColumnName = "GamePlanA"
        Me.DataColumn542.DataType = GetType(Short)
        '
        'DataColumn543
        '
        Me.DataColumn543.ColumnName = "GamePlanX"
        Me.DataColumn543.DataType = GetType(Short)
        '
        'DataColumn544
        '
        Me.DataColumn544.ColumnName = "GamePlanY"
        Me.DataColumn544.DataType = GetType(Short)
        '
        'DataColumn545
        '
        Me.DataColumn545.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn545.DataType = GetType(Short)
        '
        'DataColumn546
        '
        Me.DataColumn546.ColumnName = "ModifierPlanJeu"
        Me.DataColumn546.DataType = GetType(Short)
        '
        'DataColumn547
        '
        Me.DataColumn547.ColumnName = "ChgtAD"
        Me.DataColumn547.DataType = GetType(Short)
        '
        'DataColumn548
        '
        Me.DataColumn548.ColumnName = "LigneArriereN"
        Me.DataColumn548.DataType = GetType(Short)
        '
        'DataColumn549
        '
        Me.DataColumn549.ColumnName = "HorsJeuN"
        Me.DataColumn549.DataType = GetType(Short)
        '
        'DataColumn550
        '
        Me.DataColumn550.ColumnName = "LigneArriereA"
        Me.DataColumn550.DataType = GetType(Short)
        '
        'DataColumn551
        '
        Me.DataColumn551.ColumnName = "HorsJeuA"
        Me.DataColumn551.DataType = GetType(Short)
        '
        'DataColumn552
        '
        Me.DataColumn552.ColumnName = "LigneArriereB"
        Me.DataColumn552.DataType = GetType(Short)
        '
        'DataColumn553
        '
        Me.DataColumn553.ColumnName = "HorsJeuB"
        Me.DataColumn553.DataType = GetType(Short)
        '
        'DataColumn554
        '
        Me.DataColumn554.ColumnName = "OverlapCB"
        Me.DataColumn554.DataType = GetType(Short)
        '
        'DataColumn640
        '
        Me.DataColumn640.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn640.DataType = GetType(Short)
        '
        'DataColumn641
        '
        Me.DataColumn641.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn641.DataType = GetType(Short)
        '
        'DataColumn1093
        '
        Me.DataColumn1093.ColumnName = "PlayerSupport"
        Me.DataColumn1093.DataType = GetType(Short)
        '
        'DataColumn1094
        '
        Me.DataColumn1094.ColumnName = "SupportRange"
        Me.DataColumn1094.DataType = GetType(Short)
        '
        'DataColumn1680
        '
        Me.DataColumn1680.ColumnName = "PositionSwitch"
        Me.DataColumn1680.DataType = GetType(Short)
        '
        'DataColumn1681
        '
        Me.DataColumn1681.ColumnName = "AttackingStyle"
        Me.DataColumn1681.DataType = GetType(Short)
        '
        'DataColumn1682
        '
        Me.DataColumn1682.ColumnName = "Pressing"
        Me.DataColumn1682.DataType = GetType(Short)
        '
        'DataColumn1683
        '
        Me.DataColumn1683.ColumnName = "DefensiveLine"
        Me.DataColumn1683.DataType = GetType(Short)
        '
        'DataColumn1684
        '
        Me.DataColumn1684.ColumnName = "Compactness"
        Me.DataColumn1684.DataType = GetType(Short)
        '
        'DataColumn1685
        '
        Me.DataColumn1685.ColumnName = "DefensiveStrategy"
        Me.DataColumn1685.DataType = GetType(Short)
        '
        'TableFormationTmpOF2
        '
        Me.TableFormationTmpOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn555, Me.DataColumn556, Me.DataColumn557, Me.DataColumn558, Me.DataColumn559, Me.DataColumn560, Me.DataColumn561, Me.DataColumn562, Me.DataColumn563, Me.DataColumn564, Me.DataColumn565, Me.DataColumn566, Me.DataColumn567, Me.DataColumn568, Me.DataColumn569, Me.DataColumn570, Me.DataColumn571, Me.DataColumn572, Me.DataColumn573, Me.DataColumn574, Me.DataColumn575, Me.DataColumn576, Me.DataColumn577, Me.DataColumn578, Me.DataColumn579, Me.DataColumn580, Me.DataColumn581, Me.DataColumn582, Me.DataColumn583, Me.DataColumn584, Me.DataColumn585, Me.DataColumn586, Me.DataColumn587, Me.DataColumn588, Me.DataColumn589, Me.DataColumn590, Me.DataColumn591, Me.DataColumn592, Me.DataColumn593, Me.DataColumn594, Me.DataColumn595, Me.DataColumn596, Me.DataColumn597, Me.DataColumn598, Me.DataColumn599, Me.DataColumn642, Me.DataColumn643})
        Me.TableFormationTmpOF2.TableName = "TableFormationTmpOF2"
        '
        'DataColumn555
        '
        Me.DataColumn555.ColumnName = "Nom"
        '
        'DataColumn556
        '
        Me.DataColumn556.ColumnName = "N°"
        '
        'DataColumn557
        '
        Me.DataColumn557.ColumnName = "IDJoueur"
        Me.DataColumn557.DataType = GetType(UInteger)
        '
        'DataColumn558
        '
        Me.DataColumn558.ColumnName = "Index"
        '
        'DataColumn559
        '
        Me.DataColumn559.ColumnName = "IDLigne"
        '
        'DataColumn560
        '
        Me.DataColumn560.ColumnName = "PositionEnre"
        '
        'DataColumn561
        '
        Me.DataColumn561.ColumnName = "PlayerPositionX"
        Me.DataColumn561.DataType = GetType(Short)
        '
        'DataColumn562
        '
        Me.DataColumn562.ColumnName = "PlayerPositionY"
        Me.DataColumn562.DataType = GetType(Short)
        '
        'DataColumn563
        '
        Me.DataColumn563.ColumnName = "PlayerPosition"
        Me.DataColumn563.DataType = GetType(Short)
        '
        'DataColumn564
        '
        Me.DataColumn564.ColumnName = "AttackArrow"
        Me.DataColumn564.DataType = GetType(Short)
        '
        'DataColumn565
        '
        Me.DataColumn565.ColumnName = "Defence"
        Me.DataColumn565.DataType = GetType(Short)
        '
        'DataColumn566
        '
        Me.DataColumn566.ColumnName = "Marking"
        Me.DataColumn566.DataType = GetType(Short)
        '
        'DataColumn567
        '
        Me.DataColumn567.ColumnName = "PlayerPositionXPA"
        Me.DataColumn567.DataType = GetType(Short)
        '
        'DataColumn568
        '
        Me.DataColumn568.ColumnName = "PlayerPositionYPA"
        Me.DataColumn568.DataType = GetType(Short)
        '
        'DataColumn569
        '
        Me.DataColumn569.ColumnName = "PlayerPositionPA"
        Me.DataColumn569.DataType = GetType(Short)
        '
        'DataColumn570
        '
        Me.DataColumn570.ColumnName = "AttackArrowPA"
        Me.DataColumn570.DataType = GetType(Short)
        '
        'DataColumn571
        '
        Me.DataColumn571.ColumnName = "DefencePA"
        Me.DataColumn571.DataType = GetType(Short)
        '
        'DataColumn572
        '
        Me.DataColumn572.ColumnName = "MarkingPA"
        Me.DataColumn572.DataType = GetType(Short)
        '
        'DataColumn573
        '
        Me.DataColumn573.ColumnName = "PlayerPositionXPB"
        Me.DataColumn573.DataType = GetType(Short)
        '
        'DataColumn574
        '
        Me.DataColumn574.ColumnName = "PlayerPositionYPB"
        Me.DataColumn574.DataType = GetType(Short)
        '
        'DataColumn575
        '
        Me.DataColumn575.ColumnName = "PlayerPositionPB"
        Me.DataColumn575.DataType = GetType(Short)
        '
        'DataColumn576
        '
        Me.DataColumn576.ColumnName = "AttackArrowPB"
        Me.DataColumn576.DataType = GetType(Short)
        '
        'DataColumn577
        '
        Me.DataColumn577.ColumnName = "DefencePB"
        Me.DataColumn577.DataType = GetType(Short)
        '
        'DataColumn578
        '
        Me.DataColumn578.ColumnName = "MarkingPB"
        Me.DataColumn578.DataType = GetType(Short)
        '
        'DataColumn579
        '
        Me.DataColumn579.ColumnName = "FKL"
        Me.DataColumn579.DataType = GetType(Short)
        '
        'DataColumn580
        '
        Me.DataColumn580.ColumnName = "FKS"
        Me.DataColumn580.DataType = GetType(Short)
        '
        'DataColumn581
        '
        Me.DataColumn581.ColumnName = "FK2"
        Me.DataColumn581.DataType = GetType(Short)
        '
        'DataColumn582
        '
        Me.DataColumn582.ColumnName = "CKL"
        Me.DataColumn582.DataType = GetType(Short)
        '
        'DataColumn583
        '
        Me.DataColumn583.ColumnName = "CKR"
        Me.DataColumn583.DataType = GetType(Short)
        '
        'DataColumn584
        '
        Me.DataColumn584.ColumnName = "Pen"
        Me.DataColumn584.DataType = GetType(Short)
        '
        'DataColumn585
        '
        Me.DataColumn585.ColumnName = "Cap"
        Me.DataColumn585.DataType = GetType(Short)
        '
        'DataColumn586
        '
        Me.DataColumn586.ColumnName = "GamePlanB"
        Me.DataColumn586.DataType = GetType(Short)
        '
        'DataColumn587
        '
        Me.DataColumn587.ColumnName = "GamePlanA"
        Me.DataColumn587.DataType = GetType(Short)
        '
        'DataColumn588
        '
        Me.DataColumn588.ColumnName = "GamePlanX"
        Me.DataColumn588.DataType = GetType(Short)
        '
        'DataColumn589
        '
        Me.DataColumn589.ColumnName = "GamePlanY"
        Me.DataColumn589.DataType = GetType(Short)
        '
        'DataColumn590
        '
        Me.DataColumn590.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn590.DataType = GetType(Short)
        '
        'DataColumn591
        '
        Me.DataColumn591.ColumnName = "ModifierPlanJeu"
        Me.DataColumn591.DataType = GetType(Short)
        '
        'DataColumn592
        '
        Me.DataColumn592.ColumnName = "ChgtAD"
        Me.DataColumn592.DataType = GetType(Short)
        '
        'DataColumn593
        '
        Me.DataColumn593.ColumnName = "LigneArriereN"
        Me.DataColumn593.DataType = GetType(Short)
        '
        'DataColumn594
        '
        Me.DataColumn594.ColumnName = "HorsJeuN"
        Me.DataColumn594.DataType = GetType(Short)
        '
        'DataColumn595
        '
        Me.DataColumn595.ColumnName = "LigneArriereA"
        Me.DataColumn595.DataType = GetType(Short)
        '
        'DataColumn596
        '
        Me.DataColumn596.ColumnName = "HorsJeuA"
        Me.DataColumn596.DataType = GetType(Short)
        '
        'DataColumn597
        '
        Me.DataColumn597.ColumnName = "LigneArriereB"
        Me.DataColumn597.DataType = GetType(Short)
        '
        'DataColumn598
        '
        Me.DataColumn598.ColumnName = "HorsJeuB"
        Me.DataColumn598.DataType = GetType(Short)
        '
        'DataColumn599
        '
        Me.DataColumn599.ColumnName = "OverlapCB"
        Me.DataColumn599.DataType = GetType(Short)
        '
        'DataColumn642
        '
        Me.DataColumn642.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn642.DataType = GetType(Short)
        '
        'DataColumn643
        '
        Me.DataColumn643.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn643.DataType = GetType(Short)
        '
        'TableFormationListPlayerOF2
        '
        Me.TableFormationListPlayerOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn600, Me.DataColumn601, Me.DataColumn602, Me.DataColumn1006})
        Me.TableFormationListPlayerOF2.TableName = "TableFormationListPlayerOF2"
        '
        'DataColumn600
        '
        Me.DataColumn600.ColumnName = "IDJoueur"
        Me.DataColumn600.DataType = GetType(UInteger)
        '
        'DataColumn601
        '
        Me.DataColumn601.ColumnName = "Index"
        '
        'DataColumn602
        '
        Me.DataColumn602.ColumnName = "IDLigne"
        '
        'DataColumn1006
        '
        Me.DataColumn1006.ColumnName = "N°"
        '
        'TableNationaliteOF2
        '
        Me.TableNationaliteOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn603, Me.DataColumn604})
        Me.TableNationaliteOF2.TableName = "TableNationaliteOF2"
        '
        'DataColumn603
        '
        Me.DataColumn603.ColumnName = "ID"
        '
        'DataColumn604
        '
        Me.DataColumn604.ColumnName = "Nationalite"
        '
        'TableShowOF2
        '
        Me.TableShowOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1009, Me.DataColumn1010, Me.DataColumn1011, Me.DataColumn1012, Me.DataColumn1013})
        Me.TableShowOF2.TableName = "TableShowOF2"
        '
        'DataColumn1009
        '
        Me.DataColumn1009.ColumnName = "Nom"
        '
        'DataColumn1010
        '
        Me.DataColumn1010.ColumnName = "N°"
        '
        'DataColumn1011
        '
        Me.DataColumn1011.ColumnName = "IDJoueur"
        '
        'DataColumn1012
        '
        Me.DataColumn1012.ColumnName = "Index"
        '
        'DataColumn1013
        '
        Me.DataColumn1013.ColumnName = "IDLigne"
        '
        'DataSet4
        '
        Me.DataSet4.DataSetName = "NewDataSet"
        Me.DataSet4.Tables.AddRange(New System.Data.DataTable() {Me.DataTable4})
        '
        'DataTable4
        '
        Me.DataTable4.TableName = "Table1"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'Label935
        '
        Me.Label935.AutoSize = True
        Me.Label935.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label935.Location = New System.Drawing.Point(10, 21)
        Me.Label935.Name = "Label935"
        Me.Label935.Size = New System.Drawing.Size(44, 13)
        Me.Label935.TabIndex = 0
        '
        'NUDMLMoney
        '
        Me.NUDMLMoney.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NUDMLMoney.Location = New System.Drawing.Point(90, 19)
        Me.NUDMLMoney.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.NUDMLMoney.Name = "NUDMLMoney"
        Me.NUDMLMoney.Size = New System.Drawing.Size(167, 21)
        Me.NUDMLMoney.TabIndex = 2
        Me.NUDMLMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDMLMoney.ThousandsSeparator = True
        '
        'Label874
        '
        Me.Label874.AutoSize = True
        Me.Label874.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label874.Location = New System.Drawing.Point(6, 28)
        Me.Label874.Name = "Label874"
        Me.Label874.Size = New System.Drawing.Size(53, 13)
        Me.Label874.TabIndex = 0
        '
        'TextBoxML_Season
        '
        Me.TextBoxML_Season.Location = New System.Drawing.Point(96, 24)
        Me.TextBoxML_Season.Name = "TextBoxML_Season"
        Me.TextBoxML_Season.Size = New System.Drawing.Size(161, 20)
        Me.TextBoxML_Season.TabIndex = 1
        '
        'Label992
        '
        Me.Label992.AutoSize = True
        Me.Label992.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label992.Location = New System.Drawing.Point(6, 55)
        Me.Label992.Name = "Label992"
        Me.Label992.Size = New System.Drawing.Size(48, 13)
        Me.Label992.TabIndex = 2
        '
        'TextBoxML_League
        '
        Me.TextBoxML_League.Location = New System.Drawing.Point(96, 51)
        Me.TextBoxML_League.Name = "TextBoxML_League"
        Me.TextBoxML_League.Size = New System.Drawing.Size(161, 20)
        Me.TextBoxML_League.TabIndex = 3
        '
        'Label993
        '
        Me.Label993.AutoSize = True
        Me.Label993.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label993.Location = New System.Drawing.Point(6, 82)
        Me.Label993.Name = "Label993"
        Me.Label993.Size = New System.Drawing.Size(52, 13)
        Me.Label993.TabIndex = 4
        '
        'TextBoxML_Division
        '
        Me.TextBoxML_Division.Location = New System.Drawing.Point(96, 78)
        Me.TextBoxML_Division.Name = "TextBoxML_Division"
        Me.TextBoxML_Division.Size = New System.Drawing.Size(161, 20)
        Me.TextBoxML_Division.TabIndex = 5
        '
        'Label994
        '
        Me.Label994.AutoSize = True
        Me.Label994.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label994.Location = New System.Drawing.Point(6, 109)
        Me.Label994.Name = "Label994"
        Me.Label994.Size = New System.Drawing.Size(39, 13)
        Me.Label994.TabIndex = 6
        '
        'TextBoxML_Week
        '
        Me.TextBoxML_Week.Location = New System.Drawing.Point(96, 105)
        Me.TextBoxML_Week.Name = "TextBoxML_Week"
        Me.TextBoxML_Week.Size = New System.Drawing.Size(161, 20)
        Me.TextBoxML_Week.TabIndex = 7
        '
        'Label995
        '
        Me.Label995.AutoSize = True
        Me.Label995.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label995.Location = New System.Drawing.Point(6, 136)
        Me.Label995.Name = "Label995"
        Me.Label995.Size = New System.Drawing.Size(46, 13)
        Me.Label995.TabIndex = 8
        '
        'TextBoxML_Fixture
        '
        Me.TextBoxML_Fixture.Location = New System.Drawing.Point(96, 132)
        Me.TextBoxML_Fixture.Name = "TextBoxML_Fixture"
        Me.TextBoxML_Fixture.Size = New System.Drawing.Size(161, 20)
        Me.TextBoxML_Fixture.TabIndex = 9
        '
        'GroupBox166
        '
        Me.GroupBox166.Location = New System.Drawing.Point(405, 20)
        Me.GroupBox166.Name = "GroupBox166"
        Me.GroupBox166.Size = New System.Drawing.Size(274, 180)
        Me.GroupBox166.TabIndex = 58
        Me.GroupBox166.TabStop = False
        '
        'PictureBoxStadeML
        '
        Me.PictureBoxStadeML.BackgroundImage = My.Resources.Resources.NoStadiumPreview
        Me.PictureBoxStadeML.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxStadeML.Location = New System.Drawing.Point(9, 41)
        Me.PictureBoxStadeML.Name = "PictureBoxStadeML"
        Me.PictureBoxStadeML.Size = New System.Drawing.Size(256, 128)
        Me.PictureBoxStadeML.TabIndex = 1
        Me.PictureBoxStadeML.TabStop = False
        '
        'ComboBoxStadeML
        '
        Me.ComboBoxStadeML.FormattingEnabled = True
        Me.ComboBoxStadeML.Items.AddRange(New Object() {"CLUB HOUSE", "SAN SIRO", "CAMP NOU", "ORANGE ARENA", "Regenbogen Platz", "STADE LOUIS II", "VILLE MARIE STADIUM", "BRISTOL MARY STADIUM", "MOHAMED LEWIS STADIUM", "KONAMI STADIUM", "STADIO OLIMPICO", "StAMFORD BRIDGE", "SANTIAGO BERNABEU", "STOCKHOLM ARENA", "ANTLION COLOSSEUM", "ESTADIO DA LUZ", "ESTADIO DO DRAGAO", "ESTADIO JOSE ALVALADE", "STADE DE FRANCE", "WEMBLEY STADIUM", "STADIO OLIMPICO DI TORINO"})
        Me.ComboBoxStadeML.Location = New System.Drawing.Point(66, 14)
        Me.ComboBoxStadeML.Name = "ComboBoxStadeML"
        Me.ComboBoxStadeML.Size = New System.Drawing.Size(199, 21)
        Me.ComboBoxStadeML.TabIndex = 52
        '
        'Label873
        '
        Me.Label873.AutoSize = True
        Me.Label873.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label873.Location = New System.Drawing.Point(6, 17)
        Me.Label873.Name = "Label873"
        Me.Label873.Size = New System.Drawing.Size(54, 13)
        Me.Label873.TabIndex = 51
        '
        'GroupBox167
        '
        Me.GroupBox167.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox167.Name = "GroupBox167"
        Me.GroupBox167.Size = New System.Drawing.Size(393, 262)
        Me.GroupBox167.TabIndex = 57
        Me.GroupBox167.TabStop = False
        '
        'Label881
        '
        Me.Label881.AutoSize = True
        Me.Label881.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label881.Location = New System.Drawing.Point(6, 153)
        Me.Label881.Name = "Label881"
        Me.Label881.Size = New System.Drawing.Size(76, 13)
        Me.Label881.TabIndex = 46
        '
        'Label880
        '
        Me.Label880.AutoSize = True
        Me.Label880.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label880.Location = New System.Drawing.Point(6, 180)
        Me.Label880.Name = "Label880"
        Me.Label880.Size = New System.Drawing.Size(75, 13)
        Me.Label880.TabIndex = 47
        '
        'Label879
        '
        Me.Label879.AutoSize = True
        Me.Label879.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label879.Location = New System.Drawing.Point(190, 16)
        Me.Label879.Name = "Label879"
        Me.Label879.Size = New System.Drawing.Size(57, 13)
        Me.Label879.TabIndex = 48
        '
        'Label878
        '
        Me.Label878.AutoSize = True
        Me.Label878.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label878.Location = New System.Drawing.Point(135, 180)
        Me.Label878.Name = "Label878"
        Me.Label878.Size = New System.Drawing.Size(96, 13)
        Me.Label878.TabIndex = 54
        '
        'Label877
        '
        Me.Label877.AutoSize = True
        Me.Label877.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label877.Location = New System.Drawing.Point(6, 208)
        Me.Label877.Name = "Label877"
        Me.Label877.Size = New System.Drawing.Size(74, 13)
        Me.Label877.TabIndex = 58
        '
        'PictureBoxLogo128ML
        '
        Me.PictureBoxLogo128ML.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLogo128ML.Image = My.Resources.Resources.flag128
        Me.PictureBoxLogo128ML.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLogo128ML.Location = New System.Drawing.Point(6, 15)
        Me.PictureBoxLogo128ML.Name = "PictureBoxLogo128ML"
        Me.PictureBoxLogo128ML.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxLogo128ML.TabIndex = 52
        Me.PictureBoxLogo128ML.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Black
        Me.PictureBox29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox29.Location = New System.Drawing.Point(89, 204)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(95, 23)
        Me.PictureBox29.TabIndex = 61
        Me.PictureBox29.TabStop = False
        '
        'PictureBoxLogo64ML
        '
        Me.PictureBoxLogo64ML.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLogo64ML.Image = My.Resources.Resources.flag64
        Me.PictureBoxLogo64ML.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLogo64ML.Location = New System.Drawing.Point(143, 79)
        Me.PictureBoxLogo64ML.Name = "PictureBoxLogo64ML"
        Me.PictureBoxLogo64ML.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxLogo64ML.TabIndex = 51
        Me.PictureBoxLogo64ML.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Black
        Me.PictureBox27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox27.Location = New System.Drawing.Point(190, 204)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(95, 23)
        Me.PictureBox27.TabIndex = 65
        Me.PictureBox27.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Black
        Me.PictureBox26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox26.Location = New System.Drawing.Point(291, 204)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(95, 23)
        Me.PictureBox26.TabIndex = 66
        Me.PictureBox26.TabStop = False
        '
        'Label876
        '
        Me.Label876.AutoSize = True
        Me.Label876.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label876.Location = New System.Drawing.Point(6, 237)
        Me.Label876.Name = "Label876"
        Me.Label876.Size = New System.Drawing.Size(71, 13)
        Me.Label876.TabIndex = 7
        '
        'ComboBoxChantsML
        '
        Me.ComboBoxChantsML.FormattingEnabled = True
        Me.ComboBoxChantsML.Items.AddRange(New Object() {"214-218 ""Default""", "209-213 Asian", "174-178 African", "204-208 Italian", "189-193 British", "199-203 German", "194-198 Spanish", "164-168 Dutch", "169-173 Eastern European", "184-188 South American", "179-183 North American", "324-328 Original (Applause Based)", "329-333 Original (Drumming Based)", "334-338 Original (Cheering Based)", "339-343 Original (Normal Tempo)", "344-348 Original (High Tempo)"})
        Me.ComboBoxChantsML.Location = New System.Drawing.Point(89, 234)
        Me.ComboBoxChantsML.Name = "ComboBoxChantsML"
        Me.ComboBoxChantsML.Size = New System.Drawing.Size(297, 21)
        Me.ComboBoxChantsML.TabIndex = 69
        '
        'TextBox188
        '
        Me.TextBox188.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TextBox188.Location = New System.Drawing.Point(253, 12)
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.ReadOnly = True
        Me.TextBox188.Size = New System.Drawing.Size(134, 23)
        Me.TextBox188.TabIndex = 79
        Me.TextBox188.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxLogoML
        '
        Me.ComboBoxLogoML.FormattingEnabled = True
        Me.ComboBoxLogoML.Items.AddRange(New Object() {"Slot 1", "Slot 2", "Slot 3", "Slot 4", "Slot 5", "Slot 6", "Slot 7", "Slot 8", "Slot 9", "Slot 10", "Slot 11", "Slot 12", "Slot 13", "Slot 14", "Slot 15", "Slot 16", "Slot 17", "Slot 18", "Slot 19", "Slot 20", "Slot 21", "Slot 22", "Slot 23", "Slot 24", "Slot 25", "Slot 26", "Slot 27", "Slot 28", "Slot 29", "Slot 30", "Slot 31", "Slot 32", "Slot 33", "Slot 34", "Slot 35", "Slot 36", "Slot 37", "Slot 38", "Slot 39", "Slot 40", "Slot 41", "Slot 42", "Slot 43", "Slot 44", "Slot 45", "Slot 46", "Slot 47", "Slot 48", "Slot 49", "Slot 50", "Slot 51", "Slot 52", "Slot 53", "Slot 54", "Slot 55", "Slot 56", "Slot 57", "Slot 58", "Slot 59", "Slot 60", "Slot 61", "Slot 62", "Slot 63", "Slot 64", "Slot 65", "Slot 66", "Slot 67", "Slot 68", "Slot 69", "Slot 70", "Slot 71", "Slot 72", "Slot 73", "Slot 74", "Slot 75", "Slot 76", "Slot 77", "Slot 78", "Slot 79", "Slot 80", "Slot 81", "Slot 82", "Slot 83", "Slot 84", "Slot 85", "Slot 86", "Slot 87", "Slot 88", "Slot 89", "Slot 90", "Slot 91", "Slot 92", "Slot 93", "Slot 94", "Slot 95", "Slot 96", "Slot 97", "Slot 98", "Slot 99", "Slot 100", "Slot 101", "Slot 102", "Slot 103", "Slot 104", "Slot 105", "Slot 106", "Slot 107", "Slot 108", "Slot 109", "Slot 110", "Slot 111", "Slot 112", "Slot 113", "Slot 114", "Slot 115", "Slot 116", "Slot 117", "Slot 118", "Slot 119", "Slot 120", "Slot 121", "Slot 122", "Slot 123", "Slot 124", "Slot 125", "Slot 126", "Slot 127", "Slot 128", "Slot 129", "Slot 130", "Slot 131", "Slot 132", "Slot 133", "Slot 134", "Slot 135", "Slot 136", "Slot 137", "Slot 138", "Slot 139", "Slot 140", "Slot 141", "Slot 142", "Slot 143", "Slot 144", "Slot 145", "Slot 146", "Slot 147", "Slot 148", "Slot 149", "Slot 150", "Slot 151", "Slot 152", "Slot 153", "Slot 154", "Slot 155", "Slot 156", "Slot 157", "Slot 158", "Slot 159", "Slot 160", "Slot 161", "Slot 162", "Slot 163", "Slot 164", "Slot 165", "Slot 166", "Slot 167", "Slot 168", "Slot 169", "Slot 170", "Slot 171", "Slot 172", "Slot 173", "Slot 174", "Slot 175", "Slot 176", "Slot 177", "Slot 178", "Slot 179", "Slot 180", "Slot 181", "Slot 182", "Slot 183", "Slot 184", "Slot 185", "Slot 186", "Slot 187", "Slot 188", "Slot 189", "Slot 190", "Slot 191", "Slot 192", "Slot 193", "Slot 194", "Slot 195", "Slot 196", "Slot 197", "Slot 198", "Slot 199", "Slot 200", "Slot 201", "Slot 202", "Slot 203", "Slot 204", "Slot 205", "Slot 206", "Slot 207", "Slot 208", "Slot 209", "Slot 210", "Slot 211", "Slot 212", "Slot 213", "Slot 214", "Slot 215", "Slot 216", "Slot 217", "Slot 218", "Slot 219", "Slot 220", "Slot 221", "Slot 222", "Slot 223", "Slot 224", "Slot 225", "Slot 226", "Slot 227", "Slot 228", "Slot 229", "Slot 230", "Slot 231", "Slot 232", "Slot 233", "Slot 234", "Slot 235", "Slot 236", "Slot 237", "Slot 238", "Slot 239", "Slot 240", "Slot 241", "Slot 242", "Slot 243", "Slot 244", "Slot 245", "Slot 246", "Slot 247", "Slot 248", "Slot 249", "Slot 250", "Slot 251", "Slot 252", "Slot 253", "Slot 254", "Slot 255", "Slot 256", "Slot 257", "Slot 258", "Slot 259", "Slot 260", "Slot 261", "Slot 262", "Slot 263", "Slot 264", "Slot 265", "Slot 266", "Slot 267", "Slot 268", "Slot 269", "Slot 270", "Slot 271", "Slot 272", "Slot 273", "Slot 274", "Slot 275", "Slot 276", "Slot 277", "Slot 278", "Slot 279", "Slot 280", "Slot 281", "Slot 282", "Slot 283", "Slot 284", "Slot 285", "Slot 286", "Slot 287", "Slot 288", "Slot 289", "Slot 290", "Slot 291", "Slot 292", "Slot 293", "Slot 294", "Slot 295", "Slot 296", "Slot 297", "Slot 298", "Slot 299", "Slot 300", "Slot 301", "Slot 302", "Slot 303", "Slot 304", "Slot 305", "Slot 306", "Slot 307", "Slot 308", "Slot 309", "Slot 310", "Slot 311", "Slot 312", "Slot 313", "Slot 314", "Slot 315", "Slot 316", "Slot 317", "Slot 318", "Slot 319", "Slot 320", "Slot 321", "Slot 322", "Slot 323", "Slot 324"})
        Me.ComboBoxLogoML.Location = New System.Drawing.Point(253, 39)
        Me.ComboBoxLogoML.MaxDropDownItems = 20
        Me.ComboBoxLogoML.Name = "ComboBoxLogoML"
        Me.ComboBoxLogoML.Size = New System.Drawing.Size(79, 21)
        Me.ComboBoxLogoML.TabIndex = 80
        '
        'Label875
        '
        Me.Label875.AutoSize = True
        Me.Label875.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label875.Location = New System.Drawing.Point(177, 42)
        Me.Label875.Name = "Label875"
        Me.Label875.Size = New System.Drawing.Size(70, 13)
        Me.Label875.TabIndex = 81
        '
        'NUDPrecDrib
        '
        Me.NUDPrecDrib.Location = New System.Drawing.Point(107, 225)
        Me.NUDPrecDrib.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUDPrecDrib.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDPrecDrib.Name = "NUDPrecDrib"
        Me.NUDPrecDrib.Size = New System.Drawing.Size(49, 20)
        Me.NUDPrecDrib.TabIndex = 16
        Me.NUDPrecDrib.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDPrecDrib.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DataSet_OF_2010
        '
        Me.DataSet_OF_2010.DataSetName = "NewDataSet"
        Me.DataSet_OF_2010.Tables.AddRange(New System.Data.DataTable() {Me.TableFormationTmp_OF2, Me.DataTable8, Me.DataTable11, Me.Table_Players_2010, Me.Table_Teams_2010, Me.TableFormationTMPImport_OF2, Me.DataTable15, Me.TableFormationListPlayer_OF2, Me.DataTable17, Me.DataTable18, Me.DataTable19, Me.DataTable20, Me.DataTable21, Me.DataTable22, Me.DataTable23, Me.DataTable24, Me.DataTable25, Me.DataTable26, Me.DataTable27, Me.DataTable28, Me.DataTable29, Me.Table_Teams_Manager_2010, Me.Table_Teams_DB_Datas_2010})
        '
        'TableFormationTmp_OF2
        '
        Me.TableFormationTmp_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1170, Me.DataColumn1171, Me.DataColumn1172, Me.DataColumn1173, Me.DataColumn1174, Me.DataColumn1175, Me.DataColumn1176, Me.DataColumn1177, Me.DataColumn1178, Me.DataColumn1179, Me.DataColumn1180, Me.DataColumn1181, Me.DataColumn1182, Me.DataColumn1183, Me.DataColumn1184, Me.DataColumn1185, Me.DataColumn1186, Me.DataColumn1187, Me.DataColumn1188, Me.DataColumn1189, Me.DataColumn1190, Me.DataColumn1191, Me.DataColumn1192, Me.DataColumn1193, Me.DataColumn1194, Me.DataColumn1195, Me.DataColumn1196, Me.DataColumn1197, Me.DataColumn1198, Me.DataColumn1199, Me.DataColumn1200, Me.DataColumn1201, Me.DataColumn1202, Me.DataColumn1203, Me.DataColumn1204, Me.DataColumn1205, Me.DataColumn1206, Me.DataColumn1207, Me.DataColumn1208, Me.DataColumn1209, Me.DataColumn1210, Me.DataColumn1211, Me.DataColumn1212, Me.DataColumn1213, Me.DataColumn1214, Me.DataColumn1215, Me.DataColumn1216, Me.DataColumn1217, Me.DataColumn1218, Me.DataColumn1219, Me.DataColumn1220, Me.DataColumn1221, Me.DataColumn1222, Me.DataColumn1223, Me.DataColumn1224, Me.DataColumn1225, Me.DataColumn1226, Me.DataColumn1227, Me.DataColumn1228, Me.DataColumn1229, Me.DataColumn1230, Me.DataColumn1231, Me.DataColumn1232, Me.DataColumn1233, Me.DataColumn1234})
        Me.TableFormationTmp_OF2.TableName = "TableFormationTmp_OF2"
        '
        'DataColumn1170
        '
        Me.DataColumn1170.ColumnName = "Nom"
        '
        'DataColumn1171
        '
        Me.DataColumn1171.ColumnName = "N°"
        Me.DataColumn1171.DataType = GetType(Short)
        '
        'DataColumn1172
        '
        Me.DataColumn1172.ColumnName = "IDJoueur"
        Me.DataColumn1172.DataType = GetType(Integer)
        '
        'DataColumn1173
        '
        Me.DataColumn1173.ColumnName = "Index"
        Me.DataColumn1173.DataType = GetType(Short)
        '
        'DataColumn1174
        '
        Me.DataColumn1174.ColumnName = "IDLigne"
        Me.DataColumn1174.DataType = GetType(Short)
        '
        'DataColumn1175
        '
        Me.DataColumn1175.ColumnName = "PositionEnre"
        '
        'DataColumn1176
        '
        Me.DataColumn1176.ColumnName = "PlayerPositionX"
        Me.DataColumn1176.DataType = GetType(Short)
        '
        'DataColumn1177
        '
        Me.DataColumn1177.ColumnName = "PlayerPositionY"
        Me.DataColumn1177.DataType = GetType(Short)
        '
        'DataColumn1178
        '
        Me.DataColumn1178.ColumnName = "PlayerPosition"
        Me.DataColumn1178.DataType = GetType(Short)
        '
        'DataColumn1179
        '
        Me.DataColumn1179.ColumnName = "PlayerPositionXPA"
        Me.DataColumn1179.DataType = GetType(Short)
        '
        'DataColumn1180
        '
        Me.DataColumn1180.ColumnName = "PlayerPositionYPA"
        Me.DataColumn1180.DataType = GetType(Short)
        '
        'DataColumn1181
        '
        Me.DataColumn1181.ColumnName = "PlayerPositionPA"
        Me.DataColumn1181.DataType = GetType(Short)
        '
        'DataColumn1182
        '
        Me.DataColumn1182.ColumnName = "PlayerPositionXPB"
        Me.DataColumn1182.DataType = GetType(Short)
        '
        'DataColumn1183
        '
        Me.DataColumn1183.ColumnName = "PlayerPositionYPB"
        Me.DataColumn1183.DataType = GetType(Short)
        '
        'DataColumn1184
        '
        Me.DataColumn1184.ColumnName = "PlayerPositionPB"
        Me.DataColumn1184.DataType = GetType(Short)
        '
        'DataColumn1185
        '
        Me.DataColumn1185.ColumnName = "FKL"
        Me.DataColumn1185.DataType = GetType(Short)
        '
        'DataColumn1186
        '
        Me.DataColumn1186.ColumnName = "FKS"
        Me.DataColumn1186.DataType = GetType(Short)
        '
        'DataColumn1187
        '
        Me.DataColumn1187.ColumnName = "FK2"
        Me.DataColumn1187.DataType = GetType(Short)
        '
        'DataColumn1188
        '
        Me.DataColumn1188.ColumnName = "CKL"
        Me.DataColumn1188.DataType = GetType(Short)
        '
        'DataColumn1189
        '
        Me.DataColumn1189.ColumnName = "CKR"
        Me.DataColumn1189.DataType = GetType(Short)
        '
        'DataColumn1190
        '
        Me.DataColumn1190.ColumnName = "Pen"
        Me.DataColumn1190.DataType = GetType(Short)
        '
        'DataColumn1191
        '
        Me.DataColumn1191.ColumnName = "Cap"
        Me.DataColumn1191.DataType = GetType(Short)
        '
        'DataColumn1192
        '
        Me.DataColumn1192.ColumnName = "GamePlanA"
        Me.DataColumn1192.DataType = GetType(Short)
        '
        'DataColumn1193
        '
        Me.DataColumn1193.ColumnName = "GamePlanB"
        Me.DataColumn1193.DataType = GetType(Short)
        '
        'DataColumn1194
        '
        Me.DataColumn1194.ColumnName = "GamePlanY"
        Me.DataColumn1194.DataType = GetType(Short)
        '
        'DataColumn1195
        '
        Me.DataColumn1195.ColumnName = "GamePlanX"
        Me.DataColumn1195.DataType = GetType(Short)
        '
        'DataColumn1196
        '
        Me.DataColumn1196.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn1196.DataType = GetType(Short)
        '
        'DataColumn1197
        '
        Me.DataColumn1197.ColumnName = "ModifierPlanJeu"
        Me.DataColumn1197.DataType = GetType(Short)
        '
        'DataColumn1198
        '
        Me.DataColumn1198.ColumnName = "ChgtAD"
        Me.DataColumn1198.DataType = GetType(Short)
        '
        'DataColumn1199
        '
        Me.DataColumn1199.ColumnName = "LigneArriereN"
        Me.DataColumn1199.DataType = GetType(Short)
        '
        'DataColumn1200
        '
        Me.DataColumn1200.ColumnName = "HorsJeuN"
        Me.DataColumn1200.DataType = GetType(Short)
        '
        'DataColumn1201
        '
        Me.DataColumn1201.ColumnName = "LigneArriereA"
        Me.DataColumn1201.DataType = GetType(Short)
        '
        'DataColumn1202
        '
        Me.DataColumn1202.ColumnName = "HorsJeuA"
        Me.DataColumn1202.DataType = GetType(Short)
        '
        'DataColumn1203
        '
        Me.DataColumn1203.ColumnName = "LigneArriereB"
        Me.DataColumn1203.DataType = GetType(Short)
        '
        'DataColumn1204
        '
        Me.DataColumn1204.ColumnName = "HorsJeuB"
        Me.DataColumn1204.DataType = GetType(Short)
        '
        'DataColumn1205
        '
        Me.DataColumn1205.ColumnName = "OverlapCB"
        Me.DataColumn1205.DataType = GetType(Short)
        '
        'DataColumn1206
        '
        Me.DataColumn1206.ColumnName = "PlayerOrder"
        Me.DataColumn1206.DataType = GetType(Short)
        '
        'DataColumn1207
        '
        Me.DataColumn1207.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn1207.DataType = GetType(Short)
        '
        'DataColumn1208
        '
        Me.DataColumn1208.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn1208.DataType = GetType(Short)
        '
        'DataColumn1209
        '
        Me.DataColumn1209.ColumnName = "RelinkID"
        '
        'DataColumn1210
        '
        Me.DataColumn1210.ColumnName = "ActivCL"
        '
        'DataColumn1211
        '
        Me.DataColumn1211.ColumnName = "PlayerSupport"
        Me.DataColumn1211.DataType = GetType(Short)
        '
        'DataColumn1212
        '
        Me.DataColumn1212.ColumnName = "SupportRange"
        Me.DataColumn1212.DataType = GetType(Short)
        '
        'DataColumn1213
        '
        Me.DataColumn1213.ColumnName = "PositionSwitch"
        Me.DataColumn1213.DataType = GetType(Short)
        '
        'DataColumn1214
        '
        Me.DataColumn1214.ColumnName = "AttackingStyle"
        Me.DataColumn1214.DataType = GetType(Short)
        '
        'DataColumn1215
        '
        Me.DataColumn1215.ColumnName = "Pressing"
        Me.DataColumn1215.DataType = GetType(Short)
        '
        'DataColumn1216
        '
        Me.DataColumn1216.ColumnName = "DefensiveLine"
        Me.DataColumn1216.DataType = GetType(Short)
        '
        'DataColumn1217
        '
        Me.DataColumn1217.ColumnName = "Compactness"
        Me.DataColumn1217.DataType = GetType(Short)
        '
        'DataColumn1218
        '
        Me.DataColumn1218.ColumnName = "DefensiveStrategy"
        Me.DataColumn1218.DataType = GetType(Short)
        '
        'DataColumn1219
        '
        Me.DataColumn1219.ColumnName = "PlayerSupportPA"
        Me.DataColumn1219.DataType = GetType(Short)
        '
        'DataColumn1220
        '
        Me.DataColumn1220.ColumnName = "SupportRangePA"
        Me.DataColumn1220.DataType = GetType(Short)
        '
        'DataColumn1221
        '
        Me.DataColumn1221.ColumnName = "PositionSwitchPA"
        Me.DataColumn1221.DataType = GetType(Short)
        '
        'DataColumn1222
        '
        Me.DataColumn1222.ColumnName = "AttackingStylePA"
        Me.DataColumn1222.DataType = GetType(Short)
        '
        'DataColumn1223
        '
        Me.DataColumn1223.ColumnName = "PressingPA"
        Me.DataColumn1223.DataType = GetType(Short)
        '
        'DataColumn1224
        '
        Me.DataColumn1224.ColumnName = "DefensiveLinePA"
        Me.DataColumn1224.DataType = GetType(Short)
        '
        'DataColumn1225
        '
        Me.DataColumn1225.ColumnName = "CompactnessPA"
        Me.DataColumn1225.DataType = GetType(Short)
        '
        'DataColumn1226
        '
        Me.DataColumn1226.ColumnName = "DefensiveStrategyPA"
        Me.DataColumn1226.DataType = GetType(Short)
        '
        'DataColumn1227
        '
        Me.DataColumn1227.ColumnName = "PlayerSupportPB"
        Me.DataColumn1227.DataType = GetType(Short)
        '
        'DataColumn1228
        '
        Me.DataColumn1228.ColumnName = "SupportRangePB"
        Me.DataColumn1228.DataType = GetType(Short)
        '
        'DataColumn1229
        '
        Me.DataColumn1229.ColumnName = "PositionSwitchPB"
        Me.DataColumn1229.DataType = GetType(Short)
        '
        'DataColumn1230
        '
        Me.DataColumn1230.ColumnName = "AttackingStylePB"
        Me.DataColumn1230.DataType = GetType(Short)
        '
        'DataColumn1231
        '
        Me.DataColumn1231.ColumnName = "PressingPB"
        Me.DataColumn1231.DataType = GetType(Short)
        '
        'DataColumn1232
        '
        Me.DataColumn1232.ColumnName = "DefensiveLinePB"
        Me.DataColumn1232.DataType = GetType(Short)
        '
        'DataColumn1233
        '
        Me.DataColumn1233.ColumnName = "CompactnessPB"
        Me.DataColumn1233.DataType = GetType(Short)
        '
        'DataColumn1234
        '
        Me.DataColumn1234.ColumnName = "DefensiveStrategyPB"
        Me.DataColumn1234.DataType = GetType(Short)
        '
        'DataTable8
        '
        Me.DataTable8.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1235, Me.DataColumn1236, Me.DataColumn1237, Me.DataColumn1238})
        Me.DataTable8.TableName = "TableStades"
        '
        'DataColumn1235
        '
        Me.DataColumn1235.ColumnName = "Nom"
        '
        'DataColumn1236
        '
        Me.DataColumn1236.ColumnName = "ID"
        Me.DataColumn1236.DataType = GetType(Short)
        '
        'DataColumn1237
        '
        Me.DataColumn1237.ColumnName = "Construction"
        Me.DataColumn1237.DataType = GetType(UInteger)
        '
        'DataColumn1238
        '
        Me.DataColumn1238.ColumnName = "Seats"
        Me.DataColumn1238.DataType = GetType(UInteger)
        '
        'DataTable11
        '
        Me.DataTable11.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1239, Me.DataColumn1240})
        Me.DataTable11.TableName = "TableLigues"
        '
        'DataColumn1239
        '
        Me.DataColumn1239.ColumnName = "Nom"
        '
        'DataColumn1240
        '
        Me.DataColumn1240.ColumnName = "Activation"
        Me.DataColumn1240.DataType = GetType(Boolean)
        '
        'Table_Players_2010
        '
        Me.Table_Players_2010.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1241, Me.DataColumn1242, Me.DataColumn1243, Me.DataColumn1244, Me.DataColumn1245, Me.DataColumn1246, Me.DataColumn1247, Me.DataColumn1248, Me.DataColumn1249, Me.DataColumn1250, Me.DataColumn1251, Me.DataColumn1252, Me.DataColumn1253, Me.DataColumn1254, Me.DataColumn1255, Me.DataColumn1256, Me.DataColumn1257, Me.DataColumn1258, Me.DataColumn1259, Me.DataColumn1260, Me.DataColumn1261, Me.DataColumn1262, Me.DataColumn1263, Me.DataColumn1264, Me.DataColumn1265, Me.DataColumn1266, Me.DataColumn1267, Me.DataColumn1268, Me.DataColumn1269, Me.DataColumn1270, Me.DataColumn1271, Me.DataColumn1272, Me.DataColumn1273, Me.DataColumn1274, Me.DataColumn1275, Me.DataColumn1276, Me.DataColumn1277, Me.DataColumn1278, Me.DataColumn1279, Me.DataColumn1280, Me.DataColumn1281, Me.DataColumn1282, Me.DataColumn1283, Me.DataColumn1284, Me.DataColumn1285, Me.DataColumn1286, Me.DataColumn1287, Me.DataColumn1288, Me.DataColumn1289, Me.DataColumn1290, Me.DataColumn1291, Me.DataColumn1292, Me.DataColumn1293, Me.DataColumn1294, Me.DataColumn1295, Me.DataColumn1296, Me.DataColumn1297, Me.DataColumn1298, Me.DataColumn1299, Me.DataColumn1300, Me.DataColumn1301, Me.DataColumn1302, Me.DataColumn1303, Me.DataColumn1304, Me.DataColumn1305, Me.DataColumn1306, Me.DataColumn1307, Me.DataColumn1308, Me.DataColumn1309, Me.DataColumn1310, Me.DataColumn1311, Me.DataColumn1312, Me.DataColumn1313, Me.DataColumn1314, Me.DataColumn1315, Me.DataColumn1316, Me.DataColumn1317, Me.DataColumn1318, Me.DataColumn1319, Me.DataColumn1320, Me.DataColumn1321, Me.DataColumn1322, Me.DataColumn1323, Me.DataColumn1324, Me.DataColumn1325, Me.DataColumn1326, Me.DataColumn1327, Me.DataColumn1328, Me.DataColumn1329, Me.DataColumn1330, Me.DataColumn1331, Me.DataColumn1332, Me.DataColumn1333, Me.DataColumn1334, Me.DataColumn1335, Me.DataColumn1336, Me.DataColumn1337, Me.DataColumn1338, Me.DataColumn1339, Me.DataColumn1340, Me.DataColumn1341, Me.DataColumn1342, Me.DataColumn1343, Me.DataColumn1344, Me.DataColumn1345, Me.DataColumn1346, Me.DataColumn1347, Me.DataColumn1348, Me.DataColumn1349, Me.DataColumn1350, Me.DataColumn1351, Me.DataColumn1352, Me.DataColumn1353, Me.DataColumn1354, Me.DataColumn1355, Me.DataColumn1356, Me.DataColumn1357, Me.DataColumn1358, Me.DataColumn1359, Me.DataColumn1360, Me.DataColumn1361, Me.DataColumn1362, Me.DataColumn1363, Me.DataColumn1364, Me.DataColumn1365, Me.DataColumn1366, Me.DataColumn1367, Me.DataColumn1368, Me.DataColumn1369, Me.DataColumn1370, Me.DataColumn1371, Me.DataColumn1372, Me.DataColumn1373, Me.DataColumn1374, Me.DataColumn1375, Me.DataColumn1376, Me.DataColumn1377, Me.DataColumn1378, Me.DataColumn1379, Me.DataColumn1380, Me.DataColumn1381, Me.DataColumn1382, Me.DataColumn1391, Me.DataColumn1394, Me.DataColumn1395, Me.DataColumn1396, Me.DataColumn1397, Me.DataColumn1398, Me.DataColumn1399, Me.DataColumn1400, Me.DataColumn1401, Me.DataColumn1402, Me.DataColumn1403, Me.DataColumn1404, Me.DataColumn1405, Me.DataColumn1406, Me.DataColumn1407, Me.DataColumn1408, Me.DataColumn1409, Me.DataColumn1410, Me.DataColumn1411, Me.DataColumn1412, Me.DataColumn1413, Me.DataColumn1414, Me.DataColumn1415, Me.DataColumn1418, Me.DataColumn1736, Me.DataColumn1738, Me.DataColumn652, Me.DataColumn653, Me.DataColumn654, Me.DataColumn655, Me.DataColumn656, Me.DataColumn657, Me.DataColumn658, Me.DataColumn659, Me.DataColumn660, Me.DataColumn661, Me.DataColumn662, Me.DataColumn663, Me.DataColumn664, Me.DataColumn665, Me.DataColumn666, Me.DataColumn667, Me.DataColumn668, Me.DataColumn669, Me.DataColumn670, Me.DataColumn671, Me.DataColumn672, Me.DataColumn673, Me.DataColumn674, Me.DataColumn675, Me.DataColumn676, Me.DataColumn677, Me.DataColumn678, Me.DataColumn679, Me.DataColumn680, Me.DataColumn681, Me.DataColumn682, Me.DataColumn683, Me.DataColumn684, Me.DataColumn685, Me.DataColumn686, Me.DataColumn687, Me.DataColumn688, Me.DataColumn689, Me.DataColumn690, Me.DataColumn691, Me.DataColumn692, Me.DataColumn693, Me.DataColumn694, Me.DataColumn695, Me.DataColumn696, Me.DataColumn697, Me.DataColumn698, Me.DataColumn699, Me.DataColumn700, Me.DataColumn701, Me.DataColumn702, Me.DataColumn703, Me.DataColumn704, Me.DataColumn705, Me.DataColumn707, Me.DataColumn708, Me.DataColumn715, Me.DataColumn716, Me.DataColumn717, Me.DataColumn718, Me.DataColumn719, Me.DataColumn720, Me.DataColumn706, Me.DataColumn724, Me.DataColumn725})
        Me.Table_Players_2010.TableName = "Table_Players_2010"
        '
        'DataColumn1241
        '
        Me.DataColumn1241.ColumnName = "Index"
        Me.DataColumn1241.DataType = GetType(Integer)
        '
        'DataColumn1242
        '
        Me.DataColumn1242.ColumnName = "PlayerID"
        Me.DataColumn1242.DataType = GetType(Integer)
        '
        'DataColumn1243
        '
        Me.DataColumn1243.ColumnName = "Nom"
        '
        'DataColumn1244
        '
        Me.DataColumn1244.ColumnName = "NomDos"
        '
        'DataColumn1245
        '
        Me.DataColumn1245.ColumnName = "Commentaire"
        Me.DataColumn1245.DataType = GetType(UShort)
        '
        'DataColumn1246
        '
        Me.DataColumn1246.ColumnName = "EspacementLettre"
        Me.DataColumn1246.DataType = GetType(Integer)
        '
        'DataColumn1247
        '
        Me.DataColumn1247.ColumnName = "Nationalite"
        '
        'DataColumn1248
        '
        Me.DataColumn1248.ColumnName = "Age"
        Me.DataColumn1248.DataType = GetType(Integer)
        '
        'DataColumn1249
        '
        Me.DataColumn1249.ColumnName = "PiedFort"
        '
        'DataColumn1250
        '
        Me.DataColumn1250.ColumnName = "Taille"
        Me.DataColumn1250.DataType = GetType(Integer)
        '
        'DataColumn1251
        '
        Me.DataColumn1251.ColumnName = "Poids"
        Me.DataColumn1251.DataType = GetType(Integer)
        '
        'DataColumn1252
        '
        Me.DataColumn1252.ColumnName = "Typedeprogression"
        Me.DataColumn1252.DataType = GetType(Integer)
        '
        'DataColumn1253
        '
        Me.DataColumn1253.ColumnName = "MouvDribble"
        Me.DataColumn1253.DataType = GetType(Short)
        '
        'DataColumn1254
        '
        Me.DataColumn1254.ColumnName = "CoupFranc"
        Me.DataColumn1254.DataType = GetType(Short)
        '
        'DataColumn1255
        '
        Me.DataColumn1255.ColumnName = "Degagement"
        Me.DataColumn1255.DataType = GetType(Short)
        '
        'DataColumn1256
        '
        Me.DataColumn1256.ColumnName = "TirauBut"
        Me.DataColumn1256.DataType = GetType(Short)
        '
        'DataColumn1257
        '
        Me.DataColumn1257.ColumnName = "DanseapresBut1"
    End Sub

End Class
