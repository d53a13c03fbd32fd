Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        '
        'DataColumn2340
        '
        Me.DataColumn2340.ColumnName = "PlAwayShort_Num_Pos_UD"
        Me.DataColumn2340.DataType = GetType(Short)
        '
        'DataColumn2341
        '
        Me.DataColumn2341.ColumnName = "PlAway_Font_Pos"
        Me.DataColumn2341.DataType = GetType(Short)
        '
        'DataColumn2342
        '
        Me.DataColumn2342.ColumnName = "PlAway_Font_Size"
        Me.DataColumn2342.DataType = GetType(Short)
        '
        'DataColumn2343
        '
        Me.DataColumn2343.ColumnName = "PlAway_Tecfit"
        Me.DataColumn2343.DataType = GetType(Short)
        '
        'DataColumn2364
        '
        Me.DataColumn2364.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn2365
        '
        Me.DataColumn2365.ColumnName = "TeamName_Turkish"
        '
        'DataColumn2366
        '
        Me.DataColumn2366.ColumnName = "TeamName_Unk"
        '
        'DataColumn2300
        '
        Me.DataColumn2300.ColumnName = "ID_Formation"
        Me.DataColumn2300.DataType = GetType(UInteger)
        '
        'DataColumn2164
        '
        Me.DataColumn2164.ColumnName = "GKHomeFront_Num_Size"
        Me.DataColumn2164.DataType = GetType(Short)
        '
        'DataColumn2165
        '
        Me.DataColumn2165.ColumnName = "PlHomeFront_Num_Size"
        Me.DataColumn2165.DataType = GetType(Short)
        '
        'DataColumn2166
        '
        Me.DataColumn2166.ColumnName = "GKAwayFront_Num_Size"
        Me.DataColumn2166.DataType = GetType(Short)
        '
        'DataColumn2167
        '
        Me.DataColumn2167.ColumnName = "PlAwayFront_Num_Size"
        Me.DataColumn2167.DataType = GetType(Short)
        '
        'DataColumn2168
        '
        Me.DataColumn2168.ColumnName = "GKHomeShortColor"
        '
        'DataColumn2169
        '
        Me.DataColumn2169.ColumnName = "PlHomeShortColor"
        '
        'DataColumn2170
        '
        Me.DataColumn2170.ColumnName = "GKAwayShortColor"
        '
        'DataColumn2171
        '
        Me.DataColumn2171.ColumnName = "PlAwayShortColor"
        '
        'DataColumn2172
        '
        Me.DataColumn2172.ColumnName = "GKHomeSocksColor"
        '
        'DataColumn2173
        '
        Me.DataColumn2173.ColumnName = "PlHomeSocksColor"
        '
        'DataColumn2174
        '
        Me.DataColumn2174.ColumnName = "GKAwaySocksColor"
        '
        'DataColumn2175
        '
        Me.DataColumn2175.ColumnName = "PlAwaySocksColor"
        '
        'DataColumn2176
        '
        Me.DataColumn2176.ColumnName = "GKHomeSecondShirtColor"
        '
        'DataColumn2177
        '
        Me.DataColumn2177.ColumnName = "PlHomeSecondShirtColor"
        '
        'DataColumn2178
        '
        Me.DataColumn2178.ColumnName = "GKAwaySecondShirtColor"
        '
        'DataColumn2179
        '
        Me.DataColumn2179.ColumnName = "PlAwaySecondShirtColor"
        '
        'DataColumn2180
        '
        Me.DataColumn2180.ColumnName = "GKHome_Icon_Form"
        Me.DataColumn2180.DataType = GetType(Short)
        '
        'DataColumn2181
        '
        Me.DataColumn2181.ColumnName = "PlHome_Icon_Form"
        Me.DataColumn2181.DataType = GetType(Short)
        '
        'DataColumn2182
        '
        Me.DataColumn2182.ColumnName = "GKAway_Icon_Form"
        Me.DataColumn2182.DataType = GetType(Short)
        '
        'DataColumn2183
        '
        Me.DataColumn2183.ColumnName = "PlAway_Icon_Form"
        Me.DataColumn2183.DataType = GetType(Short)
        '
        'DataColumn2184
        '
        Me.DataColumn2184.ColumnName = "GKHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2184.DataType = GetType(Short)
        '
        'DataColumn2185
        '
        Me.DataColumn2185.ColumnName = "GKHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2185.DataType = GetType(Short)
        '
        'DataColumn2186
        '
        Me.DataColumn2186.ColumnName = "GKHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2186.DataType = GetType(Short)
        '
        'DataColumn2187
        '
        Me.DataColumn2187.ColumnName = "GKHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2187.DataType = GetType(Short)
        '
        'DataColumn2188
        '
        Me.DataColumn2188.ColumnName = "PlHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2188.DataType = GetType(Short)
        '
        'DataColumn2189
        '
        Me.DataColumn2189.ColumnName = "PlHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2189.DataType = GetType(Short)
        '
        'DataColumn2190
        '
        Me.DataColumn2190.ColumnName = "PlHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2190.DataType = GetType(Short)
        '
        'DataColumn2191
        '
        Me.DataColumn2191.ColumnName = "PlHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2191.DataType = GetType(Short)
        '
        'DataColumn2192
        '
        Me.DataColumn2192.ColumnName = "GKAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2192.DataType = GetType(Short)
        '
        'DataColumn2193
        '
        Me.DataColumn2193.ColumnName = "GKAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2193.DataType = GetType(Short)
        '
        'DataColumn2194
        '
        Me.DataColumn2194.ColumnName = "GKAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2194.DataType = GetType(Short)
        '
        'DataColumn2195
        '
        Me.DataColumn2195.ColumnName = "GKAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2195.DataType = GetType(Short)
        '
        'DataColumn2196
        '
        Me.DataColumn2196.ColumnName = "PlAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2196.DataType = GetType(Short)
        '
        'DataColumn2197
        '
        Me.DataColumn2197.ColumnName = "PlAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2197.DataType = GetType(Short)
        '
        'DataColumn2198
        '
        Me.DataColumn2198.ColumnName = "PlAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2198.DataType = GetType(Short)
        '
        'DataColumn2199
        '
        Me.DataColumn2199.ColumnName = "PlAway_Short_Sleeve_Badge_Right_Pos"
        '
        'DataColumn4051
        '
        Me.DataColumn4051.ColumnName = "Order_Base"
        Me.DataColumn4051.DataType = GetType(Short)
        '
        'TableFormationTmpOF1_2011
        '
        Me.TableFormationTmpOF1_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn75, Me.DataColumn76, Me.DataColumn77, Me.DataColumn78, Me.DataColumn79, Me.DataColumn80, Me.DataColumn81, Me.DataColumn82, Me.DataColumn83, Me.DataColumn84, Me.DataColumn85, Me.DataColumn86, Me.DataColumn87, Me.DataColumn88, Me.DataColumn89, Me.DataColumn90, Me.DataColumn611, Me.DataColumn612, Me.DataColumn615, Me.DataColumn616, Me.DataColumn617, Me.DataColumn618, Me.DataColumn619, Me.DataColumn620, Me.DataColumn621, Me.DataColumn622, Me.DataColumn623, Me.DataColumn624, Me.DataColumn625, Me.DataColumn626, Me.DataColumn1014, Me.DataColumn3426, Me.DataColumn3427, Me.DataColumn3428, Me.DataColumn3429, Me.DataColumn3430, Me.DataColumn3431, Me.DataColumn3432})
        Me.TableFormationTmpOF1_2011.TableName = "TableFormationTmpOF1_2011"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Nom"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "N°"
        Me.DataColumn3.DataType = GetType(Short)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "IDJoueur"
        Me.DataColumn4.DataType = GetType(UInteger)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Index"
        Me.DataColumn5.DataType = GetType(Short)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "IDLigne"
        Me.DataColumn6.DataType = GetType(Short)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "PositionEnre"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "PlayerPositionX"
        Me.DataColumn8.DataType = GetType(Short)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "PlayerPositionY"
        Me.DataColumn9.DataType = GetType(Short)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "PlayerPosition"
        Me.DataColumn10.DataType = GetType(Short)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "AttackArrow"
        Me.DataColumn11.DataType = GetType(Short)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Defence"
        Me.DataColumn12.DataType = GetType(Short)
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Marking"
        Me.DataColumn13.DataType = GetType(Short)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "PlayerPositionXPA"
        Me.DataColumn14.DataType = GetType(Short)
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "PlayerPositionYPA"
        Me.DataColumn15.DataType = GetType(Short)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "PlayerPositionPA"
        Me.DataColumn16.DataType = GetType(Short)
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "AttackArrowPA"
        Me.DataColumn17.DataType = GetType(Short)
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "DefencePA"
        Me.DataColumn18.DataType = GetType(Short)
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "MarkingPA"
        Me.DataColumn19.DataType = GetType(Short)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "PlayerPositionXPB"
        Me.DataColumn20.DataType = GetType(Short)
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "PlayerPositionYPB"
        Me.DataColumn21.DataType = GetType(Short)
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "PlayerPositionPB"
        Me.DataColumn22.DataType = GetType(Short)
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "AttackArrowPB"
        Me.DataColumn23.DataType = GetType(Short)
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "DefencePB"
        Me.DataColumn24.DataType = GetType(Short)
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "MarkingPB"
        Me.DataColumn25.DataType = GetType(Short)
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "FKL"
        Me.DataColumn26.DataType = GetType(Short)
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "FKS"
        Me.DataColumn27.DataType = GetType(Short)
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "FK2"
        Me.DataColumn28.DataType = GetType(Short)
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "CKL"
        Me.DataColumn29.DataType = GetType(Short)
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "CKR"
        Me.DataColumn30.DataType = GetType(Short)
        '
        'DataColumn75
        '
        Me.DataColumn75.ColumnName = "Pen"
        Me.DataColumn75.DataType = GetType(Short)
        '
        'DataColumn76
        '
        Me.DataColumn76.ColumnName = "Cap"
        Me.DataColumn76.DataType = GetType(Short)
        '
        'DataColumn77
        '
        Me.DataColumn77.ColumnName = "GamePlanB"
        Me.DataColumn77.DataType = GetType(Short)
        '
        'DataColumn78
        '
        Me.DataColumn78.ColumnName = "GamePlanA"
        Me.DataColumn78.DataType = GetType(Short)
        '
        'DataColumn79
        '
        Me.DataColumn79.ColumnName = "GamePlanX"
        Me.DataColumn79.DataType = GetType(Short)
        '
        'DataColumn80
        '
        Me.DataColumn80.ColumnName = "GamePlanY"
        Me.DataColumn80.DataType = GetType(Short)
        '
        'DataColumn81
        '
        Me.DataColumn81.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn81.DataType = GetType(Short)
        '
        'DataColumn82
        '
        Me.DataColumn82.ColumnName = "ModifierPlanJeu"
        Me.DataColumn82.DataType = GetType(Short)
        '
        'DataColumn83
        '
        Me.DataColumn83.ColumnName = "ChgtAD"
        Me.DataColumn83.DataType = GetType(Short)
        '
        'DataColumn84
        '
        Me.DataColumn84.ColumnName = "LigneArriereN"
        Me.DataColumn84.DataType = GetType(Short)
        '
        'DataColumn85
        '
        Me.DataColumn85.ColumnName = "HorsJeuN"
        Me.DataColumn85.DataType = GetType(Short)
        '
        'DataColumn86
        '
        Me.DataColumn86.ColumnName = "LigneArriereA"
        Me.DataColumn86.DataType = GetType(Short)
        '
        'DataColumn87
        '
        Me.DataColumn87.ColumnName = "HorsJeuA"
        Me.DataColumn87.DataType = GetType(Short)
        '
        'DataColumn88
        '
        Me.DataColumn88.ColumnName = "LigneArriereB"
        Me.DataColumn88.DataType = GetType(Short)
        '
        'DataColumn89
        '
        Me.DataColumn89.ColumnName = "HorsJeuB"
        Me.DataColumn89.DataType = GetType(Short)
        '
        'DataColumn90
        '
        Me.DataColumn90.ColumnName = "OverlapCB"
        Me.DataColumn90.DataType = GetType(Short)
        '
        'DataColumn611
        '
        Me.DataColumn611.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn611.DataType = GetType(Short)
        '
        'DataColumn612
        '
        Me.DataColumn612.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn612.DataType = GetType(Short)
        '
        'DataColumn615
        '
        Me.DataColumn615.ColumnName = "GK"
        '
        'DataColumn616
        '
        Me.DataColumn616.ColumnName = "SWP"
        '
        'DataColumn617
        '
        Me.DataColumn617.ColumnName = "CB"
        '
        'DataColumn618
        '
        Me.DataColumn618.ColumnName = "SB"
        '
        'DataColumn619
        '
        Me.DataColumn619.ColumnName = "DMF"
        '
        'DataColumn620
        '
        Me.DataColumn620.ColumnName = "WB"
        '
        'DataColumn621
        '
        Me.DataColumn621.ColumnName = "CMF"
        '
        'DataColumn622
        '
        Me.DataColumn622.ColumnName = "SMF"
        '
        'DataColumn623
        '
        Me.DataColumn623.ColumnName = "AMF"
        '
        'DataColumn624
        '
        Me.DataColumn624.ColumnName = "WF"
        '
        'DataColumn625
        '
        Me.DataColumn625.ColumnName = "SS"
        '
        'DataColumn626
        '
        Me.DataColumn626.ColumnName = "CF"
        '
        'DataColumn1014
        '
        Me.DataColumn1014.ColumnName = "PlayerOrder"
        Me.DataColumn1014.DataType = GetType(Short)
        '
        'DataColumn3426
        '
        Me.DataColumn3426.ColumnName = "PlayerSupport"
        Me.DataColumn3426.DataType = GetType(Integer)
        '
        'DataColumn3427
        '
        Me.DataColumn3427.ColumnName = "SupportRange"
        Me.DataColumn3427.DataType = GetType(Integer)
        '
        'DataColumn3428
        '
        Me.DataColumn3428.ColumnName = "PositionSwitch"
        Me.DataColumn3428.DataType = GetType(Integer)
        '
        'DataColumn3429
        '
        Me.DataColumn3429.ColumnName = "AttackingStyle"
        Me.DataColumn3429.DataType = GetType(Integer)
        '
        'DataColumn3430
        '
        Me.DataColumn3430.ColumnName = "Pressing"
        Me.DataColumn3430.DataType = GetType(Integer)
        '
        'DataColumn3431
        '
        Me.DataColumn3431.ColumnName = "DefensiveLine"
        Me.DataColumn3431.DataType = GetType(Integer)
        '
        'DataColumn3432
        '
        Me.DataColumn3432.ColumnName = "Compactness"
        Me.DataColumn3432.DataType = GetType(Integer)
        '
        'TableFormationTmp_OF2_2011
        '
        Me.TableFormationTmp_OF2_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn91, Me.DataColumn92, Me.DataColumn93, Me.DataColumn94, Me.DataColumn95, Me.DataColumn96, Me.DataColumn97, Me.DataColumn98, Me.DataColumn99, Me.DataColumn100, Me.DataColumn101, Me.DataColumn102, Me.DataColumn103, Me.DataColumn104, Me.DataColumn105, Me.DataColumn106, Me.DataColumn107, Me.DataColumn198, Me.DataColumn199, Me.DataColumn200, Me.DataColumn201, Me.DataColumn202, Me.DataColumn203, Me.DataColumn204, Me.DataColumn205, Me.DataColumn206, Me.DataColumn207, Me.DataColumn208, Me.DataColumn209, Me.DataColumn210, Me.DataColumn275, Me.DataColumn276, Me.DataColumn277, Me.DataColumn278, Me.DataColumn279, Me.DataColumn280, Me.DataColumn281, Me.DataColumn282, Me.DataColumn283, Me.DataColumn284, Me.DataColumn285, Me.DataColumn286, Me.DataColumn287, Me.DataColumn288, Me.DataColumn289, Me.DataColumn613, Me.DataColumn614, Me.DataColumn627, Me.DataColumn628, Me.DataColumn629, Me.DataColumn630, Me.DataColumn631, Me.DataColumn632, Me.DataColumn633, Me.DataColumn634, Me.DataColumn635, Me.DataColumn636, Me.DataColumn637, Me.DataColumn638, Me.DataColumn1015, Me.DataColumn3416, Me.DataColumn3417, Me.DataColumn3418, Me.DataColumn3419, Me.DataColumn3420, Me.DataColumn3421, Me.DataColumn3422, Me.DataColumn3423, Me.DataColumn3424, Me.DataColumn3425})
        Me.TableFormationTmp_OF2_2011.TableName = "TableFormationTmp_OF2_2011"
        '
        'DataColumn91
        '
        Me.DataColumn91.ColumnName = "Nom"
        '
        'DataColumn92
        '
        Me.DataColumn92.ColumnName = "N°"
        Me.DataColumn92.DataType = GetType(Short)
        '
        'DataColumn93
        '
        Me.DataColumn93.ColumnName = "IDJoueur"
        Me.DataColumn93.DataType = GetType(UInteger)
        '
        'DataColumn94
        '
        Me.DataColumn94.ColumnName = "Index"
        Me.DataColumn94.DataType = GetType(Short)
        '
        'DataColumn95
        '
        Me.DataColumn95.ColumnName = "IDLigne"
        Me.DataColumn95.DataType = GetType(Short)
        '
        'DataColumn96
        '
        Me.DataColumn96.ColumnName = "PositionEnre"
        '
        'DataColumn97
        '
        Me.DataColumn97.ColumnName = "PlayerPositionX"
        Me.DataColumn97.DataType = GetType(Short)
        '
        'DataColumn98
        '
        Me.DataColumn98.ColumnName = "PlayerPositionY"
        Me.DataColumn98.DataType = GetType(Short)
        '
        'DataColumn99
        '
        Me.DataColumn99.ColumnName = "PlayerPosition"
        Me.DataColumn99.DataType = GetType(Short)
        '
        'DataColumn100
        '
        Me.DataColumn100.ColumnName = "AttackArrow"
        Me.DataColumn100.DataType = GetType(Short)
        '
        'DataColumn101
        '
        Me.DataColumn101.ColumnName = "Defence"
        Me.DataColumn101.DataType = GetType(Short)
        '
        'DataColumn102
        '
        Me.DataColumn102.ColumnName = "Marking"
        Me.DataColumn102.DataType = GetType(Short)
        '
        'DataColumn103
        '
        Me.DataColumn103.ColumnName = "PlayerPositionXPA"
        Me.DataColumn103.DataType = GetType(Short)
        '
        'DataColumn104
        '
        Me.DataColumn104.ColumnName = "PlayerPositionYPA"
        Me.DataColumn104.DataType = GetType(Short)
        '
        'DataColumn105
        '
        Me.DataColumn105.ColumnName = "PlayerPositionPA"
        Me.DataColumn105.DataType = GetType(Short)
        '
        'DataColumn106
        '
        Me.DataColumn106.ColumnName = "AttackArrowPA"
        Me.DataColumn106.DataType = GetType(Short)
        '
        'DataColumn107
        '
        Me.DataColumn107.ColumnName = "DefencePA"
        Me.DataColumn107.DataType = GetType(Short)
        '
        'DataColumn198
        '
        Me.DataColumn198.ColumnName = "MarkingPA"
        Me.DataColumn198.DataType = GetType(Short)
        '
        'DataColumn199
        '
        Me.DataColumn199.ColumnName = "PlayerPositionXPB"
        Me.DataColumn199.DataType = GetType(Short)
        '
        'DataColumn200
        '
        Me.DataColumn200.ColumnName = "PlayerPositionYPB"
        Me.DataColumn200.DataType = GetType(Short)
        '
        'DataColumn201
        '
        Me.DataColumn201.ColumnName = "PlayerPositionPB"
        Me.DataColumn201.DataType = GetType(Short)
        '
        'DataColumn202
        '
        Me.DataColumn202.ColumnName = "AttackArrowPB"
        Me.DataColumn202.DataType = GetType(Short)
        '
        'DataColumn203
        '
        Me.DataColumn203.ColumnName = "DefencePB"
        Me.DataColumn203.DataType = GetType(Short)
        '
        'DataColumn204
        '
        Me.DataColumn204.ColumnName = "MarkingPB"
        Me.DataColumn204.DataType = GetType(Short)
        '
        'DataColumn205
        '
        Me.DataColumn205.ColumnName = "FKL"
        Me.DataColumn205.DataType = GetType(Short)
        '
        'DataColumn206
        '
        Me.DataColumn206.ColumnName = "FKS"
        Me.DataColumn206.DataType = GetType(Short)
        '
        'DataColumn207
        '
        Me.DataColumn207.ColumnName = "FK2"
        Me.DataColumn207.DataType = GetType(Short)
        '
        'DataColumn208
        '
        Me.DataColumn208.ColumnName = "CKL"
        Me.DataColumn208.DataType = GetType(Short)
        '
        'DataColumn209
        '
        Me.DataColumn209.ColumnName = "CKR"
        Me.DataColumn209.DataType = GetType(Short)
        '
        'DataColumn210
        '
        Me.DataColumn210.ColumnName = "Pen"
        Me.DataColumn210.DataType = GetType(Short)
        '
        'DataColumn275
        '
        Me.DataColumn275.ColumnName = "Cap"
        Me.DataColumn275.DataType = GetType(Short)
        '
        'DataColumn276
        '
        Me.DataColumn276.ColumnName = "GamePlanB"
        Me.DataColumn276.DataType = GetType(Short)
        '
        'DataColumn277
        '
        Me.DataColumn277.ColumnName = "GamePlanA"
        Me.DataColumn277.DataType = GetType(Short)
        '
        'DataColumn278
        '
        Me.DataColumn278.ColumnName = "GamePlanX"
        Me.DataColumn278.DataType = GetType(Short)
        '
        'DataColumn279
        '
        Me.DataColumn279.ColumnName = "GamePlanY"
        Me.DataColumn279.DataType = GetType(Short)
        '
        'DataColumn280
        '
        Me.DataColumn280.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn280.DataType = GetType(Short)
        '
        'DataColumn281
        '
        Me.DataColumn281.ColumnName = "ModifierPlanJeu"
        Me.DataColumn281.DataType = GetType(Short)
        '
        'DataColumn282
        '
        Me.DataColumn282.ColumnName = "ChgtAD"
        Me.DataColumn282.DataType = GetType(Short)
        '
        'DataColumn283
        '
        Me.DataColumn283.ColumnName = "LigneArriereN"
        Me.DataColumn283.DataType = GetType(Short)
        '
        'DataColumn284
        '
        Me.DataColumn284.ColumnName = "HorsJeuN"
        Me.DataColumn284.DataType = GetType(Short)
        '
        'DataColumn285
        '
        Me.DataColumn285.ColumnName = "LigneArriereA"
        Me.DataColumn285.DataType = GetType(Short)
        '
        'DataColumn286
        '
        Me.DataColumn286.ColumnName = "HorsJeuA"
        Me.DataColumn286.DataType = GetType(Short)
        '
        'DataColumn287
        '
        Me.DataColumn287.ColumnName = "LigneArriereB"
        Me.DataColumn287.DataType = GetType(Short)
        '
        'DataColumn288
        '
        Me.DataColumn288.ColumnName = "HorsJeuB"
        Me.DataColumn288.DataType = GetType(Short)
        '
        'DataColumn289
        '
        Me.DataColumn289.ColumnName = "OverlapCB"
        Me.DataColumn289.DataType = GetType(Short)
        '
        'DataColumn613
        '
        Me.DataColumn613.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn613.DataType = GetType(Short)
        '
        'DataColumn614
        '
        Me.DataColumn614.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn614.DataType = GetType(Short)
        '
        'DataColumn627
        '
        Me.DataColumn627.ColumnName = "GK"
        '
        'DataColumn628
        '
        Me.DataColumn628.ColumnName = "SWP"
        '
        'DataColumn629
        '
        Me.DataColumn629.ColumnName = "CB"
        '
        'DataColumn630
        '
        Me.DataColumn630.ColumnName = "SB"
        '
        'DataColumn631
        '
        Me.DataColumn631.ColumnName = "DMF"
        '
        'DataColumn632
        '
        Me.DataColumn632.ColumnName = "WB"
        '
        'DataColumn633
        '
        Me.DataColumn633.ColumnName = "CMF"
        '
        'DataColumn634
        '
        Me.DataColumn634.ColumnName = "SMF"
        '
        'DataColumn635
        '
        Me.DataColumn635.ColumnName = "AMF"
        '
        'DataColumn636
        '
        Me.DataColumn636.ColumnName = "WF"
        '
        'DataColumn637
        '
        Me.DataColumn637.ColumnName = "SS"
        '
        'DataColumn638
        '
        Me.DataColumn638.ColumnName = "CF"
        '
        'DataColumn1015
        '
        Me.DataColumn1015.ColumnName = "PlayerOrder"
        Me.DataColumn1015.DataType = GetType(Short)
        '
        'DataColumn3416
        '
        Me.DataColumn3416.ColumnName = "RelinkID"
        '
        'DataColumn3417
        '
        Me.DataColumn3417.ColumnName = "ActivCL"
        '
        'DataColumn3418
        '
        Me.DataColumn3418.ColumnName = "PlayerSupport"
        Me.DataColumn3418.DataType = GetType(Integer)
        '
        'DataColumn3419
        '
        Me.DataColumn3419.ColumnName = "SupportRange"
        Me.DataColumn3419.DataType = GetType(Integer)
        '
        'DataColumn3420
        '
        Me.DataColumn3420.ColumnName = "PositionSwitch"
        Me.DataColumn3420.DataType = GetType(Integer)
        '
        'DataColumn3421
        '
        Me.DataColumn3421.ColumnName = "AttackingStyle"
        Me.DataColumn3421.DataType = GetType(Integer)
        '
        'DataColumn3422
        '
        Me.DataColumn3422.ColumnName = "Pressing"
        Me.DataColumn3422.DataType = GetType(Integer)
        '
        'DataColumn3423
        '
        Me.DataColumn3423.ColumnName = "DefensiveLine"
        Me.DataColumn3423.DataType = GetType(Integer)
        '
        'DataColumn3424
        '
        Me.DataColumn3424.ColumnName = "Compactness"
        Me.DataColumn3424.DataType = GetType(Integer)
        '
        'DataColumn3425
        '
        Me.DataColumn3425.ColumnName = "DefensiveStrategy"
        Me.DataColumn3425.DataType = GetType(Integer)
        '
        'TableFormationListPlayer_2011
        '
        Me.TableFormationListPlayer_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn290, Me.DataColumn291, Me.DataColumn292, Me.DataColumn1005})
        Me.TableFormationListPlayer_2011.TableName = "TableFormationListPlayer_2011"
        '
        'DataColumn290
        '
        Me.DataColumn290.ColumnName = "IDJoueur"
        '
        'DataColumn291
        '
        Me.DataColumn291.ColumnName = "Index"
        '
        'DataColumn292
        '
        Me.DataColumn292.ColumnName = "IDLigne"
        Me.DataColumn292.DataType = GetType(Short)
        '
        'DataColumn1005
        '
        Me.DataColumn1005.ColumnName = "N°"
        '
        'TableNationalite
        '
        Me.TableNationalite.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn293, Me.DataColumn294, Me.DataColumn1078, Me.DataColumn2158, Me.DataColumn2159, Me.DataColumn2160})
        Me.TableNationalite.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"ID"}, True)})
        Me.TableNationalite.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn293}
        Me.TableNationalite.TableName = "TableNationalite"
        '
        'DataColumn293
        '
        Me.DataColumn293.AllowDBNull = False
        Me.DataColumn293.ColumnName = "ID"
        Me.DataColumn293.DataType = GetType(UShort)
        '
        'DataColumn294
        '
        Me.DataColumn294.ColumnName = "Nationalite"
        '
        'DataColumn1078
        '
        Me.DataColumn1078.ColumnName = "ID2"
        Me.DataColumn1078.DataType = GetType(UShort)
        '
        'DataColumn2158
        '
        Me.DataColumn2158.ColumnName = "Nationalite_PSD"
        '
        'DataColumn2159
        '
        Me.DataColumn2159.ColumnName = "Flag_PSD"
        '
        'DataColumn2160
        '
        Me.DataColumn2160.ColumnName = "Index"
        Me.DataColumn2160.DataType = GetType(Short)
        '
        'TableChants
        '
        Me.TableChants.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn606, Me.DataColumn607, Me.DataColumn639, Me.DataColumn1718, Me.DataColumn1719})
        Me.TableChants.TableName = "TableChants"
        '
        'DataColumn606
        '
        Me.DataColumn606.ColumnName = "ID"
        '
        'DataColumn607
        '
        Me.DataColumn607.ColumnName = "Slot"
        '
        'DataColumn639
        '
        Me.DataColumn639.ColumnName = "DefaultTeam"
        '
        'DataColumn1718
        '
        Me.DataColumn1718.ColumnName = "Pattern_Slot"
        '
        'DataColumn1719
        '
        Me.DataColumn1719.ColumnName = "Pattern_Teams"
        '
        'TableLogos
        '
        Me.TableLogos.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn996, Me.DataColumn997})
        Me.TableLogos.TableName = "TableLogos"
        '
        'DataColumn996
        '
        Me.DataColumn996.ColumnName = "ID"
        Me.DataColumn996.DataType = GetType(Integer)
        '
        'DataColumn997
        '
        Me.DataColumn997.ColumnName = "Slot"
        Me.DataColumn997.DataType = GetType(Short)
        '
        'TableIDPlayers
        '
        Me.TableIDPlayers.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1000, Me.DataColumn1001, Me.DataColumn1715, Me.DataColumn1716, Me.DataColumn1739})
        Me.TableIDPlayers.TableName = "TableIDPlayers"
        '
        'DataColumn1000
        '
        Me.DataColumn1000.ColumnName = "Index"
        Me.DataColumn1000.DataType = GetType(Integer)
        '
        'DataColumn1001
        '
        Me.DataColumn1001.ColumnName = "ID"
        Me.DataColumn1001.DataType = GetType(Integer)
        '
        'DataColumn1715
        '
        Me.DataColumn1715.ColumnName = "Name"
        '
        'DataColumn1716
        '
        Me.DataColumn1716.ColumnName = "Real_Name"
        '
        'DataColumn1739
        '
        Me.DataColumn1739.ColumnName = "Nationality"
        '
        'TableIDTeams
        '
        Me.TableIDTeams.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn998, Me.DataColumn999})
        Me.TableIDTeams.TableName = "TableIDTeams"
        '
        'DataColumn998
        '
        Me.DataColumn998.ColumnName = "ID"
        Me.DataColumn998.DataType = GetType(Integer)
        '
        'DataColumn999
        '
        Me.DataColumn999.ColumnName = "Name"
        '
        'TableXls
        '
        Me.TableXls.TableName = "TableXls"
        '
        'TableCallnames
        '
        Me.TableCallnames.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1007, Me.DataColumn1008, Me.DataColumn1081, Me.DataColumn1082, Me.DataColumn1083, Me.DataColumn1084, Me.DataColumn1085, Me.DataColumn1086, Me.DataColumn1144})
        Me.TableCallnames.TableName = "TableCallnames"
        '
        'DataColumn1007
        '
        Me.DataColumn1007.ColumnName = "Value"
        Me.DataColumn1007.DataType = GetType(UInteger)
        '
        'DataColumn1008
        '
        Me.DataColumn1008.ColumnName = "Callname"
        '
        'DataColumn1081
        '
        Me.DataColumn1081.ColumnName = "Slot1"
        Me.DataColumn1081.DataType = GetType(UInteger)
        '
        'DataColumn1082
        '
        Me.DataColumn1082.ColumnName = "Slot2"
        Me.DataColumn1082.DataType = GetType(UInteger)
        '
        'DataColumn1083
        '
        Me.DataColumn1083.ColumnName = "Slot3"
        Me.DataColumn1083.DataType = GetType(UInteger)
        '
        'DataColumn1084
        '
        Me.DataColumn1084.ColumnName = "Slot4"
        Me.DataColumn1084.DataType = GetType(UInteger)
        '
        'DataColumn1085
        '
        Me.DataColumn1085.ColumnName = "Slot5"
        Me.DataColumn1085.DataType = GetType(UInteger)
        '
        'DataColumn1086
        '
        Me.DataColumn1086.ColumnName = "Slot6"
        Me.DataColumn1086.DataType = GetType(UInteger)
        '
        'DataColumn1144
        '
        Me.DataColumn1144.ColumnName = "ID"
        Me.DataColumn1144.DataType = GetType(UInteger)
        '
        'tableFMtoPES
        '
        Me.tableFMtoPES.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1054, Me.DataColumn1055, Me.DataColumn1056, Me.DataColumn1057, Me.DataColumn1058, Me.DataColumn1061, Me.DataColumn1062, Me.DataColumn1063, Me.DataColumn1064, Me.DataColumn1065, Me.DataColumn1066, Me.DataColumn1067, Me.DataColumn1068, Me.DataColumn1069, Me.DataColumn1070, Me.DataColumn1071, Me.DataColumn1072, Me.DataColumn1073, Me.DataColumn1074, Me.DataColumn1075, Me.DataColumn1076, Me.DataColumn1077})
        Me.tableFMtoPES.TableName = "tableFMtoPES"
        '
        'DataColumn1054
        '
        Me.DataColumn1054.ColumnName = "Column1"
        '
        'DataColumn1055
        '
        Me.DataColumn1055.ColumnName = "Column2"
        '
        'DataColumn1056
        '
        Me.DataColumn1056.ColumnName = "Column3"
        '
        'DataColumn1057
        '
        Me.DataColumn1057.ColumnName = "Column4"
        '
        'DataColumn1058
        '
        Me.DataColumn1058.ColumnName = "Column5"
        '
        'DataColumn1061
        '
        Me.DataColumn1061.ColumnName = "Column6"
        '
        'DataColumn1062
        '
        Me.DataColumn1062.ColumnName = "Column7"
        '
        'DataColumn1063
        '
        Me.DataColumn1063.ColumnName = "Column8"
        '
        'DataColumn1064
        '
        Me.DataColumn1064.ColumnName = "Column9"
        '
        'DataColumn1065
        '
        Me.DataColumn1065.ColumnName = "Column10"
        '
        'DataColumn1066
        '
        Me.DataColumn1066.ColumnName = "Column11"
        '
        'DataColumn1067
        '
        Me.DataColumn1067.ColumnName = "Column12"
        '
        'DataColumn1068
        '
        Me.DataColumn1068.ColumnName = "Column13"
        '
        'DataColumn1069
        '
        Me.DataColumn1069.ColumnName = "Column14"
        '
        'DataColumn1070
        '
        Me.DataColumn1070.ColumnName = "Column15"
        '
        'DataColumn1071
        '
        Me.DataColumn1071.ColumnName = "Column16"
        '
        'DataColumn1072
        '
        Me.DataColumn1072.ColumnName = "Column17"
        '
        'DataColumn1073
        '
        Me.DataColumn1073.ColumnName = "Column18"
        '
        'DataColumn1074
        '
        Me.DataColumn1074.ColumnName = "Column19"
        '
        'DataColumn1075
        '
        Me.DataColumn1075.ColumnName = "Column20"
        '
        'DataColumn1076
        '
        Me.DataColumn1076.ColumnName = "Column21"
        '
        'DataColumn1077
        '
        Me.DataColumn1077.ColumnName = "Column22"
        '
        'TableBoots
        '
        Me.TableBoots.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1079, Me.DataColumn1080, Me.DataColumn1139, Me.DataColumn1140, Me.DataColumn1141, Me.DataColumn1142, Me.DataColumn1143, Me.DataColumn2344, Me.DataColumn2345, Me.DataColumn2346, Me.DataColumn2354, Me.DataColumn1717, Me.DataColumn2369})
        Me.TableBoots.TableName = "TableBoots"
        '
        'DataColumn1079
        '
        Me.DataColumn1079.ColumnName = "ID"
        '
        'DataColumn1080
        '
        Me.DataColumn1080.ColumnName = "Nom"
        '
        'DataColumn1139
        '
        Me.DataColumn1139.ColumnName = "Shot_Power"
        Me.DataColumn1139.DataType = GetType(Short)
        '
        'DataColumn1140
        '
        Me.DataColumn1140.ColumnName = "Shot_Accuracy"
        Me.DataColumn1140.DataType = GetType(Short)
        '
        'DataColumn1141
        '
        Me.DataColumn1141.ColumnName = "Acceleration"
        Me.DataColumn1141.DataType = GetType(Short)
        '
        'DataColumn1142
        '
        Me.DataColumn1142.ColumnName = "Top_Speed"
        Me.DataColumn1142.DataType = GetType(Short)
        '
        'DataColumn1143
        '
        Me.DataColumn1143.ColumnName = "Swerve"
        Me.DataColumn1143.DataType = GetType(Short)
        '
        'DataColumn2344
        '
        Me.DataColumn2344.ColumnName = "Material"
        '
        'DataColumn2345
        '
        Me.DataColumn2345.ColumnName = "Color"
        '
        'DataColumn2346
        '
        Me.DataColumn2346.ColumnName = "Order"
        Me.DataColumn2346.DataType = GetType(UShort)
        '
        'DataColumn2354
        '
        Me.DataColumn2354.ColumnName = "Index"
        Me.DataColumn2354.DataType = GetType(Short)
        '
        'DataColumn1717
        '
        Me.DataColumn1717.ColumnName = "Brand"
        '
        'DataColumn2369
        '
        Me.DataColumn2369.ColumnName = "Location"
        Me.DataColumn2369.DataType = GetType(UShort)
        '
        'TableBalls
        '
        Me.TableBalls.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1156, Me.DataColumn1157, Me.DataColumn1733, Me.DataColumn1734, Me.DataColumn2355})
        Me.TableBalls.TableName = "TableBalls"
        '
        'DataColumn1156
        '
        Me.DataColumn1156.ColumnName = "ID"
        Me.DataColumn1156.DataType = GetType(UShort)
        '
        'DataColumn1157
        '
        Me.DataColumn1157.ColumnName = "Nom"
        '
        'DataColumn1733
        '
        Me.DataColumn1733.ColumnName = "Brand"
        '
        'DataColumn1734
        '
        Me.DataColumn1734.ColumnName = "ID3"
        Me.DataColumn1734.DataType = GetType(UShort)
        '
        'DataColumn2355
        '
        Me.DataColumn2355.ColumnName = "Index"
        Me.DataColumn2355.DataType = GetType(Short)
        '
        'TableKits
        '
        Me.TableKits.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1159, Me.DataColumn1160, Me.DataColumn1161})
        Me.TableKits.TableName = "TableKits"
        '
        'DataColumn1159
        '
        Me.DataColumn1159.ColumnName = "ID"
        Me.DataColumn1159.DataType = GetType(Short)
        '
        'DataColumn1160
        '
        Me.DataColumn1160.ColumnName = "Slot"
        '
        'DataColumn1161
        '
        Me.DataColumn1161.ColumnName = "Team"
        '
        'Table_Teams_Manager_2011
        '
        Me.Table_Teams_Manager_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1706, Me.DataColumn1707, Me.DataColumn1708, Me.DataColumn2301, Me.DataColumn2302, Me.DataColumn2367, Me.DataColumn2368})
        Me.Table_Teams_Manager_2011.TableName = "Table_Teams_Manager_2011"
        '
        'DataColumn1706
        '
        Me.DataColumn1706.ColumnName = "ID"
        Me.DataColumn1706.DataType = GetType(UShort)
        '
        'DataColumn1707
        '
        Me.DataColumn1707.ColumnName = "Team"
        '
        'DataColumn1708
        '
        Me.DataColumn1708.ColumnName = "Country"
        Me.DataColumn1708.DataType = GetType(UInteger)
        '
        'DataColumn2301
        '
        Me.DataColumn2301.ColumnName = "Continent"
        Me.DataColumn2301.DataType = GetType(UShort)
        '
        'DataColumn2302
        '
        Me.DataColumn2302.ColumnName = "License"
        Me.DataColumn2302.DataType = GetType(UShort)
        '
        'DataColumn2367
        '
        Me.DataColumn2367.ColumnName = "Rank"
        Me.DataColumn2367.DataType = GetType(UShort)
        '
        'DataColumn2368
        '
        Me.DataColumn2368.ColumnName = "Index"
        Me.DataColumn2368.DataType = GetType(UInteger)
        '
        'Table_Teams_Location
        '
        Me.Table_Teams_Location.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2347, Me.DataColumn2348, Me.DataColumn2349, Me.DataColumn2350, Me.DataColumn2351, Me.DataColumn2352, Me.DataColumn2353})
        Me.Table_Teams_Location.TableName = "Table_Teams_Location"
        '
        'DataColumn2347
        '
        Me.DataColumn2347.ColumnName = "ID_Team"
        Me.DataColumn2347.DataType = GetType(UShort)
        '
        'DataColumn2348
        '
        Me.DataColumn2348.ColumnName = "Map_Texture"
        Me.DataColumn2348.DataType = GetType(Short)
        '
        'DataColumn2349
        '
        Me.DataColumn2349.ColumnName = "Position_X"
        Me.DataColumn2349.DataType = GetType(UShort)
        '
        'DataColumn2350
        '
        Me.DataColumn2350.ColumnName = "Position_Y"
        Me.DataColumn2350.DataType = GetType(UShort)
        '
        'DataColumn2351
        '
        Me.DataColumn2351.ColumnName = "Position_X_After"
        Me.DataColumn2351.DataType = GetType(UShort)
        '
        'DataColumn2352
        '
        Me.DataColumn2352.ColumnName = "Position_Y_After"
        Me.DataColumn2352.DataType = GetType(UShort)
        '
        'DataColumn2353
        '
        Me.DataColumn2353.ColumnName = "Index"
        Me.DataColumn2353.DataType = GetType(Short)
        '
        'Table_Teams_DB_Datas_2011
        '
        Me.Table_Teams_DB_Datas_2011.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1709, Me.DataColumn1710, Me.DataColumn1711})
        Me.Table_Teams_DB_Datas_2011.TableName = "Table_Teams_DB_Datas_2011"
        '
        'DataColumn1709
        '
        Me.DataColumn1709.ColumnName = "Block"
        Me.DataColumn1709.DataType = GetType(Short)
        '
        'DataColumn1710
        '
        Me.DataColumn1710.ColumnName = "Offset"
        Me.DataColumn1710.DataType = GetType(UInteger)
        '
        'DataColumn1711
        '
        Me.DataColumn1711.ColumnName = "Lenght"
        Me.DataColumn1711.DataType = GetType(UInteger)
        '
        'Table_Leagues_OF
        '
        Me.Table_Leagues_OF.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1162, Me.DataColumn1163})
        Me.Table_Leagues_OF.TableName = "Table_Leagues_OF"
        '
        'DataColumn1162
        '
        Me.DataColumn1162.ColumnName = "ID"
        Me.DataColumn1162.DataType = GetType(Short)
        '
        'DataColumn1163
        '
        Me.DataColumn1163.ColumnName = "Name"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        Me.ColorDialog1.SolidColorOnly = True
        '
        'DataSet_OF_2009
        '
        Me.DataSet_OF_2009.DataSetName = "NewDataSet"
        Me.DataSet_OF_2009.Tables.AddRange(New System.Data.DataTable() {Me.TableFormationTmpImportOF2, Me.DtstadiumsOF2, Me.DtLeaguesOF2, Me.Table_Players_2009, Me.Table_Teams_2009, Me.TableFormationTmpOF1, Me.TableFormationTmpOF2, Me.TableFormationListPlayerOF2, Me.TableNationaliteOF2, Me.TableShowOF2})
        '
        'TableFormationTmpImportOF2
        '
        Me.TableFormationTmpImportOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn303, Me.DataColumn304, Me.DataColumn305, Me.DataColumn306, Me.DataColumn307, Me.DataColumn308, Me.DataColumn309, Me.DataColumn310, Me.DataColumn311, Me.DataColumn312, Me.DataColumn313, Me.DataColumn314, Me.DataColumn315, Me.DataColumn316, Me.DataColumn317, Me.DataColumn318, Me.DataColumn319, Me.DataColumn320, Me.DataColumn321, Me.DataColumn322, Me.DataColumn323, Me.DataColumn324, Me.DataColumn325, Me.DataColumn326, Me.DataColumn327, Me.DataColumn328, Me.DataColumn329, Me.DataColumn330, Me.DataColumn331, Me.DataColumn332, Me.DataColumn333, Me.DataColumn334, Me.DataColumn335, Me.DataColumn336, Me.DataColumn337, Me.DataColumn338, Me.DataColumn339, Me.DataColumn340, Me.DataColumn341, Me.DataColumn342, Me.DataColumn343, Me.DataColumn344, Me.DataColumn345, Me.DataColumn346, Me.DataColumn347, Me.DataColumn644, Me.DataColumn645})
        Me.TableFormationTmpImportOF2.TableName = "TableFormationTmpImportOF2"
        '
        'DataColumn303
        '
        Me.DataColumn303.ColumnName = "Nom"
        '
        'DataColumn304
        '
        Me.DataColumn304.ColumnName = "N°"
        '
        'DataColumn305
        '
        Me.DataColumn305.ColumnName = "IDJoueur"
        Me.DataColumn305.DataType = GetType(UInteger)
        '
        'DataColumn306
        '
        Me.DataColumn306.ColumnName = "Index"
        '
        'DataColumn307
        '
        Me.DataColumn307.ColumnName = "IDLigne"
        '
        'DataColumn308
        '
        Me.DataColumn308.ColumnName = "PositionEnre"
        '
        'DataColumn309
        '
        Me.DataColumn309.ColumnName = "PlayerPositionX"
        Me.DataColumn309.DataType = GetType(Short)
        '
        'DataColumn310
        '
        Me.DataColumn310.ColumnName = "PlayerPositionY"
        Me.DataColumn310.DataType = GetType(Short)
        '
        'DataColumn311
        '
        Me.DataColumn311.ColumnName = "PlayerPosition"
        Me.DataColumn311.DataType = GetType(Short)
        '
        'DataColumn312
        '
        Me.DataColumn312.ColumnName = "AttackArrow"
        Me.DataColumn312.DataType = GetType(Short)
        '
        'DataColumn313
        '
        Me.DataColumn313.ColumnName = "Defence"
        Me.DataColumn313.DataType = GetType(Short)
        '
        'DataColumn314
        '
        Me.DataColumn314.ColumnName = "Marking"
        Me.DataColumn314.DataType = GetType(Short)
        '
        'DataColumn315
        '
        Me.DataColumn315.ColumnName = "PlayerPositionXPA"
        Me.DataColumn315.DataType = GetType(Short)
        '
        'DataColumn316
        '
        Me.DataColumn316.ColumnName = "PlayerPositionYPA"
        Me.DataColumn316.DataType = GetType(Short)
        '
        'DataColumn317
        '
        Me.DataColumn317.ColumnName = "PlayerPositionPA"
        Me.DataColumn317.DataType = GetType(Short)
        '
        'DataColumn318
        '
        Me.DataColumn318.ColumnName = "AttackArrowPA"
        Me.DataColumn318.DataType = GetType(Short)
        '
        'DataColumn319
        '
        Me.DataColumn319.ColumnName = "DefencePA"
        Me.DataColumn319.DataType = GetType(Short)
        '
        'DataColumn320
        '
        Me.DataColumn320.ColumnName = "MarkingPA"
        Me.DataColumn320.DataType = GetType(Short)
        '
        'DataColumn321
        '
        Me.DataColumn321.ColumnName = "PlayerPositionXPB"
        Me.DataColumn321.DataType = GetType(Short)
        '
        'DataColumn322
        '
        Me.DataColumn322.ColumnName = "PlayerPositionYPB"
        Me.DataColumn322.DataType = GetType(Short)
        '
        'DataColumn323
        '
        Me.DataColumn323.ColumnName = "PlayerPositionPB"
        Me.DataColumn323.DataType = GetType(Short)
        '
        'DataColumn324
        '
        Me.DataColumn324.ColumnName = "AttackArrowPB"
        Me.DataColumn324.DataType = GetType(Short)
        '
        'DataColumn325
        '
        Me.DataColumn325.ColumnName = "DefencePB"
        Me.DataColumn325.DataType = GetType(Short)
        '
        'DataColumn326
        '
        Me.DataColumn326.ColumnName = "MarkingPB"
        Me.DataColumn326.DataType = GetType(Short)
        '
        'DataColumn327
        '
        Me.DataColumn327.ColumnName = "FKL"
        Me.DataColumn327.DataType = GetType(Short)
        '
        'DataColumn328
        '
        Me.DataColumn328.ColumnName = "FKS"
        Me.DataColumn328.DataType = GetType(Short)
        '
        'DataColumn329
        '
        Me.DataColumn329.ColumnName = "FK2"
        Me.DataColumn329.DataType = GetType(Short)
        '
        'DataColumn330
        '
        Me.DataColumn330.ColumnName = "CKL"
        Me.DataColumn330.DataType = GetType(Short)
        '
        'DataColumn331
        '
        Me.DataColumn331.ColumnName = "CKR"
        Me.DataColumn331.DataType = GetType(Short)
        '
        'DataColumn332
        '
        Me.DataColumn332.ColumnName = "Pen"
        Me.DataColumn332.DataType = GetType(Short)
        '
        'DataColumn333
        '
        Me.DataColumn333.ColumnName = "Cap"
        Me.DataColumn333.DataType = GetType(Short)
        '
        'DataColumn334
        '
        Me.DataColumn334.ColumnName = "GamePlanA"
        Me.DataColumn334.DataType = GetType(Short)
        '
        'DataColumn335
        '
        Me.DataColumn335.ColumnName = "GamePlanB"
        Me.DataColumn335.DataType = GetType(Short)
        '
        'DataColumn336
        '
        Me.DataColumn336.ColumnName = "GamePlanY"
        Me.DataColumn336.DataType = GetType(Short)
        '
        'DataColumn337
        '
        Me.DataColumn337.ColumnName = "GamePlanX"
        Me.DataColumn337.DataType = GetType(Short)
        '
        'DataColumn338
        '
        Me.DataColumn338.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn338.DataType = GetType(Short)
        '
        'DataColumn339
        '
        Me.DataColumn339.ColumnName = "ModifierPlanJeu"
        Me.DataColumn339.DataType = GetType(Short)
        '
        'DataColumn340
        '
        Me.DataColumn340.ColumnName = "ChgtAD"
        Me.DataColumn340.DataType = GetType(Short)
        '
        'DataColumn341
        '
        Me.DataColumn341.ColumnName = "LigneArriereN"
        Me.DataColumn341.DataType = GetType(Short)
        '
        'DataColumn342
        '
        Me.DataColumn342.ColumnName = "HorsJeuN"
        Me.DataColumn342.DataType = GetType(Short)
        '
        'DataColumn343
        '
        Me.DataColumn343.ColumnName = "LigneArriereA"
        Me.DataColumn343.DataType = GetType(Short)
        '
        'DataColumn344
        '
        Me.DataColumn344.ColumnName = "HorsJeuA"
        Me.DataColumn344.DataType = GetType(Short)
        '
        'DataColumn345
        '
        Me.DataColumn345.ColumnName = "LigneArriereB"
        Me.DataColumn345.DataType = GetType(Short)
        '
        'DataColumn346
        '
        Me.DataColumn346.ColumnName = "HorsJeuB"
        Me.DataColumn346.DataType = GetType(Short)
        '
        'DataColumn347
        '
        Me.DataColumn347.ColumnName = "OverlapCB"
        Me.DataColumn347.DataType = GetType(Short)
        '
        'DataColumn644
        '
        Me.DataColumn644.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn644.DataType = GetType(Short)
        '
        'DataColumn645
        '
        Me.DataColumn645.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn645.DataType = GetType(Short)
        '
        'DtstadiumsOF2
        '
        Me.DtstadiumsOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn348})
        Me.DtstadiumsOF2.TableName = "TableStadesOF2"
        '
        'DataColumn348
        '
        Me.DataColumn348.ColumnName = "Nom"
        '
        'DtLeaguesOF2
        '
        Me.DtLeaguesOF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn349, Me.DataColumn1004})
        Me.DtLeaguesOF2.TableName = "TableLiguesOF2"
        '
        'DataColumn349
        '
        Me.DataColumn349.ColumnName = "Nom"
        '
        'DataColumn1004
        '
        Me.DataColumn1004.ColumnName = "Activation"
        Me.DataColumn1004.DataType = GetType(Boolean)
        '
        'Table_Players_2009
        '
        Me.Table_Players_2009.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn350, Me.DataColumn351, Me.DataColumn352, Me.DataColumn353, Me.DataColumn354, Me.DataColumn355, Me.DataColumn356, Me.DataColumn357, Me.DataColumn358, Me.DataColumn359, Me.DataColumn360, Me.DataColumn361, Me.DataColumn362, Me.DataColumn363, Me.DataColumn364, Me.DataColumn365, Me.DataColumn366, Me.DataColumn367, Me.DataColumn368, Me.DataColumn369, Me.DataColumn370, Me.DataColumn371, Me.DataColumn372, Me.DataColumn373, Me.DataColumn374, Me.DataColumn375, Me.DataColumn376, Me.DataColumn377, Me.DataColumn378, Me.DataColumn379, Me.DataColumn380, Me.DataColumn381, Me.DataColumn382, Me.DataColumn383, Me.DataColumn384, Me.DataColumn385, Me.DataColumn386, Me.DataColumn387, Me.DataColumn388, Me.DataColumn389, Me.DataColumn390, Me.DataColumn391, Me.DataColumn392, Me.DataColumn393, Me.DataColumn394, Me.DataColumn395, Me.DataColumn396, Me.DataColumn397, Me.DataColumn398, Me.DataColumn399, Me.DataColumn400, Me.DataColumn401, Me.DataColumn402, Me.DataColumn403, Me.DataColumn404, Me.DataColumn405, Me.DataColumn406, Me.DataColumn407, Me.DataColumn408, Me.DataColumn409, Me.DataColumn410, Me.DataColumn411, Me.DataColumn412, Me.DataColumn413, Me.DataColumn414, Me.DataColumn415, Me.DataColumn416, Me.DataColumn417, Me.DataColumn418, Me.DataColumn419, Me.DataColumn420, Me.DataColumn421, Me.DataColumn422, Me.DataColumn423, Me.DataColumn424, Me.DataColumn425, Me.DataColumn426, Me.DataColumn427, Me.DataColumn428, Me.DataColumn429, Me.DataColumn430, Me.DataColumn431, Me.DataColumn432, Me.DataColumn433, Me.DataColumn434, Me.DataColumn435, Me.DataColumn436, Me.DataColumn437, Me.DataColumn438, Me.DataColumn439, Me.DataColumn440, Me.DataColumn441, Me.DataColumn442, Me.DataColumn443, Me.DataColumn444, Me.DataColumn445, Me.DataColumn446, Me.DataColumn447, Me.DataColumn448, Me.DataColumn449, Me.DataColumn450, Me.DataColumn451, Me.DataColumn452, Me.DataColumn453, Me.DataColumn454, Me.DataColumn455, Me.DataColumn456, Me.DataColumn457, Me.DataColumn458, Me.DataColumn459, Me.DataColumn460, Me.DataColumn461, Me.DataColumn462, Me.DataColumn463, Me.DataColumn464, Me.DataColumn465, Me.DataColumn466, Me.DataColumn467, Me.DataColumn468, Me.DataColumn469, Me.DataColumn470, Me.DataColumn471, Me.DataColumn472, Me.DataColumn473, Me.DataColumn474, Me.DataColumn475, Me.DataColumn476, Me.DataColumn477, Me.DataColumn478, Me.DataColumn479, Me.DataColumn480, Me.DataColumn481, Me.DataColumn482, Me.DataColumn483, Me.DataColumn1003, Me.DataColumn3102, Me.DataColumn3103, Me.DataColumn3104, Me.DataColumn3105, Me.DataColumn3106, Me.DataColumn3107, Me.DataColumn3108})
        Me.Table_Players_2009.TableName = "Table_Players_2009"
        '
        'DataColumn350
        '
        Me.DataColumn350.ColumnName = "Index"
        Me.DataColumn350.DataType = GetType(Integer)
        '
        'DataColumn351
        '
        Me.DataColumn351.ColumnName = "PlayerID"
        Me.DataColumn351.DataType = GetType(Integer)
        '
        'DataColumn352
        '
        Me.DataColumn352.ColumnName = "Nom"
        '
        'DataColumn353
        '
        Me.DataColumn353.ColumnName = "NomDos"
        '
        'DataColumn354
        '
        Me.DataColumn354.ColumnName = "Commentaire"
        '
        'DataColumn355
        '
        Me.DataColumn355.ColumnName = "EspacementLettre"
        Me.DataColumn355.DataType = GetType(Integer)
        '
        'DataColumn356
        '
        Me.DataColumn356.ColumnName = "Nationalite"
        '
        'DataColumn357
        '
        Me.DataColumn357.ColumnName = "Age"
        Me.DataColumn357.DataType = GetType(Integer)
        '
        'DataColumn358
        '
        Me.DataColumn358.ColumnName = "PiedFort"
        '
        'DataColumn359
        '
        Me.DataColumn359.ColumnName = "Taille"
        Me.DataColumn359.DataType = GetType(Integer)
        '
        'DataColumn360
        '
        Me.DataColumn360.ColumnName = "Poids"
        Me.DataColumn360.DataType = GetType(Integer)
        '
        'DataColumn361
        '
        Me.DataColumn361.ColumnName = "Typedeprogression"
        Me.DataColumn361.DataType = GetType(Integer)
        '
        'DataColumn362
        '
        Me.DataColumn362.ColumnName = "MouvDribble"
        Me.DataColumn362.DataType = GetType(Short)
        '
        'DataColumn363
        '
        Me.DataColumn363.ColumnName = "CoupFranc"
        Me.DataColumn363.DataType = GetType(Short)
        '
        'DataColumn364
        '
        Me.DataColumn364.ColumnName = "Degagement"
        Me.DataColumn364.DataType = GetType(Short)
        '
        'DataColumn365
        '
        Me.DataColumn365.ColumnName = "TirauBut"
        Me.DataColumn365.DataType = GetType(Short)
        '
        'DataColumn366
        '
        Me.DataColumn366.ColumnName = "DanseapresBut1"
        Me.DataColumn366.DataType = GetType(Short)
        '
        'DataColumn367
        '
        Me.DataColumn367.ColumnName = "DanseapresBut2"
        Me.DataColumn367.DataType = GetType(Short)
        '
        'DataColumn368
        '
        Me.DataColumn368.ColumnName = "Coteprefere"
        '
        'DataColumn369
        '
        Me.DataColumn369.ColumnName = "Positionenregistree"
        '
        'DataColumn370
        '
        Me.DataColumn370.ColumnName = "AV"
        Me.DataColumn370.DataType = GetType(Boolean)
        '
        'DataColumn371
        '
        Me.DataColumn371.ColumnName = "SA"
        Me.DataColumn371.DataType = GetType(Boolean)
        '
        'DataColumn372
        '
        Me.DataColumn372.ColumnName = "AI"
        Me.DataColumn372.DataType = GetType(Boolean)
        '
        'DataColumn373
        '
        Me.DataColumn373.ColumnName = "MO"
        Me.DataColumn373.DataType = GetType(Boolean)
        '
        'DataColumn374
        '
        Me.DataColumn374.ColumnName = "ML"
        Me.DataColumn374.DataType = GetType(Boolean)
        '
        'DataColumn375
        '
        Me.DataColumn375.ColumnName = "MC"
        Me.DataColumn375.DataType = GetType(Boolean)
        '
        'DataColumn376
        '
        Me.DataColumn376.ColumnName = "AL"
        Me.DataColumn376.DataType = GetType(Boolean)
        '
        'DataColumn377
        '
        Me.DataColumn377.ColumnName = "MdF"
        Me.DataColumn377.DataType = GetType(Boolean)
        '
        'DataColumn378
        '
        Me.DataColumn378.ColumnName = "AR"
        Me.DataColumn378.DataType = GetType(Boolean)
        '
        'DataColumn379
        '
        Me.DataColumn379.ColumnName = "SAC"
        Me.DataColumn379.DataType = GetType(Boolean)
        '
        'DataColumn380
        '
        Me.DataColumn380.ColumnName = "LAC"
        Me.DataColumn380.DataType = GetType(Boolean)
        '
        'DataColumn381
        '
        Me.DataColumn381.ColumnName = "GB"
        Me.DataColumn381.DataType = GetType(Boolean)
        '
        'DataColumn382
        '
        Me.DataColumn382.ColumnName = "Attaque"
        Me.DataColumn382.DataType = GetType(Integer)
        '
        'DataColumn383
        '
        Me.DataColumn383.ColumnName = "Defense"
        Me.DataColumn383.DataType = GetType(Integer)
        '
        'DataColumn384
        '
        Me.DataColumn384.ColumnName = "Equilibre"
        Me.DataColumn384.DataType = GetType(Integer)
        '
        'DataColumn385
        '
        Me.DataColumn385.ColumnName = "ConditionPhysique"
        Me.DataColumn385.DataType = GetType(Integer)
        '
        'DataColumn386
        '
        Me.DataColumn386.ColumnName = "Vitessemaximum"
        Me.DataColumn386.DataType = GetType(Integer)
        '
        'DataColumn387
        '
        Me.DataColumn387.ColumnName = "Acceleration"
        Me.DataColumn387.DataType = GetType(Integer)
        '
        'DataColumn388
        '
        Me.DataColumn388.ColumnName = "Reaction"
        Me.DataColumn388.DataType = GetType(Integer)
        '
        'DataColumn389
        '
        Me.DataColumn389.ColumnName = "Agilite"
        Me.DataColumn389.DataType = GetType(Integer)
        '
        'DataColumn390
        '
        Me.DataColumn390.ColumnName = "PrDribble"
        Me.DataColumn390.DataType = GetType(Integer)
        '
        'DataColumn391
        '
        Me.DataColumn391.ColumnName = "VtDribble"
        Me.DataColumn391.DataType = GetType(Integer)
        '
        'DataColumn392
        '
        Me.DataColumn392.ColumnName = "PrPasseCourte"
        Me.DataColumn392.DataType = GetType(Integer)
        '
        'DataColumn393
        '
        Me.DataColumn393.ColumnName = "VtPasseCourte"
        Me.DataColumn393.DataType = GetType(Integer)
        '
        'DataColumn394
        '
        Me.DataColumn394.ColumnName = "PrPasseLongue"
        Me.DataColumn394.DataType = GetType(Integer)
        '
        'DataColumn395
        '
        Me.DataColumn395.ColumnName = "VtPasseLongue"
        Me.DataColumn395.DataType = GetType(Integer)
        '
        'DataColumn396
        '
        Me.DataColumn396.ColumnName = "PrecisionTir"
        Me.DataColumn396.DataType = GetType(Integer)
        '
        'DataColumn397
        '
        Me.DataColumn397.ColumnName = "PuissanceTir"
        Me.DataColumn397.DataType = GetType(Integer)
        '
        'DataColumn398
        '
        Me.DataColumn398.ColumnName = "TechniqueTir"
        Me.DataColumn398.DataType = GetType(Integer)
        '
        'DataColumn399
        '
        Me.DataColumn399.ColumnName = "PrecisionCF"
        Me.DataColumn399.DataType = GetType(Integer)
        '
        'DataColumn400
        '
        Me.DataColumn400.ColumnName = "Effet"
        Me.DataColumn400.DataType = GetType(Integer)
        '
        'DataColumn401
        '
        Me.DataColumn401.ColumnName = "Tete"
        Me.DataColumn401.DataType = GetType(Integer)
        '
        'DataColumn402
        '
        Me.DataColumn402.ColumnName = "Detente"
        Me.DataColumn402.DataType = GetType(Integer)
        '
        'DataColumn403
        '
        Me.DataColumn403.ColumnName = "Technique"
        Me.DataColumn403.DataType = GetType(Integer)
        '
        'DataColumn404
        '
        Me.DataColumn404.ColumnName = "Agressivite"
        Me.DataColumn404.DataType = GetType(Integer)
        '
        'DataColumn405
        '
        Me.DataColumn405.ColumnName = "Mental"
        Me.DataColumn405.DataType = GetType(Integer)
        '
        'DataColumn406
        '
        Me.DataColumn406.ColumnName = "TechniqueGardien"
        Me.DataColumn406.DataType = GetType(Integer)
        '
        'DataColumn407
        '
        Me.DataColumn407.ColumnName = "Jeud'Equipe"
        Me.DataColumn407.DataType = GetType(Integer)
        '
        'DataColumn408
        '
        Me.DataColumn408.ColumnName = "Endurance"
        Me.DataColumn408.DataType = GetType(Integer)
        '
        'DataColumn409
        '
        Me.DataColumn409.ColumnName = "PrPiedFaible"
        Me.DataColumn409.DataType = GetType(Integer)
        '
        'DataColumn410
        '
        Me.DataColumn410.ColumnName = "FrPiedFaible"
        Me.DataColumn410.DataType = GetType(Integer)
        '
        'DataColumn411
        '
        Me.DataColumn411.ColumnName = "FrequenceBlessure"
        '
        'DataColumn412
        '
        Me.DataColumn412.ColumnName = "Dribble"
        Me.DataColumn412.DataType = GetType(Boolean)
        '
        'DataColumn413
        '
        Me.DataColumn413.ColumnName = "Garderleballonendribble"
        Me.DataColumn413.DataType = GetType(Boolean)
        '
        'DataColumn414
        '
        Me.DataColumn414.ColumnName = "Placement"
        Me.DataColumn414.DataType = GetType(Boolean)
        '
        'DataColumn415
        '
        Me.DataColumn415.ColumnName = "Reflexe"
        Me.DataColumn415.DataType = GetType(Boolean)
        '
        'DataColumn416
        '
        Me.DataColumn416.ColumnName = "Leader"
        Me.DataColumn416.DataType = GetType(Boolean)
        '
        'DataColumn417
        '
        Me.DataColumn417.ColumnName = "Passeur"
        Me.DataColumn417.DataType = GetType(Boolean)
        '
        'DataColumn418
        '
        Me.DataColumn418.ColumnName = "Buteur"
        Me.DataColumn418.DataType = GetType(Boolean)
        '
        'DataColumn419
        '
        Me.DataColumn419.ColumnName = "Buteur1contre1"
        Me.DataColumn419.DataType = GetType(Boolean)
        '
        'DataColumn420
        '
        Me.DataColumn420.ColumnName = "JoueurdePointe"
        Me.DataColumn420.DataType = GetType(Boolean)
        '
        'DataColumn421
        '
        Me.DataColumn421.ColumnName = "Lignes"
        Me.DataColumn421.DataType = GetType(Boolean)
        '
        'DataColumn422
        '
        Me.DataColumn422.ColumnName = "Tiraucentre"
        Me.DataColumn422.DataType = GetType(Boolean)
        '
        'DataColumn423
        '
        Me.DataColumn423.ColumnName = "Cote"
        Me.DataColumn423.DataType = GetType(Boolean)
        '
        'DataColumn424
        '
        Me.DataColumn424.ColumnName = "Centre"
        Me.DataColumn424.DataType = GetType(Boolean)
        '
        'DataColumn425
        '
        Me.DataColumn425.ColumnName = "Penalty"
        Me.DataColumn425.DataType = GetType(Boolean)
        '
        'DataColumn426
        '
        Me.DataColumn426.ColumnName = "PassesansControle"
        Me.DataColumn426.DataType = GetType(Boolean)
        '
        'DataColumn427
        '
        Me.DataColumn427.ColumnName = "Exterieur"
        Me.DataColumn427.DataType = GetType(Boolean)
        '
        'DataColumn428
        '
        Me.DataColumn428.ColumnName = "Marquage"
        Me.DataColumn428.DataType = GetType(Boolean)
        '
        'DataColumn429
        '
        Me.DataColumn429.ColumnName = "TacleGlisse"
        Me.DataColumn429.DataType = GetType(Boolean)
        '
        'DataColumn430
        '
        Me.DataColumn430.ColumnName = "Couverture"
        Me.DataColumn430.DataType = GetType(Boolean)
        '
        'DataColumn431
        '
        Me.DataColumn431.ColumnName = "DefenseenLigne"
        Me.DataColumn431.DataType = GetType(Boolean)
        '
        'DataColumn432
        '
        Me.DataColumn432.ColumnName = "GardiensurPenalty"
        Me.DataColumn432.DataType = GetType(Boolean)
        '
        'DataColumn433
        '
        Me.DataColumn433.ColumnName = "Gardien1contre1"
        Me.DataColumn433.DataType = GetType(Boolean)
        '
        'DataColumn434
        '
        Me.DataColumn434.ColumnName = "ToucheLongue"
        Me.DataColumn434.DataType = GetType(Boolean)
        '
        'DataColumn435
        '
        Me.DataColumn435.ColumnName = "SelNat"
        Me.DataColumn435.DataType = GetType(Integer)
        '
        'DataColumn436
        '
        Me.DataColumn436.ColumnName = "Team"
        Me.DataColumn436.DataType = GetType(Integer)
        '
        'DataColumn437
        '
        Me.DataColumn437.ColumnName = "Other"
        Me.DataColumn437.DataType = GetType(Integer)
        '
        'DataColumn438
        '
        Me.DataColumn438.ColumnName = "FreePlayers"
        Me.DataColumn438.DataType = GetType(Short)
        '
        'DataColumn439
        '
        Me.DataColumn439.ColumnName = "NumeroSelNat"
        '
        'DataColumn440
        '
        Me.DataColumn440.ColumnName = "NumeroClub"
        '
        'DataColumn441
        '
        Me.DataColumn441.ColumnName = "Other2"
        Me.DataColumn441.DataType = GetType(Integer)
        '
        'DataColumn442
        '
        Me.DataColumn442.ColumnName = "Boots"
        Me.DataColumn442.DataType = GetType(Integer)
        '
        'DataColumn443
        '
        Me.DataColumn443.ColumnName = "Gloves"
        Me.DataColumn443.DataType = GetType(Boolean)
        '
        'DataColumn444
        '
        Me.DataColumn444.ColumnName = "FaceSlot"
        Me.DataColumn444.DataType = GetType(Integer)
        '
        'DataColumn445
        '
        Me.DataColumn445.ColumnName = "HairSlot"
        Me.DataColumn445.DataType = GetType(Integer)
        '
        'DataColumn446
        '
        Me.DataColumn446.ColumnName = "Activation"
        '
        'DataColumn447
        '
        Me.DataColumn447.ColumnName = "LinkingFace"
        Me.DataColumn447.DataType = GetType(Boolean)
        '
        'DataColumn448
        '
        Me.DataColumn448.ColumnName = "LinkingHair"
        Me.DataColumn448.DataType = GetType(Boolean)
        '
        'DataColumn449
        '
        Me.DataColumn449.ColumnName = "FaceMode"
        '
        'DataColumn450
        '
        Me.DataColumn450.ColumnName = "CRonaldoDribble"
        Me.DataColumn450.DataType = GetType(Boolean)
        '
        'DataColumn451
        '
        Me.DataColumn451.ColumnName = "FlipFlapDribble"
        Me.DataColumn451.DataType = GetType(Boolean)
        '
        'DataColumn452
        '
        Me.DataColumn452.ColumnName = "PlayerType"
        '
        'DataColumn453
        '
        Me.DataColumn453.ColumnName = "FBR"
        Me.DataColumn453.DataType = GetType(Boolean)
        '
        'DataColumn454
        '
        Me.DataColumn454.ColumnName = "CFBR"
        Me.DataColumn454.DataType = GetType(Integer)
        '
        'DataColumn455
        '
        Me.DataColumn455.ColumnName = "FBL"
        Me.DataColumn455.DataType = GetType(Boolean)
        '
        'DataColumn456
        '
        Me.DataColumn456.ColumnName = "CFBL"
        Me.DataColumn456.DataType = GetType(Integer)
        '
        'DataColumn457
        '
        Me.DataColumn457.ColumnName = "WBR"
        Me.DataColumn457.DataType = GetType(Boolean)
        '
        'DataColumn458
        '
        Me.DataColumn458.ColumnName = "CWBR"
        Me.DataColumn458.DataType = GetType(Integer)
        '
        'DataColumn459
        '
        Me.DataColumn459.ColumnName = "WBL"
        Me.DataColumn459.DataType = GetType(Boolean)
        '
        'DataColumn460
        '
        Me.DataColumn460.ColumnName = "CWBL"
        Me.DataColumn460.DataType = GetType(Integer)
        '
        'DataColumn461
        '
        Me.DataColumn461.ColumnName = "UnderShort"
        Me.DataColumn461.DataType = GetType(Boolean)
        '
        'DataColumn462
        '
        Me.DataColumn462.ColumnName = "ColorUnderShort"
        Me.DataColumn462.DataType = GetType(Integer)
        '
        'DataColumn463
        '
        Me.DataColumn463.ColumnName = "Tape"
        Me.DataColumn463.DataType = GetType(Boolean)
        '
        'DataColumn464
        '
        Me.DataColumn464.ColumnName = "UniformSocks"
        Me.DataColumn464.DataType = GetType(Integer)
        '
        'DataColumn465
        '
        Me.DataColumn465.ColumnName = "UniformSleeves"
        Me.DataColumn465.DataType = GetType(Integer)
        '
        'DataColumn466
        '
        Me.DataColumn466.ColumnName = "NeckLength"
        Me.DataColumn466.DataType = GetType(Integer)
        '
        'DataColumn467
        '
        Me.DataColumn467.ColumnName = "NeckWidth"
        Me.DataColumn467.DataType = GetType(Integer)
        '
        'DataColumn468
        '
        Me.DataColumn468.ColumnName = "ShoulderHeight"
        Me.DataColumn468.DataType = GetType(Integer)
        '
        'DataColumn469
        '
        Me.DataColumn469.ColumnName = "ShoulderWidth"
        Me.DataColumn469.DataType = GetType(Integer)
        '
        'DataColumn470
        '
        Me.DataColumn470.ColumnName = "Chest"
        Me.DataColumn470.DataType = GetType(Integer)
        '
        'DataColumn471
        '
        Me.DataColumn471.ColumnName = "Waist"
        Me.DataColumn471.DataType = GetType(Integer)
        '
        'DataColumn472
        '
        Me.DataColumn472.ColumnName = "Arm"
        Me.DataColumn472.DataType = GetType(Integer)
        '
        'DataColumn473
        '
        Me.DataColumn473.ColumnName = "LegCirc"
        Me.DataColumn473.DataType = GetType(Integer)
        '
        'DataColumn474
        '
        Me.DataColumn474.ColumnName = "Calf"
        Me.DataColumn474.DataType = GetType(Integer)
        '
        'DataColumn475
        '
        Me.DataColumn475.ColumnName = "LegLength"
        Me.DataColumn475.DataType = GetType(Integer)
        '
        'DataColumn476
        '
        Me.DataColumn476.ColumnName = "HeadLength"
        Me.DataColumn476.DataType = GetType(Integer)
        '
        'DataColumn477
        '
        Me.DataColumn477.ColumnName = "HeadWidth"
        Me.DataColumn477.DataType = GetType(Integer)
        '
        'DataColumn478
        '
        Me.DataColumn478.ColumnName = "HeadDepth"
        Me.DataColumn478.DataType = GetType(Integer)
        '
        'DataColumn479
        '
        Me.DataColumn479.ColumnName = "SkinColor"
        Me.DataColumn479.DataType = GetType(Integer)
        '
        'DataColumn480
        '
        Me.DataColumn480.ColumnName = "SkinTexture"
        Me.DataColumn480.DataType = GetType(Integer)
        '
        'DataColumn481
        '
        Me.DataColumn481.ColumnName = "FaceKitserver"
        '
        'DataColumn482
        '
        Me.DataColumn482.ColumnName = "HairKitserver"
        '
        'DataColumn483
        '
        Me.DataColumn483.ColumnName = "BootKitserver"
        '
        'DataColumn1003
        '
        Me.DataColumn1003.ColumnName = "ActiveCallname"
        Me.DataColumn1003.DataType = GetType(Boolean)
        '
        'DataColumn3102
        '
        Me.DataColumn3102.ColumnName = "Reputation"
        '
        'DataColumn3103
        '
        Me.DataColumn3103.ColumnName = "ChipBall"
        Me.DataColumn3103.DataType = GetType(Boolean)
        '
        'DataColumn3104
        '
        Me.DataColumn3104.ColumnName = "SpecialStepOver"
        Me.DataColumn3104.DataType = GetType(Boolean)
        '
        'DataColumn3105
        '
        Me.DataColumn3105.ColumnName = "CruyffTurn"
        Me.DataColumn3105.DataType = GetType(Boolean)
        '
        'DataColumn3106
        '
        Me.DataColumn3106.ColumnName = "OneFootedRoulette"
        Me.DataColumn3106.DataType = GetType(Boolean)
        '
        'DataColumn3107
        '
        Me.DataColumn3107.ColumnName = "ClassicalRoulette"
        Me.DataColumn3107.DataType = GetType(Boolean)
        '
        'DataColumn3108
        '
        Me.DataColumn3108.ColumnName = "SpecialCurling"
        Me.DataColumn3108.DataType = GetType(Boolean)
        '
        'Table_Teams_2009
        '
        Me.Table_Teams_2009.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn484, Me.DataColumn485, Me.DataColumn486, Me.DataColumn487, Me.DataColumn488, Me.DataColumn489, Me.DataColumn490, Me.DataColumn491, Me.DataColumn492, Me.DataColumn493, Me.DataColumn494, Me.DataColumn495, Me.DataColumn496, Me.DataColumn497, Me.DataColumn498, Me.DataColumn499, Me.DataColumn500, Me.DataColumn501, Me.DataColumn502, Me.DataColumn503, Me.DataColumn504, Me.DataColumn505, Me.DataColumn506, Me.DataColumn507, Me.DataColumn508, Me.DataColumn509, Me.DataColumn3528})
        Me.Table_Teams_2009.TableName = "Table_Teams_2009"
        '
        'DataColumn484
        '
        Me.DataColumn484.ColumnName = "IDTeam"
        Me.DataColumn484.DataType = GetType(Integer)
        '
        'DataColumn485
        '
        Me.DataColumn485.ColumnName = "TeamName1"
        '
        'DataColumn486
        '
        Me.DataColumn486.ColumnName = "TeamName2"
        '
        'DataColumn487
        '
        Me.DataColumn487.ColumnName = "TeamAbrev"
        '
        'DataColumn488
        '
        Me.DataColumn488.ColumnName = "Stadium"
        Me.DataColumn488.DataType = GetType(Integer)
        '
        'DataColumn489
        '
        Me.DataColumn489.ColumnName = "Chants"
        Me.DataColumn489.DataType = GetType(Short)
        '
        'DataColumn490
        '
        Me.DataColumn490.ColumnName = "Flags"
        Me.DataColumn490.DataType = GetType(Short)
        '
        'DataColumn491
        '
        Me.DataColumn491.ColumnName = "SlotFlag"
        Me.DataColumn491.DataType = GetType(Short)
        '
        'DataColumn492
        '
        Me.DataColumn492.ColumnName = "ActivChant"
        Me.DataColumn492.DataType = GetType(Boolean)
        '
        'DataColumn493
        '
        Me.DataColumn493.ColumnName = "Color1"
        '
        'DataColumn494
        '
        Me.DataColumn494.ColumnName = "Color2"
        '
        'DataColumn495
        '
        Me.DataColumn495.ColumnName = "Color3"
        '
        'DataColumn496
        '
        Me.DataColumn496.ColumnName = "ColorFlag"
        '
        'DataColumn497
        '
        Me.DataColumn497.ColumnName = "HomeStadium"
        '
        'DataColumn498
        '
        Me.DataColumn498.ColumnName = "Built"
        '
        'DataColumn499
        '
        Me.DataColumn499.ColumnName = "Capacity"
        '
        'DataColumn500
        '
        Me.DataColumn500.ColumnName = "City"
        '
        'DataColumn501
        '
        Me.DataColumn501.ColumnName = "HomeBall"
        '
        'DataColumn502
        '
        Me.DataColumn502.ColumnName = "GKHomeLoc"
        Me.DataColumn502.DataType = GetType(Short)
        '
        'DataColumn503
        '
        Me.DataColumn503.ColumnName = "GKAwayLoc"
        Me.DataColumn503.DataType = GetType(Short)
        '
        'DataColumn504
        '
        Me.DataColumn504.ColumnName = "PlHomeLoc"
        Me.DataColumn504.DataType = GetType(Short)
        '
        'DataColumn505
        '
        Me.DataColumn505.ColumnName = "PlAwayLoc"
        Me.DataColumn505.DataType = GetType(Short)
        '
        'DataColumn506
        '
        Me.DataColumn506.ColumnName = "ActivGKHome"
        Me.DataColumn506.DataType = GetType(Boolean)
        '
        'DataColumn507
        '
        Me.DataColumn507.ColumnName = "ActivGKAway"
        Me.DataColumn507.DataType = GetType(Boolean)
        '
        'DataColumn508
        '
        Me.DataColumn508.ColumnName = "ActivPlHOme"
        Me.DataColumn508.DataType = GetType(Boolean)
        '
        'DataColumn509
        '
        Me.DataColumn509.ColumnName = "ActivPlAway"
        Me.DataColumn509.DataType = GetType(Boolean)
        '
        'DataColumn3528
        '
        Me.DataColumn3528.ColumnName = "Index"
        Me.DataColumn3528.DataType = GetType(Integer)
    End Sub

End Class
