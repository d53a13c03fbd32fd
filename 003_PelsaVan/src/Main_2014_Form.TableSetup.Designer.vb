Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        'Button57
        '
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button58.Image = My.Resources.Resources.Save2
        Me.Button58.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button58.Location = New System.Drawing.Point(181, 6)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(101, 35)
        Me.Button58.TabIndex = 100
        Me.Button58.Text = "Save"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Label460
        '
        Me.Label460.AutoSize = True
        Me.Label460.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label460.Location = New System.Drawing.Point(292, 112)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(48, 13)
        Me.Label460.TabIndex = 99
        Me.Label460.Text = "ID Team"
        '
        'NumericUpDown97
        '
        Me.NumericUpDown97.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NumericUpDown97.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown97.Location = New System.Drawing.Point(503, 128)
        Me.NumericUpDown97.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown97.Name = "NumericUpDown97"
        Me.NumericUpDown97.Size = New System.Drawing.Size(61, 21)
        Me.NumericUpDown97.TabIndex = 98
        Me.NumericUpDown97.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1092
        '
        Me.Label1092.AutoSize = True
        Me.Label1092.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1092.Location = New System.Drawing.Point(435, 100)
        Me.Label1092.Name = "Label1092"
        Me.Label1092.Size = New System.Drawing.Size(50, 13)
        Me.Label1092.TabIndex = 97
        Me.Label1092.Text = "Offset (h)"
        '
        'TextBox265
        '
        Me.TextBox265.Location = New System.Drawing.Point(503, 97)
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New System.Drawing.Size(61, 20)
        Me.TextBox265.TabIndex = 96
        '
        'Label1099
        '
        Me.Label1099.AutoSize = True
        Me.Label1099.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1099.Location = New System.Drawing.Point(435, 73)
        Me.Label1099.Name = "Label1099"
        Me.Label1099.Size = New System.Drawing.Size(50, 13)
        Me.Label1099.TabIndex = 95
        Me.Label1099.Text = "Offset (d)"
        '
        'TextBox266
        '
        Me.TextBox266.Location = New System.Drawing.Point(503, 70)
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.Size = New System.Drawing.Size(61, 20)
        Me.TextBox266.TabIndex = 94
        '
        'Label1100
        '
        Me.Label1100.AutoSize = True
        Me.Label1100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1100.Location = New System.Drawing.Point(453, 46)
        Me.Label1100.Name = "Label1100"
        Me.Label1100.Size = New System.Drawing.Size(40, 13)
        Me.Label1100.TabIndex = 93
        Me.Label1100.Text = "Lenght"
        '
        'TextBox267
        '
        Me.TextBox267.Location = New System.Drawing.Point(503, 43)
        Me.TextBox267.Name = "TextBox267"
        Me.TextBox267.Size = New System.Drawing.Size(61, 20)
        Me.TextBox267.TabIndex = 92
        '
        'Label1101
        '
        Me.Label1101.AutoSize = True
        Me.Label1101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1101.Location = New System.Drawing.Point(287, 46)
        Me.Label1101.Name = "Label1101"
        Me.Label1101.Size = New System.Drawing.Size(34, 13)
        Me.Label1101.TabIndex = 91
        Me.Label1101.Text = "Block"
        '
        'Label1102
        '
        Me.Label1102.AutoSize = True
        Me.Label1102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1102.Location = New System.Drawing.Point(6, 52)
        Me.Label1102.Name = "Label1102"
        Me.Label1102.Size = New System.Drawing.Size(56, 13)
        Me.Label1102.TabIndex = 90
        Me.Label1102.Text = "Nb Blocks"
        '
        'Label1103
        '
        Me.Label1103.AutoSize = True
        Me.Label1103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1103.Location = New System.Drawing.Point(439, 130)
        Me.Label1103.Name = "Label1103"
        Me.Label1103.Size = New System.Drawing.Size(56, 13)
        Me.Label1103.TabIndex = 89
        Me.Label1103.Text = "Nb Teams"
        '
        'TextBox268
        '
        Me.TextBox268.Location = New System.Drawing.Point(289, 128)
        Me.TextBox268.Name = "TextBox268"
        Me.TextBox268.Size = New System.Drawing.Size(57, 20)
        Me.TextBox268.TabIndex = 88
        '
        'TextBox269
        '
        Me.TextBox269.Location = New System.Drawing.Point(75, 49)
        Me.TextBox269.Name = "TextBox269"
        Me.TextBox269.ReadOnly = True
        Me.TextBox269.Size = New System.Drawing.Size(61, 20)
        Me.TextBox269.TabIndex = 87
        '
        'ComboBox31
        '
        Me.ComboBox31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Location = New System.Drawing.Point(331, 43)
        Me.ComboBox31.MaxDropDownItems = 30
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox31.TabIndex = 86
        '
        'Button59
        '
        Me.Button59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button59.Image = My.Resources.Resources.open
        Me.Button59.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button59.Location = New System.Drawing.Point(5, 6)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(170, 35)
        Me.Button59.TabIndex = 85
        Me.Button59.Text = "Load File"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1, Me.DataTable2, Me.DataTable3, Me.DataTable5, Me.DataTable6, Me.DataTable7, Me.DataTable9, Me.DataTable10, Me.DataTable12, Me.DataTable13, Me.DataTable14, Me.DataTable16, Me.DataTable30, Me.DataTable31, Me.DataTable32, Me.DataTable33, Me.DataTable34, Me.DataTable35, Me.DataTable36, Me.DataTable37, Me.DataTable38, Me.DataTable39, Me.DataTable40, Me.DataTable41, Me.DataTable42, Me.DataTable43})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn726, Me.DataColumn727, Me.DataColumn728, Me.DataColumn729, Me.DataColumn730, Me.DataColumn731, Me.DataColumn732, Me.DataColumn733, Me.DataColumn734, Me.DataColumn735, Me.DataColumn736, Me.DataColumn737, Me.DataColumn738, Me.DataColumn739, Me.DataColumn740, Me.DataColumn741, Me.DataColumn742, Me.DataColumn743, Me.DataColumn744, Me.DataColumn745, Me.DataColumn746, Me.DataColumn747, Me.DataColumn748, Me.DataColumn749, Me.DataColumn750, Me.DataColumn751, Me.DataColumn752, Me.DataColumn753, Me.DataColumn754, Me.DataColumn755, Me.DataColumn756, Me.DataColumn757, Me.DataColumn758, Me.DataColumn759, Me.DataColumn760, Me.DataColumn761, Me.DataColumn762, Me.DataColumn763, Me.DataColumn764, Me.DataColumn765, Me.DataColumn766, Me.DataColumn767, Me.DataColumn768, Me.DataColumn769, Me.DataColumn770, Me.DataColumn771, Me.DataColumn772, Me.DataColumn773, Me.DataColumn774, Me.DataColumn775, Me.DataColumn776, Me.DataColumn777, Me.DataColumn778, Me.DataColumn779, Me.DataColumn780, Me.DataColumn781, Me.DataColumn782, Me.DataColumn783, Me.DataColumn784, Me.DataColumn785, Me.DataColumn786, Me.DataColumn787, Me.DataColumn788, Me.DataColumn789, Me.DataColumn790})
        Me.DataTable1.TableName = "TableFormationTmp"
        '
        'DataColumn726
        '
        Me.DataColumn726.ColumnName = "Nom"
        '
        'DataColumn727
        '
        Me.DataColumn727.ColumnName = "N°"
        Me.DataColumn727.DataType = GetType(Short)
        '
        'DataColumn728
        '
        Me.DataColumn728.ColumnName = "IDJoueur"
        Me.DataColumn728.DataType = GetType(Integer)
        '
        'DataColumn729
        '
        Me.DataColumn729.ColumnName = "Index"
        Me.DataColumn729.DataType = GetType(Short)
        '
        'DataColumn730
        '
        Me.DataColumn730.ColumnName = "IDLigne"
        Me.DataColumn730.DataType = GetType(Short)
        '
        'DataColumn731
        '
        Me.DataColumn731.ColumnName = "PositionEnre"
        '
        'DataColumn732
        '
        Me.DataColumn732.ColumnName = "PlayerPositionX"
        Me.DataColumn732.DataType = GetType(Short)
        '
        'DataColumn733
        '
        Me.DataColumn733.ColumnName = "PlayerPositionY"
        Me.DataColumn733.DataType = GetType(Short)
        '
        'DataColumn734
        '
        Me.DataColumn734.ColumnName = "PlayerPosition"
        Me.DataColumn734.DataType = GetType(Short)
        '
        'DataColumn735
        '
        Me.DataColumn735.ColumnName = "PlayerPositionXPA"
        Me.DataColumn735.DataType = GetType(Short)
        '
        'DataColumn736
        '
        Me.DataColumn736.ColumnName = "PlayerPositionYPA"
        Me.DataColumn736.DataType = GetType(Short)
        '
        'DataColumn737
        '
        Me.DataColumn737.ColumnName = "PlayerPositionPA"
        Me.DataColumn737.DataType = GetType(Short)
        '
        'DataColumn738
        '
        Me.DataColumn738.ColumnName = "PlayerPositionXPB"
        Me.DataColumn738.DataType = GetType(Short)
        '
        'DataColumn739
        '
        Me.DataColumn739.ColumnName = "PlayerPositionYPB"
        Me.DataColumn739.DataType = GetType(Short)
        '
        'DataColumn740
        '
        Me.DataColumn740.ColumnName = "PlayerPositionPB"
        Me.DataColumn740.DataType = GetType(Short)
        '
        'DataColumn741
        '
        Me.DataColumn741.ColumnName = "FKL"
        Me.DataColumn741.DataType = GetType(Short)
        '
        'DataColumn742
        '
        Me.DataColumn742.ColumnName = "FKS"
        Me.DataColumn742.DataType = GetType(Short)
        '
        'DataColumn743
        '
        Me.DataColumn743.ColumnName = "FK2"
        Me.DataColumn743.DataType = GetType(Short)
        '
        'DataColumn744
        '
        Me.DataColumn744.ColumnName = "CKL"
        Me.DataColumn744.DataType = GetType(Short)
        '
        'DataColumn745
        '
        Me.DataColumn745.ColumnName = "CKR"
        Me.DataColumn745.DataType = GetType(Short)
        '
        'DataColumn746
        '
        Me.DataColumn746.ColumnName = "Pen"
        Me.DataColumn746.DataType = GetType(Short)
        '
        'DataColumn747
        '
        Me.DataColumn747.ColumnName = "Cap"
        Me.DataColumn747.DataType = GetType(Short)
        '
        'DataColumn748
        '
        Me.DataColumn748.ColumnName = "GamePlanA"
        Me.DataColumn748.DataType = GetType(Short)
        '
        'DataColumn749
        '
        Me.DataColumn749.ColumnName = "GamePlanB"
        Me.DataColumn749.DataType = GetType(Short)
        '
        'DataColumn750
        '
        Me.DataColumn750.ColumnName = "GamePlanY"
        Me.DataColumn750.DataType = GetType(Short)
        '
        'DataColumn751
        '
        Me.DataColumn751.ColumnName = "GamePlanX"
        Me.DataColumn751.DataType = GetType(Short)
        '
        'DataColumn752
        '
        Me.DataColumn752.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn752.DataType = GetType(Short)
        '
        'DataColumn753
        '
        Me.DataColumn753.ColumnName = "ModifierPlanJeu"
        Me.DataColumn753.DataType = GetType(Short)
        '
        'DataColumn754
        '
        Me.DataColumn754.ColumnName = "ChgtAD"
        Me.DataColumn754.DataType = GetType(Short)
        '
        'DataColumn755
        '
        Me.DataColumn755.ColumnName = "LigneArriereN"
        Me.DataColumn755.DataType = GetType(Short)
        '
        'DataColumn756
        '
        Me.DataColumn756.ColumnName = "HorsJeuN"
        Me.DataColumn756.DataType = GetType(Short)
        '
        'DataColumn757
        '
        Me.DataColumn757.ColumnName = "LigneArriereA"
        Me.DataColumn757.DataType = GetType(Short)
        '
        'DataColumn758
        '
        Me.DataColumn758.ColumnName = "HorsJeuA"
        Me.DataColumn758.DataType = GetType(Short)
        '
        'DataColumn759
        '
        Me.DataColumn759.ColumnName = "LigneArriereB"
        Me.DataColumn759.DataType = GetType(Short)
        '
        'DataColumn760
        '
        Me.DataColumn760.ColumnName = "HorsJeuB"
        Me.DataColumn760.DataType = GetType(Short)
        '
        'DataColumn761
        '
        Me.DataColumn761.ColumnName = "OverlapCB"
        Me.DataColumn761.DataType = GetType(Short)
        '
        'DataColumn762
        '
        Me.DataColumn762.ColumnName = "PlayerOrder"
        Me.DataColumn762.DataType = GetType(Short)
        '
        'DataColumn763
        '
        Me.DataColumn763.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn763.DataType = GetType(Short)
        '
        'DataColumn764
        '
        Me.DataColumn764.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn764.DataType = GetType(Short)
        '
        'DataColumn765
        '
        Me.DataColumn765.ColumnName = "RelinkID"
        '
        'DataColumn766
        '
        Me.DataColumn766.ColumnName = "ActivCL"
        '
        'DataColumn767
        '
        Me.DataColumn767.ColumnName = "PlayerSupport"
        Me.DataColumn767.DataType = GetType(Short)
        '
        'DataColumn768
        '
        Me.DataColumn768.ColumnName = "SupportRange"
        Me.DataColumn768.DataType = GetType(Short)
        '
        'DataColumn769
        '
        Me.DataColumn769.ColumnName = "PositionSwitch"
        Me.DataColumn769.DataType = GetType(Short)
        '
        'DataColumn770
        '
        Me.DataColumn770.ColumnName = "AttackingStyle"
        Me.DataColumn770.DataType = GetType(Short)
        '
        'DataColumn771
        '
        Me.DataColumn771.ColumnName = "Pressing"
        Me.DataColumn771.DataType = GetType(Short)
        '
        'DataColumn772
        '
        Me.DataColumn772.ColumnName = "DefensiveLine"
        Me.DataColumn772.DataType = GetType(Short)
        '
        'DataColumn773
        '
        Me.DataColumn773.ColumnName = "Compactness"
        Me.DataColumn773.DataType = GetType(Short)
        '
        'DataColumn774
        '
        Me.DataColumn774.ColumnName = "DefensiveStrategy"
        Me.DataColumn774.DataType = GetType(Short)
        '
        'DataColumn775
        '
        Me.DataColumn775.ColumnName = "PlayerSupportPA"
        Me.DataColumn775.DataType = GetType(Short)
        '
        'DataColumn776
        '
        Me.DataColumn776.ColumnName = "SupportRangePA"
        Me.DataColumn776.DataType = GetType(Short)
        '
        'DataColumn777
        '
        Me.DataColumn777.ColumnName = "PositionSwitchPA"
        Me.DataColumn777.DataType = GetType(Short)
        '
        'DataColumn778
        '
        Me.DataColumn778.ColumnName = "AttackingStylePA"
        Me.DataColumn778.DataType = GetType(Short)
        '
        'DataColumn779
        '
        Me.DataColumn779.ColumnName = "PressingPA"
        Me.DataColumn779.DataType = GetType(Short)
        '
        'DataColumn780
        '
        Me.DataColumn780.ColumnName = "DefensiveLinePA"
        Me.DataColumn780.DataType = GetType(Short)
        '
        'DataColumn781
        '
        Me.DataColumn781.ColumnName = "CompactnessPA"
        Me.DataColumn781.DataType = GetType(Short)
        '
        'DataColumn782
        '
        Me.DataColumn782.ColumnName = "DefensiveStrategyPA"
        Me.DataColumn782.DataType = GetType(Short)
        '
        'DataColumn783
        '
        Me.DataColumn783.ColumnName = "PlayerSupportPB"
        Me.DataColumn783.DataType = GetType(Short)
        '
        'DataColumn784
        '
        Me.DataColumn784.ColumnName = "SupportRangePB"
        Me.DataColumn784.DataType = GetType(Short)
        '
        'DataColumn785
        '
        Me.DataColumn785.ColumnName = "PositionSwitchPB"
        Me.DataColumn785.DataType = GetType(Short)
        '
        'DataColumn786
        '
        Me.DataColumn786.ColumnName = "AttackingStylePB"
        Me.DataColumn786.DataType = GetType(Short)
        '
        'DataColumn787
        '
        Me.DataColumn787.ColumnName = "PressingPB"
        Me.DataColumn787.DataType = GetType(Short)
        '
        'DataColumn788
        '
        Me.DataColumn788.ColumnName = "DefensiveLinePB"
        Me.DataColumn788.DataType = GetType(Short)
        '
        'DataColumn789
        '
        Me.DataColumn789.ColumnName = "CompactnessPB"
        Me.DataColumn789.DataType = GetType(Short)
        '
        'DataColumn790
        '
        Me.DataColumn790.ColumnName = "DefensiveStrategyPB"
        Me.DataColumn790.DataType = GetType(Short)
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn791, Me.DataColumn792, Me.DataColumn793, Me.DataColumn794, Me.DataColumn795, Me.DataColumn796})
        Me.DataTable2.TableName = "TableStades"
        '
        'DataColumn791
        '
        Me.DataColumn791.ColumnName = "Nom"
        '
        'DataColumn792
        '
        Me.DataColumn792.ColumnName = "ID"
        Me.DataColumn792.DataType = GetType(Short)
        '
        'DataColumn793
        '
        Me.DataColumn793.ColumnName = "Construction"
        Me.DataColumn793.DataType = GetType(UInteger)
        '
        'DataColumn794
        '
        Me.DataColumn794.ColumnName = "Seats"
        Me.DataColumn794.DataType = GetType(UInteger)
        '
        'DataColumn795
        '
        Me.DataColumn795.ColumnName = "Order"
        '
        'DataColumn796
        '
        Me.DataColumn796.ColumnName = "Default_Name"
        '
        'DataTable3
        '
        Me.DataTable3.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn797, Me.DataColumn798, Me.DataColumn799, Me.DataColumn800, Me.DataColumn801, Me.DataColumn802, Me.DataColumn803, Me.DataColumn804, Me.DataColumn805, Me.DataColumn806})
        Me.DataTable3.TableName = "TableLigues"
        '
        'DataColumn797
        '
        Me.DataColumn797.ColumnName = "Nom"
        '
        'DataColumn798
        '
        Me.DataColumn798.ColumnName = "Activation"
        Me.DataColumn798.DataType = GetType(Boolean)
        '
        'DataColumn799
        '
        Me.DataColumn799.ColumnName = "ID_Logo"
        Me.DataColumn799.DataType = GetType(Short)
        '
        'DataColumn800
        '
        Me.DataColumn800.ColumnName = "Activ_Logo"
        Me.DataColumn800.DataType = GetType(Short)
        '
        'DataColumn801
        '
        Me.DataColumn801.ColumnName = "Badge"
        Me.DataColumn801.DataType = GetType(Short)
        '
        'DataColumn802
        '
        Me.DataColumn802.ColumnName = "Standing_Ranking"
        Me.DataColumn802.DataType = GetType(Short)
        '
        'DataColumn803
        '
        Me.DataColumn803.ColumnName = "Cards_Collected"
        Me.DataColumn803.DataType = GetType(Short)
        '
        'DataColumn804
        '
        Me.DataColumn804.ColumnName = "Ball_Type"
        Me.DataColumn804.DataType = GetType(Short)
        '
        'DataColumn805
        '
        Me.DataColumn805.ColumnName = "Cup_Match"
        Me.DataColumn805.DataType = GetType(Short)
        '
        'DataColumn806
        '
        Me.DataColumn806.ColumnName = "Group_Name"
        Me.DataColumn806.DataType = GetType(Short)
        '
        'DataTable5
        '
        Me.DataTable5.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn807, Me.DataColumn808, Me.DataColumn809, Me.DataColumn810, Me.DataColumn811, Me.DataColumn812, Me.DataColumn813, Me.DataColumn814, Me.DataColumn815, Me.DataColumn816, Me.DataColumn817, Me.DataColumn818, Me.DataColumn819, Me.DataColumn820, Me.DataColumn821, Me.DataColumn822, Me.DataColumn823, Me.DataColumn824, Me.DataColumn825, Me.DataColumn826, Me.DataColumn827, Me.DataColumn828, Me.DataColumn829, Me.DataColumn830, Me.DataColumn831, Me.DataColumn832, Me.DataColumn833, Me.DataColumn834, Me.DataColumn835, Me.DataColumn836, Me.DataColumn837, Me.DataColumn838, Me.DataColumn839, Me.DataColumn840, Me.DataColumn841, Me.DataColumn842, Me.DataColumn843, Me.DataColumn844, Me.DataColumn845, Me.DataColumn846, Me.DataColumn847, Me.DataColumn848, Me.DataColumn849, Me.DataColumn850, Me.DataColumn851, Me.DataColumn852, Me.DataColumn853, Me.DataColumn854, Me.DataColumn855, Me.DataColumn856, Me.DataColumn857, Me.DataColumn858, Me.DataColumn859, Me.DataColumn860, Me.DataColumn861, Me.DataColumn862, Me.DataColumn863, Me.DataColumn864, Me.DataColumn865, Me.DataColumn866, Me.DataColumn867, Me.DataColumn868, Me.DataColumn869, Me.DataColumn870, Me.DataColumn871, Me.DataColumn872, Me.DataColumn873, Me.DataColumn874, Me.DataColumn875, Me.DataColumn876, Me.DataColumn877, Me.DataColumn878, Me.DataColumn879, Me.DataColumn880, Me.DataColumn881, Me.DataColumn882, Me.DataColumn883, Me.DataColumn884, Me.DataColumn885, Me.DataColumn886, Me.DataColumn887, Me.DataColumn888, Me.DataColumn889, Me.DataColumn890, Me.DataColumn891, Me.DataColumn892, Me.DataColumn893, Me.DataColumn894, Me.DataColumn895, Me.DataColumn896, Me.DataColumn897, Me.DataColumn898, Me.DataColumn899, Me.DataColumn900, Me.DataColumn901, Me.DataColumn902, Me.DataColumn903, Me.DataColumn904, Me.DataColumn905, Me.DataColumn906, Me.DataColumn907, Me.DataColumn908, Me.DataColumn909, Me.DataColumn910, Me.DataColumn911, Me.DataColumn912, Me.DataColumn913, Me.DataColumn914, Me.DataColumn915, Me.DataColumn916, Me.DataColumn917, Me.DataColumn918, Me.DataColumn919, Me.DataColumn920, Me.DataColumn921, Me.DataColumn922, Me.DataColumn923, Me.DataColumn924, Me.DataColumn925, Me.DataColumn926, Me.DataColumn927, Me.DataColumn928, Me.DataColumn929, Me.DataColumn930, Me.DataColumn931, Me.DataColumn932, Me.DataColumn933, Me.DataColumn934, Me.DataColumn935, Me.DataColumn936, Me.DataColumn937, Me.DataColumn938, Me.DataColumn939, Me.DataColumn940, Me.DataColumn941, Me.DataColumn942, Me.DataColumn943, Me.DataColumn944, Me.DataColumn945, Me.DataColumn946, Me.DataColumn947, Me.DataColumn948, Me.DataColumn949, Me.DataColumn950, Me.DataColumn951, Me.DataColumn952, Me.DataColumn953, Me.DataColumn954, Me.DataColumn955, Me.DataColumn956, Me.DataColumn957, Me.DataColumn958, Me.DataColumn959, Me.DataColumn960, Me.DataColumn961, Me.DataColumn962, Me.DataColumn963, Me.DataColumn964, Me.DataColumn965, Me.DataColumn966, Me.DataColumn967, Me.DataColumn968, Me.DataColumn969, Me.DataColumn970, Me.DataColumn971, Me.DataColumn972, Me.DataColumn973, Me.DataColumn974, Me.DataColumn975, Me.DataColumn976, Me.DataColumn977, Me.DataColumn978, Me.DataColumn979, Me.DataColumn980, Me.DataColumn981, Me.DataColumn982, Me.DataColumn983, Me.DataColumn984, Me.DataColumn985, Me.DataColumn986, Me.DataColumn987, Me.DataColumn988, Me.DataColumn989, Me.DataColumn990, Me.DataColumn991, Me.DataColumn992, Me.DataColumn993, Me.DataColumn994, Me.DataColumn1383, Me.DataColumn1384, Me.DataColumn1385, Me.DataColumn1386, Me.DataColumn1387, Me.DataColumn1388, Me.DataColumn1392, Me.DataColumn1393, Me.DataColumn1416, Me.DataColumn1417, Me.DataColumn1742, Me.DataColumn1743, Me.DataColumn1744, Me.DataColumn1745, Me.DataColumn1746, Me.DataColumn1747, Me.DataColumn1748, Me.DataColumn1749, Me.DataColumn1750, Me.DataColumn1751, Me.DataColumn1752, Me.DataColumn1753, Me.DataColumn1754, Me.DataColumn1755, Me.DataColumn1756, Me.DataColumn1757, Me.DataColumn1758, Me.DataColumn1759, Me.DataColumn1760, Me.DataColumn1761, Me.DataColumn1762, Me.DataColumn1763, Me.DataColumn1764, Me.DataColumn1765, Me.DataColumn1766, Me.DataColumn1767, Me.DataColumn1768, Me.DataColumn1769, Me.DataColumn1770, Me.DataColumn1771, Me.DataColumn1772, Me.DataColumn1773, Me.DataColumn1774, Me.DataColumn1775, Me.DataColumn1776, Me.DataColumn1777, Me.DataColumn1778, Me.DataColumn1779, Me.DataColumn1780, Me.DataColumn1781, Me.DataColumn1782, Me.DataColumn1783, Me.DataColumn1784, Me.DataColumn1785, Me.DataColumn1786, Me.DataColumn1787, Me.DataColumn1788, Me.DataColumn1789, Me.DataColumn1790, Me.DataColumn1791, Me.DataColumn1792, Me.DataColumn1793, Me.DataColumn1794})
        Me.DataTable5.TableName = "TableJoueurs"
        '
        'DataColumn807
        '
        Me.DataColumn807.ColumnName = "Index"
        Me.DataColumn807.DataType = GetType(Integer)
        '
        'DataColumn808
        '
        Me.DataColumn808.ColumnName = "PlayerID"
        Me.DataColumn808.DataType = GetType(Integer)
        '
        'DataColumn809
        '
        Me.DataColumn809.ColumnName = "Nom"
        '
        'DataColumn810
        '
        Me.DataColumn810.ColumnName = "NomDos"
        '
        'DataColumn811
        '
        Me.DataColumn811.ColumnName = "Commentaire"
        Me.DataColumn811.DataType = GetType(UInteger)
        '
        'DataColumn812
        '
        Me.DataColumn812.ColumnName = "EspacementLettre"
        Me.DataColumn812.DataType = GetType(Integer)
        '
        'DataColumn813
        '
        Me.DataColumn813.ColumnName = "Nationalite"
        '
        'DataColumn814
        '
        Me.DataColumn814.ColumnName = "Age"
        Me.DataColumn814.DataType = GetType(Integer)
        '
        'DataColumn815
        '
        Me.DataColumn815.ColumnName = "PiedFort"
        '
        'DataColumn816
        '
        Me.DataColumn816.ColumnName = "Taille"
        Me.DataColumn816.DataType = GetType(Integer)
        '
        'DataColumn817
        '
        Me.DataColumn817.ColumnName = "Poids"
        Me.DataColumn817.DataType = GetType(Integer)
        '
        'DataColumn818
        '
        Me.DataColumn818.ColumnName = "Typedeprogression"
        Me.DataColumn818.DataType = GetType(Integer)
        '
        'DataColumn819
        '
        Me.DataColumn819.ColumnName = "MouvDribble"
        Me.DataColumn819.DataType = GetType(Short)
        '
        'DataColumn820
        '
        Me.DataColumn820.ColumnName = "CoupFranc"
        Me.DataColumn820.DataType = GetType(Short)
        '
        'DataColumn821
        '
        Me.DataColumn821.ColumnName = "Degagement"
        Me.DataColumn821.DataType = GetType(Short)
        '
        'DataColumn822
        '
        Me.DataColumn822.ColumnName = "TirauBut"
        Me.DataColumn822.DataType = GetType(Short)
        '
        'DataColumn823
        '
        Me.DataColumn823.ColumnName = "DanseapresBut1"
        Me.DataColumn823.DataType = GetType(Short)
        '
        'DataColumn824
        '
        Me.DataColumn824.ColumnName = "DanseapresBut2"
        Me.DataColumn824.DataType = GetType(Short)
        '
        'DataColumn825
        '
        Me.DataColumn825.ColumnName = "Coteprefere"
        '
        'DataColumn826
        '
        Me.DataColumn826.ColumnName = "Positionenregistree"
        '
        'DataColumn827
        '
        Me.DataColumn827.ColumnName = "AV"
        Me.DataColumn827.DataType = GetType(Boolean)
        '
        'DataColumn828
        '
        Me.DataColumn828.ColumnName = "SA"
        Me.DataColumn828.DataType = GetType(Boolean)
        '
        'DataColumn829
        '
        Me.DataColumn829.ColumnName = "AI"
        Me.DataColumn829.DataType = GetType(Boolean)
        '
        'DataColumn830
        '
        Me.DataColumn830.ColumnName = "MO"
        Me.DataColumn830.DataType = GetType(Boolean)
        '
        'DataColumn831
        '
        Me.DataColumn831.ColumnName = "ML"
        Me.DataColumn831.DataType = GetType(Boolean)
        '
        'DataColumn832
        '
        Me.DataColumn832.ColumnName = "MC"
        Me.DataColumn832.DataType = GetType(Boolean)
        '
        'DataColumn833
        '
        Me.DataColumn833.ColumnName = "AL"
        Me.DataColumn833.DataType = GetType(Boolean)
        '
        'DataColumn834
        '
        Me.DataColumn834.ColumnName = "MdF"
        Me.DataColumn834.DataType = GetType(Boolean)
        '
        'DataColumn835
        '
        Me.DataColumn835.ColumnName = "AR"
        Me.DataColumn835.DataType = GetType(Boolean)
        '
        'DataColumn836
        '
        Me.DataColumn836.ColumnName = "SAC"
        Me.DataColumn836.DataType = GetType(Boolean)
        '
        'DataColumn837
        '
        Me.DataColumn837.ColumnName = "LAC"
        Me.DataColumn837.DataType = GetType(Boolean)
        '
        'DataColumn838
        '
        Me.DataColumn838.ColumnName = "GB"
        Me.DataColumn838.DataType = GetType(Boolean)
        '
        'DataColumn839
        '
        Me.DataColumn839.ColumnName = "Attaque"
        Me.DataColumn839.DataType = GetType(Integer)
        '
        'DataColumn840
        '
        Me.DataColumn840.ColumnName = "Defense"
        Me.DataColumn840.DataType = GetType(Integer)
        '
        'DataColumn841
        '
        Me.DataColumn841.ColumnName = "Equilibre"
        Me.DataColumn841.DataType = GetType(Integer)
        '
        'DataColumn842
        '
        Me.DataColumn842.ColumnName = "ConditionPhysique"
        Me.DataColumn842.DataType = GetType(Integer)
        '
        'DataColumn843
        '
        Me.DataColumn843.ColumnName = "Vitessemaximum"
        Me.DataColumn843.DataType = GetType(Integer)
        '
        'DataColumn844
        '
        Me.DataColumn844.ColumnName = "Acceleration"
        Me.DataColumn844.DataType = GetType(Integer)
        '
        'DataColumn845
        '
        Me.DataColumn845.ColumnName = "Reaction"
        Me.DataColumn845.DataType = GetType(Integer)
        '
        'DataColumn846
        '
        Me.DataColumn846.ColumnName = "Agilite"
        Me.DataColumn846.DataType = GetType(Integer)
        '
        'DataColumn847
        '
        Me.DataColumn847.ColumnName = "PrDribble"
        Me.DataColumn847.DataType = GetType(Integer)
        '
        'DataColumn848
        '
        Me.DataColumn848.ColumnName = "VtDribble"
        Me.DataColumn848.DataType = GetType(Integer)
        '
        'DataColumn849
        '
        Me.DataColumn849.ColumnName = "PrPasseCourte"
        Me.DataColumn849.DataType = GetType(Integer)
        '
        'DataColumn850
        '
        Me.DataColumn850.ColumnName = "VtPasseCourte"
        Me.DataColumn850.DataType = GetType(Integer)
        '
        'DataColumn851
        '
        Me.DataColumn851.ColumnName = "PrPasseLongue"
        Me.DataColumn851.DataType = GetType(Integer)
        '
        'DataColumn852
        '
        Me.DataColumn852.ColumnName = "VtPasseLongue"
        Me.DataColumn852.DataType = GetType(Integer)
        '
        'DataColumn853
        '
        Me.DataColumn853.ColumnName = "PrecisionTir"
        Me.DataColumn853.DataType = GetType(Integer)
        '
        'DataColumn854
        '
        Me.DataColumn854.ColumnName = "PuissanceTir"
        Me.DataColumn854.DataType = GetType(Integer)
        '
        'DataColumn855
        '
        Me.DataColumn855.ColumnName = "TechniqueTir"
        Me.DataColumn855.DataType = GetType(Integer)
        '
        'DataColumn856
        '
        Me.DataColumn856.ColumnName = "PrecisionCF"
        Me.DataColumn856.DataType = GetType(Integer)
        '
        'DataColumn857
        '
        Me.DataColumn857.ColumnName = "Effet"
        Me.DataColumn857.DataType = GetType(Integer)
        '
        'DataColumn858
        '
        Me.DataColumn858.ColumnName = "Tete"
        Me.DataColumn858.DataType = GetType(Integer)
        '
        'DataColumn859
        '
        Me.DataColumn859.ColumnName = "Detente"
        Me.DataColumn859.DataType = GetType(Integer)
        '
        'DataColumn860
        '
        Me.DataColumn860.ColumnName = "Technique"
        Me.DataColumn860.DataType = GetType(Integer)
        '
        'DataColumn861
        '
        Me.DataColumn861.ColumnName = "Agressivite"
        Me.DataColumn861.DataType = GetType(Integer)
        '
        'DataColumn862
        '
        Me.DataColumn862.ColumnName = "Mental"
        Me.DataColumn862.DataType = GetType(Integer)
        '
        'DataColumn863
        '
        Me.DataColumn863.ColumnName = "TechniqueGardien"
        Me.DataColumn863.DataType = GetType(Integer)
        '
        'DataColumn864
        '
        Me.DataColumn864.ColumnName = "Jeud'Equipe"
        Me.DataColumn864.DataType = GetType(Integer)
        '
        'DataColumn865
        '
        Me.DataColumn865.ColumnName = "Endurance"
        Me.DataColumn865.DataType = GetType(Integer)
        '
        'DataColumn866
        '
        Me.DataColumn866.ColumnName = "PrPiedFaible"
        Me.DataColumn866.DataType = GetType(Integer)
        '
        'DataColumn867
        '
        Me.DataColumn867.ColumnName = "FrPiedFaible"
        Me.DataColumn867.DataType = GetType(Integer)
        '
        'DataColumn868
        '
        Me.DataColumn868.ColumnName = "FrequenceBlessure"
        '
        'DataColumn869
        '
        Me.DataColumn869.ColumnName = "Dribble"
        Me.DataColumn869.DataType = GetType(Boolean)
        '
        'DataColumn870
        '
        Me.DataColumn870.ColumnName = "Garderleballonendribble"
        Me.DataColumn870.DataType = GetType(Boolean)
        '
        'DataColumn871
        '
        Me.DataColumn871.ColumnName = "Placement"
        Me.DataColumn871.DataType = GetType(Boolean)
        '
        'DataColumn872
        '
        Me.DataColumn872.ColumnName = "Reflexe"
        Me.DataColumn872.DataType = GetType(Boolean)
        '
        'DataColumn873
        '
        Me.DataColumn873.ColumnName = "Leader"
        Me.DataColumn873.DataType = GetType(Boolean)
        '
        'DataColumn874
        '
        Me.DataColumn874.ColumnName = "Passeur"
        Me.DataColumn874.DataType = GetType(Boolean)
        '
        'DataColumn875
        '
        Me.DataColumn875.ColumnName = "Buteur"
        Me.DataColumn875.DataType = GetType(Boolean)
        '
        'DataColumn876
        '
        Me.DataColumn876.ColumnName = "Buteur1contre1"
        Me.DataColumn876.DataType = GetType(Boolean)
        '
        'DataColumn877
        '
        Me.DataColumn877.ColumnName = "JoueurdePointe"
        Me.DataColumn877.DataType = GetType(Boolean)
        '
        'DataColumn878
        '
        Me.DataColumn878.ColumnName = "Lignes"
        Me.DataColumn878.DataType = GetType(Boolean)
        '
        'DataColumn879
        '
        Me.DataColumn879.ColumnName = "Tiraucentre"
        Me.DataColumn879.DataType = GetType(Boolean)
        '
        'DataColumn880
        '
        Me.DataColumn880.ColumnName = "Cote"
        Me.DataColumn880.DataType = GetType(Boolean)
        '
        'DataColumn881
        '
        Me.DataColumn881.ColumnName = "Centre"
        Me.DataColumn881.DataType = GetType(Boolean)
        '
        'DataColumn882
        '
        Me.DataColumn882.ColumnName = "Penalty"
        Me.DataColumn882.DataType = GetType(Boolean)
        '
        'DataColumn883
        '
        Me.DataColumn883.ColumnName = "PassesansControle"
        Me.DataColumn883.DataType = GetType(Boolean)
        '
        'DataColumn884
        '
        Me.DataColumn884.ColumnName = "Exterieur"
        Me.DataColumn884.DataType = GetType(Boolean)
        '
        'DataColumn885
        '
        Me.DataColumn885.ColumnName = "Marquage"
        Me.DataColumn885.DataType = GetType(Boolean)
        '
        'DataColumn886
        '
        Me.DataColumn886.ColumnName = "TacleGlisse"
        Me.DataColumn886.DataType = GetType(Boolean)
        '
        'DataColumn887
        '
        Me.DataColumn887.ColumnName = "Couverture"
        Me.DataColumn887.DataType = GetType(Boolean)
        '
        'DataColumn888
        '
        Me.DataColumn888.ColumnName = "DefenseenLigne"
        Me.DataColumn888.DataType = GetType(Boolean)
        '
        'DataColumn889
        '
        Me.DataColumn889.ColumnName = "GardiensurPenalty"
        Me.DataColumn889.DataType = GetType(Boolean)
        '
        'DataColumn890
        '
        Me.DataColumn890.ColumnName = "Gardien1contre1"
        Me.DataColumn890.DataType = GetType(Boolean)
        '
        'DataColumn891
        '
        Me.DataColumn891.ColumnName = "ToucheLongue"
        Me.DataColumn891.DataType = GetType(Boolean)
        '
        'DataColumn892
        '
        Me.DataColumn892.ColumnName = "SelNat"
        Me.DataColumn892.DataType = GetType(Integer)
        '
        'DataColumn893
        '
        Me.DataColumn893.ColumnName = "Team"
        Me.DataColumn893.DataType = GetType(Integer)
        '
        'DataColumn894
        '
        Me.DataColumn894.ColumnName = "Other"
        Me.DataColumn894.DataType = GetType(Integer)
        '
        'DataColumn895
        '
        Me.DataColumn895.ColumnName = "Classic"
        Me.DataColumn895.DataType = GetType(Integer)
        '
        'DataColumn896
        '
        Me.DataColumn896.ColumnName = "NumeroSelNat"
        '
        'DataColumn897
        '
        Me.DataColumn897.ColumnName = "NumeroClub"
        '
        'DataColumn898
        '
        Me.DataColumn898.ColumnName = "NumeroClassic"
        '
        'DataColumn899
        '
        Me.DataColumn899.ColumnName = "Boots"
        Me.DataColumn899.DataType = GetType(UShort)
        '
        'DataColumn900
        '
        Me.DataColumn900.ColumnName = "Gloves"
        Me.DataColumn900.DataType = GetType(Boolean)
        '
        'DataColumn901
        '
        Me.DataColumn901.ColumnName = "FaceSlot"
        Me.DataColumn901.DataType = GetType(Short)
        '
        'DataColumn902
        '
        Me.DataColumn902.ColumnName = "HairSlot"
        Me.DataColumn902.DataType = GetType(Short)
        '
        'DataColumn903
        '
        Me.DataColumn903.ColumnName = "Activation_Hair"
        Me.DataColumn903.DataType = GetType(Short)
        '
        'DataColumn904
        '
        Me.DataColumn904.ColumnName = "LinkingFace"
        Me.DataColumn904.DataType = GetType(Boolean)
        '
        'DataColumn905
        '
        Me.DataColumn905.ColumnName = "LinkingHair"
        Me.DataColumn905.DataType = GetType(Boolean)
        '
        'DataColumn906
        '
        Me.DataColumn906.ColumnName = "FaceMode"
        '
        'DataColumn907
        '
        Me.DataColumn907.ColumnName = "CRonaldoDribble"
        Me.DataColumn907.DataType = GetType(Boolean)
        '
        'DataColumn908
        '
        Me.DataColumn908.ColumnName = "FlipFlapDribble"
        Me.DataColumn908.DataType = GetType(Boolean)
        '
        'DataColumn909
        '
        Me.DataColumn909.ColumnName = "PlayerType"
        '
        'DataColumn910
        '
        Me.DataColumn910.ColumnName = "FBR"
        Me.DataColumn910.DataType = GetType(Boolean)
        '
        'DataColumn911
        '
        Me.DataColumn911.ColumnName = "CFBR"
        Me.DataColumn911.DataType = GetType(Integer)
        '
        'DataColumn912
        '
        Me.DataColumn912.ColumnName = "FBL"
        Me.DataColumn912.DataType = GetType(Boolean)
        '
        'DataColumn913
        '
        Me.DataColumn913.ColumnName = "CFBL"
        Me.DataColumn913.DataType = GetType(Integer)
        '
        'DataColumn914
        '
        Me.DataColumn914.ColumnName = "WBR"
        Me.DataColumn914.DataType = GetType(Boolean)
        '
        'DataColumn915
        '
        Me.DataColumn915.ColumnName = "CWBR"
        Me.DataColumn915.DataType = GetType(Integer)
        '
        'DataColumn916
        '
        Me.DataColumn916.ColumnName = "WBL"
        Me.DataColumn916.DataType = GetType(Boolean)
        '
        'DataColumn917
        '
        Me.DataColumn917.ColumnName = "CWBL"
        Me.DataColumn917.DataType = GetType(Integer)
        '
        'DataColumn918
        '
        Me.DataColumn918.ColumnName = "UnderShort"
        Me.DataColumn918.DataType = GetType(Boolean)
        '
        'DataColumn919
        '
        Me.DataColumn919.ColumnName = "ColorUnderShort"
        Me.DataColumn919.DataType = GetType(Integer)
        '
        'DataColumn920
        '
        Me.DataColumn920.ColumnName = "Tape"
        Me.DataColumn920.DataType = GetType(Boolean)
        '
        'DataColumn921
        '
        Me.DataColumn921.ColumnName = "UniformSocks"
        Me.DataColumn921.DataType = GetType(Integer)
        '
        'DataColumn922
        '
        Me.DataColumn922.ColumnName = "UniformSleeves"
        Me.DataColumn922.DataType = GetType(Integer)
        '
        'DataColumn923
        '
        Me.DataColumn923.ColumnName = "NeckLength"
        Me.DataColumn923.DataType = GetType(Integer)
        '
        'DataColumn924
        '
        Me.DataColumn924.ColumnName = "NeckWidth"
        Me.DataColumn924.DataType = GetType(Integer)
        '
        'DataColumn925
        '
        Me.DataColumn925.ColumnName = "ShoulderHeight"
        Me.DataColumn925.DataType = GetType(Integer)
        '
        'DataColumn926
        '
        Me.DataColumn926.ColumnName = "ShoulderWidth"
        Me.DataColumn926.DataType = GetType(Integer)
        '
        'DataColumn927
        '
        Me.DataColumn927.ColumnName = "Chest"
        Me.DataColumn927.DataType = GetType(Integer)
        '
        'DataColumn928
        '
        Me.DataColumn928.ColumnName = "Waist"
        Me.DataColumn928.DataType = GetType(Integer)
        '
        'DataColumn929
        '
        Me.DataColumn929.ColumnName = "Arm"
        Me.DataColumn929.DataType = GetType(Integer)
        '
        'DataColumn930
        '
        Me.DataColumn930.ColumnName = "LegCirc"
        Me.DataColumn930.DataType = GetType(Integer)
        '
        'DataColumn931
        '
        Me.DataColumn931.ColumnName = "Calf"
        Me.DataColumn931.DataType = GetType(Integer)
        '
        'DataColumn932
        '
        Me.DataColumn932.ColumnName = "LegLength"
        Me.DataColumn932.DataType = GetType(Integer)
        '
        'DataColumn933
        '
        Me.DataColumn933.ColumnName = "HeadLength"
        Me.DataColumn933.DataType = GetType(Integer)
        '
        'DataColumn934
        '
        Me.DataColumn934.ColumnName = "HeadWidth"
        Me.DataColumn934.DataType = GetType(Integer)
        '
        'DataColumn935
        '
        Me.DataColumn935.ColumnName = "HeadDepth"
        Me.DataColumn935.DataType = GetType(Integer)
        '
        'DataColumn936
        '
        Me.DataColumn936.ColumnName = "SkinColor"
        Me.DataColumn936.DataType = GetType(Integer)
        '
        'DataColumn937
        '
        Me.DataColumn937.ColumnName = "SkinTexture"
        Me.DataColumn937.DataType = GetType(Integer)
        '
        'DataColumn938
        '
        Me.DataColumn938.ColumnName = "FaceKitserver"
        '
        'DataColumn939
        '
        Me.DataColumn939.ColumnName = "HairKitserver"
        '
        'DataColumn940
        '
        Me.DataColumn940.ColumnName = "BootKitserver"
        '
        'DataColumn941
        '
        Me.DataColumn941.ColumnName = "ActiveCallname"
        Me.DataColumn941.DataType = GetType(Boolean)
        '
        'DataColumn942
        '
        Me.DataColumn942.ColumnName = "Reputation"
        Me.DataColumn942.DataType = GetType(Short)
        '
        'DataColumn943
        '
        Me.DataColumn943.ColumnName = "ChipBall"
        Me.DataColumn943.DataType = GetType(Boolean)
        '
        'DataColumn944
        '
        Me.DataColumn944.ColumnName = "SpecialStepOver"
        Me.DataColumn944.DataType = GetType(Boolean)
        '
        'DataColumn945
        '
        Me.DataColumn945.ColumnName = "CruyffTurn"
        Me.DataColumn945.DataType = GetType(Boolean)
        '
        'DataColumn946
        '
        Me.DataColumn946.ColumnName = "OneFootedRoulette"
        Me.DataColumn946.DataType = GetType(Boolean)
        '
        'DataColumn947
        '
        Me.DataColumn947.ColumnName = "ClassicalRoulette"
        Me.DataColumn947.DataType = GetType(Boolean)
        '
        'DataColumn948
        '
        Me.DataColumn948.ColumnName = "SpecialCurling"
        Me.DataColumn948.DataType = GetType(Boolean)
        '
        'DataColumn949
        '
        Me.DataColumn949.ColumnName = "S14"
        Me.DataColumn949.DataType = GetType(Boolean)
        '
        'DataColumn950
        '
        Me.DataColumn950.ColumnName = "S15"
        Me.DataColumn950.DataType = GetType(Boolean)
        '
        'DataColumn951
        '
        Me.DataColumn951.ColumnName = "S16"
        Me.DataColumn951.DataType = GetType(Boolean)
        '
        'DataColumn952
        '
        Me.DataColumn952.ColumnName = "S17"
        Me.DataColumn952.DataType = GetType(Boolean)
        '
        'DataColumn953
        '
        Me.DataColumn953.ColumnName = "S18"
        Me.DataColumn953.DataType = GetType(Boolean)
        '
        'DataColumn954
        '
        Me.DataColumn954.ColumnName = "S19"
        Me.DataColumn954.DataType = GetType(Boolean)
        '
        'DataColumn955
        '
        Me.DataColumn955.ColumnName = "S20"
        Me.DataColumn955.DataType = GetType(Boolean)
        '
        'DataColumn956
        '
        Me.DataColumn956.ColumnName = "S21"
        Me.DataColumn956.DataType = GetType(Boolean)
        '
        'DataColumn957
        '
        Me.DataColumn957.ColumnName = "S22"
        Me.DataColumn957.DataType = GetType(Boolean)
        '
        'DataColumn958
        '
        Me.DataColumn958.ColumnName = "S23"
        Me.DataColumn958.DataType = GetType(Boolean)
        '
        'DataColumn959
        '
        Me.DataColumn959.ColumnName = "P01"
        Me.DataColumn959.DataType = GetType(Boolean)
        '
        'DataColumn960
        '
        Me.DataColumn960.ColumnName = "P02"
        Me.DataColumn960.DataType = GetType(Boolean)
        '
        'DataColumn961
        '
        Me.DataColumn961.ColumnName = "P03"
        Me.DataColumn961.DataType = GetType(Boolean)
        '
        'DataColumn962
        '
        Me.DataColumn962.ColumnName = "P04"
        Me.DataColumn962.DataType = GetType(Boolean)
        '
        'DataColumn963
        '
        Me.DataColumn963.ColumnName = "P05"
        Me.DataColumn963.DataType = GetType(Boolean)
        '
        'DataColumn964
        '
        Me.DataColumn964.ColumnName = "P06"
        Me.DataColumn964.DataType = GetType(Boolean)
        '
        'DataColumn965
        '
        Me.DataColumn965.ColumnName = "P07"
        Me.DataColumn965.DataType = GetType(Boolean)
        '
        'DataColumn966
        '
        Me.DataColumn966.ColumnName = "P08"
        Me.DataColumn966.DataType = GetType(Boolean)
        '
        'DataColumn967
        '
        Me.DataColumn967.ColumnName = "P09"
        Me.DataColumn967.DataType = GetType(Boolean)
        '
        'DataColumn968
        '
        Me.DataColumn968.ColumnName = "P10"
        Me.DataColumn968.DataType = GetType(Boolean)
        '
        'DataColumn969
        '
        Me.DataColumn969.ColumnName = "P11"
        Me.DataColumn969.DataType = GetType(Boolean)
        '
        'DataColumn970
        '
        Me.DataColumn970.ColumnName = "P12"
        Me.DataColumn970.DataType = GetType(Boolean)
        '
        'DataColumn971
        '
        Me.DataColumn971.ColumnName = "P13"
        Me.DataColumn971.DataType = GetType(Boolean)
        '
        'DataColumn972
        '
        Me.DataColumn972.ColumnName = "P14"
        Me.DataColumn972.DataType = GetType(Boolean)
        '
        'DataColumn973
        '
        Me.DataColumn973.ColumnName = "P15"
        Me.DataColumn973.DataType = GetType(Boolean)
        '
        'DataColumn974
        '
        Me.DataColumn974.ColumnName = "P16"
        Me.DataColumn974.DataType = GetType(Boolean)
        '
        'DataColumn975
        '
        Me.DataColumn975.ColumnName = "P17"
        Me.DataColumn975.DataType = GetType(Boolean)
        '
        'DataColumn976
        '
        Me.DataColumn976.ColumnName = "P18"
        Me.DataColumn976.DataType = GetType(Boolean)
        '
        'DataColumn977
        '
        Me.DataColumn977.ColumnName = "P19"
        Me.DataColumn977.DataType = GetType(Boolean)
        '
        'DataColumn978
        '
        Me.DataColumn978.ColumnName = "P20"
        Me.DataColumn978.DataType = GetType(Boolean)
        '
        'DataColumn979
        '
        Me.DataColumn979.ColumnName = "P21"
        Me.DataColumn979.DataType = GetType(Boolean)
        '
        'DataColumn980
        '
        Me.DataColumn980.ColumnName = "Attack_Level"
        Me.DataColumn980.DataType = GetType(Short)
        '
        'DataColumn981
        '
        Me.DataColumn981.ColumnName = "Activation_Face"
        Me.DataColumn981.DataType = GetType(Short)
        '
        'DataColumn982
        '
        Me.DataColumn982.ColumnName = "Untucked"
        Me.DataColumn982.DataType = GetType(Boolean)
        '
        'DataColumn983
        '
        Me.DataColumn983.ColumnName = "Tight_kit"
        Me.DataColumn983.DataType = GetType(Boolean)
        '
        'DataColumn984
        '
        Me.DataColumn984.ColumnName = "Numero_Other"
        '
        'DataColumn985
        '
        Me.DataColumn985.ColumnName = "Eyes_Color1"
        Me.DataColumn985.DataType = GetType(Short)
        '
        'DataColumn986
        '
        Me.DataColumn986.ColumnName = "Eyes_Color2"
        Me.DataColumn986.DataType = GetType(Short)
        '
        'DataColumn987
        '
        Me.DataColumn987.ColumnName = "Inners"
        Me.DataColumn987.DataType = GetType(Boolean)
        '
        'DataColumn988
        '
        Me.DataColumn988.ColumnName = "HairMode"
        '
        'DataColumn989
        '
        Me.DataColumn989.ColumnName = "Beard_Type"
        Me.DataColumn989.DataType = GetType(Short)
        '
        'DataColumn990
        '
        Me.DataColumn990.ColumnName = "Beard_Darkness"
        Me.DataColumn990.DataType = GetType(Short)
        '
        'DataColumn991
        '
        Me.DataColumn991.ColumnName = "Wrinkles"
        Me.DataColumn991.DataType = GetType(Short)
        '
        'DataColumn992
        '
        Me.DataColumn992.ColumnName = "Facial_Build"
        Me.DataColumn992.DataType = GetType(Short)
        '
        'DataColumn993
        '
        Me.DataColumn993.ColumnName = "Jaw_Width_Height"
        Me.DataColumn993.DataType = GetType(Short)
        '
        'DataColumn994
        '
        Me.DataColumn994.ColumnName = "Jaw_Width_Width"
        Me.DataColumn994.DataType = GetType(Short)
        '
        'DataColumn1383
        '
        Me.DataColumn1383.ColumnName = "Cheekbone_Size"
        Me.DataColumn1383.DataType = GetType(Short)
        '
        'DataColumn1384
        '
        Me.DataColumn1384.ColumnName = "Cheek_Size"
        Me.DataColumn1384.DataType = GetType(Short)
        '
        'DataColumn1385
        '
        Me.DataColumn1385.ColumnName = "Face_Size"
        Me.DataColumn1385.DataType = GetType(Short)
        '
        'DataColumn1386
        '
        Me.DataColumn1386.ColumnName = "Face_Position"
        Me.DataColumn1386.DataType = GetType(Short)
        '
        'DataColumn1387
        '
        Me.DataColumn1387.ColumnName = "Forehead"
        Me.DataColumn1387.DataType = GetType(Short)
        '
        'DataColumn1388
        '
        Me.DataColumn1388.ColumnName = "Eyebrow_Shape"
        Me.DataColumn1388.DataType = GetType(Short)
        '
        'DataColumn1392
        '
        Me.DataColumn1392.ColumnName = "Eyebrow_Thickness"
        Me.DataColumn1392.DataType = GetType(Short)
        '
        'DataColumn1393
        '
        Me.DataColumn1393.ColumnName = "Eyebrow_Type"
        Me.DataColumn1393.DataType = GetType(Short)
        '
        'DataColumn1416
        '
        Me.DataColumn1416.ColumnName = "Brows_Angle"
        Me.DataColumn1416.DataType = GetType(Short)
        '
        'DataColumn1417
        '
        Me.DataColumn1417.ColumnName = "Brows_Height"
        Me.DataColumn1417.DataType = GetType(Short)
        '
        'DataColumn1742
        '
        Me.DataColumn1742.ColumnName = "Eyebrow_Spacing"
        Me.DataColumn1742.DataType = GetType(Short)
        '
        'DataColumn1743
        '
        Me.DataColumn1743.ColumnName = "Brow_Lenght"
        Me.DataColumn1743.DataType = GetType(Short)
        '
        'DataColumn1744
        '
        Me.DataColumn1744.ColumnName = "Brows_Depth_Forehead"
        Me.DataColumn1744.DataType = GetType(Short)
        '
        'DataColumn1745
        '
        Me.DataColumn1745.ColumnName = "Brows_Darkness"
        Me.DataColumn1745.DataType = GetType(Short)
        '
        'DataColumn1746
        '
        Me.DataColumn1746.ColumnName = "Eyebrow_Color"
        Me.DataColumn1746.DataType = GetType(UInteger)
        '
        'DataColumn1747
        '
        Me.DataColumn1747.ColumnName = "Eyes"
        Me.DataColumn1747.DataType = GetType(Short)
        '
        'DataColumn1748
        '
        Me.DataColumn1748.ColumnName = "Bottom_Eyelid"
        Me.DataColumn1748.DataType = GetType(Short)
        '
        'DataColumn1749
        '
        Me.DataColumn1749.ColumnName = "Eye_Shape"
        Me.DataColumn1749.DataType = GetType(Short)
        '
        'DataColumn1750
        '
        Me.DataColumn1750.ColumnName = "Eye_Size_Upper"
        Me.DataColumn1750.DataType = GetType(Short)
        '
        'DataColumn1751
        '
        Me.DataColumn1751.ColumnName = "Eye_Size_Lower"
        Me.DataColumn1751.DataType = GetType(Short)
        '
        'DataColumn1752
        '
        Me.DataColumn1752.ColumnName = "Eye_Width"
        Me.DataColumn1752.DataType = GetType(Short)
        '
        'DataColumn1753
        '
        Me.DataColumn1753.ColumnName = "Eye_Position_Height"
        Me.DataColumn1753.DataType = GetType(Short)
        '
        'DataColumn1754
        '
        Me.DataColumn1754.ColumnName = "Inner_Eye_Corner"
        Me.DataColumn1754.DataType = GetType(Short)
        '
        'DataColumn1755
        '
        Me.DataColumn1755.ColumnName = "Eye_Corner"
        Me.DataColumn1755.DataType = GetType(Short)
        '
        'DataColumn1756
        '
        Me.DataColumn1756.ColumnName = "Eyes_Depth"
        Me.DataColumn1756.DataType = GetType(Short)
        '
        'DataColumn1757
        '
        Me.DataColumn1757.ColumnName = "Eyes_Pupil_Size"
        Me.DataColumn1757.DataType = GetType(Short)
        '
        'DataColumn1758
        '
        Me.DataColumn1758.ColumnName = "Eye_Position_Distance"
        Me.DataColumn1758.DataType = GetType(Short)
        '
        'DataColumn1759
        '
        Me.DataColumn1759.ColumnName = "Eyes_Pupil_Position_Vertical"
        Me.DataColumn1759.DataType = GetType(Short)
        '
        'DataColumn1760
        '
        Me.DataColumn1760.ColumnName = "Eyes_Pupil_Position_Horizontal"
        Me.DataColumn1760.DataType = GetType(Short)
        '
        'DataColumn1761
        '
        Me.DataColumn1761.ColumnName = "Ear_Shape"
        Me.DataColumn1761.DataType = GetType(Short)
        '
        'DataColumn1762
        '
        Me.DataColumn1762.ColumnName = "Ears_Size_Lenght"
        Me.DataColumn1762.DataType = GetType(Short)
        '
        'DataColumn1763
        '
        Me.DataColumn1763.ColumnName = "Ears_Size_Width"
        Me.DataColumn1763.DataType = GetType(Short)
        '
        'DataColumn1764
        '
        Me.DataColumn1764.ColumnName = "Nose_Depth_Size1"
        Me.DataColumn1764.DataType = GetType(Short)
        '
        'DataColumn1765
        '
        Me.DataColumn1765.ColumnName = "Nose_Depth_Size2"
        Me.DataColumn1765.DataType = GetType(Short)
        '
        'DataColumn1766
        '
        Me.DataColumn1766.ColumnName = "Nasal_Bridge_Width_Lenght"
        Me.DataColumn1766.DataType = GetType(Short)
        '
        'DataColumn1767
        '
        Me.DataColumn1767.ColumnName = "Nasal_Bridge_Width_Width"
        Me.DataColumn1767.DataType = GetType(Short)
        '
        'DataColumn1768
        '
        Me.DataColumn1768.ColumnName = "Nasal_Bridge"
        Me.DataColumn1768.DataType = GetType(Short)
        '
        'DataColumn1769
        '
        Me.DataColumn1769.ColumnName = "Nose_Angle"
        Me.DataColumn1769.DataType = GetType(Short)
        '
        'DataColumn1770
        '
        Me.DataColumn1770.ColumnName = "Nostril_Shape_Angle"
        Me.DataColumn1770.DataType = GetType(Short)
        '
        'DataColumn1771
        '
        Me.DataColumn1771.ColumnName = "Nostril_Shape_Thickness"
        Me.DataColumn1771.DataType = GetType(Short)
        '
        'DataColumn1772
        '
        Me.DataColumn1772.ColumnName = "Nostril_Size"
        Me.DataColumn1772.DataType = GetType(Short)
        '
        'DataColumn1773
        '
        Me.DataColumn1773.ColumnName = "Mouth_Type"
        Me.DataColumn1773.DataType = GetType(Short)
        '
        'DataColumn1774
        '
        Me.DataColumn1774.ColumnName = "Mouth_Width"
        Me.DataColumn1774.DataType = GetType(Short)
        '
        'DataColumn1775
        '
        Me.DataColumn1775.ColumnName = "Mouth_Position"
        Me.DataColumn1775.DataType = GetType(Short)
        '
        'DataColumn1776
        '
        Me.DataColumn1776.ColumnName = "Mouth_Depth_Lip_Protusion"
        Me.DataColumn1776.DataType = GetType(Short)
        '
        'DataColumn1777
        '
        Me.DataColumn1777.ColumnName = "Mouth_Depth"
        Me.DataColumn1777.DataType = GetType(Short)
        '
        'DataColumn1778
        '
        Me.DataColumn1778.ColumnName = "Mouth_Upper_Lip_Thickness"
        Me.DataColumn1778.DataType = GetType(Short)
        '
        'DataColumn1779
        '
        Me.DataColumn1779.ColumnName = "Mouth_Upper_Lip_Shape"
        Me.DataColumn1779.DataType = GetType(Short)
        '
        'DataColumn1780
        '
        Me.DataColumn1780.ColumnName = "Mouth_Lower_Lip_Thickness"
        Me.DataColumn1780.DataType = GetType(Short)
        '
        'DataColumn1781
        '
        Me.DataColumn1781.ColumnName = "Mouth_Lower_Lip_Shape"
        Me.DataColumn1781.DataType = GetType(Short)
        '
        'DataColumn1782
        '
        Me.DataColumn1782.ColumnName = "Mouth_Shape"
        Me.DataColumn1782.DataType = GetType(Short)
        '
        'DataColumn1783
        '
        Me.DataColumn1783.ColumnName = "Jaw_Lenght"
        Me.DataColumn1783.DataType = GetType(Short)
        '
        'DataColumn1784
        '
        Me.DataColumn1784.ColumnName = "Jaw_Width"
        Me.DataColumn1784.DataType = GetType(Short)
        '
        'DataColumn1785
        '
        Me.DataColumn1785.ColumnName = "Jaw_Depth"
        Me.DataColumn1785.DataType = GetType(Short)
        '
        'DataColumn1786
        '
        Me.DataColumn1786.ColumnName = "Hair_Color1_R"
        Me.DataColumn1786.DataType = GetType(UShort)
        '
        'DataColumn1787
        '
        Me.DataColumn1787.ColumnName = "Hair_Color2_G"
        Me.DataColumn1787.DataType = GetType(UShort)
        '
        'DataColumn1788
        '
        Me.DataColumn1788.ColumnName = "Hair_Color3_B"
        Me.DataColumn1788.DataType = GetType(UShort)
        '
        'DataColumn1789
        '
        Me.DataColumn1789.Caption = "Accessory_Hair_Color1_R"
        Me.DataColumn1789.ColumnName = "Accessory_Hair_Color1_R"
        Me.DataColumn1789.DataType = GetType(UShort)
        '
        'DataColumn1790
        '
        Me.DataColumn1790.ColumnName = "Accessory_Hair_Color2_G"
        Me.DataColumn1790.DataType = GetType(UShort)
        '
        'DataColumn1791
        '
        Me.DataColumn1791.ColumnName = "Accessory_Hair_Color3_B"
        Me.DataColumn1791.DataType = GetType(UShort)
        '
        'DataColumn1792
        '
        Me.DataColumn1792.ColumnName = "Beard_Color1_R"
        Me.DataColumn1792.DataType = GetType(UShort)
        '
        'DataColumn1793
        '
        Me.DataColumn1793.ColumnName = "Beard_Color2_G"
        Me.DataColumn1793.DataType = GetType(UShort)
        '
        'DataColumn1794
        '
        Me.DataColumn1794.ColumnName = "Beard_Color3_B"
        Me.DataColumn1794.DataType = GetType(UShort)
        '
        'DataTable6
        '
        Me.DataTable6.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1795, Me.DataColumn1796, Me.DataColumn1797, Me.DataColumn1798, Me.DataColumn1799, Me.DataColumn1800, Me.DataColumn1801, Me.DataColumn1802, Me.DataColumn1803, Me.DataColumn1804, Me.DataColumn1805, Me.DataColumn1806, Me.DataColumn1807, Me.DataColumn1808, Me.DataColumn1809, Me.DataColumn1810, Me.DataColumn1811, Me.DataColumn1812, Me.DataColumn1813, Me.DataColumn1814, Me.DataColumn1815, Me.DataColumn1816, Me.DataColumn1817, Me.DataColumn1818, Me.DataColumn1819, Me.DataColumn1820, Me.DataColumn1821, Me.DataColumn1822, Me.DataColumn1823, Me.DataColumn1824, Me.DataColumn1825, Me.DataColumn1826, Me.DataColumn1827, Me.DataColumn1828, Me.DataColumn1829, Me.DataColumn1830, Me.DataColumn1831, Me.DataColumn1832, Me.DataColumn1833, Me.DataColumn1834, Me.DataColumn1835, Me.DataColumn1836, Me.DataColumn1837, Me.DataColumn1838, Me.DataColumn1839, Me.DataColumn1840, Me.DataColumn1841, Me.DataColumn1842, Me.DataColumn1843, Me.DataColumn1844, Me.DataColumn1845, Me.DataColumn1846, Me.DataColumn1847, Me.DataColumn1848, Me.DataColumn1849, Me.DataColumn1850, Me.DataColumn1851, Me.DataColumn1852, Me.DataColumn1853, Me.DataColumn1854, Me.DataColumn1855, Me.DataColumn1856, Me.DataColumn1857, Me.DataColumn1858, Me.DataColumn1859, Me.DataColumn1860, Me.DataColumn1861, Me.DataColumn1862, Me.DataColumn1863, Me.DataColumn1864, Me.DataColumn1865, Me.DataColumn1866, Me.DataColumn1867, Me.DataColumn1868, Me.DataColumn1869, Me.DataColumn1870, Me.DataColumn1871, Me.DataColumn1872, Me.DataColumn1873, Me.DataColumn1874, Me.DataColumn1875, Me.DataColumn1876, Me.DataColumn1877, Me.DataColumn1878, Me.DataColumn1879, Me.DataColumn1880, Me.DataColumn1881, Me.DataColumn1882, Me.DataColumn1883, Me.DataColumn1884, Me.DataColumn1885, Me.DataColumn1886, Me.DataColumn1887, Me.DataColumn1888, Me.DataColumn1889, Me.DataColumn1890, Me.DataColumn1891, Me.DataColumn1892, Me.DataColumn1893, Me.DataColumn1894, Me.DataColumn1895, Me.DataColumn1896, Me.DataColumn1897, Me.DataColumn1898, Me.DataColumn1899, Me.DataColumn1900, Me.DataColumn1901, Me.DataColumn1902, Me.DataColumn1903, Me.DataColumn1904, Me.DataColumn1905, Me.DataColumn1906, Me.DataColumn1907, Me.DataColumn1908, Me.DataColumn1909, Me.DataColumn1910, Me.DataColumn1911, Me.DataColumn1912, Me.DataColumn1913, Me.DataColumn1914, Me.DataColumn1915, Me.DataColumn1916, Me.DataColumn1917, Me.DataColumn1918, Me.DataColumn1919, Me.DataColumn1920, Me.DataColumn1921, Me.DataColumn1922, Me.DataColumn1923, Me.DataColumn1924, Me.DataColumn1925, Me.DataColumn1926})
        Me.DataTable6.TableName = "TableTeam"
        '
        'DataColumn1795
        '
        Me.DataColumn1795.ColumnName = "IDTeam"
        Me.DataColumn1795.DataType = GetType(Short)
        '
        'DataColumn1796
        '
        Me.DataColumn1796.ColumnName = "TeamName1"
        '
        'DataColumn1797
        '
        Me.DataColumn1797.ColumnName = "TeamName2"
        '
        'DataColumn1798
        '
        Me.DataColumn1798.ColumnName = "TeamAbrev"
        '
        'DataColumn1799
        '
        Me.DataColumn1799.ColumnName = "Stadium"
        Me.DataColumn1799.DataType = GetType(Integer)
        '
        'DataColumn1800
        '
        Me.DataColumn1800.ColumnName = "Chants"
        Me.DataColumn1800.DataType = GetType(Short)
        '
        'DataColumn1801
        '
        Me.DataColumn1801.ColumnName = "Flags"
        Me.DataColumn1801.DataType = GetType(Short)
        '
        'DataColumn1802
        '
        Me.DataColumn1802.ColumnName = "SlotFlag"
        Me.DataColumn1802.DataType = GetType(Short)
        '
        'DataColumn1803
        '
        Me.DataColumn1803.ColumnName = "ActivChant"
        Me.DataColumn1803.DataType = GetType(Boolean)
        '
        'DataColumn1804
        '
        Me.DataColumn1804.ColumnName = "Color1"
        '
        'DataColumn1805
        '
        Me.DataColumn1805.ColumnName = "Color2"
        '
        'DataColumn1806
        '
        Me.DataColumn1806.ColumnName = "Color3"
        '
        'DataColumn1807
        '
        Me.DataColumn1807.ColumnName = "ColorFlag"
        '
        'DataColumn1808
        '
        Me.DataColumn1808.ColumnName = "HomeStadium"
        '
        'DataColumn1809
        '
        Me.DataColumn1809.ColumnName = "Built"
        '
        'DataColumn1810
        '
        Me.DataColumn1810.ColumnName = "Capacity"
        '
        'DataColumn1811
        '
        Me.DataColumn1811.ColumnName = "City"
        '
        'DataColumn1812
        '
        Me.DataColumn1812.ColumnName = "HomeBall"
        '
        'DataColumn1813
        '
        Me.DataColumn1813.ColumnName = "GKHomeLoc"
        Me.DataColumn1813.DataType = GetType(Short)
        '
        'DataColumn1814
        '
        Me.DataColumn1814.ColumnName = "GKAwayLoc"
        Me.DataColumn1814.DataType = GetType(Short)
        '
        'DataColumn1815
        '
        Me.DataColumn1815.ColumnName = "PlHomeLoc"
        Me.DataColumn1815.DataType = GetType(Short)
        '
        'DataColumn1816
        '
        Me.DataColumn1816.ColumnName = "PlAwayLoc"
        Me.DataColumn1816.DataType = GetType(Short)
        '
        'DataColumn1817
        '
        Me.DataColumn1817.ColumnName = "ActivGKHome"
        Me.DataColumn1817.DataType = GetType(Short)
        '
        'DataColumn1818
        '
        Me.DataColumn1818.ColumnName = "ActivGKAway"
        Me.DataColumn1818.DataType = GetType(Short)
        '
        'DataColumn1819
        '
        Me.DataColumn1819.ColumnName = "ActivPlHOme"
        Me.DataColumn1819.DataType = GetType(Short)
        '
        'DataColumn1820
        '
        Me.DataColumn1820.ColumnName = "ActivPlAway"
        Me.DataColumn1820.DataType = GetType(Short)
        '
        'DataColumn1821
        '
        Me.DataColumn1821.ColumnName = "ID_Kits"
        Me.DataColumn1821.DataType = GetType(UShort)
        '
        'DataColumn1822
        '
        Me.DataColumn1822.ColumnName = "ID_Rosters"
        Me.DataColumn1822.DataType = GetType(UShort)
        '
        'DataColumn1823
        '
        Me.DataColumn1823.ColumnName = "ActivID1"
        Me.DataColumn1823.DataType = GetType(Short)
        '
        'DataColumn1824
        '
        Me.DataColumn1824.ColumnName = "ActivID22"
        Me.DataColumn1824.DataType = GetType(Short)
        '
        'DataColumn1825
        '
        Me.DataColumn1825.ColumnName = "IDLogo"
        Me.DataColumn1825.DataType = GetType(Integer)
        '
        'DataColumn1826
        '
        Me.DataColumn1826.ColumnName = "GKHome3DModel"
        Me.DataColumn1826.DataType = GetType(UShort)
        '
        'DataColumn1827
        '
        Me.DataColumn1827.ColumnName = "GKHomeCollar"
        Me.DataColumn1827.DataType = GetType(Short)
        '
        'DataColumn1828
        '
        Me.DataColumn1828.ColumnName = "GKHomeFlag"
        Me.DataColumn1828.DataType = GetType(Short)
        '
        'DataColumn1829
        '
        Me.DataColumn1829.ColumnName = "GKHomeBackNameLoc"
        Me.DataColumn1829.DataType = GetType(Short)
        '
        'DataColumn1830
        '
        Me.DataColumn1830.ColumnName = "GKHomeNameShape"
        Me.DataColumn1830.DataType = GetType(Short)
        '
        'DataColumn1831
        '
        Me.DataColumn1831.ColumnName = "GKHomeShortNumPos"
        Me.DataColumn1831.DataType = GetType(Short)
        '
        'DataColumn1832
        '
        Me.DataColumn1832.ColumnName = "GKHomeFrontNumPos"
        Me.DataColumn1832.DataType = GetType(Short)
        '
        'DataColumn1833
        '
        Me.DataColumn1833.ColumnName = "GKHomeColor"
        '
        'DataColumn1834
        '
        Me.DataColumn1834.ColumnName = "PlHome3DModel"
        Me.DataColumn1834.DataType = GetType(UShort)
        '
        'DataColumn1835
        '
        Me.DataColumn1835.Caption = "PlHomeCollar"
        Me.DataColumn1835.ColumnName = "PlHomeCollar"
        Me.DataColumn1835.DataType = GetType(Short)
        '
        'DataColumn1836
        '
        Me.DataColumn1836.ColumnName = "PlHomeFlag"
        Me.DataColumn1836.DataType = GetType(Short)
        '
        'DataColumn1837
        '
        Me.DataColumn1837.ColumnName = "PlHomeBackNameLoc"
        Me.DataColumn1837.DataType = GetType(Short)
        '
        'DataColumn1838
        '
        Me.DataColumn1838.ColumnName = "PlHomeNameShape"
        Me.DataColumn1838.DataType = GetType(Short)
        '
        'DataColumn1839
        '
        Me.DataColumn1839.ColumnName = "PlHomeShortNumPos"
        Me.DataColumn1839.DataType = GetType(Short)
        '
        'DataColumn1840
        '
        Me.DataColumn1840.ColumnName = "PlHomeFrontNumPos"
        Me.DataColumn1840.DataType = GetType(Short)
        '
        'DataColumn1841
        '
        Me.DataColumn1841.ColumnName = "PlHomeColor"
        '
        'DataColumn1842
        '
        Me.DataColumn1842.ColumnName = "GKAway3DModel"
        Me.DataColumn1842.DataType = GetType(UShort)
        '
        'DataColumn1843
        '
        Me.DataColumn1843.ColumnName = "GKAwayCollar"
        Me.DataColumn1843.DataType = GetType(Short)
        '
        'DataColumn1844
        '
        Me.DataColumn1844.ColumnName = "GKAwayFlag"
        Me.DataColumn1844.DataType = GetType(Short)
        '
        'DataColumn1845
        '
        Me.DataColumn1845.ColumnName = "GKAwayBackNameLoc"
        Me.DataColumn1845.DataType = GetType(Short)
        '
        'DataColumn1846
        '
        Me.DataColumn1846.ColumnName = "GKAwayNameShape"
        Me.DataColumn1846.DataType = GetType(Short)
        '
        'DataColumn1847
        '
        Me.DataColumn1847.ColumnName = "GKAwayShortNumPos"
        Me.DataColumn1847.DataType = GetType(Short)
        '
        'DataColumn1848
        '
        Me.DataColumn1848.ColumnName = "GKAwayFrontNumPos"
        Me.DataColumn1848.DataType = GetType(Short)
        '
        'DataColumn1849
        '
        Me.DataColumn1849.ColumnName = "GKAwayColor"
        '
        'DataColumn1850
        '
        Me.DataColumn1850.ColumnName = "PlAway3DModel"
        Me.DataColumn1850.DataType = GetType(UShort)
        '
        'DataColumn1851
        '
        Me.DataColumn1851.ColumnName = "PlAwayCollar"
        Me.DataColumn1851.DataType = GetType(Short)
        '
        'DataColumn1852
        '
        Me.DataColumn1852.ColumnName = "PlAwayFlag"
        Me.DataColumn1852.DataType = GetType(Short)
        '
        'DataColumn1853
        '
        Me.DataColumn1853.ColumnName = "PlAwayBackNameLoc"
        Me.DataColumn1853.DataType = GetType(Short)
        '
        'DataColumn1854
        '
        Me.DataColumn1854.ColumnName = "PlAwayNameShape"
        Me.DataColumn1854.DataType = GetType(Short)
        '
        'DataColumn1855
        '
        Me.DataColumn1855.ColumnName = "PlAwayShortNumPos"
        Me.DataColumn1855.DataType = GetType(Short)
        '
        'DataColumn1856
        '
        Me.DataColumn1856.ColumnName = "PlAwayFrontNumPos"
        Me.DataColumn1856.DataType = GetType(Short)
        '
        'DataColumn1857
        '
        Me.DataColumn1857.ColumnName = "PlAwayColor"
        '
        'DataColumn1858
        '
        Me.DataColumn1858.ColumnName = "ID3"
        Me.DataColumn1858.DataType = GetType(UShort)
        '
        'DataColumn1859
        '
        Me.DataColumn1859.ColumnName = "ID"
        Me.DataColumn1859.DataType = GetType(UShort)
        '
        'DataColumn1860
        '
        Me.DataColumn1860.ColumnName = "GKHomeSleeve"
        Me.DataColumn1860.DataType = GetType(Short)
        '
        'DataColumn1861
        '
        Me.DataColumn1861.ColumnName = "PlHomeSleeve"
        Me.DataColumn1861.DataType = GetType(Short)
        '
        'DataColumn1862
        '
        Me.DataColumn1862.ColumnName = "GKAwaySleeve"
        Me.DataColumn1862.DataType = GetType(Short)
        '
        'DataColumn1863
        '
        Me.DataColumn1863.ColumnName = "PlAwaySleeve"
        Me.DataColumn1863.DataType = GetType(Short)
    End Sub

End Class
