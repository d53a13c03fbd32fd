Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()

        '
        'ToolStripBtnLigues
        '
        Me.ToolStripBtnLigues.AutoSize = False
        Me.ToolStripBtnLigues.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnLigues.Image = My.Resources.Resources.EPL
        Me.ToolStripBtnLigues.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnLigues.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnLigues.Name = "ToolStripBtnLigues"
        Me.ToolStripBtnLigues.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnLigues.Text = "ToolStripButton1"
        Me.ToolStripBtnLigues.ToolTipText = "Stats"

        ' 
        ' DataSet_OF_2011
        ' 
        Me.DataSet_OF_2011.DataSetName = "NewDataSet"
        Me.DataSet_OF_2011.Tables.AddRange(New System.Data.DataTable() {Me.TableFormationTMPImport_OF2_2011, Me.DtStadiums, Me.DtLeagues, Me.Table_Players_2011, Me.Table_Teams_2011, Me.TableFormationTmpOF1_2011, Me.TableFormationTmp_OF2_2011, Me.TableFormationListPlayer_2011, Me.TableNationalite, Me.TableChants, Me.TableLogos, Me.TableIDPlayers, Me.TableIDTeams, Me.TableXls, Me.TableCallnames, Me.tableFMtoPES, Me.TableBoots, Me.TableBalls, Me.TableKits, Me.Table_Teams_Manager_2011, Me.Table_Teams_Location, Me.Table_Teams_DB_Datas_2011, Me.Table_Leagues_OF})
        '
        'TableFormationTMPImport_OF2_2011
        '
        Me.TableFormationTMPImport_OF2_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn43, Me.DataColumn44, Me.DataColumn45, Me.DataColumn49, Me.DataColumn50, Me.DataColumn51, Me.DataColumn55, Me.DataColumn56, Me.DataColumn57, Me.DataColumn58, Me.DataColumn59, Me.DataColumn60, Me.DataColumn61, Me.DataColumn62, Me.DataColumn63, Me.DataColumn64, Me.DataColumn65, Me.DataColumn66, Me.DataColumn67, Me.DataColumn68, Me.DataColumn69, Me.DataColumn70, Me.DataColumn71, Me.DataColumn72, Me.DataColumn73, Me.DataColumn74, Me.DataColumn1, Me.DataColumn605, Me.DataColumn609, Me.DataColumn610, Me.DataColumn648, Me.DataColumn649, Me.DataColumn1124, Me.DataColumn1125, Me.DataColumn1126, Me.DataColumn1127, Me.DataColumn1128, Me.DataColumn1129, Me.DataColumn1130, Me.DataColumn1131, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn46, Me.DataColumn47, Me.DataColumn48, Me.DataColumn52, Me.DataColumn53, Me.DataColumn54, Me.DataColumn1149, Me.DataColumn1150, Me.DataColumn1151, Me.DataColumn1152, Me.DataColumn1153, Me.DataColumn1154, Me.DataColumn1155})
        Me.TableFormationTMPImport_OF2_2011.TableName = "TableFormationTMPImport_OF2_2011"
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "Nom"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "N°"
        Me.DataColumn32.DataType = GetType(Short)
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "IDJoueur"
        Me.DataColumn33.DataType = GetType(UInteger)
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "Index"
        Me.DataColumn34.DataType = GetType(Short)
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "IDLigne"
        Me.DataColumn35.DataType = GetType(Short)
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "PositionEnre"
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "PlayerPositionX"
        Me.DataColumn37.DataType = GetType(Short)
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "PlayerPositionY"
        Me.DataColumn38.DataType = GetType(Short)
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "PlayerPosition"
        Me.DataColumn39.DataType = GetType(Short)
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "PlayerPositionXPA"
        Me.DataColumn43.DataType = GetType(Short)
        '
        'DataColumn44
        '
        Me.DataColumn44.ColumnName = "PlayerPositionYPA"
        Me.DataColumn44.DataType = GetType(Short)
        '
        'DataColumn45
        '
        Me.DataColumn45.ColumnName = "PlayerPositionPA"
        Me.DataColumn45.DataType = GetType(Short)
        '
        'DataColumn49
        '
        Me.DataColumn49.ColumnName = "PlayerPositionXPB"
        Me.DataColumn49.DataType = GetType(Short)
        '
        'DataColumn50
        '
        Me.DataColumn50.ColumnName = "PlayerPositionYPB"
        Me.DataColumn50.DataType = GetType(Short)
        '
        'DataColumn51
        '
        Me.DataColumn51.ColumnName = "PlayerPositionPB"
        Me.DataColumn51.DataType = GetType(Short)
        '
        'DataColumn55
        '
        Me.DataColumn55.ColumnName = "FKL"
        Me.DataColumn55.DataType = GetType(Short)
        '
        'DataColumn56
        '
        Me.DataColumn56.ColumnName = "FKS"
        Me.DataColumn56.DataType = GetType(Short)
        '
        'DataColumn57
        '
        Me.DataColumn57.ColumnName = "FK2"
        Me.DataColumn57.DataType = GetType(Short)
        '
        'DataColumn58
        '
        Me.DataColumn58.ColumnName = "CKL"
        Me.DataColumn58.DataType = GetType(Short)
        '
        'DataColumn59
        '
        Me.DataColumn59.ColumnName = "CKR"
        Me.DataColumn59.DataType = GetType(Short)
        '
        'DataColumn60
        '
        Me.DataColumn60.ColumnName = "Pen"
        Me.DataColumn60.DataType = GetType(Short)
        '
        'DataColumn61
        '
        Me.DataColumn61.ColumnName = "Cap"
        Me.DataColumn61.DataType = GetType(Short)
        '
        'DataColumn62
        '
        Me.DataColumn62.ColumnName = "GamePlanA"
        Me.DataColumn62.DataType = GetType(Short)
        '
        'DataColumn63
        '
        Me.DataColumn63.ColumnName = "GamePlanB"
        Me.DataColumn63.DataType = GetType(Short)
        '
        'DataColumn64
        '
        Me.DataColumn64.ColumnName = "GamePlanY"
        Me.DataColumn64.DataType = GetType(Short)
        '
        'DataColumn65
        '
        Me.DataColumn65.ColumnName = "GamePlanX"
        Me.DataColumn65.DataType = GetType(Short)
        '
        'DataColumn66
        '
        Me.DataColumn66.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn66.DataType = GetType(Short)
        '
        'DataColumn67
        '
        Me.DataColumn67.ColumnName = "ModifierPlanJeu"
        Me.DataColumn67.DataType = GetType(Short)
        '
        'DataColumn68
        '
        Me.DataColumn68.ColumnName = "ChgtAD"
        Me.DataColumn68.DataType = GetType(Short)
        '
        'DataColumn69
        '
        Me.DataColumn69.ColumnName = "LigneArriereN"
        Me.DataColumn69.DataType = GetType(Short)
        '
        'DataColumn70
        '
        Me.DataColumn70.ColumnName = "HorsJeuN"
        Me.DataColumn70.DataType = GetType(Short)
        '
        'DataColumn71
        '
        Me.DataColumn71.ColumnName = "LigneArriereA"
        Me.DataColumn71.DataType = GetType(Short)
        '
        'DataColumn72
        '
        Me.DataColumn72.ColumnName = "HorsJeuA"
        Me.DataColumn72.DataType = GetType(Short)
        '
        'DataColumn73
        '
        Me.DataColumn73.ColumnName = "LigneArriereB"
        Me.DataColumn73.DataType = GetType(Short)
        '
        'DataColumn74
        '
        Me.DataColumn74.ColumnName = "HorsJeuB"
        Me.DataColumn74.DataType = GetType(Short)
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "OverlapCB"
        Me.DataColumn1.DataType = GetType(Short)
        '
        'DataColumn605
        '
        Me.DataColumn605.ColumnName = "PlayerOrder"
        Me.DataColumn605.DataType = GetType(Short)
        '
        'DataColumn609
        '
        Me.DataColumn609.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn609.DataType = GetType(Short)
        '
        'DataColumn610
        '
        Me.DataColumn610.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn610.DataType = GetType(Short)
        '
        'DataColumn648
        '
        Me.DataColumn648.ColumnName = "RelinkID"
        '
        'DataColumn649
        '
        Me.DataColumn649.ColumnName = "ActivCL"
        '
        'DataColumn1124
        '
        Me.DataColumn1124.ColumnName = "PlayerSupport"
        Me.DataColumn1124.DataType = GetType(Short)
        '
        'DataColumn1125
        '
        Me.DataColumn1125.ColumnName = "SupportRange"
        Me.DataColumn1125.DataType = GetType(Short)
        '
        'DataColumn1126
        '
        Me.DataColumn1126.ColumnName = "PositionSwitch"
        Me.DataColumn1126.DataType = GetType(Short)
        '
        'DataColumn1127
        '
        Me.DataColumn1127.ColumnName = "AttackingStyle"
        Me.DataColumn1127.DataType = GetType(Short)
        '
        'DataColumn1128
        '
        Me.DataColumn1128.ColumnName = "Pressing"
        Me.DataColumn1128.DataType = GetType(Short)
        '
        'DataColumn1129
        '
        Me.DataColumn1129.ColumnName = "DefensiveLine"
        Me.DataColumn1129.DataType = GetType(Short)
        '
        'DataColumn1130
        '
        Me.DataColumn1130.ColumnName = "Compactness"
        Me.DataColumn1130.DataType = GetType(Short)
        '
        'DataColumn1131
        '
        Me.DataColumn1131.ColumnName = "DefensiveStrategy"
        Me.DataColumn1131.DataType = GetType(Short)
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "PlayerSupportPA"
        Me.DataColumn40.DataType = GetType(Short)
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "SupportRangePA"
        Me.DataColumn41.DataType = GetType(Short)
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "PositionSwitchPA"
        Me.DataColumn42.DataType = GetType(Short)
        '
        'DataColumn46
        '
        Me.DataColumn46.ColumnName = "AttackingStylePA"
        Me.DataColumn46.DataType = GetType(Short)
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "PressingPA"
        Me.DataColumn47.DataType = GetType(Short)
        '
        'DataColumn48
        '
        Me.DataColumn48.ColumnName = "DefensiveLinePA"
        Me.DataColumn48.DataType = GetType(Short)
        '
        'DataColumn52
        '
        Me.DataColumn52.ColumnName = "CompactnessPA"
        Me.DataColumn52.DataType = GetType(Short)
        '
        'DataColumn53
        '
        Me.DataColumn53.ColumnName = "DefensiveStrategyPA"
        Me.DataColumn53.DataType = GetType(Short)
        '
        'DataColumn54
        '
        Me.DataColumn54.ColumnName = "PlayerSupportPB"
        Me.DataColumn54.DataType = GetType(Short)
        '
        'DataColumn1149
        '
        Me.DataColumn1149.ColumnName = "SupportRangePB"
        Me.DataColumn1149.DataType = GetType(Short)
        '
        'DataColumn1150
        '
        Me.DataColumn1150.ColumnName = "PositionSwitchPB"
        Me.DataColumn1150.DataType = GetType(Short)
        '
        'DataColumn1151
        '
        Me.DataColumn1151.ColumnName = "AttackingStylePB"
        Me.DataColumn1151.DataType = GetType(Short)
        '
        'DataColumn1152
        '
        Me.DataColumn1152.ColumnName = "PressingPB"
        Me.DataColumn1152.DataType = GetType(Short)
        '
        'DataColumn1153
        '
        Me.DataColumn1153.ColumnName = "DefensiveLinePB"
        Me.DataColumn1153.DataType = GetType(Short)
        '
        'DataColumn1154
        '
        Me.DataColumn1154.ColumnName = "CompactnessPB"
        Me.DataColumn1154.DataType = GetType(Short)
        '
        'DataColumn1155
        '
        Me.DataColumn1155.ColumnName = "DefensiveStrategyPB"
        Me.DataColumn1155.DataType = GetType(Short)
        '
        'DtStadiums
        '
        Me.DtStadiums.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn108, Me.DataColumn1136, Me.DataColumn1137, Me.DataColumn1138, Me.DataColumn1712, Me.DataColumn1713})
        Me.DtStadiums.TableName = "TableStades_2011"
        '
        'DataColumn108
        '
        Me.DataColumn108.ColumnName = "Nom"
        '
        'DataColumn1136
        '
        Me.DataColumn1136.ColumnName = "ID"
        Me.DataColumn1136.DataType = GetType(Short)
        '
        'DataColumn1137
        '
        Me.DataColumn1137.ColumnName = "Construction"
        Me.DataColumn1137.DataType = GetType(UInteger)
        '
        'DataColumn1138
        '
        Me.DataColumn1138.ColumnName = "Seats"
        Me.DataColumn1138.DataType = GetType(UInteger)
        '
        'DataColumn1712
        '
        Me.DataColumn1712.ColumnName = "Order"
        '
        'DataColumn1713
        '
        Me.DataColumn1713.ColumnName = "Default_Name"
        '
        'DtLeagues
        '
        Me.DtLeagues.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn109, Me.DataColumn608, Me.DataColumn2356, Me.DataColumn2357, Me.DataColumn2358, Me.DataColumn2359, Me.DataColumn2360, Me.DataColumn2361, Me.DataColumn2362, Me.DataColumn2363, Me.DataColumn2163})
        Me.DtLeagues.TableName = "TableLigues_2011"
        '
        'DataColumn109
        '
        Me.DataColumn109.ColumnName = "Nom"
        '
        'DataColumn608
        '
        Me.DataColumn608.ColumnName = "Activation"
        Me.DataColumn608.DataType = GetType(Boolean)
        '
        'DataColumn2356
        '
        Me.DataColumn2356.ColumnName = "ID_Logo"
        Me.DataColumn2356.DataType = GetType(Short)
        '
        'DataColumn2357
        '
        Me.DataColumn2357.ColumnName = "Activ_Logo"
        Me.DataColumn2357.DataType = GetType(Short)
        '
        'DataColumn2358
        '
        Me.DataColumn2358.ColumnName = "Badge"
        Me.DataColumn2358.DataType = GetType(Short)
        '
        'DataColumn2359
        '
        Me.DataColumn2359.ColumnName = "Standing_Ranking"
        Me.DataColumn2359.DataType = GetType(Short)
        '
        'DataColumn2360
        '
        Me.DataColumn2360.ColumnName = "Cards_Collected"
        Me.DataColumn2360.DataType = GetType(Short)
        '
        'DataColumn2361
        '
        Me.DataColumn2361.ColumnName = "Ball_Type"
        Me.DataColumn2361.DataType = GetType(Short)
        '
        'DataColumn2362
        '
        Me.DataColumn2362.ColumnName = "Cup_Match"
        Me.DataColumn2362.DataType = GetType(Boolean)
        '
        'DataColumn2363
        '
        Me.DataColumn2363.ColumnName = "Group_Name"
        Me.DataColumn2363.DataType = GetType(Short)
        '
        'DataColumn2163
        '
        Me.DataColumn2163.ColumnName = "Name1"
        '
        'Table_Players_2011
        '
        Me.Table_Players_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn110, Me.DataColumn111, Me.DataColumn112, Me.DataColumn113, Me.DataColumn114, Me.DataColumn115, Me.DataColumn116, Me.DataColumn117, Me.DataColumn118, Me.DataColumn119, Me.DataColumn120, Me.DataColumn121, Me.DataColumn122, Me.DataColumn123, Me.DataColumn124, Me.DataColumn125, Me.DataColumn126, Me.DataColumn127, Me.DataColumn128, Me.DataColumn129, Me.DataColumn130, Me.DataColumn131, Me.DataColumn132, Me.DataColumn133, Me.DataColumn134, Me.DataColumn135, Me.DataColumn136, Me.DataColumn137, Me.DataColumn138, Me.DataColumn139, Me.DataColumn140, Me.DataColumn141, Me.DataColumn142, Me.DataColumn143, Me.DataColumn144, Me.DataColumn145, Me.DataColumn146, Me.DataColumn147, Me.DataColumn148, Me.DataColumn149, Me.DataColumn150, Me.DataColumn151, Me.DataColumn152, Me.DataColumn153, Me.DataColumn154, Me.DataColumn155, Me.DataColumn156, Me.DataColumn157, Me.DataColumn158, Me.DataColumn159, Me.DataColumn160, Me.DataColumn161, Me.DataColumn162, Me.DataColumn163, Me.DataColumn164, Me.DataColumn165, Me.DataColumn166, Me.DataColumn167, Me.DataColumn168, Me.DataColumn169, Me.DataColumn170, Me.DataColumn171, Me.DataColumn172, Me.DataColumn173, Me.DataColumn174, Me.DataColumn175, Me.DataColumn176, Me.DataColumn177, Me.DataColumn178, Me.DataColumn179, Me.DataColumn180, Me.DataColumn181, Me.DataColumn182, Me.DataColumn183, Me.DataColumn184, Me.DataColumn185, Me.DataColumn186, Me.DataColumn187, Me.DataColumn188, Me.DataColumn189, Me.DataColumn190, Me.DataColumn191, Me.DataColumn192, Me.DataColumn193, Me.DataColumn194, Me.DataColumn195, Me.DataColumn196, Me.DataColumn197, Me.DataColumn211, Me.DataColumn212, Me.DataColumn213, Me.DataColumn214, Me.DataColumn215, Me.DataColumn216, Me.DataColumn217, Me.DataColumn218, Me.DataColumn219, Me.DataColumn220, Me.DataColumn221, Me.DataColumn222, Me.DataColumn223, Me.DataColumn224, Me.DataColumn225, Me.DataColumn226, Me.DataColumn227, Me.DataColumn228, Me.DataColumn229, Me.DataColumn230, Me.DataColumn231, Me.DataColumn232, Me.DataColumn233, Me.DataColumn234, Me.DataColumn235, Me.DataColumn236, Me.DataColumn237, Me.DataColumn238, Me.DataColumn239, Me.DataColumn240, Me.DataColumn241, Me.DataColumn242, Me.DataColumn243, Me.DataColumn244, Me.DataColumn245, Me.DataColumn246, Me.DataColumn247, Me.DataColumn248, Me.DataColumn249, Me.DataColumn250, Me.DataColumn251, Me.DataColumn252, Me.DataColumn253, Me.DataColumn254, Me.DataColumn255, Me.DataColumn256, Me.DataColumn1002, Me.DataColumn1024, Me.DataColumn1049, Me.DataColumn1050, Me.DataColumn1051, Me.DataColumn1052, Me.DataColumn1059, Me.DataColumn1060, Me.DataColumn1053, Me.DataColumn1087, Me.DataColumn1088, Me.DataColumn1089, Me.DataColumn1090, Me.DataColumn1091, Me.DataColumn1092, Me.DataColumn1095, Me.DataColumn1096, Me.DataColumn1097, Me.DataColumn1098, Me.DataColumn1099, Me.DataColumn1100, Me.DataColumn1101, Me.DataColumn1102, Me.DataColumn1103, Me.DataColumn1104, Me.DataColumn1105, Me.DataColumn1106, Me.DataColumn1107, Me.DataColumn1108, Me.DataColumn1109, Me.DataColumn1110, Me.DataColumn1111, Me.DataColumn1112, Me.DataColumn1113, Me.DataColumn1114, Me.DataColumn1115, Me.DataColumn1116, Me.DataColumn1117, Me.DataColumn1118, Me.DataColumn1119, Me.DataColumn1120, Me.DataColumn1121, Me.DataColumn1735, Me.DataColumn1737, Me.DataColumn1740, Me.DataColumn1741, Me.DataColumn2294, Me.DataColumn2303, Me.DataColumn2295, Me.DataColumn2296, Me.DataColumn1714, Me.DataColumn2370, Me.DataColumn2371, Me.DataColumn2372, Me.DataColumn2373, Me.DataColumn2374, Me.DataColumn2375, Me.DataColumn2376, Me.DataColumn2377, Me.DataColumn2378, Me.DataColumn2379, Me.DataColumn2380, Me.DataColumn2381, Me.DataColumn2382, Me.DataColumn2383, Me.DataColumn2384, Me.DataColumn2385, Me.DataColumn2386, Me.DataColumn2388, Me.DataColumn2389, Me.DataColumn2390, Me.DataColumn2391, Me.DataColumn2392, Me.DataColumn2393, Me.DataColumn2394, Me.DataColumn2395, Me.DataColumn2396, Me.DataColumn2397, Me.DataColumn2398, Me.DataColumn2399, Me.DataColumn2400, Me.DataColumn2401, Me.DataColumn2402, Me.DataColumn2403, Me.DataColumn2404, Me.DataColumn2405, Me.DataColumn2406, Me.DataColumn2407, Me.DataColumn2408, Me.DataColumn2409, Me.DataColumn2410, Me.DataColumn2411, Me.DataColumn2412, Me.DataColumn2413, Me.DataColumn2414, Me.DataColumn2415, Me.DataColumn2416, Me.DataColumn2417, Me.DataColumn2418, Me.DataColumn2419, Me.DataColumn2420, Me.DataColumn2421, Me.DataColumn2422, Me.DataColumn2423, Me.DataColumn2424, Me.DataColumn2425, Me.DataColumn2426, Me.DataColumn709, Me.DataColumn710, Me.DataColumn711, Me.DataColumn712, Me.DataColumn713, Me.DataColumn714, Me.DataColumn721, Me.DataColumn722, Me.DataColumn723, Me.DataColumn2155, Me.DataColumn2156, Me.DataColumn2157, Me.DataColumn2161, Me.DataColumn2162})
        Me.Table_Players_2011.TableName = "Table_Players_2011"
        '
        'DataColumn110
        '
        Me.DataColumn110.ColumnName = "Index"
        Me.DataColumn110.DataType = GetType(Integer)
        '
        'DataColumn111
        '
        Me.DataColumn111.ColumnName = "PlayerID"
        Me.DataColumn111.DataType = GetType(Integer)
        '
        'DataColumn112
        '
        Me.DataColumn112.ColumnName = "Nom"
        '
        'DataColumn113
        '
        Me.DataColumn113.ColumnName = "NomDos"
        '
        'DataColumn114
        '
        Me.DataColumn114.ColumnName = "Commentaire"
        Me.DataColumn114.DataType = GetType(UInteger)
        '
        'DataColumn115
        '
        Me.DataColumn115.ColumnName = "EspacementLettre"
        Me.DataColumn115.DataType = GetType(Integer)
        '
        'DataColumn116
        '
        Me.DataColumn116.ColumnName = "Nationalite"
        '
        'DataColumn117
        '
        Me.DataColumn117.ColumnName = "Age"
        Me.DataColumn117.DataType = GetType(Integer)
        '
        'DataColumn118
        '
        Me.DataColumn118.ColumnName = "PiedFort"
        '
        'DataColumn119
        '
        Me.DataColumn119.ColumnName = "Taille"
        Me.DataColumn119.DataType = GetType(Integer)
        '
        'DataColumn120
        '
        Me.DataColumn120.ColumnName = "Poids"
        Me.DataColumn120.DataType = GetType(Integer)
        '
        'DataColumn121
        '
        Me.DataColumn121.ColumnName = "Typedeprogression"
        Me.DataColumn121.DataType = GetType(Integer)
        '
        'DataColumn122
        '
        Me.DataColumn122.ColumnName = "MouvDribble"
        Me.DataColumn122.DataType = GetType(Short)
        '
        'DataColumn123
        '
        Me.DataColumn123.ColumnName = "CoupFranc"
        Me.DataColumn123.DataType = GetType(Short)
        '
        'DataColumn124
        '
        Me.DataColumn124.ColumnName = "Degagement"
        Me.DataColumn124.DataType = GetType(Short)
        '
        'DataColumn125
        '
        Me.DataColumn125.ColumnName = "TirauBut"
        Me.DataColumn125.DataType = GetType(Short)
        '
        'DataColumn126
        '
        Me.DataColumn126.ColumnName = "DanseapresBut1"
        Me.DataColumn126.DataType = GetType(Short)
        '
        'DataColumn127
        '
        Me.DataColumn127.ColumnName = "DanseapresBut2"
        Me.DataColumn127.DataType = GetType(Short)
        '
        'DataColumn128
        '
        Me.DataColumn128.ColumnName = "Coteprefere"
        '
        'DataColumn129
        '
        Me.DataColumn129.ColumnName = "Positionenregistree"
        '
        'DataColumn130
        '
        Me.DataColumn130.ColumnName = "AV"
        Me.DataColumn130.DataType = GetType(Boolean)
        '
        'DataColumn131
        '
        Me.DataColumn131.ColumnName = "SA"
        Me.DataColumn131.DataType = GetType(Boolean)
        '
        'DataColumn132
        '
        Me.DataColumn132.ColumnName = "AI"
        Me.DataColumn132.DataType = GetType(Boolean)
        '
        'DataColumn133
        '
        Me.DataColumn133.ColumnName = "MO"
        Me.DataColumn133.DataType = GetType(Boolean)
        '
        'DataColumn134
        '
        Me.DataColumn134.ColumnName = "ML"
        Me.DataColumn134.DataType = GetType(Boolean)
        '
        'DataColumn135
        '
        Me.DataColumn135.ColumnName = "MC"
        Me.DataColumn135.DataType = GetType(Boolean)
        '
        'DataColumn136
        '
        Me.DataColumn136.ColumnName = "AL"
        Me.DataColumn136.DataType = GetType(Boolean)
        '
        'DataColumn137
        '
        Me.DataColumn137.ColumnName = "MdF"
        Me.DataColumn137.DataType = GetType(Boolean)
        '
        'DataColumn138
        '
        Me.DataColumn138.ColumnName = "AR"
        Me.DataColumn138.DataType = GetType(Boolean)
        '
        'DataColumn139
        '
        Me.DataColumn139.ColumnName = "SAC"
        Me.DataColumn139.DataType = GetType(Boolean)
        '
        'DataColumn140
        '
        Me.DataColumn140.ColumnName = "LAC"
        Me.DataColumn140.DataType = GetType(Boolean)
        '
        'DataColumn141
        '
        Me.DataColumn141.ColumnName = "GB"
        Me.DataColumn141.DataType = GetType(Boolean)
        '
        'DataColumn142
        '
        Me.DataColumn142.ColumnName = "Attaque"
        Me.DataColumn142.DataType = GetType(Integer)
        '
        'DataColumn143
        '
        Me.DataColumn143.ColumnName = "Defense"
        Me.DataColumn143.DataType = GetType(Integer)
        '
        'DataColumn144
        '
        Me.DataColumn144.ColumnName = "Equilibre"
        Me.DataColumn144.DataType = GetType(Integer)
        '
        'DataColumn145
        '
        Me.DataColumn145.ColumnName = "ConditionPhysique"
        Me.DataColumn145.DataType = GetType(Integer)
        '
        'DataColumn146
        '
        Me.DataColumn146.ColumnName = "Vitessemaximum"
        Me.DataColumn146.DataType = GetType(Integer)
        '
        'DataColumn147
        '
        Me.DataColumn147.ColumnName = "Acceleration"
        Me.DataColumn147.DataType = GetType(Integer)
        '
        'DataColumn148
        '
        Me.DataColumn148.ColumnName = "Reaction"
        Me.DataColumn148.DataType = GetType(Integer)
        '
        'DataColumn149
        '
        Me.DataColumn149.ColumnName = "Agilite"
        Me.DataColumn149.DataType = GetType(Integer)
        '
        'DataColumn150
        '
        Me.DataColumn150.ColumnName = "PrDribble"
        Me.DataColumn150.DataType = GetType(Integer)
        '
        'DataColumn151
        '
        Me.DataColumn151.ColumnName = "VtDribble"
        Me.DataColumn151.DataType = GetType(Integer)
        '
        'DataColumn152
        '
        Me.DataColumn152.ColumnName = "PrPasseCourte"
        Me.DataColumn152.DataType = GetType(Integer)
        '
        'DataColumn153
        '
        Me.DataColumn153.ColumnName = "VtPasseCourte"
        Me.DataColumn153.DataType = GetType(Integer)
        '
        'DataColumn154
        '
        Me.DataColumn154.ColumnName = "PrPasseLongue"
        Me.DataColumn154.DataType = GetType(Integer)
        '
        'DataColumn155
        '
        Me.DataColumn155.ColumnName = "VtPasseLongue"
        Me.DataColumn155.DataType = GetType(Integer)
        '
        'DataColumn156
        '
        Me.DataColumn156.ColumnName = "PrecisionTir"
        Me.DataColumn156.DataType = GetType(Integer)
        '
        'DataColumn157
        '
        Me.DataColumn157.ColumnName = "PuissanceTir"
        Me.DataColumn157.DataType = GetType(Integer)
        '
        'DataColumn158
        '
        Me.DataColumn158.ColumnName = "TechniqueTir"
        Me.DataColumn158.DataType = GetType(Integer)
        '
        'DataColumn159
        '
        Me.DataColumn159.ColumnName = "PrecisionCF"
        Me.DataColumn159.DataType = GetType(Integer)
        '
        'DataColumn160
        '
        Me.DataColumn160.ColumnName = "Effet"
        Me.DataColumn160.DataType = GetType(Integer)
        '
        'DataColumn161
        '
        Me.DataColumn161.ColumnName = "Tete"
        Me.DataColumn161.DataType = GetType(Integer)
        '
        'DataColumn162
        '
        Me.DataColumn162.ColumnName = "Detente"
        Me.DataColumn162.DataType = GetType(Integer)
        '
        'DataColumn163
        '
        Me.DataColumn163.ColumnName = "Technique"
        Me.DataColumn163.DataType = GetType(Integer)
        '
        'DataColumn164
        '
        Me.DataColumn164.ColumnName = "Agressivite"
        Me.DataColumn164.DataType = GetType(Integer)
        '
        'DataColumn165
        '
        Me.DataColumn165.ColumnName = "Mental"
        Me.DataColumn165.DataType = GetType(Integer)
        '
        'DataColumn166
        '
        Me.DataColumn166.ColumnName = "TechniqueGardien"
        Me.DataColumn166.DataType = GetType(Integer)
        '
        'DataColumn167
        '
        Me.DataColumn167.ColumnName = "Jeud'Equipe"
        Me.DataColumn167.DataType = GetType(Integer)
        '
        'DataColumn168
        '
        Me.DataColumn168.ColumnName = "Endurance"
        Me.DataColumn168.DataType = GetType(Integer)
        '
        'DataColumn169
        '
        Me.DataColumn169.ColumnName = "PrPiedFaible"
        Me.DataColumn169.DataType = GetType(Integer)
        '
        'DataColumn170
        '
        Me.DataColumn170.ColumnName = "FrPiedFaible"
        Me.DataColumn170.DataType = GetType(Integer)
        '
        'DataColumn171
        '
        Me.DataColumn171.ColumnName = "FrequenceBlessure"
        '
        'DataColumn172
        '
        Me.DataColumn172.ColumnName = "Dribble"
        Me.DataColumn172.DataType = GetType(Boolean)
        '
        'DataColumn173
        '
        Me.DataColumn173.ColumnName = "Garderleballonendribble"
        Me.DataColumn173.DataType = GetType(Boolean)
        '
        'DataColumn174
        '
        Me.DataColumn174.ColumnName = "Placement"
        Me.DataColumn174.DataType = GetType(Boolean)
        '
        'DataColumn175
        '
        Me.DataColumn175.ColumnName = "Reflexe"
        Me.DataColumn175.DataType = GetType(Boolean)
        '
        'DataColumn176
        '
        Me.DataColumn176.ColumnName = "Leader"
        Me.DataColumn176.DataType = GetType(Boolean)
        '
        'DataColumn177
        '
        Me.DataColumn177.ColumnName = "Passeur"
        Me.DataColumn177.DataType = GetType(Boolean)
        '
        'DataColumn178
        '
        Me.DataColumn178.ColumnName = "Buteur"
        Me.DataColumn178.DataType = GetType(Boolean)
        '
        'DataColumn179
        '
        Me.DataColumn179.ColumnName = "Buteur1contre1"
        Me.DataColumn179.DataType = GetType(Boolean)
        '
        'DataColumn180
        '
        Me.DataColumn180.ColumnName = "JoueurdePointe"
        Me.DataColumn180.DataType = GetType(Boolean)
        '
        'DataColumn181
        '
        Me.DataColumn181.ColumnName = "Lignes"
        Me.DataColumn181.DataType = GetType(Boolean)
        '
        'DataColumn182
        '
        Me.DataColumn182.ColumnName = "Tiraucentre"
        Me.DataColumn182.DataType = GetType(Boolean)
        '
        'DataColumn183
        '
        Me.DataColumn183.ColumnName = "Cote"
        Me.DataColumn183.DataType = GetType(Boolean)
        '
        'DataColumn184
        '
        Me.DataColumn184.ColumnName = "Centre"
        Me.DataColumn184.DataType = GetType(Boolean)
        '
        'DataColumn185
        '
        Me.DataColumn185.ColumnName = "Penalty"
        Me.DataColumn185.DataType = GetType(Boolean)
        '
        'DataColumn186
        '
        Me.DataColumn186.ColumnName = "PassesansControle"
        Me.DataColumn186.DataType = GetType(Boolean)
        '
        'DataColumn187
        '
        Me.DataColumn187.ColumnName = "Exterieur"
        Me.DataColumn187.DataType = GetType(Boolean)
        '
        'DataColumn188
        '
        Me.DataColumn188.ColumnName = "Marquage"
        Me.DataColumn188.DataType = GetType(Boolean)
        '
        'DataColumn189
        '
        Me.DataColumn189.ColumnName = "TacleGlisse"
        Me.DataColumn189.DataType = GetType(Boolean)
        '
        'DataColumn190
        '
        Me.DataColumn190.ColumnName = "Couverture"
        Me.DataColumn190.DataType = GetType(Boolean)
        '
        'DataColumn191
        '
        Me.DataColumn191.ColumnName = "DefenseenLigne"
        Me.DataColumn191.DataType = GetType(Boolean)
        '
        'DataColumn192
        '
        Me.DataColumn192.ColumnName = "GardiensurPenalty"
        Me.DataColumn192.DataType = GetType(Boolean)
        '
        'DataColumn193
        '
        Me.DataColumn193.ColumnName = "Gardien1contre1"
        Me.DataColumn193.DataType = GetType(Boolean)
        '
        'DataColumn194
        '
        Me.DataColumn194.ColumnName = "ToucheLongue"
        Me.DataColumn194.DataType = GetType(Boolean)
        '
        'DataColumn195
        '
        Me.DataColumn195.ColumnName = "SelNat"
        Me.DataColumn195.DataType = GetType(Integer)
        '
        'DataColumn196
        '
        Me.DataColumn196.ColumnName = "Team"
        Me.DataColumn196.DataType = GetType(Integer)
        '
        'DataColumn197
        '
        Me.DataColumn197.ColumnName = "Other"
        Me.DataColumn197.DataType = GetType(Integer)
        '
        'DataColumn211
        '
        Me.DataColumn211.ColumnName = "Classic"
        Me.DataColumn211.DataType = GetType(Integer)
        '
        'DataColumn212
        '
        Me.DataColumn212.ColumnName = "NumeroSelNat"
        '
        'DataColumn213
        '
        Me.DataColumn213.ColumnName = "NumeroClub"
        '
        'DataColumn214
        '
        Me.DataColumn214.ColumnName = "NumeroClassic"
        '
        'DataColumn215
        '
        Me.DataColumn215.ColumnName = "Boots"
        Me.DataColumn215.DataType = GetType(UInt16)
        '
        'DataColumn216
        '
        Me.DataColumn216.ColumnName = "Gloves"
        Me.DataColumn216.DataType = GetType(Boolean)
        '
        'DataColumn217
        '
        Me.DataColumn217.ColumnName = "FaceSlot"
        Me.DataColumn217.DataType = GetType(Short)
        '
        'DataColumn218
        '
        Me.DataColumn218.ColumnName = "HairSlot"
        Me.DataColumn218.DataType = GetType(Short)
        '
        'DataColumn219
        '
        Me.DataColumn219.ColumnName = "Activation_Hair"
        Me.DataColumn219.DataType = GetType(Short)
        '
        'DataColumn220
        '
        Me.DataColumn220.ColumnName = "LinkingFace"
        Me.DataColumn220.DataType = GetType(Boolean)
        '
        'DataColumn221
        '
        Me.DataColumn221.ColumnName = "LinkingHair"
        Me.DataColumn221.DataType = GetType(Boolean)
        '
        'DataColumn222
        '
        Me.DataColumn222.ColumnName = "FaceMode"
        '
        'DataColumn223
        '
        Me.DataColumn223.ColumnName = "CRonaldoDribble"
        Me.DataColumn223.DataType = GetType(Boolean)
        '
        'DataColumn224
        '
        Me.DataColumn224.ColumnName = "FlipFlapDribble"
        Me.DataColumn224.DataType = GetType(Boolean)
        '
        'DataColumn225
        '
        Me.DataColumn225.ColumnName = "PlayerType"
        '
        'DataColumn226
        '
        Me.DataColumn226.ColumnName = "FBR"
        Me.DataColumn226.DataType = GetType(Boolean)
        '
        'DataColumn227
        '
        Me.DataColumn227.ColumnName = "CFBR"
        Me.DataColumn227.DataType = GetType(Integer)
        '
        'DataColumn228
        '
        Me.DataColumn228.ColumnName = "FBL"
        Me.DataColumn228.DataType = GetType(Boolean)
        '
        'DataColumn229
        '
        Me.DataColumn229.ColumnName = "CFBL"
        Me.DataColumn229.DataType = GetType(Integer)
        '
        'DataColumn230
        '
        Me.DataColumn230.ColumnName = "WBR"
        Me.DataColumn230.DataType = GetType(Boolean)
        '
        'DataColumn231
        '
        Me.DataColumn231.ColumnName = "CWBR"
        Me.DataColumn231.DataType = GetType(Integer)
        '
        'DataColumn232
        '
        Me.DataColumn232.ColumnName = "WBL"
        Me.DataColumn232.DataType = GetType(Boolean)
        '
        'DataColumn233
        '
        Me.DataColumn233.ColumnName = "CWBL"
        Me.DataColumn233.DataType = GetType(Integer)
        '
        'DataColumn234
        '
        Me.DataColumn234.ColumnName = "UnderShort"
        Me.DataColumn234.DataType = GetType(Boolean)
        '
        'DataColumn235
        '
        Me.DataColumn235.ColumnName = "ColorUnderShort"
        Me.DataColumn235.DataType = GetType(Integer)
        '
        'DataColumn236
        '
        Me.DataColumn236.ColumnName = "Tape"
        Me.DataColumn236.DataType = GetType(Boolean)
        '
        'DataColumn237
        '
        Me.DataColumn237.ColumnName = "UniformSocks"
        Me.DataColumn237.DataType = GetType(Integer)
        '
        'DataColumn238
        '
        Me.DataColumn238.ColumnName = "UniformSleeves"
        Me.DataColumn238.DataType = GetType(Integer)
        '
        'DataColumn239
        '
        Me.DataColumn239.ColumnName = "NeckLength"
        Me.DataColumn239.DataType = GetType(Integer)
        '
        'DataColumn240
        '
        Me.DataColumn240.ColumnName = "NeckWidth"
        Me.DataColumn240.DataType = GetType(Integer)
        '
        'DataColumn241
        '
        Me.DataColumn241.ColumnName = "ShoulderHeight"
        Me.DataColumn241.DataType = GetType(Integer)
        '
        'DataColumn242
        '
        Me.DataColumn242.ColumnName = "ShoulderWidth"
        Me.DataColumn242.DataType = GetType(Integer)
        '
        'DataColumn243
        '
        Me.DataColumn243.ColumnName = "Chest"
        Me.DataColumn243.DataType = GetType(Integer)
        '
        'DataColumn244
        '
        Me.DataColumn244.ColumnName = "Waist"
        Me.DataColumn244.DataType = GetType(Integer)
        '
        'DataColumn245
        '
        Me.DataColumn245.ColumnName = "Arm"
        Me.DataColumn245.DataType = GetType(Integer)
        '
        'DataColumn246
        '
        Me.DataColumn246.ColumnName = "LegCirc"
        Me.DataColumn246.DataType = GetType(Integer)
        '
        'DataColumn247
        '
        Me.DataColumn247.ColumnName = "Calf"
        Me.DataColumn247.DataType = GetType(Integer)
        '
        'DataColumn248
        '
        Me.DataColumn248.ColumnName = "LegLength"
        Me.DataColumn248.DataType = GetType(Integer)
        '
        'DataColumn249
        '
        Me.DataColumn249.ColumnName = "HeadLength"
        Me.DataColumn249.DataType = GetType(Integer)
        '
        'DataColumn250
        '
        Me.DataColumn250.ColumnName = "HeadWidth"
        Me.DataColumn250.DataType = GetType(Integer)
        '
        'DataColumn251
        '
        Me.DataColumn251.ColumnName = "HeadDepth"
        Me.DataColumn251.DataType = GetType(Integer)
        '
        'DataColumn252
        '
        Me.DataColumn252.ColumnName = "SkinColor"
        Me.DataColumn252.DataType = GetType(Integer)
        '
        'DataColumn253
        '
        Me.DataColumn253.ColumnName = "SkinTexture"
        Me.DataColumn253.DataType = GetType(Integer)
        '
        'DataColumn254
        '
        Me.DataColumn254.ColumnName = "FaceKitserver"
        '
        'DataColumn255
        '
        Me.DataColumn255.ColumnName = "HairKitserver"
        '
        'DataColumn256
        '
        Me.DataColumn256.ColumnName = "BootKitserver"
        '
        'DataColumn1002
        '
        Me.DataColumn1002.ColumnName = "ActiveCallname"
        Me.DataColumn1002.DataType = GetType(Boolean)
        '
        'DataColumn1024
        '
        Me.DataColumn1024.ColumnName = "Reputation"
        Me.DataColumn1024.DataType = GetType(Short)
        '
        'DataColumn1049
        '
        Me.DataColumn1049.ColumnName = "ChipBall"
        Me.DataColumn1049.DataType = GetType(Boolean)
        '
        'DataColumn1050
        '
        Me.DataColumn1050.ColumnName = "SpecialStepOver"
        Me.DataColumn1050.DataType = GetType(Boolean)
        '
        'DataColumn1051
        '
        Me.DataColumn1051.ColumnName = "CruyffTurn"
        Me.DataColumn1051.DataType = GetType(Boolean)
        '
        'DataColumn1052
        '
        Me.DataColumn1052.ColumnName = "OneFootedRoulette"
        Me.DataColumn1052.DataType = GetType(Boolean)
        '
        'DataColumn1059
        '
        Me.DataColumn1059.ColumnName = "ClassicalRoulette"
        Me.DataColumn1059.DataType = GetType(Boolean)
        '
        'DataColumn1060
        '
        Me.DataColumn1060.ColumnName = "SpecialCurling"
        Me.DataColumn1060.DataType = GetType(Boolean)
        '
        'DataColumn1053
        '
        Me.DataColumn1053.ColumnName = "S14"
        Me.DataColumn1053.DataType = GetType(Boolean)
        '
        'DataColumn1087
        '
        Me.DataColumn1087.ColumnName = "S15"
        Me.DataColumn1087.DataType = GetType(Boolean)
        '
        'DataColumn1088
        '
        Me.DataColumn1088.ColumnName = "S16"
        Me.DataColumn1088.DataType = GetType(Boolean)
        '
        'DataColumn1089
        '
        Me.DataColumn1089.ColumnName = "S17"
        Me.DataColumn1089.DataType = GetType(Boolean)
        '
        'DataColumn1090
        '
        Me.DataColumn1090.ColumnName = "S18"
        Me.DataColumn1090.DataType = GetType(Boolean)
        '
        'DataColumn1091
        '
        Me.DataColumn1091.ColumnName = "S19"
        Me.DataColumn1091.DataType = GetType(Boolean)
        '
        'DataColumn1092
        '
        Me.DataColumn1092.ColumnName = "S20"
        Me.DataColumn1092.DataType = GetType(Boolean)
        '
        'DataColumn1095
        '
        Me.DataColumn1095.ColumnName = "S21"
        Me.DataColumn1095.DataType = GetType(Boolean)
        '
        'DataColumn1096
        '
        Me.DataColumn1096.ColumnName = "S22"
        Me.DataColumn1096.DataType = GetType(Boolean)
        '
        'DataColumn1097
        '
        Me.DataColumn1097.ColumnName = "S23"
        Me.DataColumn1097.DataType = GetType(Boolean)
        '
        'DataColumn1098
        '
        Me.DataColumn1098.ColumnName = "P01"
        Me.DataColumn1098.DataType = GetType(Boolean)
        '
        'DataColumn1099
        '
        Me.DataColumn1099.ColumnName = "P02"
        Me.DataColumn1099.DataType = GetType(Boolean)
        '
        'DataColumn1100
        '
        Me.DataColumn1100.ColumnName = "P03"
        Me.DataColumn1100.DataType = GetType(Boolean)
        '
        'DataColumn1101
        '
        Me.DataColumn1101.ColumnName = "P04"
        Me.DataColumn1101.DataType = GetType(Boolean)
        '
        'DataColumn1102
        '
        Me.DataColumn1102.ColumnName = "P05"
        Me.DataColumn1102.DataType = GetType(Boolean)
        '
        'DataColumn1103
        '
        Me.DataColumn1103.ColumnName = "P06"
        Me.DataColumn1103.DataType = GetType(Boolean)
        '
        'DataColumn1104
        '
        Me.DataColumn1104.ColumnName = "P07"
        Me.DataColumn1104.DataType = GetType(Boolean)
        '
        'DataColumn1105
        '
        Me.DataColumn1105.ColumnName = "P08"
        Me.DataColumn1105.DataType = GetType(Boolean)
        '
        'DataColumn1106
        '
        Me.DataColumn1106.ColumnName = "P09"
        Me.DataColumn1106.DataType = GetType(Boolean)
        '
        'DataColumn1107
        '
        Me.DataColumn1107.ColumnName = "P10"
        Me.DataColumn1107.DataType = GetType(Boolean)
        '
        'DataColumn1108
        '
        Me.DataColumn1108.ColumnName = "P11"
        Me.DataColumn1108.DataType = GetType(Boolean)
        '
        'DataColumn1109
        '
        Me.DataColumn1109.ColumnName = "P12"
        Me.DataColumn1109.DataType = GetType(Boolean)
        '
        'DataColumn1110
        '
        Me.DataColumn1110.ColumnName = "P13"
        Me.DataColumn1110.DataType = GetType(Boolean)
        '
        'DataColumn1111
        '
        Me.DataColumn1111.ColumnName = "P14"
        Me.DataColumn1111.DataType = GetType(Boolean)
        '
        'DataColumn1112
        '
        Me.DataColumn1112.ColumnName = "P15"
        Me.DataColumn1112.DataType = GetType(Boolean)
        '
        'DataColumn1113
        '
        Me.DataColumn1113.ColumnName = "P16"
        Me.DataColumn1113.DataType = GetType(Boolean)
        '
        'DataColumn1114
        '
        Me.DataColumn1114.ColumnName = "P17"
        Me.DataColumn1114.DataType = GetType(Boolean)
        '
        'DataColumn1115
        '
        Me.DataColumn1115.ColumnName = "P18"
        Me.DataColumn1115.DataType = GetType(Boolean)
        '
        'DataColumn1116
        '
        Me.DataColumn1116.ColumnName = "P19"
        Me.DataColumn1116.DataType = GetType(Boolean)
        '
        'DataColumn1117
        '
        Me.DataColumn1117.ColumnName = "P20"
        Me.DataColumn1117.DataType = GetType(Boolean)
        '
        'DataColumn1118
        '
        Me.DataColumn1118.ColumnName = "P21"
        Me.DataColumn1118.DataType = GetType(Boolean)
        '
        'DataColumn1119
        '
        Me.DataColumn1119.ColumnName = "Attack_Level"
        Me.DataColumn1119.DataType = GetType(Short)
        '
        'DataColumn1120
        '
        Me.DataColumn1120.ColumnName = "Activation_Face"
        Me.DataColumn1120.DataType = GetType(Short)
        '
        'DataColumn1121
        '
        Me.DataColumn1121.ColumnName = "Untucked"
        Me.DataColumn1121.DataType = GetType(Boolean)
        '
        'DataColumn1735
        '
        Me.DataColumn1735.ColumnName = "Tight_kit"
        Me.DataColumn1735.DataType = GetType(Boolean)
        '
        'DataColumn1737
        '
        Me.DataColumn1737.ColumnName = "Numero_Other"
        '
        'DataColumn1740
        '
        Me.DataColumn1740.ColumnName = "Eyes_Color1"
        Me.DataColumn1740.DataType = GetType(Short)
        '
        'DataColumn1741
        '
        Me.DataColumn1741.ColumnName = "Eyes_Color2"
        Me.DataColumn1741.DataType = GetType(Short)
        '
        'DataColumn2294
        '
        Me.DataColumn2294.ColumnName = "Inners"
        Me.DataColumn2294.DataType = GetType(Boolean)
        '
        'DataColumn2303
        '
        Me.DataColumn2303.ColumnName = "HairMode"
        '
        'DataColumn2295
        '
        Me.DataColumn2295.ColumnName = "Beard_Type"
        Me.DataColumn2295.DataType = GetType(Short)
        '
        'DataColumn2296
        '
        Me.DataColumn2296.ColumnName = "Beard_Darkness"
        Me.DataColumn2296.DataType = GetType(Short)
        '
        'DataColumn1714
        '
        Me.DataColumn1714.ColumnName = "Wrinkles"
        Me.DataColumn1714.DataType = GetType(Short)
        '
        'DataColumn2370
        '
        Me.DataColumn2370.ColumnName = "Facial_Build"
        Me.DataColumn2370.DataType = GetType(Short)
        '
        'DataColumn2371
        '
        Me.DataColumn2371.ColumnName = "Jaw_Width_Height"
        Me.DataColumn2371.DataType = GetType(Short)
        '
        'DataColumn2372
        '
        Me.DataColumn2372.ColumnName = "Jaw_Width_Width"
        Me.DataColumn2372.DataType = GetType(Short)
        '
        'DataColumn2373
        '
        Me.DataColumn2373.ColumnName = "Cheekbone_Size"
        Me.DataColumn2373.DataType = GetType(Short)
        '
        'DataColumn2374
        '
        Me.DataColumn2374.ColumnName = "Cheek_Size"
        Me.DataColumn2374.DataType = GetType(Short)
        '
        'DataColumn2375
        '
        Me.DataColumn2375.ColumnName = "Face_Size"
        Me.DataColumn2375.DataType = GetType(Short)
        '
        'DataColumn2376
        '
        Me.DataColumn2376.ColumnName = "Face_Position"
        Me.DataColumn2376.DataType = GetType(Short)
        '
        'DataColumn2377
        '
        Me.DataColumn2377.ColumnName = "Forehead"
        Me.DataColumn2377.DataType = GetType(Short)
        '
        'DataColumn2378
        '
        Me.DataColumn2378.ColumnName = "Eyebrow_Shape"
        Me.DataColumn2378.DataType = GetType(Short)
        '
        'DataColumn2379
        '
        Me.DataColumn2379.ColumnName = "Eyebrow_Thickness"
        Me.DataColumn2379.DataType = GetType(Short)
        '
        'DataColumn2380
        '
        Me.DataColumn2380.ColumnName = "Eyebrow_Type"
        Me.DataColumn2380.DataType = GetType(Short)
        '
        'DataColumn2381
        '
        Me.DataColumn2381.ColumnName = "Brows_Angle"
        Me.DataColumn2381.DataType = GetType(Short)
        '
        'DataColumn2382
        '
        Me.DataColumn2382.ColumnName = "Brows_Height"
        Me.DataColumn2382.DataType = GetType(Short)
        '
        'DataColumn2383
        '
        Me.DataColumn2383.ColumnName = "Eyebrow_Spacing"
        Me.DataColumn2383.DataType = GetType(Short)
        '
        'DataColumn2384
        '
        Me.DataColumn2384.ColumnName = "Brow_Lenght"
        Me.DataColumn2384.DataType = GetType(Short)
        '
        'DataColumn2385
        '
        Me.DataColumn2385.ColumnName = "Brows_Depth_Forehead"
        Me.DataColumn2385.DataType = GetType(Short)
        '
        'DataColumn2386
        '
        Me.DataColumn2386.ColumnName = "Brows_Darkness"
        Me.DataColumn2386.DataType = GetType(Short)
        '
        'DataColumn2388
        '
        Me.DataColumn2388.ColumnName = "Eyes"
        Me.DataColumn2388.DataType = GetType(Short)
        '
        'DataColumn2389
        '
        Me.DataColumn2389.ColumnName = "Bottom_Eyelid"
        Me.DataColumn2389.DataType = GetType(Short)
        '
        'DataColumn2390
        '
        Me.DataColumn2390.ColumnName = "Eye_Shape"
        Me.DataColumn2390.DataType = GetType(Short)
        '
        'DataColumn2391
        '
        Me.DataColumn2391.ColumnName = "Eye_Size_Upper"
        Me.DataColumn2391.DataType = GetType(Short)
        '
        'DataColumn2392
        '
        Me.DataColumn2392.ColumnName = "Eye_Size_Lower"
        Me.DataColumn2392.DataType = GetType(Short)
        '
        'DataColumn2393
        '
        Me.DataColumn2393.ColumnName = "Eye_Width"
        Me.DataColumn2393.DataType = GetType(Short)
        '
        'DataColumn2394
        '
        Me.DataColumn2394.ColumnName = "Eye_Position_Height"
        Me.DataColumn2394.DataType = GetType(Short)
        '
        'DataColumn2395
        '
        Me.DataColumn2395.ColumnName = "Inner_Eye_Corner"
        Me.DataColumn2395.DataType = GetType(Short)
        '
        'DataColumn2396
        '
        Me.DataColumn2396.ColumnName = "Eye_Corner"
        Me.DataColumn2396.DataType = GetType(Short)
        '
        'DataColumn2397
        '
        Me.DataColumn2397.ColumnName = "Eyes_Depth"
        Me.DataColumn2397.DataType = GetType(Short)
        '
        'DataColumn2398
        '
        Me.DataColumn2398.ColumnName = "Eyes_Pupil_Size"
        Me.DataColumn2398.DataType = GetType(Short)
        '
        'DataColumn2399
        '
        Me.DataColumn2399.ColumnName = "Eye_Position_Distance"
        Me.DataColumn2399.DataType = GetType(Short)
        '
        'DataColumn2400
        '
        Me.DataColumn2400.ColumnName = "Eyes_Pupil_Position_Vertical"
        Me.DataColumn2400.DataType = GetType(Short)
        '
        'DataColumn2401
        '
        Me.DataColumn2401.ColumnName = "Eyes_Pupil_Position_Horizontal"
        Me.DataColumn2401.DataType = GetType(Short)
        '
        'DataColumn2402
        '
        Me.DataColumn2402.ColumnName = "Ear_Shape"
        Me.DataColumn2402.DataType = GetType(Short)
        '
        'DataColumn2403
        '
        Me.DataColumn2403.ColumnName = "Ears_Size_Lenght"
        Me.DataColumn2403.DataType = GetType(Short)
        '
        'DataColumn2404
        '
        Me.DataColumn2404.ColumnName = "Ears_Size_Width"
        Me.DataColumn2404.DataType = GetType(Short)
        '
        'DataColumn2405
        '
        Me.DataColumn2405.ColumnName = "Nose_Depth_Size1"
        Me.DataColumn2405.DataType = GetType(Short)
        '
        'DataColumn2406
        '
        Me.DataColumn2406.ColumnName = "Nose_Depth_Size2"
        Me.DataColumn2406.DataType = GetType(Short)
        '
        'DataColumn2407
        '
        Me.DataColumn2407.ColumnName = "Nasal_Bridge_Width_Lenght"
        Me.DataColumn2407.DataType = GetType(Short)
        '
        'DataColumn2408
        '
        Me.DataColumn2408.ColumnName = "Nasal_Bridge_Width_Width"
        Me.DataColumn2408.DataType = GetType(Short)
        '
        'DataColumn2409
        '
        Me.DataColumn2409.ColumnName = "Nasal_Bridge"
        Me.DataColumn2409.DataType = GetType(Short)
        '
        'DataColumn2410
        '
        Me.DataColumn2410.ColumnName = "Nose_Angle"
        Me.DataColumn2410.DataType = GetType(Short)
        '
        'DataColumn2411
        '
        Me.DataColumn2411.ColumnName = "Nostril_Shape_Angle"
        Me.DataColumn2411.DataType = GetType(Short)
        '
        'DataColumn2412
        '
        Me.DataColumn2412.ColumnName = "Nostril_Shape_Thickness"
        Me.DataColumn2412.DataType = GetType(Short)
        '
        'DataColumn2413
        '
        Me.DataColumn2413.ColumnName = "Nostril_Size"
        Me.DataColumn2413.DataType = GetType(Short)
        '
        'DataColumn2414
        '
        Me.DataColumn2414.ColumnName = "Mouth_Type"
        Me.DataColumn2414.DataType = GetType(Short)
        '
        'DataColumn2415
        '
        Me.DataColumn2415.ColumnName = "Mouth_Width"
        Me.DataColumn2415.DataType = GetType(Short)
        '
        'DataColumn2416
        '
        Me.DataColumn2416.ColumnName = "Mouth_Position"
        Me.DataColumn2416.DataType = GetType(Short)
        '
        'DataColumn2417
        '
        Me.DataColumn2417.ColumnName = "Mouth_Depth_Lip_Protusion"
        Me.DataColumn2417.DataType = GetType(Short)
        '
        'DataColumn2418
        '
        Me.DataColumn2418.ColumnName = "Mouth_Depth"
        Me.DataColumn2418.DataType = GetType(Short)
        '
        'DataColumn2419
        '
        Me.DataColumn2419.ColumnName = "Mouth_Upper_Lip_Thickness"
        Me.DataColumn2419.DataType = GetType(Short)
        '
        'DataColumn2420
        '
        Me.DataColumn2420.ColumnName = "Mouth_Upper_Lip_Shape"
        Me.DataColumn2420.DataType = GetType(Short)
        '
        'DataColumn2421
        '
        Me.DataColumn2421.ColumnName = "Mouth_Lower_Lip_Thickness"
        Me.DataColumn2421.DataType = GetType(Short)
        '
        'DataColumn2422
        '
        Me.DataColumn2422.ColumnName = "Mouth_Lower_Lip_Shape"
        Me.DataColumn2422.DataType = GetType(Short)
        '
        'DataColumn2423
        '
        Me.DataColumn2423.ColumnName = "Mouth_Shape"
        Me.DataColumn2423.DataType = GetType(Short)
        '
        'DataColumn2424
        '
        Me.DataColumn2424.ColumnName = "Jaw_Lenght"
        Me.DataColumn2424.DataType = GetType(Short)
        '
        'DataColumn2425
        '
        Me.DataColumn2425.ColumnName = "Jaw_Width"
        Me.DataColumn2425.DataType = GetType(Short)
        '
        'DataColumn2426
        '
        Me.DataColumn2426.ColumnName = "Jaw_Depth"
        Me.DataColumn2426.DataType = GetType(Short)
        '
        'DataColumn709
        '
        Me.DataColumn709.ColumnName = "Hair_Color1_R"
        Me.DataColumn709.DataType = GetType(UInt16)
        '
        'DataColumn710
        '
        Me.DataColumn710.ColumnName = "Hair_Color2_G"
        Me.DataColumn710.DataType = GetType(UInt16)
        '
        'DataColumn711
        '
        Me.DataColumn711.ColumnName = "Hair_Color3_B"
        Me.DataColumn711.DataType = GetType(UInt16)
        '
        'DataColumn712
        '
        Me.DataColumn712.Caption = "Accessory_Hair_Color1_R"
        Me.DataColumn712.ColumnName = "Accessory_Hair_Color1_R"
        Me.DataColumn712.DataType = GetType(UInt16)
        '
        'DataColumn713
        '
        Me.DataColumn713.ColumnName = "Accessory_Hair_Color2_G"
        Me.DataColumn713.DataType = GetType(UInt16)
        '
        'DataColumn714
        '
        Me.DataColumn714.ColumnName = "Accessory_Hair_Color3_B"
        Me.DataColumn714.DataType = GetType(UInt16)
        '
        'DataColumn721
        '
        Me.DataColumn721.ColumnName = "Beard_Color1_R"
        Me.DataColumn721.DataType = GetType(UInt16)
        '
        'DataColumn722
        '
        Me.DataColumn722.ColumnName = "Beard_Color2_G"
        Me.DataColumn722.DataType = GetType(UInt16)
        '
        'DataColumn723
        '
        Me.DataColumn723.ColumnName = "Beard_Color3_B"
        Me.DataColumn723.DataType = GetType(UInt16)
        '
        'DataColumn2155
        '
        Me.DataColumn2155.ColumnName = "Eyebrow_Color1_R"
        Me.DataColumn2155.DataType = GetType(UInt16)
        '
        'DataColumn2156
        '
        Me.DataColumn2156.ColumnName = "Eyebrow_Color2_G"
        Me.DataColumn2156.DataType = GetType(UInt16)
        '
        'DataColumn2157
        '
        Me.DataColumn2157.ColumnName = "Eyebrow_Color3_B"
        Me.DataColumn2157.DataType = GetType(UInt16)
        '
        'DataColumn2161
        '
        Me.DataColumn2161.ColumnName = "Fake_ID"
        Me.DataColumn2161.DataType = GetType(UInteger)
        '
        'DataColumn2162
        '
        Me.DataColumn2162.ColumnName = "First_ID"
        Me.DataColumn2162.DataType = GetType(UInteger)
        '
        'Table_Teams_2011
        '
        Me.Table_Teams_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn257, Me.DataColumn258, Me.DataColumn259, Me.DataColumn260, Me.DataColumn261, Me.DataColumn262, Me.DataColumn263, Me.DataColumn264, Me.DataColumn265, Me.DataColumn266, Me.DataColumn267, Me.DataColumn268, Me.DataColumn269, Me.DataColumn270, Me.DataColumn271, Me.DataColumn272, Me.DataColumn273, Me.DataColumn274, Me.DataColumn295, Me.DataColumn296, Me.DataColumn297, Me.DataColumn298, Me.DataColumn299, Me.DataColumn300, Me.DataColumn301, Me.DataColumn302, Me.DataColumn646, Me.DataColumn647, Me.DataColumn650, Me.DataColumn651, Me.DataColumn995, Me.DataColumn1017, Me.DataColumn1018, Me.DataColumn1019, Me.DataColumn1016, Me.DataColumn1020, Me.DataColumn1021, Me.DataColumn1022, Me.DataColumn1023, Me.DataColumn1025, Me.DataColumn1026, Me.DataColumn1027, Me.DataColumn1028, Me.DataColumn1029, Me.DataColumn1030, Me.DataColumn1031, Me.DataColumn1032, Me.DataColumn1033, Me.DataColumn1034, Me.DataColumn1035, Me.DataColumn1036, Me.DataColumn1037, Me.DataColumn1038, Me.DataColumn1039, Me.DataColumn1040, Me.DataColumn1041, Me.DataColumn1042, Me.DataColumn1043, Me.DataColumn1044, Me.DataColumn1045, Me.DataColumn1046, Me.DataColumn1047, Me.DataColumn1048, Me.DataColumn1122, Me.DataColumn1123, Me.DataColumn1132, Me.DataColumn1133, Me.DataColumn1134, Me.DataColumn1135, Me.DataColumn1145, Me.DataColumn1146, Me.DataColumn1147, Me.DataColumn1148, Me.DataColumn1158, Me.DataColumn1686, Me.DataColumn1687, Me.DataColumn1688, Me.DataColumn1689, Me.DataColumn1690, Me.DataColumn1691, Me.DataColumn1692, Me.DataColumn1693, Me.DataColumn1694, Me.DataColumn1695, Me.DataColumn1720, Me.DataColumn1721, Me.DataColumn1722, Me.DataColumn1723, Me.DataColumn2304, Me.DataColumn2305, Me.DataColumn2306, Me.DataColumn2307, Me.DataColumn2308, Me.DataColumn2309, Me.DataColumn2310, Me.DataColumn2311, Me.DataColumn2312, Me.DataColumn2313, Me.DataColumn2314, Me.DataColumn2315, Me.DataColumn2316, Me.DataColumn2317, Me.DataColumn2318, Me.DataColumn2319, Me.DataColumn2320, Me.DataColumn2321, Me.DataColumn2322, Me.DataColumn2323, Me.DataColumn2324, Me.DataColumn2325, Me.DataColumn2326, Me.DataColumn2327, Me.DataColumn2328, Me.DataColumn2329, Me.DataColumn2330, Me.DataColumn2331, Me.DataColumn2332, Me.DataColumn2333, Me.DataColumn2334, Me.DataColumn2335, Me.DataColumn2336, Me.DataColumn2337, Me.DataColumn2338, Me.DataColumn2339, Me.DataColumn2340, Me.DataColumn2341, Me.DataColumn2342, Me.DataColumn2343, Me.DataColumn2364, Me.DataColumn2365, Me.DataColumn2366, Me.DataColumn2300, Me.DataColumn2164, Me.DataColumn2165, Me.DataColumn2166, Me.DataColumn2167, Me.DataColumn2168, Me.DataColumn2169, Me.DataColumn2170, Me.DataColumn2171, Me.DataColumn2172, Me.DataColumn2173, Me.DataColumn2174, Me.DataColumn2175, Me.DataColumn2176, Me.DataColumn2177, Me.DataColumn2178, Me.DataColumn2179, Me.DataColumn2180, Me.DataColumn2181, Me.DataColumn2182, Me.DataColumn2183, Me.DataColumn2184, Me.DataColumn2185, Me.DataColumn2186, Me.DataColumn2187, Me.DataColumn2188, Me.DataColumn2189, Me.DataColumn2190, Me.DataColumn2191, Me.DataColumn2192, Me.DataColumn2193, Me.DataColumn2194, Me.DataColumn2195, Me.DataColumn2196, Me.DataColumn2197, Me.DataColumn2198, Me.DataColumn2199, Me.DataColumn4051})
        Me.Table_Teams_2011.TableName = "Table_Teams_2011"
        '
        'DataColumn257
        '
        Me.DataColumn257.ColumnName = "Index"
        Me.DataColumn257.DataType = GetType(Short)
        '
        'DataColumn258
        '
        Me.DataColumn258.ColumnName = "TeamName1"
        '
        'DataColumn259
        '
        Me.DataColumn259.ColumnName = "TeamName2"
        '
        'DataColumn260
        '
        Me.DataColumn260.ColumnName = "TeamAbrev"
        '
        'DataColumn261
        '
        Me.DataColumn261.ColumnName = "Stadium"
        Me.DataColumn261.DataType = GetType(Integer)
        '
        'DataColumn262
        '
        Me.DataColumn262.ColumnName = "Chants"
        Me.DataColumn262.DataType = GetType(Short)
        '
        'DataColumn263
        '
        Me.DataColumn263.ColumnName = "Flags"
        Me.DataColumn263.DataType = GetType(Short)
        '
        'DataColumn264
        '
        Me.DataColumn264.ColumnName = "SlotFlag"
        Me.DataColumn264.DataType = GetType(Short)
        '
        'DataColumn265
        '
        Me.DataColumn265.ColumnName = "ActivChant"
        Me.DataColumn265.DataType = GetType(Boolean)
        '
        'DataColumn266
        '
        Me.DataColumn266.ColumnName = "Color1"
        '
        'DataColumn267
        '
        Me.DataColumn267.ColumnName = "Color2"
        '
        'DataColumn268
        '
        Me.DataColumn268.ColumnName = "Color3"
        '
        'DataColumn269
        '
        Me.DataColumn269.ColumnName = "ColorFlag"
        '
        'DataColumn270
        '
        Me.DataColumn270.ColumnName = "HomeStadium"
        '
        'DataColumn271
        '
        Me.DataColumn271.ColumnName = "Built"
        '
        'DataColumn272
        '
        Me.DataColumn272.ColumnName = "Capacity"
        '
        'DataColumn273
        '
        Me.DataColumn273.ColumnName = "City"
        '
        'DataColumn274
        '
        Me.DataColumn274.ColumnName = "HomeBall"
        '
        'DataColumn295
        '
        Me.DataColumn295.ColumnName = "GKHomeLoc"
        Me.DataColumn295.DataType = GetType(Short)
        '
        'DataColumn296
        '
        Me.DataColumn296.ColumnName = "GKAwayLoc"
        Me.DataColumn296.DataType = GetType(Short)
        '
        'DataColumn297
        '
        Me.DataColumn297.ColumnName = "PlHomeLoc"
        Me.DataColumn297.DataType = GetType(Short)
        '
        'DataColumn298
        '
        Me.DataColumn298.ColumnName = "PlAwayLoc"
        Me.DataColumn298.DataType = GetType(Short)
        '
        'DataColumn299
        '
        Me.DataColumn299.ColumnName = "ActivGKHome"
        Me.DataColumn299.DataType = GetType(Short)
        '
        'DataColumn300
        '
        Me.DataColumn300.ColumnName = "ActivGKAway"
        Me.DataColumn300.DataType = GetType(Short)
        '
        'DataColumn301
        '
        Me.DataColumn301.ColumnName = "ActivPlHOme"
        Me.DataColumn301.DataType = GetType(Short)
        '
        'DataColumn302
        '
        Me.DataColumn302.ColumnName = "ActivPlAway"
        Me.DataColumn302.DataType = GetType(Short)
        '
        'DataColumn646
        '
        Me.DataColumn646.ColumnName = "ID_Kits"
        Me.DataColumn646.DataType = GetType(UInt16)
        '
        'DataColumn647
        '
        Me.DataColumn647.ColumnName = "ID_Rosters"
        Me.DataColumn647.DataType = GetType(UInt16)
        '
        'DataColumn650
        '
        Me.DataColumn650.ColumnName = "ActivID1"
        Me.DataColumn650.DataType = GetType(Short)
        '
        'DataColumn651
        '
        Me.DataColumn651.ColumnName = "ActivID22"
        Me.DataColumn651.DataType = GetType(Short)
        '
        'DataColumn995
        '
        Me.DataColumn995.ColumnName = "IDLogo"
        Me.DataColumn995.DataType = GetType(Integer)
        '
        'DataColumn1017
        '
        Me.DataColumn1017.ColumnName = "GKHome3DModel"
        Me.DataColumn1017.DataType = GetType(UInt16)
        '
        'DataColumn1018
        '
        Me.DataColumn1018.ColumnName = "GKHomeCollar"
        Me.DataColumn1018.DataType = GetType(Short)
        '
        'DataColumn1019
        '
        Me.DataColumn1019.ColumnName = "GKHomeFlag"
        Me.DataColumn1019.DataType = GetType(Boolean)
        '
        'DataColumn1016
        '
        Me.DataColumn1016.ColumnName = "GKHomeBackNameLoc"
        Me.DataColumn1016.DataType = GetType(Short)
        '
        'DataColumn1020
        '
        Me.DataColumn1020.ColumnName = "GKHomeNameShape"
        Me.DataColumn1020.DataType = GetType(Short)
        '
        'DataColumn1021
        '
        Me.DataColumn1021.ColumnName = "GKHomeShortNumPos"
        Me.DataColumn1021.DataType = GetType(Short)
        '
        'DataColumn1022
        '
        Me.DataColumn1022.ColumnName = "GKHomeFrontNumPos"
        Me.DataColumn1022.DataType = GetType(Short)
        '
        'DataColumn1023
        '
        Me.DataColumn1023.ColumnName = "GKHomeShirtColor"
        '
        'DataColumn1025
        '
        Me.DataColumn1025.ColumnName = "PlHome3DModel"
        Me.DataColumn1025.DataType = GetType(UInt16)
        '
        'DataColumn1026
        '
        Me.DataColumn1026.Caption = "PlHomeCollar"
        Me.DataColumn1026.ColumnName = "PlHomeCollar"
        Me.DataColumn1026.DataType = GetType(Short)
        '
        'DataColumn1027
        '
        Me.DataColumn1027.ColumnName = "PlHomeFlag"
        Me.DataColumn1027.DataType = GetType(Boolean)
        '
        'DataColumn1028
        '
        Me.DataColumn1028.ColumnName = "PlHomeBackNameLoc"
        Me.DataColumn1028.DataType = GetType(Short)
        '
        'DataColumn1029
        '
        Me.DataColumn1029.ColumnName = "PlHomeNameShape"
        Me.DataColumn1029.DataType = GetType(Short)
        '
        'DataColumn1030
        '
        Me.DataColumn1030.ColumnName = "PlHomeShortNumPos"
        Me.DataColumn1030.DataType = GetType(Short)
        '
        'DataColumn1031
        '
        Me.DataColumn1031.ColumnName = "PlHomeFrontNumPos"
        Me.DataColumn1031.DataType = GetType(Short)
        '
        'DataColumn1032
        '
        Me.DataColumn1032.ColumnName = "PlHomeShirtColor"
        '
        'DataColumn1033
        '
        Me.DataColumn1033.ColumnName = "GKAway3DModel"
        Me.DataColumn1033.DataType = GetType(UInt16)
        '
        'DataColumn1034
        '
        Me.DataColumn1034.ColumnName = "GKAwayCollar"
        Me.DataColumn1034.DataType = GetType(Short)
        '
        'DataColumn1035
        '
        Me.DataColumn1035.ColumnName = "GKAwayFlag"
        Me.DataColumn1035.DataType = GetType(Boolean)
        '
        'DataColumn1036
        '
        Me.DataColumn1036.ColumnName = "GKAwayBackNameLoc"
        Me.DataColumn1036.DataType = GetType(Short)
        '
        'DataColumn1037
        '
        Me.DataColumn1037.ColumnName = "GKAwayNameShape"
        Me.DataColumn1037.DataType = GetType(Short)
        '
        'DataColumn1038
        '
        Me.DataColumn1038.ColumnName = "GKAwayShortNumPos"
        Me.DataColumn1038.DataType = GetType(Short)
        '
        'DataColumn1039
        '
        Me.DataColumn1039.ColumnName = "GKAwayFrontNumPos"
        Me.DataColumn1039.DataType = GetType(Short)
        '
        'DataColumn1040
        '
        Me.DataColumn1040.ColumnName = "GKAwayShirtColor"
        '
        'DataColumn1041
        '
        Me.DataColumn1041.ColumnName = "PlAway3DModel"
        Me.DataColumn1041.DataType = GetType(UInt16)
        '
        'DataColumn1042
        '
        Me.DataColumn1042.ColumnName = "PlAwayCollar"
        Me.DataColumn1042.DataType = GetType(Short)
        '
        'DataColumn1043
        '
        Me.DataColumn1043.ColumnName = "PlAwayFlag"
        Me.DataColumn1043.DataType = GetType(Boolean)
        '
        'DataColumn1044
        '
        Me.DataColumn1044.ColumnName = "PlAwayBackNameLoc"
        Me.DataColumn1044.DataType = GetType(Short)
        '
        'DataColumn1045
        '
        Me.DataColumn1045.ColumnName = "PlAwayNameShape"
        Me.DataColumn1045.DataType = GetType(Short)
        '
        'DataColumn1046
        '
        Me.DataColumn1046.ColumnName = "PlAwayShortNumPos"
        Me.DataColumn1046.DataType = GetType(Short)
        '
        'DataColumn1047
        '
        Me.DataColumn1047.ColumnName = "PlAwayFrontNumPos"
        Me.DataColumn1047.DataType = GetType(Short)
        '
        'DataColumn1048
        '
        Me.DataColumn1048.ColumnName = "PlAwayShirtColor"
        '
        'DataColumn1122
        '
        Me.DataColumn1122.ColumnName = "ID3"
        Me.DataColumn1122.DataType = GetType(UInt16)
        '
        'DataColumn1123
        '
        Me.DataColumn1123.ColumnName = "IDTeam"
        Me.DataColumn1123.DataType = GetType(UInt16)
        '
        'DataColumn1132
        '
        Me.DataColumn1132.ColumnName = "GKHomeSleeve"
        Me.DataColumn1132.DataType = GetType(Short)
        '
        'DataColumn1133
        '
        Me.DataColumn1133.ColumnName = "PlHomeSleeve"
        Me.DataColumn1133.DataType = GetType(Short)
        '
        'DataColumn1134
        '
        Me.DataColumn1134.ColumnName = "GKAwaySleeve"
        Me.DataColumn1134.DataType = GetType(Short)
        '
        'DataColumn1135
        '
        Me.DataColumn1135.ColumnName = "PlAwaySleeve"
        Me.DataColumn1135.DataType = GetType(Short)
        '
        'DataColumn1145
        '
        Me.DataColumn1145.ColumnName = "TeamName_French"
        '
        'DataColumn1146
        '
        Me.DataColumn1146.ColumnName = "TeamName_German"
        '
        'DataColumn1147
        '
        Me.DataColumn1147.ColumnName = "TeamName_Italian"
        '
        'DataColumn1148
        '
        Me.DataColumn1148.ColumnName = "TeamName_Spanish"
        '
        'DataColumn1158
        '
        Me.DataColumn1158.ColumnName = "TeamName_Portugues"
        '
        'DataColumn1686
        '
        Me.DataColumn1686.ColumnName = "TeamName_Japanese"
        '
        'DataColumn1687
        '
        Me.DataColumn1687.ColumnName = "TeamName_Korean"
        '
        'DataColumn1688
        '
        Me.DataColumn1688.ColumnName = "TeamName_Chinese"
        '
        'DataColumn1689
        '
        Me.DataColumn1689.ColumnName = "TeamName_USA"
        '
        'DataColumn1690
        '
        Me.DataColumn1690.ColumnName = "TeamName_Polish"
        '
        'DataColumn1691
        '
        Me.DataColumn1691.ColumnName = "TeamName_Mexican"
        '
        'DataColumn1692
        '
        Me.DataColumn1692.ColumnName = "TeamName_Russian"
        '
        'DataColumn1693
        '
        Me.DataColumn1693.ColumnName = "TeamName_Greek"
        '
        'DataColumn1694
        '
        Me.DataColumn1694.ColumnName = "TeamName_Swedish"
        '
        'DataColumn1695
        '
        Me.DataColumn1695.ColumnName = "TeamName_Dutch"
        '
        'DataColumn1720
        '
        Me.DataColumn1720.ColumnName = "Red_1"
        Me.DataColumn1720.DataType = GetType(Short)
        '
        'DataColumn1721
        '
        Me.DataColumn1721.ColumnName = "Green_1"
        Me.DataColumn1721.DataType = GetType(Short)
        '
        'DataColumn1722
        '
        Me.DataColumn1722.ColumnName = "Blue_1"
        Me.DataColumn1722.DataType = GetType(Short)
        '
        'DataColumn1723
        '
        Me.DataColumn1723.ColumnName = "Offset_Banner"
        Me.DataColumn1723.DataType = GetType(Short)
        '
        'DataColumn2304
        '
        Me.DataColumn2304.ColumnName = "GKHomeBack_Num_Pos_LR"
        Me.DataColumn2304.DataType = GetType(Short)
        '
        'DataColumn2305
        '
        Me.DataColumn2305.ColumnName = "GKHomeBack_Num_Size"
        Me.DataColumn2305.DataType = GetType(Short)
        '
        'DataColumn2306
        '
        Me.DataColumn2306.ColumnName = "GKHomeFront_Num_Pos_UD"
        Me.DataColumn2306.DataType = GetType(Short)
        '
        'DataColumn2307
        '
        Me.DataColumn2307.ColumnName = "GKHomeFront_Num_Pos_LR"
        Me.DataColumn2307.DataType = GetType(Short)
        '
        'DataColumn2308
        '
        Me.DataColumn2308.ColumnName = "GKHomeShort_Num_Size"
        Me.DataColumn2308.DataType = GetType(Short)
        '
        'DataColumn2309
        '
        Me.DataColumn2309.ColumnName = "GKHomeShort_Num_Pos_LR"
        Me.DataColumn2309.DataType = GetType(Short)
        '
        'DataColumn2310
        '
        Me.DataColumn2310.ColumnName = "GKHomeShort_Num_Pos_UD"
        Me.DataColumn2310.DataType = GetType(Short)
        '
        'DataColumn2311
        '
        Me.DataColumn2311.ColumnName = "GKHome_Font_Pos"
        Me.DataColumn2311.DataType = GetType(Short)
        '
        'DataColumn2312
        '
        Me.DataColumn2312.ColumnName = "GKHome_Font_Size"
        Me.DataColumn2312.DataType = GetType(Short)
        '
        'DataColumn2313
        '
        Me.DataColumn2313.ColumnName = "GKHome_Tecfit"
        Me.DataColumn2313.DataType = GetType(Short)
        '
        'DataColumn2314
        '
        Me.DataColumn2314.ColumnName = "PlHomeBack_Num_Pos_LR"
        Me.DataColumn2314.DataType = GetType(Short)
        '
        'DataColumn2315
        '
        Me.DataColumn2315.ColumnName = "PlHomeBack_Num_Size"
        Me.DataColumn2315.DataType = GetType(Short)
        '
        'DataColumn2316
        '
        Me.DataColumn2316.ColumnName = "PlHomeFront_Num_Pos_UD"
        Me.DataColumn2316.DataType = GetType(Short)
        '
        'DataColumn2317
        '
        Me.DataColumn2317.ColumnName = "PlHomeFront_Num_Pos_LR"
        Me.DataColumn2317.DataType = GetType(Short)
        '
        'DataColumn2318
        '
        Me.DataColumn2318.ColumnName = "PlHomeShort_Num_Size"
        Me.DataColumn2318.DataType = GetType(Short)
        '
        'DataColumn2319
        '
        Me.DataColumn2319.ColumnName = "PlHomeShort_Num_Pos_LR"
        Me.DataColumn2319.DataType = GetType(Short)
        '
        'DataColumn2320
        '
        Me.DataColumn2320.ColumnName = "PlHomeShort_Num_Pos_UD"
        Me.DataColumn2320.DataType = GetType(Short)
        '
        'DataColumn2321
        '
        Me.DataColumn2321.ColumnName = "PlHome_Font_Pos"
        Me.DataColumn2321.DataType = GetType(Short)
        '
        'DataColumn2322
        '
        Me.DataColumn2322.ColumnName = "PlHome_Font_Size"
        Me.DataColumn2322.DataType = GetType(Short)
        '
        'DataColumn2323
        '
        Me.DataColumn2323.ColumnName = "PlHome_Tecfit"
        Me.DataColumn2323.DataType = GetType(Short)
        '
        'DataColumn2324
        '
        Me.DataColumn2324.ColumnName = "GKAwayBack_Num_Pos_LR"
        Me.DataColumn2324.DataType = GetType(Short)
        '
        'DataColumn2325
        '
        Me.DataColumn2325.ColumnName = "GKAwayBack_Num_Size"
        Me.DataColumn2325.DataType = GetType(Short)
        '
        'DataColumn2326
        '
        Me.DataColumn2326.ColumnName = "GKAwayFront_Num_Pos_UD"
        Me.DataColumn2326.DataType = GetType(Short)
        '
        'DataColumn2327
        '
        Me.DataColumn2327.ColumnName = "GKAwayFront_Num_Pos_LR"
        Me.DataColumn2327.DataType = GetType(Short)
        '
        'DataColumn2328
        '
        Me.DataColumn2328.ColumnName = "GKAwayShort_Num_Size"
        Me.DataColumn2328.DataType = GetType(Short)
        '
        'DataColumn2329
        '
        Me.DataColumn2329.ColumnName = "GKAwayShort_Num_Pos_LR"
        Me.DataColumn2329.DataType = GetType(Short)
        '
        'DataColumn2330
        '
        Me.DataColumn2330.ColumnName = "GKAwayShort_Num_Pos_UD"
        Me.DataColumn2330.DataType = GetType(Short)
        '
        'DataColumn2331
        '
        Me.DataColumn2331.ColumnName = "GKAway_Font_Pos"
        Me.DataColumn2331.DataType = GetType(Short)
        '
        'DataColumn2332
        '
        Me.DataColumn2332.ColumnName = "GKAway_Font_Size"
        Me.DataColumn2332.DataType = GetType(Short)
        '
        'DataColumn2333
        '
        Me.DataColumn2333.ColumnName = "GKAway_Tecfit"
        Me.DataColumn2333.DataType = GetType(Short)
        '
        'DataColumn2334
        '
        Me.DataColumn2334.ColumnName = "PlAwayBack_Num_Pos_LR"
        Me.DataColumn2334.DataType = GetType(Short)
        '
        'DataColumn2335
        '
        Me.DataColumn2335.ColumnName = "PlAwayBack_Num_Size"
        Me.DataColumn2335.DataType = GetType(Short)
        '
        'DataColumn2336
        '
        Me.DataColumn2336.ColumnName = "PlAwayFront_Num_Pos_UD"
        Me.DataColumn2336.DataType = GetType(Short)
        '
        'DataColumn2337
        '
        Me.DataColumn2337.ColumnName = "PlAwayFront_Num_Pos_LR"
        Me.DataColumn2337.DataType = GetType(Short)
        '
        'DataColumn2338
        '
        Me.DataColumn2338.ColumnName = "PlAwayShort_Num_Size"
        Me.DataColumn2338.DataType = GetType(Short)
        '
        'DataColumn2339
        '
        Me.DataColumn2339.ColumnName = "PlAwayShort_Num_Pos_LR"
        Me.DataColumn2339.DataType = GetType(Short)
    End Sub
End Class
