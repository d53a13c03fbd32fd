Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart26()
        'TableFormationTmpOF1_2013
        '
        Me.TableFormationTmpOF1_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5442, Me.DataColumn5443, Me.DataColumn5444, Me.DataColumn5445, Me.DataColumn5446, Me.DataColumn5447, Me.DataColumn5448, Me.DataColumn5449, Me.DataColumn5450, Me.DataColumn5451, Me.DataColumn5452, Me.DataColumn5453, Me.DataColumn5454, Me.DataColumn5455, Me.DataColumn5456, Me.DataColumn5457, Me.DataColumn5458, Me.DataColumn5459, Me.DataColumn5460, Me.DataColumn5461, Me.DataColumn5462, Me.DataColumn5463, Me.DataColumn5464, Me.DataColumn5465, Me.DataColumn5466, Me.DataColumn5467, Me.DataColumn5468, Me.DataColumn5469, Me.DataColumn5470, Me.DataColumn5471, Me.DataColumn5472, Me.DataColumn5473, Me.DataColumn5474, Me.DataColumn5475, Me.DataColumn5476, Me.DataColumn5477, Me.DataColumn5478, Me.DataColumn5479, Me.DataColumn5480, Me.DataColumn5481, Me.DataColumn5482, Me.DataColumn5483, Me.DataColumn5484, Me.DataColumn5485, Me.DataColumn5486, Me.DataColumn5487, Me.DataColumn5488, Me.DataColumn5489, Me.DataColumn5490, Me.DataColumn5491, Me.DataColumn5492, Me.DataColumn5493, Me.DataColumn5494, Me.DataColumn5495, Me.DataColumn5496, Me.DataColumn5497, Me.DataColumn5498, Me.DataColumn5499, Me.DataColumn5500, Me.DataColumn5501, Me.DataColumn5502, Me.DataColumn5503, Me.DataColumn5504, Me.DataColumn5505, Me.DataColumn5506, Me.DataColumn5507, Me.DataColumn5508, Me.DataColumn5509, Me.DataColumn5510})
        Me.TableFormationTmpOF1_2013.TableName = "TableFormationTmpOF1_2013"
        '
        'DataColumn5442
        '
        Me.DataColumn5442.ColumnName = "Nom"
        '
        'DataColumn5443
        '
        Me.DataColumn5443.ColumnName = "N°"
        Me.DataColumn5443.DataType = GetType(Short)
        '
        'DataColumn5444
        '
        Me.DataColumn5444.ColumnName = "IDJoueur"
        Me.DataColumn5444.DataType = GetType(UInteger)
        '
        'DataColumn5445
        '
        Me.DataColumn5445.ColumnName = "Index"
        Me.DataColumn5445.DataType = GetType(Short)
        '
        'DataColumn5446
        '
        Me.DataColumn5446.ColumnName = "IDLigne"
        Me.DataColumn5446.DataType = GetType(Short)
        '
        'DataColumn5447
        '
        Me.DataColumn5447.ColumnName = "PositionEnre"
        '
        'DataColumn5448
        '
        Me.DataColumn5448.ColumnName = "PlayerPositionX"
        Me.DataColumn5448.DataType = GetType(Short)
        '
        'DataColumn5449
        '
        Me.DataColumn5449.ColumnName = "PlayerPositionY"
        Me.DataColumn5449.DataType = GetType(Short)
        '
        'DataColumn5450
        '
        Me.DataColumn5450.ColumnName = "PlayerPosition"
        Me.DataColumn5450.DataType = GetType(Short)
        '
        'DataColumn5451
        '
        Me.DataColumn5451.ColumnName = "AttackArrow"
        Me.DataColumn5451.DataType = GetType(Short)
        '
        'DataColumn5452
        '
        Me.DataColumn5452.ColumnName = "Defence"
        Me.DataColumn5452.DataType = GetType(Short)
        '
        'DataColumn5453
        '
        Me.DataColumn5453.ColumnName = "Marking"
        Me.DataColumn5453.DataType = GetType(Short)
        '
        'DataColumn5454
        '
        Me.DataColumn5454.ColumnName = "PlayerPositionXPA"
        Me.DataColumn5454.DataType = GetType(Short)
        '
        'DataColumn5455
        '
        Me.DataColumn5455.ColumnName = "PlayerPositionYPA"
        Me.DataColumn5455.DataType = GetType(Short)
        '
        'DataColumn5456
        '
        Me.DataColumn5456.ColumnName = "PlayerPositionPA"
        Me.DataColumn5456.DataType = GetType(Short)
        '
        'DataColumn5457
        '
        Me.DataColumn5457.ColumnName = "AttackArrowPA"
        Me.DataColumn5457.DataType = GetType(Short)
        '
        'DataColumn5458
        '
        Me.DataColumn5458.ColumnName = "DefencePA"
        Me.DataColumn5458.DataType = GetType(Short)
        '
        'DataColumn5459
        '
        Me.DataColumn5459.ColumnName = "MarkingPA"
        Me.DataColumn5459.DataType = GetType(Short)
        '
        'DataColumn5460
        '
        Me.DataColumn5460.ColumnName = "PlayerPositionXPB"
        Me.DataColumn5460.DataType = GetType(Short)
        '
        'DataColumn5461
        '
        Me.DataColumn5461.ColumnName = "PlayerPositionYPB"
        Me.DataColumn5461.DataType = GetType(Short)
        '
        'DataColumn5462
        '
        Me.DataColumn5462.ColumnName = "PlayerPositionPB"
        Me.DataColumn5462.DataType = GetType(Short)
        '
        'DataColumn5463
        '
        Me.DataColumn5463.ColumnName = "AttackArrowPB"
        Me.DataColumn5463.DataType = GetType(Short)
        '
        'DataColumn5464
        '
        Me.DataColumn5464.ColumnName = "DefencePB"
        Me.DataColumn5464.DataType = GetType(Short)
        '
        'DataColumn5465
        '
        Me.DataColumn5465.ColumnName = "MarkingPB"
        Me.DataColumn5465.DataType = GetType(Short)
        '
        'DataColumn5466
        '
        Me.DataColumn5466.ColumnName = "FKL"
        Me.DataColumn5466.DataType = GetType(Short)
        '
        'DataColumn5467
        '
        Me.DataColumn5467.ColumnName = "FKS"
        Me.DataColumn5467.DataType = GetType(Short)
        '
        'DataColumn5468
        '
        Me.DataColumn5468.ColumnName = "FK2"
        Me.DataColumn5468.DataType = GetType(Short)
        '
        'DataColumn5469
        '
        Me.DataColumn5469.ColumnName = "CKL"
        Me.DataColumn5469.DataType = GetType(Short)
        '
        'DataColumn5470
        '
        Me.DataColumn5470.ColumnName = "CKR"
        Me.DataColumn5470.DataType = GetType(Short)
        '
        'DataColumn5471
        '
        Me.DataColumn5471.ColumnName = "Pen"
        Me.DataColumn5471.DataType = GetType(Short)
        '
        'DataColumn5472
        '
        Me.DataColumn5472.ColumnName = "Cap"
        Me.DataColumn5472.DataType = GetType(Short)
        '
        'DataColumn5473
        '
        Me.DataColumn5473.ColumnName = "GamePlanB"
        Me.DataColumn5473.DataType = GetType(Short)
        '
        'DataColumn5474
        '
        Me.DataColumn5474.ColumnName = "GamePlanA"
        Me.DataColumn5474.DataType = GetType(Short)
        '
        'DataColumn5475
        '
        Me.DataColumn5475.ColumnName = "GamePlanX"
        Me.DataColumn5475.DataType = GetType(Short)
        '
        'DataColumn5476
        '
        Me.DataColumn5476.ColumnName = "GamePlanY"
        Me.DataColumn5476.DataType = GetType(Short)
        '
        'DataColumn5477
        '
        Me.DataColumn5477.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn5477.DataType = GetType(Short)
        '
        'DataColumn5478
        '
        Me.DataColumn5478.ColumnName = "ModifierPlanJeu"
        Me.DataColumn5478.DataType = GetType(Short)
        '
        'DataColumn5479
        '
        Me.DataColumn5479.ColumnName = "ChgtAD"
        Me.DataColumn5479.DataType = GetType(Short)
        '
        'DataColumn5480
        '
        Me.DataColumn5480.ColumnName = "LigneArriereN"
        Me.DataColumn5480.DataType = GetType(Short)
        '
        'DataColumn5481
        '
        Me.DataColumn5481.ColumnName = "HorsJeuN"
        Me.DataColumn5481.DataType = GetType(Short)
        '
        'DataColumn5482
        '
        Me.DataColumn5482.ColumnName = "LigneArriereA"
        Me.DataColumn5482.DataType = GetType(Short)
        '
        'DataColumn5483
        '
        Me.DataColumn5483.ColumnName = "HorsJeuA"
        Me.DataColumn5483.DataType = GetType(Short)
        '
        'DataColumn5484
        '
        Me.DataColumn5484.ColumnName = "LigneArriereB"
        Me.DataColumn5484.DataType = GetType(Short)
        '
        'DataColumn5485
        '
        Me.DataColumn5485.ColumnName = "HorsJeuB"
        Me.DataColumn5485.DataType = GetType(Short)
        '
        'DataColumn5486
        '
        Me.DataColumn5486.ColumnName = "OverlapCB"
        Me.DataColumn5486.DataType = GetType(Short)
        '
        'DataColumn5487
        '
        Me.DataColumn5487.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn5487.DataType = GetType(Short)
        '
        'DataColumn5488
        '
        Me.DataColumn5488.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn5488.DataType = GetType(Short)
        '
        'DataColumn5489
        '
        Me.DataColumn5489.ColumnName = "GK"
        '
        'DataColumn5490
        '
        Me.DataColumn5490.ColumnName = "SW"
        '
        'DataColumn5491
        '
        Me.DataColumn5491.ColumnName = "CB"
        '
        'DataColumn5492
        '
        Me.DataColumn5492.ColumnName = "LB"
        '
        'DataColumn5493
        '
        Me.DataColumn5493.ColumnName = "DMF"
        '
        'DataColumn5494
        '
        Me.DataColumn5494.ColumnName = "RB"
        '
        'DataColumn5495
        '
        Me.DataColumn5495.ColumnName = "CMF"
        '
        'DataColumn5496
        '
        Me.DataColumn5496.ColumnName = "LMF"
        '
        'DataColumn5497
        '
        Me.DataColumn5497.ColumnName = "AMF"
        '
        'DataColumn5498
        '
        Me.DataColumn5498.ColumnName = "LWF"
        '
        'DataColumn5499
        '
        Me.DataColumn5499.ColumnName = "SS"
        '
        'DataColumn5500
        '
        Me.DataColumn5500.ColumnName = "CF"
        '
        'DataColumn5501
        '
        Me.DataColumn5501.ColumnName = "PlayerOrder"
        Me.DataColumn5501.DataType = GetType(Short)
        '
        'DataColumn5502
        '
        Me.DataColumn5502.ColumnName = "RWF"
        '
        'DataColumn5503
        '
        Me.DataColumn5503.ColumnName = "RMF"
        '
        'DataColumn5504
        '
        Me.DataColumn5504.ColumnName = "PlayerSupport"
        Me.DataColumn5504.DataType = GetType(Short)
        '
        'DataColumn5505
        '
        Me.DataColumn5505.ColumnName = "SupportRange"
        Me.DataColumn5505.DataType = GetType(Short)
        '
        'DataColumn5506
        '
        Me.DataColumn5506.ColumnName = "PositionSwitch"
        Me.DataColumn5506.DataType = GetType(Short)
        '
        'DataColumn5507
        '
        Me.DataColumn5507.ColumnName = "AttackingStyle"
        Me.DataColumn5507.DataType = GetType(Short)
        '
        'DataColumn5508
        '
        Me.DataColumn5508.ColumnName = "Pressing"
        Me.DataColumn5508.DataType = GetType(Short)
        '
        'DataColumn5509
        '
        Me.DataColumn5509.ColumnName = "DefensiveLine"
        Me.DataColumn5509.DataType = GetType(Short)
        '
        'DataColumn5510
        '
        Me.DataColumn5510.ColumnName = "Compactness"
        Me.DataColumn5510.DataType = GetType(Short)
        '
        'TableFormationTmp_OF2_2013
        '
        Me.TableFormationTmp_OF2_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5511, Me.DataColumn5512, Me.DataColumn5513, Me.DataColumn5514, Me.DataColumn5515, Me.DataColumn5516, Me.DataColumn5517, Me.DataColumn5518, Me.DataColumn5519, Me.DataColumn5520, Me.DataColumn5521, Me.DataColumn5522, Me.DataColumn5523, Me.DataColumn5524, Me.DataColumn5525, Me.DataColumn5529, Me.DataColumn5530, Me.DataColumn5531, Me.DataColumn5558, Me.DataColumn5559, Me.DataColumn5560, Me.DataColumn5561, Me.DataColumn5562, Me.DataColumn5563, Me.DataColumn5564, Me.DataColumn5565, Me.DataColumn5566, Me.DataColumn5567, Me.DataColumn5568, Me.DataColumn5569, Me.DataColumn5570, Me.DataColumn5571, Me.DataColumn5572, Me.DataColumn5573, Me.DataColumn5574})
        Me.TableFormationTmp_OF2_2013.TableName = "TableFormationTmp_OF2_2013"
        '
        'DataColumn5511
        '
        Me.DataColumn5511.ColumnName = "Nom"
        '
        'DataColumn5512
        '
        Me.DataColumn5512.ColumnName = "N°"
        Me.DataColumn5512.DataType = GetType(Short)
        '
        'DataColumn5513
        '
        Me.DataColumn5513.ColumnName = "IDJoueur"
        Me.DataColumn5513.DataType = GetType(UInteger)
        '
        'DataColumn5514
        '
        Me.DataColumn5514.ColumnName = "Index"
        Me.DataColumn5514.DataType = GetType(Short)
        '
        'DataColumn5515
        '
        Me.DataColumn5515.ColumnName = "IDLigne"
        Me.DataColumn5515.DataType = GetType(Short)
        '
        'DataColumn5516
        '
        Me.DataColumn5516.ColumnName = "PositionEnre"
        '
        'DataColumn5517
        '
        Me.DataColumn5517.ColumnName = "PlayerPositionX_PT1"
        Me.DataColumn5517.DataType = GetType(Short)
        '
        'DataColumn5518
        '
        Me.DataColumn5518.ColumnName = "PlayerPositionY_PT1"
        Me.DataColumn5518.DataType = GetType(Short)
        '
        'DataColumn5519
        '
        Me.DataColumn5519.ColumnName = "PlayerPosition_PT1"
        Me.DataColumn5519.DataType = GetType(Short)
        '
        'DataColumn5520
        '
        Me.DataColumn5520.ColumnName = "PlayerPositionX_PT2"
        Me.DataColumn5520.DataType = GetType(Short)
        '
        'DataColumn5521
        '
        Me.DataColumn5521.ColumnName = "PlayerPositionY_PT2"
        Me.DataColumn5521.DataType = GetType(Short)
        '
        'DataColumn5522
        '
        Me.DataColumn5522.ColumnName = "PlayerPosition_PT2"
        Me.DataColumn5522.DataType = GetType(Short)
        '
        'DataColumn5523
        '
        Me.DataColumn5523.ColumnName = "PlayerPositionX_PT3"
        Me.DataColumn5523.DataType = GetType(Short)
        '
        'DataColumn5524
        '
        Me.DataColumn5524.ColumnName = "PlayerPositionY_PT3"
        Me.DataColumn5524.DataType = GetType(Short)
        '
        'DataColumn5525
        '
        Me.DataColumn5525.ColumnName = "PlayerPosition_PT3"
        Me.DataColumn5525.DataType = GetType(Short)
        '
        'DataColumn5529
        '
        Me.DataColumn5529.ColumnName = "PlayerPositionX_PT4"
        Me.DataColumn5529.DataType = GetType(Short)
        '
        'DataColumn5530
        '
        Me.DataColumn5530.ColumnName = "PlayerPositionY_PT4"
        Me.DataColumn5530.DataType = GetType(Short)
        '
        'DataColumn5531
        '
        Me.DataColumn5531.ColumnName = "PlayerPosition_PT4"
        Me.DataColumn5531.DataType = GetType(Short)
        '
        'DataColumn5558
        '
        Me.DataColumn5558.ColumnName = "GK"
        '
        'DataColumn5559
        '
        Me.DataColumn5559.ColumnName = "SW"
        '
        'DataColumn5560
        '
        Me.DataColumn5560.ColumnName = "CB"
        '
        'DataColumn5561
        '
        Me.DataColumn5561.ColumnName = "LB"
        '
        'DataColumn5562
        '
        Me.DataColumn5562.ColumnName = "DMF"
        '
        'DataColumn5563
        '
        Me.DataColumn5563.ColumnName = "RB"
        '
        'DataColumn5564
        '
        Me.DataColumn5564.ColumnName = "CMF"
        '
        'DataColumn5565
        '
        Me.DataColumn5565.ColumnName = "LMF"
        '
        'DataColumn5566
        '
        Me.DataColumn5566.ColumnName = "AMF"
        '
        'DataColumn5567
        '
        Me.DataColumn5567.ColumnName = "LWF"
        '
        'DataColumn5568
        '
        Me.DataColumn5568.ColumnName = "SS"
        '
        'DataColumn5569
        '
        Me.DataColumn5569.ColumnName = "CF"
        '
        'DataColumn5570
        '
        Me.DataColumn5570.ColumnName = "PlayerOrder"
        Me.DataColumn5570.DataType = GetType(Short)
        '
        'DataColumn5571
        '
        Me.DataColumn5571.ColumnName = "RWF"
        '
        'DataColumn5572
        '
        Me.DataColumn5572.ColumnName = "RMF"
        '
        'DataColumn5573
        '
        Me.DataColumn5573.ColumnName = "RelinkID"
        '
        'DataColumn5574
        '
        Me.DataColumn5574.ColumnName = "ActivCL"
        '
        'TableFormationListPlayer_2013_OF2
        '
        Me.TableFormationListPlayer_2013_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5583, Me.DataColumn5584, Me.DataColumn5585, Me.DataColumn5586})
        Me.TableFormationListPlayer_2013_OF2.TableName = "TableFormationListPlayer_2013_OF2"
        '
        'DataColumn5583
        '
        Me.DataColumn5583.ColumnName = "IDJoueur"
        Me.DataColumn5583.DataType = GetType(UInteger)
        '
        'DataColumn5584
        '
        Me.DataColumn5584.ColumnName = "Index"
        Me.DataColumn5584.DataType = GetType(Integer)
        '
        'DataColumn5585
        '
        Me.DataColumn5585.ColumnName = "IDLigne"
        Me.DataColumn5585.DataType = GetType(Short)
        '
        'DataColumn5586
        '
        Me.DataColumn5586.ColumnName = "N°"
        Me.DataColumn5586.DataType = GetType(Integer)
        '
        'Table_Kits_2013_OF2
        '
        Me.Table_Kits_2013_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5592, Me.DataColumn5593, Me.DataColumn5594, Me.DataColumn5595})
        Me.Table_Kits_2013_OF2.TableName = "Table_Kits_2013_OF2"
        '
        'DataColumn5592
        '
        Me.DataColumn5592.ColumnName = "ID"
        Me.DataColumn5592.DataType = GetType(UInteger)
        '
        'DataColumn5593
        '
        Me.DataColumn5593.ColumnName = "Slot"
        '
        'DataColumn5594
        '
        Me.DataColumn5594.ColumnName = "Team"
        '
        'DataColumn5595
        '
        Me.DataColumn5595.ColumnName = "Index"
        Me.DataColumn5595.DataType = GetType(Short)
        '
        'Table_Leagues_2013_OF2
        '
        Me.Table_Leagues_2013_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5610, Me.DataColumn5611})
        Me.Table_Leagues_2013_OF2.TableName = "Table_Leagues_2013_OF2"
        '
        'DataColumn5610
        '
        Me.DataColumn5610.ColumnName = "ID"
        Me.DataColumn5610.DataType = GetType(Short)
        '
        'DataColumn5611
        '
        Me.DataColumn5611.ColumnName = "Name"
        '
        'Table_Formations_2013_OF2
        '
        Me.Table_Formations_2013_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5612, Me.DataColumn5613, Me.DataColumn2958, Me.DataColumn2959, Me.DataColumn2960, Me.DataColumn2972, Me.DataColumn2973, Me.DataColumn2974, Me.DataColumn2975, Me.DataColumn2976, Me.DataColumn2977, Me.DataColumn2978, Me.DataColumn2979, Me.DataColumn2980, Me.DataColumn2981, Me.DataColumn2982, Me.DataColumn2983, Me.DataColumn2984, Me.DataColumn2985, Me.DataColumn2986, Me.DataColumn2987, Me.DataColumn2988, Me.DataColumn2989, Me.DataColumn2990, Me.DataColumn2991, Me.DataColumn2992, Me.DataColumn2993, Me.DataColumn2994, Me.DataColumn2995, Me.DataColumn2996, Me.DataColumn2997, Me.DataColumn2998, Me.DataColumn2999, Me.DataColumn3000, Me.DataColumn3001, Me.DataColumn3002, Me.DataColumn3003, Me.DataColumn3004, Me.DataColumn3005, Me.DataColumn3006, Me.DataColumn3007, Me.DataColumn3008, Me.DataColumn3009, Me.DataColumn3010, Me.DataColumn3011, Me.DataColumn3063, Me.DataColumn3064, Me.DataColumn3065, Me.DataColumn3066, Me.DataColumn3067, Me.DataColumn3068, Me.DataColumn3069, Me.DataColumn3100, Me.DataColumn3101, Me.DataColumn3109, Me.DataColumn3110, Me.DataColumn3111, Me.DataColumn3112, Me.DataColumn3329, Me.DataColumn3330, Me.DataColumn3331, Me.DataColumn3332, Me.DataColumn3333, Me.DataColumn3334, Me.DataColumn3335, Me.DataColumn3336, Me.DataColumn3337, Me.DataColumn3338, Me.DataColumn3339})
        Me.Table_Formations_2013_OF2.TableName = "Table_Formations_2013_OF2"
        '
        'DataColumn5612
        '
        Me.DataColumn5612.ColumnName = "Index"
        Me.DataColumn5612.DataType = GetType(Integer)
        '
        'DataColumn5613
        '
        Me.DataColumn5613.ColumnName = "ID"
        Me.DataColumn5613.DataType = GetType(UInteger)
        '
        'DataColumn2958
        '
        Me.DataColumn2958.ColumnName = "TeamName1"
        '
        'DataColumn2959
        '
        Me.DataColumn2959.ColumnName = "TeamName_French"
        '
        'DataColumn2960
        '
        Me.DataColumn2960.ColumnName = "TeamName_German"
        '
        'DataColumn2972
        '
        Me.DataColumn2972.ColumnName = "TeamName_Italian"
        '
        'DataColumn2973
        '
        Me.DataColumn2973.ColumnName = "TeamName_Spanish"
        '
        'DataColumn2974
        '
        Me.DataColumn2974.ColumnName = "TeamName_Japanese"
        '
        'DataColumn2975
        '
        Me.DataColumn2975.ColumnName = "TeamName_Korean"
        '
        'DataColumn2976
        '
        Me.DataColumn2976.ColumnName = "TeamName_Chinese"
        '
        'DataColumn2977
        '
        Me.DataColumn2977.ColumnName = "TeamName_USA"
        '
        'DataColumn2978
        '
        Me.DataColumn2978.ColumnName = "TeamName_Polish"
        '
        'DataColumn2979
        '
        Me.DataColumn2979.ColumnName = "TeamName_Portugues"
        '
        'DataColumn2980
        '
        Me.DataColumn2980.ColumnName = "TeamName_Mexican"
        '
        'DataColumn2981
        '
        Me.DataColumn2981.ColumnName = "TeamName_Russian"
        '
        'DataColumn2982
        '
        Me.DataColumn2982.ColumnName = "TeamName_Greek"
        '
        'DataColumn2983
        '
        Me.DataColumn2983.ColumnName = "TeamName_Swedish"
        '
        'DataColumn2984
        '
        Me.DataColumn2984.ColumnName = "TeamName_Dutch"
        '
        'DataColumn2985
        '
        Me.DataColumn2985.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn2986
        '
        Me.DataColumn2986.ColumnName = "TeamName_Turkish"
        '
        'DataColumn2987
        '
        Me.DataColumn2987.ColumnName = "TeamName_Unk"
        '
        'DataColumn2988
        '
        Me.DataColumn2988.ColumnName = "TeamName_Arabic"
        '
        'DataColumn2989
        '
        Me.DataColumn2989.ColumnName = "TeamAbrev"
        '
        'DataColumn2990
        '
        Me.DataColumn2990.ColumnName = "FKL"
        Me.DataColumn2990.DataType = GetType(Short)
        '
        'DataColumn2991
        '
        Me.DataColumn2991.ColumnName = "FKS"
        Me.DataColumn2991.DataType = GetType(Short)
        '
        'DataColumn2992
        '
        Me.DataColumn2992.ColumnName = "FK2"
        Me.DataColumn2992.DataType = GetType(Short)
        '
        'DataColumn2993
        '
        Me.DataColumn2993.ColumnName = "CKL"
        Me.DataColumn2993.DataType = GetType(Short)
        '
        'DataColumn2994
        '
        Me.DataColumn2994.ColumnName = "CKR"
        Me.DataColumn2994.DataType = GetType(Short)
        '
        'DataColumn2995
        '
        Me.DataColumn2995.ColumnName = "Pen"
        Me.DataColumn2995.DataType = GetType(Short)
        '
        'DataColumn2996
        '
        Me.DataColumn2996.ColumnName = "Cap"
        Me.DataColumn2996.DataType = GetType(Short)
        '
        'DataColumn2997
        '
        Me.DataColumn2997.ColumnName = "Preset_Tactics_1"
        Me.DataColumn2997.DataType = GetType(Short)
        '
        'DataColumn2998
        '
        Me.DataColumn2998.ColumnName = "Preset_Tactics_2"
        Me.DataColumn2998.DataType = GetType(Short)
        '
        'DataColumn2999
        '
        Me.DataColumn2999.ColumnName = "Preset_Tactics_3"
        Me.DataColumn2999.DataType = GetType(Short)
        '
        'DataColumn3000
        '
        Me.DataColumn3000.ColumnName = "Preset_Tactics_4"
        Me.DataColumn3000.DataType = GetType(Short)
        '
        'DataColumn3001
        '
        Me.DataColumn3001.ColumnName = "Tactical_Assistance_Down"
        Me.DataColumn3001.DataType = GetType(Short)
        '
        'DataColumn3002
        '
        Me.DataColumn3002.ColumnName = "Tactical_Assistance_Up"
        Me.DataColumn3002.DataType = GetType(Short)
        '
        'DataColumn3003
        '
        Me.DataColumn3003.ColumnName = "Tactical_Assistance_Left"
        Me.DataColumn3003.DataType = GetType(Short)
        '
        'DataColumn3004
        '
        Me.DataColumn3004.ColumnName = "CB_Overlap"
        Me.DataColumn3004.DataType = GetType(Short)
        '
        'DataColumn3005
        '
        Me.DataColumn3005.ColumnName = "Player_Join_Attack_1"
        Me.DataColumn3005.DataType = GetType(Short)
        '
        'DataColumn3006
        '
        Me.DataColumn3006.ColumnName = "Player_Join_Attack_2"
        Me.DataColumn3006.DataType = GetType(Short)
        '
        'DataColumn3007
        '
        Me.DataColumn3007.ColumnName = "Player_Join_Attack_3"
        Me.DataColumn3007.DataType = GetType(Short)
        '
        'DataColumn3008
        '
        Me.DataColumn3008.ColumnName = "Player_Support_PT1"
        Me.DataColumn3008.DataType = GetType(Short)
        '
        'DataColumn3009
        '
        Me.DataColumn3009.ColumnName = "Player_Support_PT2"
        Me.DataColumn3009.DataType = GetType(Short)
        '
        'DataColumn3010
        '
        Me.DataColumn3010.ColumnName = "Player_Support_PT3"
        Me.DataColumn3010.DataType = GetType(Short)
        '
        'DataColumn3011
        '
        Me.DataColumn3011.ColumnName = "Player_Support_PT4"
        Me.DataColumn3011.DataType = GetType(Short)
        '
        'DataColumn3063
        '
        Me.DataColumn3063.ColumnName = "Support_Range_PT1"
        Me.DataColumn3063.DataType = GetType(Short)
        '
        'DataColumn3064
        '
        Me.DataColumn3064.ColumnName = "Support_Range_PT2"
        Me.DataColumn3064.DataType = GetType(Short)
        '
        'DataColumn3065
        '
        Me.DataColumn3065.ColumnName = "Support_Range_PT3"
        Me.DataColumn3065.DataType = GetType(Short)
        '
        'DataColumn3066
        '
        Me.DataColumn3066.ColumnName = "Support_Range_PT4"
        Me.DataColumn3066.DataType = GetType(Short)
        '
        'DataColumn3067
        '
        Me.DataColumn3067.ColumnName = "Position_Switch_PT1"
        Me.DataColumn3067.DataType = GetType(Short)
        '
        'DataColumn3068
        '
        Me.DataColumn3068.ColumnName = "Position_Switch_PT2"
        Me.DataColumn3068.DataType = GetType(Short)
        '
        'DataColumn3069
        '
        Me.DataColumn3069.ColumnName = "Position_Switch_PT3"
        Me.DataColumn3069.DataType = GetType(Short)
        '
        'DataColumn3100
        '
        Me.DataColumn3100.ColumnName = "Position_Switch_PT4"
        Me.DataColumn3100.DataType = GetType(Short)
        '
        'DataColumn3101
        '
        Me.DataColumn3101.ColumnName = "Attacking_Style_PT1"
        Me.DataColumn3101.DataType = GetType(Short)
        '
        'DataColumn3109
        '
        Me.DataColumn3109.ColumnName = "Attacking_Style_PT2"
        Me.DataColumn3109.DataType = GetType(Short)
        '
        'DataColumn3110
        '
        Me.DataColumn3110.ColumnName = "Attacking_Style_PT3"
        Me.DataColumn3110.DataType = GetType(Short)
        '
        'DataColumn3111
        '
        Me.DataColumn3111.ColumnName = "Attacking_Style_PT4"
        Me.DataColumn3111.DataType = GetType(Short)
        '
        'DataColumn3112
        '
        Me.DataColumn3112.ColumnName = "Pressing_PT1"
        Me.DataColumn3112.DataType = GetType(Short)
        '
        'DataColumn3329
        '
        Me.DataColumn3329.ColumnName = "Pressing_PT2"
        Me.DataColumn3329.DataType = GetType(Short)
        '
        'DataColumn3330
        '
        Me.DataColumn3330.ColumnName = "Pressing_PT3"
        Me.DataColumn3330.DataType = GetType(Short)
        '
        'DataColumn3331
        '
        Me.DataColumn3331.ColumnName = "Pressing_PT4"
        Me.DataColumn3331.DataType = GetType(Short)
        '
        'DataColumn3332
        '
        Me.DataColumn3332.ColumnName = "Defensive_Line_PT1"
        Me.DataColumn3332.DataType = GetType(Short)
        '
        'DataColumn3333
        '
        Me.DataColumn3333.ColumnName = "Defensive_Line_PT2"
        Me.DataColumn3333.DataType = GetType(Short)
        '
        'DataColumn3334
        '
        Me.DataColumn3334.ColumnName = "Defensive_Line_PT3"
        Me.DataColumn3334.DataType = GetType(Short)
        '
        'DataColumn3335
        '
        Me.DataColumn3335.ColumnName = "Defensive_Line_PT4"
        Me.DataColumn3335.DataType = GetType(Short)
        '
        'DataColumn3336
        '
        Me.DataColumn3336.ColumnName = "Compactness_PT1"
        Me.DataColumn3336.DataType = GetType(Short)
        '
        'DataColumn3337
        '
        Me.DataColumn3337.ColumnName = "Compactness_PT2"
        Me.DataColumn3337.DataType = GetType(Short)
        '
        'DataColumn3338
        '
        Me.DataColumn3338.ColumnName = "Compactness_PT3"
        Me.DataColumn3338.DataType = GetType(Short)
        '
        'DataColumn3339
        '
        Me.DataColumn3339.ColumnName = "Compactness_PT4"
        Me.DataColumn3339.DataType = GetType(Short)
        '
        'Table_Rosters_2013_OF2
        '
        Me.Table_Rosters_2013_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5614, Me.DataColumn5615})
        Me.Table_Rosters_2013_OF2.TableName = "Table_Rosters_2013_OF2"
        '
        'DataColumn5614
        '
        Me.DataColumn5614.ColumnName = "Index"
        Me.DataColumn5614.DataType = GetType(Integer)
        '
        'DataColumn5615
        '
        Me.DataColumn5615.ColumnName = "ID"
        Me.DataColumn5615.DataType = GetType(UInteger)
        '
        'DataSet_OF_2014
        '
        Me.DataSet_OF_2014.DataSetName = "NewDataset"
        Me.DataSet_OF_2014.Tables.AddRange(New System.Data.DataTable() {Me.TableFormationTmp_2014, Me.Table_Stadiums_2014, Me.Table_Leagues_2014, Me.Table_Players_2014, Me.Table_Teams_2014, Me.TableFormationTmp1_2014, Me.TableFormationTmp2_2014, Me.TableFormationListPlayer_2014, Me.Table_Nationalites_2014, Me.DataTable53, Me.Table_Logos_2014, Me.Table_PES_Players_Database_2014, Me.Table_ID_Teams_2014, Me.DataTable57, Me.Table_Callnames_2014, Me.DataTable59, Me.Table_Boots_2014, Me.Table_Balls_2014, Me.Table_Kits_2014, Me.Table_Teams_Manager_2014, Me.DataTable66, Me.Table_Teams_DB_Datas_2014, Me.Table_Leagues_Structure_2014, Me.Table_Formations_2014, Me.Table_Rosters_2014, Me.Table_CL_Kits_2014, Me.Table_PES_Teams_Database_2014, Me.Table_Players_Appearance_2014, Me.Table_Real_Faces_2014})
        '
        'TableFormationTmp_2014
        '
        Me.TableFormationTmp_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3586, Me.DataColumn3587, Me.DataColumn3588, Me.DataColumn3589, Me.DataColumn3590, Me.DataColumn3591, Me.DataColumn3592, Me.DataColumn3593, Me.DataColumn3594, Me.DataColumn3595, Me.DataColumn3596, Me.DataColumn3597, Me.DataColumn3598, Me.DataColumn3599, Me.DataColumn3600, Me.DataColumn3601, Me.DataColumn3602, Me.DataColumn3603, Me.DataColumn3604, Me.DataColumn3605, Me.DataColumn3606})
        Me.TableFormationTmp_2014.TableName = "TableFormationTmp_2014"
        '
        'DataColumn3586
        '
        Me.DataColumn3586.ColumnName = "Nom"
        '
        'DataColumn3587
        '
        Me.DataColumn3587.ColumnName = "N°"
        Me.DataColumn3587.DataType = GetType(Short)
        '
        'DataColumn3588
        '
        Me.DataColumn3588.ColumnName = "IDJoueur"
        Me.DataColumn3588.DataType = GetType(UInteger)
        '
        'DataColumn3589
        '
        Me.DataColumn3589.ColumnName = "Index"
        Me.DataColumn3589.DataType = GetType(Short)
        '
        'DataColumn3590
        '
        Me.DataColumn3590.ColumnName = "IDLigne"
        Me.DataColumn3590.DataType = GetType(Short)
        '
        'DataColumn3591
        '
        Me.DataColumn3591.ColumnName = "PositionEnre"
        '
        'DataColumn3592
        '
        Me.DataColumn3592.ColumnName = "PlayerPositionX_PT1"
        Me.DataColumn3592.DataType = GetType(Short)
        '
        'DataColumn3593
        '
        Me.DataColumn3593.Caption = "PlayerPositionY_PT1"
        Me.DataColumn3593.ColumnName = "PlayerPositionY_PT1"
        Me.DataColumn3593.DataType = GetType(Short)
        '
        'DataColumn3594
        '
        Me.DataColumn3594.ColumnName = "PlayerPosition_PT1"
        Me.DataColumn3594.DataType = GetType(Short)
        '
        'DataColumn3595
        '
        Me.DataColumn3595.ColumnName = "PlayerPositionX_PT2"
        Me.DataColumn3595.DataType = GetType(Short)
        '
        'DataColumn3596
        '
        Me.DataColumn3596.ColumnName = "PlayerPositionY_PT2"
        Me.DataColumn3596.DataType = GetType(Short)
        '
        'DataColumn3597
        '
        Me.DataColumn3597.ColumnName = "PlayerPosition_PT2"
        Me.DataColumn3597.DataType = GetType(Short)
        '
        'DataColumn3598
        '
        Me.DataColumn3598.ColumnName = "PlayerPositionX_PT3"
        Me.DataColumn3598.DataType = GetType(Short)
        '
        'DataColumn3599
        '
        Me.DataColumn3599.ColumnName = "PlayerPositionY_PT3"
        Me.DataColumn3599.DataType = GetType(Short)
        '
        'DataColumn3600
        '
        Me.DataColumn3600.ColumnName = "PlayerPosition_PT3"
        Me.DataColumn3600.DataType = GetType(Short)
        '
        'DataColumn3601
        '
        Me.DataColumn3601.ColumnName = "PlayerOrder"
        Me.DataColumn3601.DataType = GetType(Short)
        '
        'DataColumn3602
        '
        Me.DataColumn3602.ColumnName = "RelinkID"
        '
        'DataColumn3603
        '
        Me.DataColumn3603.ColumnName = "ActivCL"
        '
        'DataColumn3604
        '
        Me.DataColumn3604.ColumnName = "PlayerPositionX_PT4"
        Me.DataColumn3604.DataType = GetType(Short)
        '
        'DataColumn3605
        '
        Me.DataColumn3605.ColumnName = "PlayerPositionY_PT4"
        Me.DataColumn3605.DataType = GetType(Short)
        '
        'DataColumn3606
        '
        Me.DataColumn3606.ColumnName = "PlayerPosition_PT4"
        Me.DataColumn3606.DataType = GetType(Short)
        '
        'Table_Stadiums_2014
        '
        Me.Table_Stadiums_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3607, Me.DataColumn3608, Me.DataColumn3609, Me.DataColumn3610, Me.DataColumn3611, Me.DataColumn3612, Me.DataColumn3613, Me.DataColumn3614, Me.DataColumn3615, Me.DataColumn3616, Me.DataColumn3617, Me.DataColumn3618, Me.DataColumn3619, Me.DataColumn3620, Me.DataColumn3621, Me.DataColumn3707})
        Me.Table_Stadiums_2014.TableName = "Table_Stadiums_2014"
        '
        'DataColumn3607
        '
        Me.DataColumn3607.ColumnName = "Nom"
        '
        'DataColumn3608
        '
        Me.DataColumn3608.ColumnName = "ID"
        Me.DataColumn3608.DataType = GetType(UShort)
        '
        'DataColumn3609
        '
        Me.DataColumn3609.ColumnName = "Construction"
        Me.DataColumn3609.DataType = GetType(UInteger)
        '
        'DataColumn3610
        '
        Me.DataColumn3610.ColumnName = "Seats"
        Me.DataColumn3610.DataType = GetType(UInteger)
        '
        'DataColumn3611
        '
        Me.DataColumn3611.ColumnName = "Order"
        Me.DataColumn3611.DataType = GetType(Short)
        '
        'DataColumn3612
        '
        Me.DataColumn3612.ColumnName = "Default_Name"
        '
        'DataColumn3613
        '
        Me.DataColumn3613.ColumnName = "Byte_01"
        Me.DataColumn3613.DataType = GetType(Short)
        '
        'DataColumn3614
        '
        Me.DataColumn3614.ColumnName = "Byte_02"
        Me.DataColumn3614.DataType = GetType(Short)
        '
        'DataColumn3615
        '
        Me.DataColumn3615.ColumnName = "Byte_03"
        Me.DataColumn3615.DataType = GetType(Short)
        '
        'DataColumn3616
        '
        Me.DataColumn3616.ColumnName = "Byte_04"
        Me.DataColumn3616.DataType = GetType(Short)
        '
        'DataColumn3617
        '
        Me.DataColumn3617.ColumnName = "Index"
        Me.DataColumn3617.DataType = GetType(Short)
        '
        'DataColumn3618
        '
        Me.DataColumn3618.ColumnName = "Fake"
        Me.DataColumn3618.DataType = GetType(Boolean)
        '
        'DataColumn3619
        '
        Me.DataColumn3619.ColumnName = "Continent"
        '
        'DataColumn3620
        '
        Me.DataColumn3620.ColumnName = "Country"
        '
        'DataColumn3621
        '
        Me.DataColumn3621.ColumnName = "City"
        '
        'DataColumn3707
        '
        Me.DataColumn3707.ColumnName = "Edited"
        Me.DataColumn3707.DataType = GetType(Boolean)
        '
        'Table_Leagues_2014
        '
        Me.Table_Leagues_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3622, Me.DataColumn3623, Me.DataColumn3624, Me.DataColumn3625, Me.DataColumn3626, Me.DataColumn3627, Me.DataColumn3628, Me.DataColumn3629, Me.DataColumn3630, Me.DataColumn3631, Me.DataColumn3632, Me.DataColumn3633, Me.DataColumn3634, Me.DataColumn3635, Me.DataColumn3636, Me.DataColumn3637, Me.DataColumn3694, Me.DataColumn3699, Me.DataColumn3700})
        Me.Table_Leagues_2014.TableName = "Table_Leagues_2014"
        '
        'DataColumn3622
        '
        Me.DataColumn3622.ColumnName = "Nom"
        '
        'DataColumn3623
        '
        Me.DataColumn3623.ColumnName = "Activation"
        Me.DataColumn3623.DataType = GetType(Boolean)
        '
        'DataColumn3624
        '
        Me.DataColumn3624.ColumnName = "ID_Logo"
        Me.DataColumn3624.DataType = GetType(Short)
        '
        'DataColumn3625
        '
        Me.DataColumn3625.ColumnName = "Activ_Logo"
        Me.DataColumn3625.DataType = GetType(Short)
        '
        'DataColumn3626
        '
        Me.DataColumn3626.ColumnName = "Badge"
        '
        'DataColumn3627
        '
        Me.DataColumn3627.ColumnName = "Standing_Ranking"
        '
        'DataColumn3628
        '
        Me.DataColumn3628.ColumnName = "Cards_Collected"
        '
        'DataColumn3629
        '
        Me.DataColumn3629.ColumnName = "Ball_Type"
        Me.DataColumn3629.DataType = GetType(UShort)
        '
        'DataColumn3630
        '
        Me.DataColumn3630.ColumnName = "Cup_Match"
        Me.DataColumn3630.DataType = GetType(Boolean)
        '
        'DataColumn3631
        '
        Me.DataColumn3631.ColumnName = "Group_Name"
        '
        'DataColumn3632
        '
        Me.DataColumn3632.ColumnName = "Name1"
        '
        'DataColumn3633
        '
        Me.DataColumn3633.ColumnName = "Index"
        Me.DataColumn3633.DataType = GetType(Short)
        '
        'DataColumn3634
        '
        Me.DataColumn3634.ColumnName = "ID"
        Me.DataColumn3634.DataType = GetType(UShort)
        '
        'DataColumn3635
        '
        Me.DataColumn3635.ColumnName = "Default_Name"
        '
        'DataColumn3636
        '
        Me.DataColumn3636.ColumnName = "Real_Name"
        '
        'DataColumn3637
        '
        Me.DataColumn3637.ColumnName = "Emblems_Slots"
        '
        'DataColumn3694
        '
        Me.DataColumn3694.ColumnName = "Numbers_Of_Teams"
        Me.DataColumn3694.DataType = GetType(Short)
        '
        'DataColumn3699
        '
        Me.DataColumn3699.ColumnName = "Order"
        Me.DataColumn3699.DataType = GetType(Short)
        '
        'DataColumn3700
        '
        Me.DataColumn3700.ColumnName = "Cup_Competition_Format"
        '
        'Table_Players_2014
        '
        Me.Table_Players_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3638, Me.DataColumn3639, Me.DataColumn3640, Me.DataColumn3641, Me.DataColumn3642, Me.DataColumn3643, Me.DataColumn3644, Me.DataColumn3645, Me.DataColumn3646, Me.DataColumn3647, Me.DataColumn3648, Me.DataColumn3649, Me.DataColumn3650, Me.DataColumn3651, Me.DataColumn3652, Me.DataColumn3653, Me.DataColumn3654, Me.DataColumn3655, Me.DataColumn3656, Me.DataColumn3657, Me.DataColumn3658, Me.DataColumn3659, Me.DataColumn3660, Me.DataColumn3661, Me.DataColumn3662, Me.DataColumn3663, Me.DataColumn3664, Me.DataColumn3665, Me.DataColumn3666, Me.DataColumn3667, Me.DataColumn3668, Me.DataColumn3669, Me.DataColumn3670, Me.DataColumn3671, Me.DataColumn3672, Me.DataColumn3673, Me.DataColumn3674, Me.DataColumn3675, Me.DataColumn3676, Me.DataColumn3677, Me.DataColumn3678, Me.DataColumn3679, Me.DataColumn3680, Me.DataColumn3681, Me.DataColumn3682, Me.DataColumn3683, Me.DataColumn3684, Me.DataColumn3685, Me.DataColumn3686, Me.DataColumn3687, Me.DataColumn3688, Me.DataColumn3689, Me.DataColumn3690, Me.DataColumn3691, Me.DataColumn3692, Me.DataColumn3693, Me.DataColumn3723, Me.DataColumn3724, Me.DataColumn3725, Me.DataColumn3726, Me.DataColumn3727, Me.DataColumn3728, Me.DataColumn3729, Me.DataColumn3730, Me.DataColumn3731, Me.DataColumn3732, Me.DataColumn3733, Me.DataColumn3734, Me.DataColumn3735, Me.DataColumn3736, Me.DataColumn3737, Me.DataColumn3738, Me.DataColumn3739, Me.DataColumn3740, Me.DataColumn3741, Me.DataColumn3742, Me.DataColumn3743, Me.DataColumn3744, Me.DataColumn3745, Me.DataColumn3746, Me.DataColumn3747, Me.DataColumn3748, Me.DataColumn3749, Me.DataColumn3750, Me.DataColumn3751, Me.DataColumn3752, Me.DataColumn3753, Me.DataColumn3754, Me.DataColumn3755, Me.DataColumn3756, Me.DataColumn3757, Me.DataColumn3758, Me.DataColumn3759, Me.DataColumn3760, Me.DataColumn3761, Me.DataColumn3762, Me.DataColumn3763, Me.DataColumn3764, Me.DataColumn3765, Me.DataColumn3766, Me.DataColumn3767, Me.DataColumn3768, Me.DataColumn3769, Me.DataColumn3770, Me.DataColumn3771, Me.DataColumn3773, Me.DataColumn3780, Me.DataColumn3781, Me.DataColumn3782, Me.DataColumn3783, Me.DataColumn3784, Me.DataColumn3785, Me.DataColumn3786, Me.DataColumn3787, Me.DataColumn3788, Me.DataColumn3789, Me.DataColumn3790, Me.DataColumn3791, Me.DataColumn3792, Me.DataColumn3793, Me.DataColumn3794, Me.DataColumn3795, Me.DataColumn3796, Me.DataColumn3797, Me.DataColumn3798, Me.DataColumn3799, Me.DataColumn3800, Me.DataColumn3801, Me.DataColumn3802, Me.DataColumn3803, Me.DataColumn3804, Me.DataColumn3805, Me.DataColumn3806, Me.DataColumn3807, Me.DataColumn3811, Me.DataColumn3812, Me.DataColumn3813, Me.DataColumn3814, Me.DataColumn3815, Me.DataColumn3816, Me.DataColumn3817, Me.DataColumn3818, Me.DataColumn3819, Me.DataColumn3820, Me.DataColumn3821, Me.DataColumn3822, Me.DataColumn3823, Me.DataColumn3824, Me.DataColumn3825, Me.DataColumn3826, Me.DataColumn3827, Me.DataColumn3828, Me.DataColumn3829, Me.DataColumn3830, Me.DataColumn3831, Me.DataColumn3832, Me.DataColumn3833, Me.DataColumn3834, Me.DataColumn3835, Me.DataColumn3836, Me.DataColumn3837, Me.DataColumn3838, Me.DataColumn3839, Me.DataColumn3840, Me.DataColumn3841, Me.DataColumn3842, Me.DataColumn3843, Me.DataColumn3844, Me.DataColumn3845, Me.DataColumn3846, Me.DataColumn3847, Me.DataColumn3848, Me.DataColumn3849, Me.DataColumn3850, Me.DataColumn3851, Me.DataColumn3852, Me.DataColumn3853, Me.DataColumn3854, Me.DataColumn3855, Me.DataColumn3856, Me.DataColumn3857, Me.DataColumn3858, Me.DataColumn3859, Me.DataColumn3860, Me.DataColumn3861, Me.DataColumn3862, Me.DataColumn3863, Me.DataColumn3864, Me.DataColumn3865, Me.DataColumn3866, Me.DataColumn3867, Me.DataColumn3868, Me.DataColumn3869, Me.DataColumn3870, Me.DataColumn3871, Me.DataColumn3872, Me.DataColumn3873, Me.DataColumn3874, Me.DataColumn3875, Me.DataColumn3876, Me.DataColumn3877, Me.DataColumn3878, Me.DataColumn3879, Me.DataColumn3880, Me.DataColumn3881, Me.DataColumn3882, Me.DataColumn3883, Me.DataColumn3884, Me.DataColumn3885, Me.DataColumn3886, Me.DataColumn3887, Me.DataColumn3888, Me.DataColumn3889, Me.DataColumn3890, Me.DataColumn3891, Me.DataColumn3892, Me.DataColumn3893, Me.DataColumn3894, Me.DataColumn3911, Me.DataColumn3912, Me.DataColumn3706})
        Me.Table_Players_2014.TableName = "Table_Players_2014"
        '
        'DataColumn3638
        '
        Me.DataColumn3638.ColumnName = "Index"
        Me.DataColumn3638.DataType = GetType(Integer)
        '
        'DataColumn3639
        '
        Me.DataColumn3639.ColumnName = "ID"
        Me.DataColumn3639.DataType = GetType(UInteger)
        '
        'DataColumn3640
        '
        Me.DataColumn3640.ColumnName = "Name"
        '
        'DataColumn3641
        '
        Me.DataColumn3641.ColumnName = "Shirt_Name"
        '
        'DataColumn3642
        '
        Me.DataColumn3642.ColumnName = "Commentary"
        Me.DataColumn3642.DataType = GetType(UInteger)
        '
        'DataColumn3643
        '
        Me.DataColumn3643.ColumnName = "EspacementLettre"
        Me.DataColumn3643.DataType = GetType(Integer)
        '
        'DataColumn3644
        '
        Me.DataColumn3644.ColumnName = "Nationality"
        Me.DataColumn3644.DataType = GetType(UShort)
        '
        'DataColumn3645
        '
        Me.DataColumn3645.ColumnName = "Age"
        Me.DataColumn3645.DataType = GetType(Integer)
        '
        'DataColumn3646
        '
        Me.DataColumn3646.ColumnName = "Stronger_Foot"
        '
        'DataColumn3647
        '
        Me.DataColumn3647.ColumnName = "Height"
        Me.DataColumn3647.DataType = GetType(Integer)
        '
        'DataColumn3648
        '
        Me.DataColumn3648.ColumnName = "Weight"
        Me.DataColumn3648.DataType = GetType(Integer)
        '
        'DataColumn3649
        '
        Me.DataColumn3649.ColumnName = "Typedeprogression"
        Me.DataColumn3649.DataType = GetType(Integer)
        '
        'DataColumn3650
        '
        Me.DataColumn3650.ColumnName = "MouvDribble"
        Me.DataColumn3650.DataType = GetType(Short)
        '
        'DataColumn3651
        '
        Me.DataColumn3651.ColumnName = "CoupFranc"
        Me.DataColumn3651.DataType = GetType(Short)
        '
        'DataColumn3652
        '
        Me.DataColumn3652.ColumnName = "Degagement"
        Me.DataColumn3652.DataType = GetType(Short)
        '
        'DataColumn3653
        '
        Me.DataColumn3653.ColumnName = "TirauBut"
        Me.DataColumn3653.DataType = GetType(Short)
        '
        'DataColumn3654
        '
        Me.DataColumn3654.ColumnName = "DanseapresBut1"
        Me.DataColumn3654.DataType = GetType(Short)
        '
        'DataColumn3655
        '
        Me.DataColumn3655.ColumnName = "DanseapresBut2"
        Me.DataColumn3655.DataType = GetType(Short)
        '
        'DataColumn3656
        '
        Me.DataColumn3656.ColumnName = "Coteprefere"
        '
        'DataColumn3657
        '
        Me.DataColumn3657.ColumnName = "Registered_Position"
        '
        'DataColumn3658
        '
        Me.DataColumn3658.ColumnName = "SS"
        '
        'DataColumn3659
        '
        Me.DataColumn3659.ColumnName = "RWF"
        '
        'DataColumn3660
        '
        Me.DataColumn3660.ColumnName = "LMF"
        '
        'DataColumn3661
        '
        Me.DataColumn3661.ColumnName = "DMF"
        '
        'DataColumn3662
        '
        Me.DataColumn3662.ColumnName = "CMF"
        '
        'DataColumn3663
        '
        Me.DataColumn3663.ColumnName = "AMF"
        '
        'DataColumn3664
        '
        Me.DataColumn3664.ColumnName = "RMF"
        '
        'DataColumn3665
        '
        Me.DataColumn3665.ColumnName = "LB"
        '
        'DataColumn3666
        '
        Me.DataColumn3666.ColumnName = "SW"
        '
        'DataColumn3667
        '
        Me.DataColumn3667.ColumnName = "CB"
        '
        'DataColumn3668
        '
        Me.DataColumn3668.ColumnName = "RB"
        '
        'DataColumn3669
        '
        Me.DataColumn3669.ColumnName = "GK"
        '
        'DataColumn3670
        '
        Me.DataColumn3670.ColumnName = "Attacking_Prowess"
        Me.DataColumn3670.DataType = GetType(Integer)
        '
        'DataColumn3671
        '
        Me.DataColumn3671.ColumnName = "Ball_Control"
        Me.DataColumn3671.DataType = GetType(Integer)
        '
        'DataColumn3672
        '
        Me.DataColumn3672.ColumnName = "Dribbling"
        Me.DataColumn3672.DataType = GetType(Integer)
        '
        'DataColumn3673
        '
        Me.DataColumn3673.ColumnName = "Low_Pass"
        Me.DataColumn3673.DataType = GetType(Integer)
        '
        'DataColumn3674
        '
        Me.DataColumn3674.ColumnName = "Lofted_Pass"
        Me.DataColumn3674.DataType = GetType(Integer)
        '
        'DataColumn3675
        '
        Me.DataColumn3675.ColumnName = "Finishing"
        Me.DataColumn3675.DataType = GetType(Integer)
        '
        'DataColumn3676
        '
        Me.DataColumn3676.ColumnName = "Place_Kicking"
        Me.DataColumn3676.DataType = GetType(Integer)
        '
        'DataColumn3677
        '
        Me.DataColumn3677.ColumnName = "Controlled_Spin"
        Me.DataColumn3677.DataType = GetType(Integer)
        '
        'DataColumn3678
        '
        Me.DataColumn3678.ColumnName = "Header"
        Me.DataColumn3678.DataType = GetType(Integer)
        '
        'DataColumn3679
        '
        Me.DataColumn3679.ColumnName = "Defensive_Prowess"
        Me.DataColumn3679.DataType = GetType(Integer)
        '
        'DataColumn3680
        '
        Me.DataColumn3680.ColumnName = "Ball_Winning"
        Me.DataColumn3680.DataType = GetType(Integer)
        '
        'DataColumn3681
        '
        Me.DataColumn3681.ColumnName = "Kicking_Power"
        Me.DataColumn3681.DataType = GetType(Integer)
        '
        'DataColumn3682
        '
        Me.DataColumn3682.ColumnName = "Speed"
        Me.DataColumn3682.DataType = GetType(Integer)
        '
        'DataColumn3683
        '
        Me.DataColumn3683.ColumnName = "Explosive_Power"
        Me.DataColumn3683.DataType = GetType(Integer)
        '
        'DataColumn3684
        '
        Me.DataColumn3684.ColumnName = "Body_Balance"
        Me.DataColumn3684.DataType = GetType(Integer)
        '
        'DataColumn3685
        '
        Me.DataColumn3685.ColumnName = "Jump"
        Me.DataColumn3685.DataType = GetType(Integer)
        '
        'DataColumn3686
        '
        Me.DataColumn3686.ColumnName = "Goalkeeping"
        Me.DataColumn3686.DataType = GetType(Integer)
        '
        'DataColumn3687
        '
        Me.DataColumn3687.ColumnName = "Saving"
        Me.DataColumn3687.DataType = GetType(Integer)
        '
        'DataColumn3688
        '
        Me.DataColumn3688.ColumnName = "Tenacity"
        Me.DataColumn3688.DataType = GetType(Integer)
        '
        'DataColumn3689
        '
        Me.DataColumn3689.ColumnName = "Stamina"
        Me.DataColumn3689.DataType = GetType(Integer)
        '
        'DataColumn3690
        '
        Me.DataColumn3690.ColumnName = "Form"
        Me.DataColumn3690.DataType = GetType(Integer)
        '
        'DataColumn3691
        '
        Me.DataColumn3691.ColumnName = "Injury_Resistance"
        Me.DataColumn3691.DataType = GetType(Integer)
        '
        'DataColumn3692
        '
        Me.DataColumn3692.ColumnName = "Weak_Foot_Usage"
        Me.DataColumn3692.DataType = GetType(Integer)
        '
        'DataColumn3693
        '
        Me.DataColumn3693.ColumnName = "Weak_Foot_Accuracy"
        Me.DataColumn3693.DataType = GetType(Integer)
        '
        'DataColumn3723
        '
        Me.DataColumn3723.ColumnName = "SelNat"
        Me.DataColumn3723.DataType = GetType(Integer)
        '
        'DataColumn3724
        '
        Me.DataColumn3724.ColumnName = "Team"
        Me.DataColumn3724.DataType = GetType(Integer)
        '
        'DataColumn3725
        '
        Me.DataColumn3725.ColumnName = "Other"
        Me.DataColumn3725.DataType = GetType(Integer)
        '
        'DataColumn3726
        '
        Me.DataColumn3726.ColumnName = "Classic"
        Me.DataColumn3726.DataType = GetType(Integer)
        '
        'DataColumn3727
        '
        Me.DataColumn3727.ColumnName = "NumeroSelNat"
        '
        'DataColumn3728
        '
        Me.DataColumn3728.ColumnName = "NumeroClub"
        '
        'DataColumn3729
        '
        Me.DataColumn3729.ColumnName = "NumeroClassic"
        '
        'DataColumn3730
        '
        Me.DataColumn3730.ColumnName = "Boots"
        Me.DataColumn3730.DataType = GetType(UShort)
        '
        'DataColumn3731
        '
        Me.DataColumn3731.ColumnName = "Gloves"
        Me.DataColumn3731.DataType = GetType(Boolean)
        '
        'DataColumn3732
        '
        Me.DataColumn3732.ColumnName = "FaceSlot"
        Me.DataColumn3732.DataType = GetType(Short)
        '
        'DataColumn3733
        '
        Me.DataColumn3733.ColumnName = "HairSlot"
        Me.DataColumn3733.DataType = GetType(Short)
        '
        'DataColumn3734
        '
        Me.DataColumn3734.ColumnName = "Activation_Hair"
        Me.DataColumn3734.DataType = GetType(Short)
        '
        'DataColumn3735
        '
        Me.DataColumn3735.ColumnName = "LinkingFace"
        Me.DataColumn3735.DataType = GetType(Boolean)
        '
        'DataColumn3736
        '
        Me.DataColumn3736.ColumnName = "LinkingHair"
        Me.DataColumn3736.DataType = GetType(Boolean)
        '
        'DataColumn3737
        '
        Me.DataColumn3737.ColumnName = "FaceMode"
        '
        'DataColumn3738
        '
        Me.DataColumn3738.ColumnName = "CRonaldoDribble"
        Me.DataColumn3738.DataType = GetType(Boolean)
        '
        'DataColumn3739
        '
        Me.DataColumn3739.ColumnName = "FlipFlapDribble"
        Me.DataColumn3739.DataType = GetType(Boolean)
        '
        'DataColumn3740
        '
        Me.DataColumn3740.ColumnName = "PlayerType"
        '
        'DataColumn3741
        '
        Me.DataColumn3741.ColumnName = "Wristband"
        '
        'DataColumn3742
        '
        Me.DataColumn3742.ColumnName = "Spectacles"
        Me.DataColumn3742.DataType = GetType(Integer)
        '
        'DataColumn3743
        '
        Me.DataColumn3743.ColumnName = "Spectacles_Color"
        Me.DataColumn3743.DataType = GetType(Integer)
        '
        'DataColumn3744
        '
        Me.DataColumn3744.ColumnName = "CFBL"
        Me.DataColumn3744.DataType = GetType(Integer)
        '
        'DataColumn3745
        '
        Me.DataColumn3745.ColumnName = "WBR"
        Me.DataColumn3745.DataType = GetType(Boolean)
        '
        'DataColumn3746
        '
        Me.DataColumn3746.ColumnName = "CWBR"
        Me.DataColumn3746.DataType = GetType(Integer)
        '
        'DataColumn3747
        '
        Me.DataColumn3747.ColumnName = "WBL"
        Me.DataColumn3747.DataType = GetType(Boolean)
        '
        'DataColumn3748
        '
        Me.DataColumn3748.ColumnName = "CWBL"
        Me.DataColumn3748.DataType = GetType(Integer)
        '
        'DataColumn3749
        '
        Me.DataColumn3749.ColumnName = "UnderShort"
        Me.DataColumn3749.DataType = GetType(Boolean)
        '
        'DataColumn3750
        '
        Me.DataColumn3750.ColumnName = "ColorUnderShort"
        Me.DataColumn3750.DataType = GetType(Integer)
        '
        'DataColumn3751
        '
        Me.DataColumn3751.ColumnName = "Tape"
        Me.DataColumn3751.DataType = GetType(Boolean)
        '
        'DataColumn3752
        '
        Me.DataColumn3752.ColumnName = "UniformSocks"
        Me.DataColumn3752.DataType = GetType(Integer)
        '
        'DataColumn3753
        '
        Me.DataColumn3753.ColumnName = "UniformSleeves"
        Me.DataColumn3753.DataType = GetType(Integer)
        '
        'DataColumn3754
        '
        Me.DataColumn3754.ColumnName = "NeckLength"
        Me.DataColumn3754.DataType = GetType(Integer)
        '
        'DataColumn3755
        '
        Me.DataColumn3755.ColumnName = "NeckWidth"
        Me.DataColumn3755.DataType = GetType(Integer)
        '
        'DataColumn3756
        '
        Me.DataColumn3756.ColumnName = "ShoulderHeight"
        Me.DataColumn3756.DataType = GetType(Integer)
        '
        'DataColumn3757
        '
        Me.DataColumn3757.ColumnName = "ShoulderWidth"
        Me.DataColumn3757.DataType = GetType(Integer)
        '
        'DataColumn3758
        '
        Me.DataColumn3758.ColumnName = "Chest"
        Me.DataColumn3758.DataType = GetType(Integer)
        '
        'DataColumn3759
        '
        Me.DataColumn3759.ColumnName = "Waist"
        Me.DataColumn3759.DataType = GetType(Integer)
        '
        'DataColumn3760
        '
        Me.DataColumn3760.ColumnName = "Arm"
        Me.DataColumn3760.DataType = GetType(Integer)
        '
        'DataColumn3761
        '
        Me.DataColumn3761.ColumnName = "LegCirc"
        Me.DataColumn3761.DataType = GetType(Integer)
        '
        'DataColumn3762
        '
        Me.DataColumn3762.ColumnName = "Calf"
        Me.DataColumn3762.DataType = GetType(Integer)
        '
        'DataColumn3763
        '
        Me.DataColumn3763.ColumnName = "LegLength"
        Me.DataColumn3763.DataType = GetType(Integer)
        '
        'DataColumn3764
        '
        Me.DataColumn3764.ColumnName = "HeadLength"
        Me.DataColumn3764.DataType = GetType(Integer)
        '
        'DataColumn3765
        '
        Me.DataColumn3765.ColumnName = "HeadWidth"
        Me.DataColumn3765.DataType = GetType(Integer)
        '
        'DataColumn3766
        '
        Me.DataColumn3766.ColumnName = "HeadDepth"
        Me.DataColumn3766.DataType = GetType(Integer)
        '
        'DataColumn3767
        '
        Me.DataColumn3767.ColumnName = "SkinColor"
        Me.DataColumn3767.DataType = GetType(Integer)
        '
        'DataColumn3768
        '
        Me.DataColumn3768.ColumnName = "SkinTexture"
        Me.DataColumn3768.DataType = GetType(Integer)
        '
        'DataColumn3769
        '
        Me.DataColumn3769.ColumnName = "FaceKitserver"
        '
        'DataColumn3770
        '
        Me.DataColumn3770.ColumnName = "HairKitserver"
        '
        'DataColumn3771
        '
        Me.DataColumn3771.ColumnName = "BootKitserver"
        '
        'DataColumn3773
        '
        Me.DataColumn3773.ColumnName = "Reputation"
        Me.DataColumn3773.DataType = GetType(Short)
        '
        'DataColumn3780
        '
        Me.DataColumn3780.ColumnName = "Playing_Styles"
        Me.DataColumn3780.DataType = GetType(Short)
        '
        'DataColumn3781
        '
        Me.DataColumn3781.ColumnName = "Trickster"
        Me.DataColumn3781.DataType = GetType(Boolean)
        '
        'DataColumn3782
        '
        Me.DataColumn3782.ColumnName = "Mazing_Run"
        Me.DataColumn3782.DataType = GetType(Boolean)
        '
        'DataColumn3783
        '
        Me.DataColumn3783.ColumnName = "Speeding_Bullet"
        Me.DataColumn3783.DataType = GetType(Boolean)
        '
        'DataColumn3784
        '
        Me.DataColumn3784.ColumnName = "Incisive_Run"
        Me.DataColumn3784.DataType = GetType(Boolean)
        '
        'DataColumn3785
        '
        Me.DataColumn3785.ColumnName = "Long_Ball_Expert"
        Me.DataColumn3785.DataType = GetType(Boolean)
        '
        'DataColumn3786
        '
        Me.DataColumn3786.ColumnName = "Early_Cross"
        Me.DataColumn3786.DataType = GetType(Boolean)
        '
        'DataColumn3787
        '
        Me.DataColumn3787.ColumnName = "Long_Ranger"
        Me.DataColumn3787.DataType = GetType(Boolean)
        '
        'DataColumn3788
        '
        Me.DataColumn3788.ColumnName = "Scissors_Feint"
        Me.DataColumn3788.DataType = GetType(Boolean)
        '
        'DataColumn3789
        '
        Me.DataColumn3789.ColumnName = "Flip_Flap"
        Me.DataColumn3789.DataType = GetType(Boolean)
        '
        'DataColumn3790
        '
        Me.DataColumn3790.ColumnName = "Marseille_Turn"
        Me.DataColumn3790.DataType = GetType(Boolean)
        '
        'DataColumn3791
        '
        Me.DataColumn3791.ColumnName = "Sombrero"
        Me.DataColumn3791.DataType = GetType(Boolean)
        '
        'DataColumn3792
        '
        Me.DataColumn3792.ColumnName = "Precise_Touch"
        Me.DataColumn3792.DataType = GetType(Boolean)
        '
        'DataColumn3793
        '
        Me.DataColumn3793.ColumnName = "Long_Range_Drive"
        Me.DataColumn3793.DataType = GetType(Boolean)
        '
        'DataColumn3794
        '
        Me.DataColumn3794.ColumnName = "Knuckle_Shot"
        Me.DataColumn3794.DataType = GetType(Boolean)
        '
        'DataColumn3795
        '
        Me.DataColumn3795.ColumnName = "Acrobatic_Finishing"
        Me.DataColumn3795.DataType = GetType(Boolean)
        '
        'DataColumn3796
        '
        Me.DataColumn3796.ColumnName = "First_Time_Shot"
        Me.DataColumn3796.DataType = GetType(Boolean)
        '
        'DataColumn3797
        '
        Me.DataColumn3797.ColumnName = "One_Touch_Pass"
        Me.DataColumn3797.DataType = GetType(Boolean)
        '
        'DataColumn3798
        '
        Me.DataColumn3798.ColumnName = "Weighted_Pass"
        Me.DataColumn3798.DataType = GetType(Boolean)
        '
        'DataColumn3799
        '
        Me.DataColumn3799.ColumnName = "Pinpoint_Crossing"
        Me.DataColumn3799.DataType = GetType(Boolean)
        '
        'DataColumn3800
        '
        Me.DataColumn3800.ColumnName = "Outside_Curler"
        Me.DataColumn3800.DataType = GetType(Boolean)
        '
        'DataColumn3801
        '
        Me.DataColumn3801.ColumnName = "Low_Punt_Trajectory"
        Me.DataColumn3801.DataType = GetType(Boolean)
        '
        'DataColumn3802
        '
        Me.DataColumn3802.ColumnName = "Long_Throw"
        Me.DataColumn3802.DataType = GetType(Boolean)
        '
        'DataColumn3803
        '
        Me.DataColumn3803.ColumnName = "GK_Long_Throw"
        Me.DataColumn3803.DataType = GetType(Boolean)
        '
        'DataColumn3804
        '
        Me.DataColumn3804.ColumnName = "Man_Marking"
        Me.DataColumn3804.DataType = GetType(Boolean)
        '
        'DataColumn3805
        '
        Me.DataColumn3805.ColumnName = "Track_Back"
        Me.DataColumn3805.DataType = GetType(Boolean)
        '
        'DataColumn3806
        '
        Me.DataColumn3806.ColumnName = "Captaincy"
        Me.DataColumn3806.DataType = GetType(Boolean)
        '
        'DataColumn3807
        '
        Me.DataColumn3807.ColumnName = "Super_Sub"
        Me.DataColumn3807.DataType = GetType(Boolean)
        '
        'DataColumn3811
        '
        Me.DataColumn3811.ColumnName = "Attack_Level"
        Me.DataColumn3811.DataType = GetType(Short)
        '
        'DataColumn3812
        '
        Me.DataColumn3812.ColumnName = "Activation_Face"
        Me.DataColumn3812.DataType = GetType(Short)
        '
        'DataColumn3813
        '
        Me.DataColumn3813.ColumnName = "Untucked"
        Me.DataColumn3813.DataType = GetType(Short)
        '
        'DataColumn3814
        '
        Me.DataColumn3814.ColumnName = "Tight_kit"
        Me.DataColumn3814.DataType = GetType(Boolean)
        '
        'DataColumn3815
        '
        Me.DataColumn3815.ColumnName = "Numero_Other"
        '
        'DataColumn3816
        '
        Me.DataColumn3816.ColumnName = "Eyes_Color1"
        Me.DataColumn3816.DataType = GetType(Short)
        '
        'DataColumn3817
        '
        Me.DataColumn3817.ColumnName = "Eyes_Color2"
        Me.DataColumn3817.DataType = GetType(Short)
        '
        'DataColumn3818
        '
        Me.DataColumn3818.ColumnName = "Inners"
        Me.DataColumn3818.DataType = GetType(Short)
        '
        'DataColumn3819
        '
        Me.DataColumn3819.ColumnName = "HairMode"
        '
        'DataColumn3820
        '
        Me.DataColumn3820.ColumnName = "Beard_Type"
        Me.DataColumn3820.DataType = GetType(Short)
        '
        'DataColumn3821
        '
        Me.DataColumn3821.ColumnName = "Beard_Darkness"
        Me.DataColumn3821.DataType = GetType(Short)
        '
        'DataColumn3822
        '
        Me.DataColumn3822.ColumnName = "Wrinkles"
        Me.DataColumn3822.DataType = GetType(Short)
        '
        'DataColumn3823
        '
        Me.DataColumn3823.ColumnName = "Facial_Build"
        Me.DataColumn3823.DataType = GetType(Short)
        '
        'DataColumn3824
        '
        Me.DataColumn3824.ColumnName = "Jaw_Width_Height"
        Me.DataColumn3824.DataType = GetType(Short)
        '
        'DataColumn3825
        '
        Me.DataColumn3825.ColumnName = "Jaw_Width_Width"
        Me.DataColumn3825.DataType = GetType(Short)
        '
        'DataColumn3826
        '
        Me.DataColumn3826.ColumnName = "Cheekbone_Size"
        Me.DataColumn3826.DataType = GetType(Short)
        '
        'DataColumn3827
        '
        Me.DataColumn3827.ColumnName = "Cheek_Size"
        Me.DataColumn3827.DataType = GetType(Short)
        '
        'DataColumn3828
        '
        Me.DataColumn3828.ColumnName = "Face_Size"
        Me.DataColumn3828.DataType = GetType(Short)
        '
        'DataColumn3829
        '
        Me.DataColumn3829.ColumnName = "Face_Position"
        Me.DataColumn3829.DataType = GetType(Short)
        '
        'DataColumn3830
        '
        Me.DataColumn3830.ColumnName = "Forehead"
        Me.DataColumn3830.DataType = GetType(Short)
        '
        'DataColumn3831
        '
        Me.DataColumn3831.ColumnName = "Eyebrow_Shape"
        Me.DataColumn3831.DataType = GetType(Short)
        '
        'DataColumn3832
        '
        Me.DataColumn3832.ColumnName = "Eyebrow_Thickness"
        Me.DataColumn3832.DataType = GetType(Short)
        '
        'DataColumn3833
        '
        Me.DataColumn3833.ColumnName = "Eyebrow_Type"
        Me.DataColumn3833.DataType = GetType(Short)
        '
        'DataColumn3834
        '
        Me.DataColumn3834.ColumnName = "Brows_Angle"
        Me.DataColumn3834.DataType = GetType(Short)
        '
        'DataColumn3835
        '
        Me.DataColumn3835.ColumnName = "Brows_Height"
        Me.DataColumn3835.DataType = GetType(Short)
        '
        'DataColumn3836
        '
        Me.DataColumn3836.ColumnName = "Eyebrow_Spacing"
        Me.DataColumn3836.DataType = GetType(Short)
        '
        'DataColumn3837
        '
        Me.DataColumn3837.ColumnName = "Brow_Lenght"
        Me.DataColumn3837.DataType = GetType(Short)
        '
        'DataColumn3838
        '
        Me.DataColumn3838.ColumnName = "Brows_Depth_Forehead"
        Me.DataColumn3838.DataType = GetType(Short)
        '
        'DataColumn3839
        '
        Me.DataColumn3839.ColumnName = "Brows_Darkness"
        Me.DataColumn3839.DataType = GetType(Short)
        '
        'DataColumn3840
        '
        Me.DataColumn3840.ColumnName = "Eyes"
        Me.DataColumn3840.DataType = GetType(Short)
        '
        'DataColumn3841
        '
        Me.DataColumn3841.ColumnName = "Bottom_Eyelid"
        Me.DataColumn3841.DataType = GetType(Short)
        '
        'DataColumn3842
        '
        Me.DataColumn3842.ColumnName = "Eye_Shape"
        Me.DataColumn3842.DataType = GetType(Short)
        '
        'DataColumn3843
        '
        Me.DataColumn3843.ColumnName = "Eye_Size_Upper"
        Me.DataColumn3843.DataType = GetType(Short)
        '
        'DataColumn3844
        '
        Me.DataColumn3844.ColumnName = "Eye_Size_Lower"
        Me.DataColumn3844.DataType = GetType(Short)
        '
        'DataColumn3845
        '
        Me.DataColumn3845.ColumnName = "Eye_Width"
        Me.DataColumn3845.DataType = GetType(Short)
        '
        'DataColumn3846
        '
        Me.DataColumn3846.ColumnName = "Eye_Position_Height"
        Me.DataColumn3846.DataType = GetType(Short)
        '
        'DataColumn3847
        '
        Me.DataColumn3847.ColumnName = "Inner_Eye_Corner"
        Me.DataColumn3847.DataType = GetType(Short)
        '
        'DataColumn3848
        '
        Me.DataColumn3848.ColumnName = "Eye_Corner"
        Me.DataColumn3848.DataType = GetType(Short)
        '
        'DataColumn3849
        '
        Me.DataColumn3849.ColumnName = "Eyes_Depth"
        Me.DataColumn3849.DataType = GetType(Short)
        '
        'DataColumn3850
        '
        Me.DataColumn3850.ColumnName = "Eyes_Pupil_Size"
        Me.DataColumn3850.DataType = GetType(Short)
        '
        'DataColumn3851
        '
        Me.DataColumn3851.ColumnName = "Eye_Position_Distance"
        Me.DataColumn3851.DataType = GetType(Short)
        '
        'DataColumn3852
        '
        Me.DataColumn3852.ColumnName = "Eyes_Pupil_Position_Vertical"
        Me.DataColumn3852.DataType = GetType(Short)
        '
        'DataColumn3853
        '
        Me.DataColumn3853.ColumnName = "Eyes_Pupil_Position_Horizontal"
        Me.DataColumn3853.DataType = GetType(Short)
        '
        'DataColumn3854
        '
        Me.DataColumn3854.ColumnName = "Ear_Shape"
        Me.DataColumn3854.DataType = GetType(Short)
        '
        'DataColumn3855
        '
        Me.DataColumn3855.ColumnName = "Ears_Size_Lenght"
        Me.DataColumn3855.DataType = GetType(Short)
        '
        'DataColumn3856
        '
        Me.DataColumn3856.ColumnName = "Ears_Size_Width"
        Me.DataColumn3856.DataType = GetType(Short)
        '
        'DataColumn3857
        '
        Me.DataColumn3857.ColumnName = "Nose_Depth_Size1"
        Me.DataColumn3857.DataType = GetType(Short)
        '
        'DataColumn3858
        '
        Me.DataColumn3858.ColumnName = "Nose_Depth_Size2"
        Me.DataColumn3858.DataType = GetType(Short)
        '
        'DataColumn3859
        '
        Me.DataColumn3859.ColumnName = "Nasal_Bridge_Width_Lenght"
        Me.DataColumn3859.DataType = GetType(Short)
        '
        'DataColumn3860
        '
        Me.DataColumn3860.ColumnName = "Nasal_Bridge_Width_Width"
        Me.DataColumn3860.DataType = GetType(Short)
        '
        'DataColumn3861
        '
        Me.DataColumn3861.ColumnName = "Nasal_Bridge"
        Me.DataColumn3861.DataType = GetType(Short)
        '
        'DataColumn3862
        '
        Me.DataColumn3862.ColumnName = "Nose_Angle"
        Me.DataColumn3862.DataType = GetType(Short)
        '
        'DataColumn3863
        '
        Me.DataColumn3863.ColumnName = "Nostril_Shape_Angle"
        Me.DataColumn3863.DataType = GetType(Short)
        '
        'DataColumn3864
        '
        Me.DataColumn3864.ColumnName = "Nostril_Shape_Thickness"
        Me.DataColumn3864.DataType = GetType(Short)
        '
        'DataColumn3865
        '
        Me.DataColumn3865.ColumnName = "Nostril_Size"
        Me.DataColumn3865.DataType = GetType(Short)
        '
        'DataColumn3866
        '
        Me.DataColumn3866.ColumnName = "Mouth_Type"
        Me.DataColumn3866.DataType = GetType(Short)
        '
        'DataColumn3867
        '
        Me.DataColumn3867.ColumnName = "Mouth_Width"
        Me.DataColumn3867.DataType = GetType(Short)
        '
        'DataColumn3868
        '
        Me.DataColumn3868.ColumnName = "Mouth_Position"
        Me.DataColumn3868.DataType = GetType(Short)
        '
        'DataColumn3869
        '
        Me.DataColumn3869.ColumnName = "Mouth_Depth_Lip_Protusion"
        Me.DataColumn3869.DataType = GetType(Short)
        '
        'DataColumn3870
        '
        Me.DataColumn3870.ColumnName = "Mouth_Depth"
        Me.DataColumn3870.DataType = GetType(Short)
        '
        'DataColumn3871
        '
        Me.DataColumn3871.ColumnName = "Mouth_Upper_Lip_Thickness"
        Me.DataColumn3871.DataType = GetType(Short)
        '
        'DataColumn3872
        '
        Me.DataColumn3872.ColumnName = "Mouth_Upper_Lip_Shape"
        Me.DataColumn3872.DataType = GetType(Short)
        '
        'DataColumn3873
        '
        Me.DataColumn3873.ColumnName = "Mouth_Lower_Lip_Thickness"
        Me.DataColumn3873.DataType = GetType(Short)
        '
        'DataColumn3874
        '
        Me.DataColumn3874.ColumnName = "Mouth_Lower_Lip_Shape"
        Me.DataColumn3874.DataType = GetType(Short)
        '
        'DataColumn3875
        '
        Me.DataColumn3875.ColumnName = "Mouth_Shape"
        Me.DataColumn3875.DataType = GetType(Short)
        '
        'DataColumn3876
        '
        Me.DataColumn3876.ColumnName = "Jaw_Lenght"
        Me.DataColumn3876.DataType = GetType(Short)
        '
        'DataColumn3877
        '
        Me.DataColumn3877.ColumnName = "Jaw_Width"
        Me.DataColumn3877.DataType = GetType(Short)
        '
        'DataColumn3878
        '
        Me.DataColumn3878.ColumnName = "Jaw_Depth"
        Me.DataColumn3878.DataType = GetType(Short)
        '
        'DataColumn3879
        '
        Me.DataColumn3879.ColumnName = "Hair_Color1_R"
        Me.DataColumn3879.DataType = GetType(UShort)
        '
        'DataColumn3880
        '
        Me.DataColumn3880.ColumnName = "Hair_Color2_G"
        Me.DataColumn3880.DataType = GetType(UShort)
        '
        'DataColumn3881
        '
        Me.DataColumn3881.ColumnName = "Hair_Color3_B"
        Me.DataColumn3881.DataType = GetType(UShort)
        '
        'DataColumn3882
        '
        Me.DataColumn3882.Caption = "Accessory_Hair_Color1_R"
        Me.DataColumn3882.ColumnName = "Accessory_Hair_Color1_R"
        Me.DataColumn3882.DataType = GetType(UShort)
        '
        'DataColumn3883
        '
        Me.DataColumn3883.ColumnName = "Accessory_Hair_Color2_G"
        Me.DataColumn3883.DataType = GetType(UShort)
        '
        'DataColumn3884
        '
        Me.DataColumn3884.ColumnName = "Accessory_Hair_Color3_B"
        Me.DataColumn3884.DataType = GetType(UShort)
        '
        'DataColumn3885
        '
        Me.DataColumn3885.ColumnName = "Beard_Color1_R"
        Me.DataColumn3885.DataType = GetType(UShort)
        '
        'DataColumn3886
        '
        Me.DataColumn3886.ColumnName = "Beard_Color2_G"
        Me.DataColumn3886.DataType = GetType(UShort)
        '
        'DataColumn3887
        '
        Me.DataColumn3887.ColumnName = "Beard_Color3_B"
        Me.DataColumn3887.DataType = GetType(UShort)
        '
        'DataColumn3888
        '
        Me.DataColumn3888.ColumnName = "Eyebrow_Color1_R"
        Me.DataColumn3888.DataType = GetType(UShort)
        '
        'DataColumn3889
        '
        Me.DataColumn3889.ColumnName = "Eyebrow_Color2_G"
        Me.DataColumn3889.DataType = GetType(UShort)
        '
        'DataColumn3890
        '
        Me.DataColumn3890.ColumnName = "Eyebrow_Color3_B"
        Me.DataColumn3890.DataType = GetType(UShort)
        '
        'DataColumn3891
        '
        Me.DataColumn3891.ColumnName = "Fake_ID"
        Me.DataColumn3891.DataType = GetType(UInteger)
        '
        'DataColumn3892
        '
        Me.DataColumn3892.ColumnName = "First_ID"
        Me.DataColumn3892.DataType = GetType(UInteger)
        '
        'DataColumn3893
        '
        Me.DataColumn3893.ColumnName = "CF"
        '
        'DataColumn3894
        '
        Me.DataColumn3894.ColumnName = "LWF"
        '
        'DataColumn3911
        '
        Me.DataColumn3911.ColumnName = "Jaw_Neck_Line"
        Me.DataColumn3911.DataType = GetType(Integer)
        '
        'DataColumn3912
        '
        Me.DataColumn3912.ColumnName = "Japanese_Name"
        '
        'DataColumn3706
        '
        Me.DataColumn3706.ColumnName = "Edited"
        Me.DataColumn3706.DataType = GetType(Boolean)
        '
    End Sub

End Class
