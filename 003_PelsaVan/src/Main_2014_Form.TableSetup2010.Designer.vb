Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()


        '
        'DataColumn1257
        '
        Me.DataColumn1257.DataType = GetType(Short)
        '
        'DataColumn1258
        '
        Me.DataColumn1258.ColumnName = "DanseapresBut2"
        Me.DataColumn1258.DataType = GetType(Short)
        '
        'DataColumn1259
        '
        Me.DataColumn1259.ColumnName = "Coteprefere"
        '
        'DataColumn1260
        '
        Me.DataColumn1260.ColumnName = "Positionenregistree"
        '
        'DataColumn1261
        '
        Me.DataColumn1261.ColumnName = "AV"
        Me.DataColumn1261.DataType = GetType(Boolean)
        '
        'DataColumn1262
        '
        Me.DataColumn1262.ColumnName = "SA"
        Me.DataColumn1262.DataType = GetType(Boolean)
        '
        'DataColumn1263
        '
        Me.DataColumn1263.ColumnName = "AI"
        Me.DataColumn1263.DataType = GetType(Boolean)
        '
        'DataColumn1264
        '
        Me.DataColumn1264.ColumnName = "MO"
        Me.DataColumn1264.DataType = GetType(Boolean)
        '
        'DataColumn1265
        '
        Me.DataColumn1265.ColumnName = "ML"
        Me.DataColumn1265.DataType = GetType(Boolean)
        '
        'DataColumn1266
        '
        Me.DataColumn1266.ColumnName = "MC"
        Me.DataColumn1266.DataType = GetType(Boolean)
        '
        'DataColumn1267
        '
        Me.DataColumn1267.ColumnName = "AL"
        Me.DataColumn1267.DataType = GetType(Boolean)
        '
        'DataColumn1268
        '
        Me.DataColumn1268.ColumnName = "MdF"
        Me.DataColumn1268.DataType = GetType(Boolean)
        '
        'DataColumn1269
        '
        Me.DataColumn1269.ColumnName = "AR"
        Me.DataColumn1269.DataType = GetType(Boolean)
        '
        'DataColumn1270
        '
        Me.DataColumn1270.ColumnName = "SAC"
        Me.DataColumn1270.DataType = GetType(Boolean)
        '
        'DataColumn1271
        '
        Me.DataColumn1271.ColumnName = "LAC"
        Me.DataColumn1271.DataType = GetType(Boolean)
        '
        'DataColumn1272
        '
        Me.DataColumn1272.ColumnName = "GB"
        Me.DataColumn1272.DataType = GetType(Boolean)
        '
        'DataColumn1273
        '
        Me.DataColumn1273.ColumnName = "Attaque"
        Me.DataColumn1273.DataType = GetType(Integer)
        '
        'DataColumn1274
        '
        Me.DataColumn1274.ColumnName = "Defense"
        Me.DataColumn1274.DataType = GetType(Integer)
        '
        'DataColumn1275
        '
        Me.DataColumn1275.ColumnName = "Equilibre"
        Me.DataColumn1275.DataType = GetType(Integer)
        '
        'DataColumn1276
        '
        Me.DataColumn1276.ColumnName = "ConditionPhysique"
        Me.DataColumn1276.DataType = GetType(Integer)
        '
        'DataColumn1277
        '
        Me.DataColumn1277.ColumnName = "Vitessemaximum"
        Me.DataColumn1277.DataType = GetType(Integer)
        '
        'DataColumn1278
        '
        Me.DataColumn1278.ColumnName = "Acceleration"
        Me.DataColumn1278.DataType = GetType(Integer)
        '
        'DataColumn1279
        '
        Me.DataColumn1279.ColumnName = "Reaction"
        Me.DataColumn1279.DataType = GetType(Integer)
        '
        'DataColumn1280
        '
        Me.DataColumn1280.ColumnName = "Agilite"
        Me.DataColumn1280.DataType = GetType(Integer)
        '
        'DataColumn1281
        '
        Me.DataColumn1281.ColumnName = "PrDribble"
        Me.DataColumn1281.DataType = GetType(Integer)
        '
        'DataColumn1282
        '
        Me.DataColumn1282.ColumnName = "VtDribble"
        Me.DataColumn1282.DataType = GetType(Integer)
        '
        'DataColumn1283
        '
        Me.DataColumn1283.ColumnName = "PrPasseCourte"
        Me.DataColumn1283.DataType = GetType(Integer)
        '
        'DataColumn1284
        '
        Me.DataColumn1284.ColumnName = "VtPasseCourte"
        Me.DataColumn1284.DataType = GetType(Integer)
        '
        'DataColumn1285
        '
        Me.DataColumn1285.ColumnName = "PrPasseLongue"
        Me.DataColumn1285.DataType = GetType(Integer)
        '
        'DataColumn1286
        '
        Me.DataColumn1286.ColumnName = "VtPasseLongue"
        Me.DataColumn1286.DataType = GetType(Integer)
        '
        'DataColumn1287
        '
        Me.DataColumn1287.ColumnName = "PrecisionTir"
        Me.DataColumn1287.DataType = GetType(Integer)
        '
        'DataColumn1288
        '
        Me.DataColumn1288.ColumnName = "PuissanceTir"
        Me.DataColumn1288.DataType = GetType(Integer)
        '
        'DataColumn1289
        '
        Me.DataColumn1289.ColumnName = "TechniqueTir"
        Me.DataColumn1289.DataType = GetType(Integer)
        '
        'DataColumn1290
        '
        Me.DataColumn1290.ColumnName = "PrecisionCF"
        Me.DataColumn1290.DataType = GetType(Integer)
        '
        'DataColumn1291
        '
        Me.DataColumn1291.ColumnName = "Effet"
        Me.DataColumn1291.DataType = GetType(Integer)
        '
        'DataColumn1292
        '
        Me.DataColumn1292.ColumnName = "Tete"
        Me.DataColumn1292.DataType = GetType(Integer)
        '
        'DataColumn1293
        '
        Me.DataColumn1293.ColumnName = "Detente"
        Me.DataColumn1293.DataType = GetType(Integer)
        '
        'DataColumn1294
        '
        Me.DataColumn1294.ColumnName = "Technique"
        Me.DataColumn1294.DataType = GetType(Integer)
        '
        'DataColumn1295
        '
        Me.DataColumn1295.ColumnName = "Agressivite"
        Me.DataColumn1295.DataType = GetType(Integer)
        '
        'DataColumn1296
        '
        Me.DataColumn1296.ColumnName = "Mental"
        Me.DataColumn1296.DataType = GetType(Integer)
        '
        'DataColumn1297
        '
        Me.DataColumn1297.ColumnName = "TechniqueGardien"
        Me.DataColumn1297.DataType = GetType(Integer)
        '
        'DataColumn1298
        '
        Me.DataColumn1298.ColumnName = "Jeud'Equipe"
        Me.DataColumn1298.DataType = GetType(Integer)
        '
        'DataColumn1299
        '
        Me.DataColumn1299.ColumnName = "Endurance"
        Me.DataColumn1299.DataType = GetType(Integer)
        '
        'DataColumn1300
        '
        Me.DataColumn1300.ColumnName = "PrPiedFaible"
        Me.DataColumn1300.DataType = GetType(Integer)
        '
        'DataColumn1301
        '
        Me.DataColumn1301.ColumnName = "FrPiedFaible"
        Me.DataColumn1301.DataType = GetType(Integer)
        '
        'DataColumn1302
        '
        Me.DataColumn1302.ColumnName = "FrequenceBlessure"
        '
        'DataColumn1303
        '
        Me.DataColumn1303.ColumnName = "Dribble"
        Me.DataColumn1303.DataType = GetType(Boolean)
        '
        'DataColumn1304
        '
        Me.DataColumn1304.ColumnName = "Garderleballonendribble"
        Me.DataColumn1304.DataType = GetType(Boolean)
        '
        'DataColumn1305
        '
        Me.DataColumn1305.ColumnName = "Placement"
        Me.DataColumn1305.DataType = GetType(Boolean)
        '
        'DataColumn1306
        '
        Me.DataColumn1306.ColumnName = "Reflexe"
        Me.DataColumn1306.DataType = GetType(Boolean)
        '
        'DataColumn1307
        '
        Me.DataColumn1307.ColumnName = "Leader"
        Me.DataColumn1307.DataType = GetType(Boolean)
        '
        'DataColumn1308
        '
        Me.DataColumn1308.ColumnName = "Passeur"
        Me.DataColumn1308.DataType = GetType(Boolean)
        '
        'DataColumn1309
        '
        Me.DataColumn1309.ColumnName = "Buteur"
        Me.DataColumn1309.DataType = GetType(Boolean)
        '
        'DataColumn1310
        '
        Me.DataColumn1310.ColumnName = "Buteur1contre1"
        Me.DataColumn1310.DataType = GetType(Boolean)
        '
        'DataColumn1311
        '
        Me.DataColumn1311.ColumnName = "JoueurdePointe"
        Me.DataColumn1311.DataType = GetType(Boolean)
        '
        'DataColumn1312
        '
        Me.DataColumn1312.ColumnName = "Lignes"
        Me.DataColumn1312.DataType = GetType(Boolean)
        '
        'DataColumn1313
        '
        Me.DataColumn1313.ColumnName = "Tiraucentre"
        Me.DataColumn1313.DataType = GetType(Boolean)
        '
        'DataColumn1314
        '
        Me.DataColumn1314.ColumnName = "Cote"
        Me.DataColumn1314.DataType = GetType(Boolean)
        '
        'DataColumn1315
        '
        Me.DataColumn1315.ColumnName = "Centre"
        Me.DataColumn1315.DataType = GetType(Boolean)
        '
        'DataColumn1316
        '
        Me.DataColumn1316.ColumnName = "Penalty"
        Me.DataColumn1316.DataType = GetType(Boolean)
        '
        'DataColumn1317
        '
        Me.DataColumn1317.ColumnName = "PassesansControle"
        Me.DataColumn1317.DataType = GetType(Boolean)
        '
        'DataColumn1318
        '
        Me.DataColumn1318.ColumnName = "Exterieur"
        Me.DataColumn1318.DataType = GetType(Boolean)
        '
        'DataColumn1319
        '
        Me.DataColumn1319.ColumnName = "Marquage"
        Me.DataColumn1319.DataType = GetType(Boolean)
        '
        'DataColumn1320
        '
        Me.DataColumn1320.ColumnName = "TacleGlisse"
        Me.DataColumn1320.DataType = GetType(Boolean)
        '
        'DataColumn1321
        '
        Me.DataColumn1321.ColumnName = "Couverture"
        Me.DataColumn1321.DataType = GetType(Boolean)
        '
        'DataColumn1322
        '
        Me.DataColumn1322.ColumnName = "DefenseenLigne"
        Me.DataColumn1322.DataType = GetType(Boolean)
        '
        'DataColumn1323
        '
        Me.DataColumn1323.ColumnName = "GardiensurPenalty"
        Me.DataColumn1323.DataType = GetType(Boolean)
        '
        'DataColumn1324
        '
        Me.DataColumn1324.ColumnName = "Gardien1contre1"
        Me.DataColumn1324.DataType = GetType(Boolean)
        '
        'DataColumn1325
        '
        Me.DataColumn1325.ColumnName = "ToucheLongue"
        Me.DataColumn1325.DataType = GetType(Boolean)
        '
        'DataColumn1326
        '
        Me.DataColumn1326.ColumnName = "SelNat"
        Me.DataColumn1326.DataType = GetType(Integer)
        '
        'DataColumn1327
        '
        Me.DataColumn1327.ColumnName = "Team"
        Me.DataColumn1327.DataType = GetType(Integer)
        '
        'DataColumn1328
        '
        Me.DataColumn1328.ColumnName = "Other"
        Me.DataColumn1328.DataType = GetType(Integer)
        '
        'DataColumn1329
        '
        Me.DataColumn1329.ColumnName = "Classic"
        Me.DataColumn1329.DataType = GetType(Integer)
        '
        'DataColumn1330
        '
        Me.DataColumn1330.ColumnName = "NumeroSelNat"
        '
        'DataColumn1331
        '
        Me.DataColumn1331.ColumnName = "NumeroClub"
        '
        'DataColumn1332
        '
        Me.DataColumn1332.ColumnName = "NumeroClassic"
        '
        'DataColumn1333
        '
        Me.DataColumn1333.ColumnName = "Boots"
        Me.DataColumn1333.DataType = GetType(UShort)
        '
        'DataColumn1334
        '
        Me.DataColumn1334.ColumnName = "Gloves"
        Me.DataColumn1334.DataType = GetType(Boolean)
        '
        'DataColumn1335
        '
        Me.DataColumn1335.ColumnName = "FaceSlot"
        Me.DataColumn1335.DataType = GetType(Short)
        '
        'DataColumn1336
        '
        Me.DataColumn1336.ColumnName = "HairSlot"
        Me.DataColumn1336.DataType = GetType(Short)
        '
        'DataColumn1337
        '
        Me.DataColumn1337.ColumnName = "Activation"
        '
        'DataColumn1338
        '
        Me.DataColumn1338.ColumnName = "LinkingFace"
        Me.DataColumn1338.DataType = GetType(Boolean)
        '
        'DataColumn1339
        '
        Me.DataColumn1339.ColumnName = "LinkingHair"
        Me.DataColumn1339.DataType = GetType(Boolean)
        '
        'DataColumn1340
        '
        Me.DataColumn1340.ColumnName = "FaceMode"
        '
        'DataColumn1341
        '
        Me.DataColumn1341.ColumnName = "CRonaldoDribble"
        Me.DataColumn1341.DataType = GetType(Boolean)
        '
        'DataColumn1342
        '
        Me.DataColumn1342.ColumnName = "FlipFlapDribble"
        Me.DataColumn1342.DataType = GetType(Boolean)
        '
        'DataColumn1343
        '
        Me.DataColumn1343.ColumnName = "PlayerType"
        '
        'DataColumn1344
        '
        Me.DataColumn1344.ColumnName = "FBR"
        Me.DataColumn1344.DataType = GetType(Boolean)
        '
        'DataColumn1345
        '
        Me.DataColumn1345.ColumnName = "CFBR"
        Me.DataColumn1345.DataType = GetType(Integer)
        '
        'DataColumn1346
        '
        Me.DataColumn1346.ColumnName = "FBL"
        Me.DataColumn1346.DataType = GetType(Boolean)
        '
        'DataColumn1347
        '
        Me.DataColumn1347.ColumnName = "CFBL"
        Me.DataColumn1347.DataType = GetType(Integer)
        '
        'DataColumn1348
        '
        Me.DataColumn1348.ColumnName = "WBR"
        Me.DataColumn1348.DataType = GetType(Boolean)
        '
        'DataColumn1349
        '
        Me.DataColumn1349.ColumnName = "CWBR"
        Me.DataColumn1349.DataType = GetType(Integer)
        '
        'DataColumn1350
        '
        Me.DataColumn1350.ColumnName = "WBL"
        Me.DataColumn1350.DataType = GetType(Boolean)
        '
        'DataColumn1351
        '
        Me.DataColumn1351.ColumnName = "CWBL"
        Me.DataColumn1351.DataType = GetType(Integer)
        '
        'DataColumn1352
        '
        Me.DataColumn1352.ColumnName = "UnderShort"
        Me.DataColumn1352.DataType = GetType(Boolean)
        '
        'DataColumn1353
        '
        Me.DataColumn1353.ColumnName = "ColorUnderShort"
        Me.DataColumn1353.DataType = GetType(Integer)
        '
        'DataColumn1354
        '
        Me.DataColumn1354.ColumnName = "Tape"
        Me.DataColumn1354.DataType = GetType(Boolean)
        '
        'DataColumn1355
        '
        Me.DataColumn1355.ColumnName = "UniformSocks"
        Me.DataColumn1355.DataType = GetType(Integer)
        '
        'DataColumn1356
        '
        Me.DataColumn1356.ColumnName = "UniformSleeves"
        Me.DataColumn1356.DataType = GetType(Integer)
        '
        'DataColumn1357
        '
        Me.DataColumn1357.ColumnName = "NeckLength"
        Me.DataColumn1357.DataType = GetType(Integer)
        '
        'DataColumn1358
        '
        Me.DataColumn1358.ColumnName = "NeckWidth"
        Me.DataColumn1358.DataType = GetType(Integer)
        '
        'DataColumn1359
        '
        Me.DataColumn1359.ColumnName = "ShoulderHeight"
        Me.DataColumn1359.DataType = GetType(Integer)
        '
        'DataColumn1360
        '
        Me.DataColumn1360.ColumnName = "ShoulderWidth"
        Me.DataColumn1360.DataType = GetType(Integer)
        '
        'DataColumn1361
        '
        Me.DataColumn1361.ColumnName = "Chest"
        Me.DataColumn1361.DataType = GetType(Integer)
        '
        'DataColumn1362
        '
        Me.DataColumn1362.ColumnName = "Waist"
        Me.DataColumn1362.DataType = GetType(Integer)
        '
        'DataColumn1363
        '
        Me.DataColumn1363.ColumnName = "Arm"
        Me.DataColumn1363.DataType = GetType(Integer)
        '
        'DataColumn1364
        '
        Me.DataColumn1364.ColumnName = "LegCirc"
        Me.DataColumn1364.DataType = GetType(Integer)
        '
        'DataColumn1365
        '
        Me.DataColumn1365.ColumnName = "Calf"
        Me.DataColumn1365.DataType = GetType(Integer)
        '
        'DataColumn1366
        '
        Me.DataColumn1366.ColumnName = "LegLength"
        Me.DataColumn1366.DataType = GetType(Integer)
        '
        'DataColumn1367
        '
        Me.DataColumn1367.ColumnName = "HeadLength"
        Me.DataColumn1367.DataType = GetType(Integer)
        '
        'DataColumn1368
        '
        Me.DataColumn1368.ColumnName = "HeadWidth"
        Me.DataColumn1368.DataType = GetType(Integer)
        '
        'DataColumn1369
        '
        Me.DataColumn1369.ColumnName = "HeadDepth"
        Me.DataColumn1369.DataType = GetType(Integer)
        '
        'DataColumn1370
        '
        Me.DataColumn1370.ColumnName = "SkinColor"
        Me.DataColumn1370.DataType = GetType(Integer)
        '
        'DataColumn1371
        '
        Me.DataColumn1371.ColumnName = "SkinTexture"
        Me.DataColumn1371.DataType = GetType(Integer)
        '
        'DataColumn1372
        '
        Me.DataColumn1372.ColumnName = "FaceKitserver"
        '
        'DataColumn1373
        '
        Me.DataColumn1373.ColumnName = "HairKitserver"
        '
        'DataColumn1374
        '
        Me.DataColumn1374.ColumnName = "BootKitserver"
        '
        'DataColumn1375
        '
        Me.DataColumn1375.ColumnName = "ActiveCallname"
        Me.DataColumn1375.DataType = GetType(Boolean)
        '
        'DataColumn1376
        '
        Me.DataColumn1376.ColumnName = "Reputation"
        Me.DataColumn1376.DataType = GetType(Short)
        '
        'DataColumn1377
        '
        Me.DataColumn1377.ColumnName = "ChipBall"
        Me.DataColumn1377.DataType = GetType(Boolean)
        '
        'DataColumn1378
        '
        Me.DataColumn1378.ColumnName = "SpecialStepOver"
        Me.DataColumn1378.DataType = GetType(Boolean)
        '
        'DataColumn1379
        '
        Me.DataColumn1379.ColumnName = "CruyffTurn"
        Me.DataColumn1379.DataType = GetType(Boolean)
        '
        'DataColumn1380
        '
        Me.DataColumn1380.ColumnName = "OneFootedRoulette"
        Me.DataColumn1380.DataType = GetType(Boolean)
        '
        'DataColumn1381
        '
        Me.DataColumn1381.ColumnName = "ClassicalRoulette"
        Me.DataColumn1381.DataType = GetType(Boolean)
        '
        'DataColumn1382
        '
        Me.DataColumn1382.ColumnName = "SpecialCurling"
        Me.DataColumn1382.DataType = GetType(Boolean)
        '
        'DataColumn1391
        '
        Me.DataColumn1391.Caption = "C01_Att"
        Me.DataColumn1391.ColumnName = "Attack_Level"
        Me.DataColumn1391.DataType = GetType(Boolean)
        '
        'DataColumn1394
        '
        Me.DataColumn1394.ColumnName = "S21"
        Me.DataColumn1394.DataType = GetType(Boolean)
        '
        'DataColumn1395
        '
        Me.DataColumn1395.ColumnName = "P01"
        Me.DataColumn1395.DataType = GetType(Boolean)
        '
        'DataColumn1396
        '
        Me.DataColumn1396.ColumnName = "P02"
        Me.DataColumn1396.DataType = GetType(Boolean)
        '
        'DataColumn1397
        '
        Me.DataColumn1397.ColumnName = "P03"
        Me.DataColumn1397.DataType = GetType(Boolean)
        '
        'DataColumn1398
        '
        Me.DataColumn1398.ColumnName = "P04"
        Me.DataColumn1398.DataType = GetType(Boolean)
        '
        'DataColumn1399
        '
        Me.DataColumn1399.ColumnName = "P05"
        Me.DataColumn1399.DataType = GetType(Boolean)
        '
        'DataColumn1400
        '
        Me.DataColumn1400.ColumnName = "P06"
        Me.DataColumn1400.DataType = GetType(Boolean)
        '
        'DataColumn1401
        '
        Me.DataColumn1401.ColumnName = "P07"
        Me.DataColumn1401.DataType = GetType(Boolean)
        '
        'DataColumn1402
        '
        Me.DataColumn1402.ColumnName = "P08"
        Me.DataColumn1402.DataType = GetType(Boolean)
        '
        'DataColumn1403
        '
        Me.DataColumn1403.ColumnName = "P09"
        Me.DataColumn1403.DataType = GetType(Boolean)
        '
        'DataColumn1404
        '
        Me.DataColumn1404.ColumnName = "P10"
        Me.DataColumn1404.DataType = GetType(Boolean)
        '
        'DataColumn1405
        '
        Me.DataColumn1405.ColumnName = "P11"
        Me.DataColumn1405.DataType = GetType(Boolean)
        '
        'DataColumn1406
        '
        Me.DataColumn1406.ColumnName = "P12"
        Me.DataColumn1406.DataType = GetType(Boolean)
        '
        'DataColumn1407
        '
        Me.DataColumn1407.ColumnName = "P13"
        Me.DataColumn1407.DataType = GetType(Boolean)
        '
        'DataColumn1408
        '
        Me.DataColumn1408.ColumnName = "P14"
        Me.DataColumn1408.DataType = GetType(Boolean)
        '
        'DataColumn1409
        '
        Me.DataColumn1409.ColumnName = "P15"
        Me.DataColumn1409.DataType = GetType(Boolean)
        '
        'DataColumn1410
        '
        Me.DataColumn1410.ColumnName = "P16"
        Me.DataColumn1410.DataType = GetType(Boolean)
        '
        'DataColumn1411
        '
        Me.DataColumn1411.ColumnName = "P17"
        Me.DataColumn1411.DataType = GetType(Boolean)
        '
        'DataColumn1412
        '
        Me.DataColumn1412.ColumnName = "P18"
        Me.DataColumn1412.DataType = GetType(Boolean)
        '
        'DataColumn1413
        '
        Me.DataColumn1413.ColumnName = "P19"
        Me.DataColumn1413.DataType = GetType(Boolean)
        '
        'DataColumn1414
        '
        Me.DataColumn1414.ColumnName = "P20"
        Me.DataColumn1414.DataType = GetType(Boolean)
        '
        'DataColumn1415
        '
        Me.DataColumn1415.ColumnName = "P21"
        Me.DataColumn1415.DataType = GetType(Boolean)
        '
        'DataColumn1418
        '
        Me.DataColumn1418.ColumnName = "Untucked"
        Me.DataColumn1418.DataType = GetType(Boolean)
        '
        'DataColumn1736
        '
        Me.DataColumn1736.ColumnName = "Tight_kit"
        Me.DataColumn1736.DataType = GetType(Boolean)
        '
        'DataColumn1738
        '
        Me.DataColumn1738.ColumnName = "Numero_Other"
        '
        'DataColumn652
        '
        Me.DataColumn652.ColumnName = "Wrinkles"
        Me.DataColumn652.DataType = GetType(Short)
        '
        'DataColumn653
        '
        Me.DataColumn653.ColumnName = "Profile_Jawbone_Shape"
        Me.DataColumn653.DataType = GetType(Short)
        '
        'DataColumn654
        '
        Me.DataColumn654.ColumnName = "Profile_Cheek_Shape"
        Me.DataColumn654.DataType = GetType(Short)
        '
        'DataColumn655
        '
        Me.DataColumn655.ColumnName = "Cheekbone_Size"
        Me.DataColumn655.DataType = GetType(Short)
        '
        'DataColumn656
        '
        Me.DataColumn656.ColumnName = "Face_Size"
        Me.DataColumn656.DataType = GetType(Short)
        '
        'DataColumn657
        '
        Me.DataColumn657.ColumnName = "Face_Position"
        Me.DataColumn657.DataType = GetType(Short)
        '
        'DataColumn658
        '
        Me.DataColumn658.ColumnName = "Brows"
        Me.DataColumn658.DataType = GetType(Short)
        '
        'DataColumn659
        '
        Me.DataColumn659.ColumnName = "Brows_Angle"
        Me.DataColumn659.DataType = GetType(Short)
        '
        'DataColumn660
        '
        Me.DataColumn660.ColumnName = "Brows_Height"
        Me.DataColumn660.DataType = GetType(Short)
        '
        'DataColumn661
        '
        Me.DataColumn661.ColumnName = "Eyebrow_Spacing"
        Me.DataColumn661.DataType = GetType(Short)
        '
        'DataColumn662
        '
        Me.DataColumn662.ColumnName = "Eyebrow_Lenght"
        Me.DataColumn662.DataType = GetType(Short)
        '
        'DataColumn663
        '
        Me.DataColumn663.ColumnName = "Brows_Depth_Between"
        Me.DataColumn663.DataType = GetType(Short)
        '
        'DataColumn664
        '
        Me.DataColumn664.ColumnName = "Eyes"
        Me.DataColumn664.DataType = GetType(Short)
        '
        'DataColumn665
        '
        Me.DataColumn665.ColumnName = "Bottom_Eyelid"
        Me.DataColumn665.DataType = GetType(Short)
        '
        'DataColumn666
        '
        Me.DataColumn666.ColumnName = "Eyelid_Shape"
        Me.DataColumn666.DataType = GetType(Short)
        '
        'DataColumn667
        '
        Me.DataColumn667.ColumnName = "Eye_Corner_Height"
        Me.DataColumn667.DataType = GetType(Short)
        '
        'DataColumn668
        '
        Me.DataColumn668.ColumnName = "Eye_Size_Lenght"
        Me.DataColumn668.DataType = GetType(Short)
        '
        'DataColumn669
        '
        Me.DataColumn669.ColumnName = "Eye_Size_Width"
        Me.DataColumn669.DataType = GetType(Short)
        '
        'DataColumn670
        '
        Me.DataColumn670.ColumnName = "Eye_Position_Height"
        Me.DataColumn670.DataType = GetType(Short)
        '
        'DataColumn671
        '
        Me.DataColumn671.ColumnName = "Eye_Position_Distance"
        Me.DataColumn671.DataType = GetType(Short)
        '
        'DataColumn672
        '
        Me.DataColumn672.ColumnName = "Eyes_Angle"
        Me.DataColumn672.DataType = GetType(Short)
        '
        'DataColumn673
        '
        Me.DataColumn673.ColumnName = "Eyes_Depth"
        Me.DataColumn673.DataType = GetType(Short)
        '
        'DataColumn674
        '
        Me.DataColumn674.ColumnName = "Pupil_Size"
        Me.DataColumn674.DataType = GetType(Short)
        '
        'DataColumn675
        '
        Me.DataColumn675.ColumnName = "Pupil_Height"
        '
        'DataColumn676
        '
        Me.DataColumn676.ColumnName = "Eye_Colour1"
        Me.DataColumn676.DataType = GetType(Short)
        '
        'DataColumn677
        '
        Me.DataColumn677.ColumnName = "Eye_Colour2"
        Me.DataColumn677.DataType = GetType(Short)
        '
        'DataColumn678
        '
        Me.DataColumn678.ColumnName = "Ears_Shape_Vertical"
        Me.DataColumn678.DataType = GetType(Short)
        '
        'DataColumn679
        '
        Me.DataColumn679.ColumnName = "Ears_Shape_Horizontal"
        Me.DataColumn679.DataType = GetType(Short)
        '
        'DataColumn680
        '
        Me.DataColumn680.ColumnName = "Ears_Size_Lenght"
        Me.DataColumn680.DataType = GetType(Short)
        '
        'DataColumn681
        '
        Me.DataColumn681.ColumnName = "Ears_Size_Width"
        Me.DataColumn681.DataType = GetType(Short)
        '
        'DataColumn682
        '
        Me.DataColumn682.ColumnName = "Nose_Depth_Size1"
        Me.DataColumn682.DataType = GetType(Short)
        '
        'DataColumn683
        '
        Me.DataColumn683.ColumnName = "Nose_Depth_Size2"
        Me.DataColumn683.DataType = GetType(Short)
        '
        'DataColumn684
        '
        Me.DataColumn684.ColumnName = "Nose_Base_Width"
        Me.DataColumn684.DataType = GetType(Short)
        '
        'DataColumn685
        '
        Me.DataColumn685.ColumnName = "Nose_Lenght"
        Me.DataColumn685.DataType = GetType(Short)
        '
        'DataColumn686
        '
        Me.DataColumn686.ColumnName = "Nose_Width"
        Me.DataColumn686.DataType = GetType(Short)
        '
        'DataColumn687
        '
        Me.DataColumn687.ColumnName = "Nose_Tip_Angle"
        Me.DataColumn687.DataType = GetType(Short)
        '
        'DataColumn688
        '
        Me.DataColumn688.ColumnName = "Nostril_Shape_Angle"
        Me.DataColumn688.DataType = GetType(Short)
        '
        'DataColumn689
        '
        Me.DataColumn689.ColumnName = "Nostril_Shape_Thickness"
        Me.DataColumn689.DataType = GetType(Short)
        '
        'DataColumn690
        '
        Me.DataColumn690.ColumnName = "Nostril_Size"
        Me.DataColumn690.DataType = GetType(Short)
        '
        'DataColumn691
        '
        Me.DataColumn691.ColumnName = "Mouth_Type"
        Me.DataColumn691.DataType = GetType(Short)
        '
        'DataColumn692
        '
        Me.DataColumn692.ColumnName = "Mouth_Width"
        Me.DataColumn692.DataType = GetType(Short)
        '
        'DataColumn693
        '
        Me.DataColumn693.ColumnName = "Mouth_Position"
        Me.DataColumn693.DataType = GetType(Short)
        '
        'DataColumn694
        '
        Me.DataColumn694.ColumnName = "Mouth_Depth_Lip_Protusion"
        Me.DataColumn694.DataType = GetType(Short)
        '
        'DataColumn695
        '
        Me.DataColumn695.ColumnName = "Mouth_Depth"
        Me.DataColumn695.DataType = GetType(Short)
        '
        'DataColumn696
        '
        Me.DataColumn696.ColumnName = "Mouth_Upper_Lip_Shape"
        Me.DataColumn696.DataType = GetType(Short)
        '
        'DataColumn697
        '
        Me.DataColumn697.ColumnName = "Mouth_Lower_Lip_Shape"
        Me.DataColumn697.DataType = GetType(Short)
        '
        'DataColumn698
        '
        Me.DataColumn698.ColumnName = "Mouth_Upper_Lip_Thickness"
        Me.DataColumn698.DataType = GetType(Short)
        '
        'DataColumn699
        '
        Me.DataColumn699.ColumnName = "Mouth_Lower_Lip_Thickness"
        Me.DataColumn699.DataType = GetType(Short)
        '
        'DataColumn700
        '
        Me.DataColumn700.ColumnName = "Mouth_Corner_Position"
        Me.DataColumn700.DataType = GetType(Short)
        '
        'DataColumn701
        '
        Me.DataColumn701.ColumnName = "Jaw_Lenght"
        Me.DataColumn701.DataType = GetType(Short)
        '
        'DataColumn702
        '
        Me.DataColumn702.ColumnName = "Jaw_Width"
        Me.DataColumn702.DataType = GetType(Short)
        '
        'DataColumn703
        '
        Me.DataColumn703.ColumnName = "Jaw_Depth"
        Me.DataColumn703.DataType = GetType(Short)
        '
        'DataColumn704
        '
        Me.DataColumn704.ColumnName = "Beard"
        Me.DataColumn704.DataType = GetType(Short)
        '
        'DataColumn705
        '
        Me.DataColumn705.ColumnName = "Beard_Darkness"
        Me.DataColumn705.DataType = GetType(Short)
        '
        'DataColumn707
        '
        Me.DataColumn707.ColumnName = "HairMode"
        '
        'DataColumn708
        '
        Me.DataColumn708.ColumnName = "B_217"
        '
        'DataColumn715
        '
        Me.DataColumn715.ColumnName = "Hair_Color1_R"
        Me.DataColumn715.DataType = GetType(UShort)
        '
        'DataColumn716
        '
        Me.DataColumn716.ColumnName = "Hair_Color2_G"
        Me.DataColumn716.DataType = GetType(UShort)
        '
        'DataColumn717
        '
        Me.DataColumn717.ColumnName = "Hair_Color3_B"
        Me.DataColumn717.DataType = GetType(UShort)
        '
        'DataColumn718
        '
        Me.DataColumn718.ColumnName = "Accessory_Hair_Color1_R"
        Me.DataColumn718.DataType = GetType(UShort)
        '
        'DataColumn719
        '
        Me.DataColumn719.ColumnName = "Accessory_Hair_Color2_G"
        Me.DataColumn719.DataType = GetType(UShort)
        '
        'DataColumn720
        '
        Me.DataColumn720.ColumnName = "Accessory_Hair_Color3_B"
        Me.DataColumn720.DataType = GetType(UShort)
        '
        'DataColumn706
        '
        Me.DataColumn706.ColumnName = "Beard_Color1_R"
        Me.DataColumn706.DataType = GetType(UShort)
        '
        'DataColumn724
        '
        Me.DataColumn724.ColumnName = "Beard_Color2_G"
        Me.DataColumn724.DataType = GetType(UShort)
        '
        'DataColumn725
        '
        Me.DataColumn725.ColumnName = "Beard_Color3_B"
        Me.DataColumn725.DataType = GetType(UShort)
        '
        'Table_Teams_2010
        '
        Me.Table_Teams_2010.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1419, Me.DataColumn1420, Me.DataColumn1421, Me.DataColumn1422, Me.DataColumn1423, Me.DataColumn1424, Me.DataColumn1425, Me.DataColumn1426, Me.DataColumn1427, Me.DataColumn1428, Me.DataColumn1429, Me.DataColumn1430, Me.DataColumn1431, Me.DataColumn1432, Me.DataColumn1433, Me.DataColumn1434, Me.DataColumn1435, Me.DataColumn1436, Me.DataColumn1437, Me.DataColumn1438, Me.DataColumn1439, Me.DataColumn1440, Me.DataColumn1441, Me.DataColumn1442, Me.DataColumn1443, Me.DataColumn1444, Me.DataColumn1445, Me.DataColumn1446, Me.DataColumn1447, Me.DataColumn1448, Me.DataColumn1449, Me.DataColumn1450, Me.DataColumn1451, Me.DataColumn1452, Me.DataColumn1453, Me.DataColumn1454, Me.DataColumn1455, Me.DataColumn1456, Me.DataColumn1457, Me.DataColumn1458, Me.DataColumn1459, Me.DataColumn1460, Me.DataColumn1461, Me.DataColumn1462, Me.DataColumn1463, Me.DataColumn1464, Me.DataColumn1465, Me.DataColumn1466, Me.DataColumn1467, Me.DataColumn1468, Me.DataColumn1469, Me.DataColumn1470, Me.DataColumn1471, Me.DataColumn1472, Me.DataColumn1473, Me.DataColumn1474, Me.DataColumn1475, Me.DataColumn1476, Me.DataColumn1477, Me.DataColumn1478, Me.DataColumn1479, Me.DataColumn1480, Me.DataColumn1481, Me.DataColumn1482, Me.DataColumn1483, Me.DataColumn1484, Me.DataColumn1485, Me.DataColumn1486, Me.DataColumn1487, Me.DataColumn1488, Me.DataColumn1489, Me.DataColumn1490, Me.DataColumn1491, Me.DataColumn1492, Me.DataColumn1696, Me.DataColumn1697, Me.DataColumn1698, Me.DataColumn1699, Me.DataColumn1700, Me.DataColumn1701, Me.DataColumn1702, Me.DataColumn1703, Me.DataColumn1704, Me.DataColumn1705, Me.DataColumn2154, Me.DataColumn3529})
        Me.Table_Teams_2010.TableName = "Table_Teams_2010"
        '
        'DataColumn1419
        '
        Me.DataColumn1419.ColumnName = "IDTeam"
        Me.DataColumn1419.DataType = GetType(Short)
        '
        'DataColumn1420
        '
        Me.DataColumn1420.ColumnName = "TeamName1"
        '
        'DataColumn1421
        '
        Me.DataColumn1421.ColumnName = "TeamName2"
        '
        'DataColumn1422
        '
        Me.DataColumn1422.ColumnName = "TeamAbrev"
        '
        'DataColumn1423
        '
        Me.DataColumn1423.ColumnName = "Stadium"
        Me.DataColumn1423.DataType = GetType(Integer)
        '
        'DataColumn1424
        '
        Me.DataColumn1424.ColumnName = "Chants"
        Me.DataColumn1424.DataType = GetType(Short)
        '
        'DataColumn1425
        '
        Me.DataColumn1425.ColumnName = "Flags"
        Me.DataColumn1425.DataType = GetType(Short)
        '
        'DataColumn1426
        '
        Me.DataColumn1426.ColumnName = "SlotFlag"
        Me.DataColumn1426.DataType = GetType(Short)
        '
        'DataColumn1427
        '
        Me.DataColumn1427.ColumnName = "ActivChant"
        Me.DataColumn1427.DataType = GetType(Boolean)
        '
        'DataColumn1428
        '
        Me.DataColumn1428.ColumnName = "Color1"
        '
        'DataColumn1429
        '
        Me.DataColumn1429.ColumnName = "Color2"
        '
        'DataColumn1430
        '
        Me.DataColumn1430.ColumnName = "Color3"
        '
        'DataColumn1431
        '
        Me.DataColumn1431.ColumnName = "ColorFlag"
        '
        'DataColumn1432
        '
        Me.DataColumn1432.ColumnName = "HomeStadium"
        '
        'DataColumn1433
        '
        Me.DataColumn1433.ColumnName = "Built"
        '
        'DataColumn1434
        '
        Me.DataColumn1434.ColumnName = "Capacity"
        '
        'DataColumn1435
        '
        Me.DataColumn1435.ColumnName = "City"
        '
        'DataColumn1436
        '
        Me.DataColumn1436.ColumnName = "HomeBall"
        '
        'DataColumn1437
        '
        Me.DataColumn1437.ColumnName = "GKHomeLoc"
        Me.DataColumn1437.DataType = GetType(Short)
        '
        'DataColumn1438
        '
        Me.DataColumn1438.ColumnName = "GKAwayLoc"
        Me.DataColumn1438.DataType = GetType(Short)
        '
        'DataColumn1439
        '
        Me.DataColumn1439.ColumnName = "PlHomeLoc"
        Me.DataColumn1439.DataType = GetType(Short)
        '
        'DataColumn1440
        '
        Me.DataColumn1440.ColumnName = "PlAwayLoc"
        Me.DataColumn1440.DataType = GetType(Short)
        '
        'DataColumn1441
        '
        Me.DataColumn1441.ColumnName = "ActivGKHome"
        Me.DataColumn1441.DataType = GetType(Short)
        '
        'DataColumn1442
        '
        Me.DataColumn1442.ColumnName = "ActivGKAway"
        Me.DataColumn1442.DataType = GetType(Short)
        '
        'DataColumn1443
        '
        Me.DataColumn1443.ColumnName = "ActivPlHOme"
        Me.DataColumn1443.DataType = GetType(Short)
        '
        'DataColumn1444
        '
        Me.DataColumn1444.ColumnName = "ActivPlAway"
        Me.DataColumn1444.DataType = GetType(Short)
        '
        'DataColumn1445
        '
        Me.DataColumn1445.ColumnName = "ID_Kits"
        Me.DataColumn1445.DataType = GetType(Short)
        '
        'DataColumn1446
        '
        Me.DataColumn1446.ColumnName = "ID_Rosters"
        Me.DataColumn1446.DataType = GetType(Short)
        '
        'DataColumn1447
        '
        Me.DataColumn1447.ColumnName = "ActivID1"
        Me.DataColumn1447.DataType = GetType(Short)
        '
        'DataColumn1448
        '
        Me.DataColumn1448.ColumnName = "ActivID22"
        Me.DataColumn1448.DataType = GetType(Short)
        '
        'DataColumn1449
        '
        Me.DataColumn1449.ColumnName = "IDLogo"
        Me.DataColumn1449.DataType = GetType(Integer)
        '
        'DataColumn1450
        '
        Me.DataColumn1450.ColumnName = "GKHome3DModel"
        Me.DataColumn1450.DataType = GetType(Short)
        '
        'DataColumn1451
        '
        Me.DataColumn1451.ColumnName = "GKHomeCollar"
        Me.DataColumn1451.DataType = GetType(Short)
        '
        'DataColumn1452
        '
        Me.DataColumn1452.ColumnName = "GKHomeFlag"
        Me.DataColumn1452.DataType = GetType(Short)
        '
        'DataColumn1453
        '
        Me.DataColumn1453.ColumnName = "GKHomeBackNameLoc"
        Me.DataColumn1453.DataType = GetType(Short)
        '
        'DataColumn1454
        '
        Me.DataColumn1454.ColumnName = "GKHomeNameShape"
        Me.DataColumn1454.DataType = GetType(Short)
        '
        'DataColumn1455
        '
        Me.DataColumn1455.ColumnName = "GKHomeShortNumPos"
        Me.DataColumn1455.DataType = GetType(Short)
        '
        'DataColumn1456
        '
        Me.DataColumn1456.ColumnName = "GKHomeFrontNumPos"
        Me.DataColumn1456.DataType = GetType(Short)
        '
        'DataColumn1457
        '
        Me.DataColumn1457.ColumnName = "GKHomeColor"
        '
        'DataColumn1458
        '
        Me.DataColumn1458.ColumnName = "PlHome3DModel"
        Me.DataColumn1458.DataType = GetType(Short)
        '
        'DataColumn1459
        '
        Me.DataColumn1459.Caption = "PlHomeCollar"
        Me.DataColumn1459.ColumnName = "PlHomeCollar"
        Me.DataColumn1459.DataType = GetType(Short)
        '
        'DataColumn1460
        '
        Me.DataColumn1460.ColumnName = "PlHomeFlag"
        Me.DataColumn1460.DataType = GetType(Short)
        '
        'DataColumn1461
        '
        Me.DataColumn1461.ColumnName = "PlHomeBackNameLoc"
        Me.DataColumn1461.DataType = GetType(Short)
        '
        'DataColumn1462
        '
        Me.DataColumn1462.ColumnName = "PlHomeNameShape"
        Me.DataColumn1462.DataType = GetType(Short)
        '
        'DataColumn1463
        '
        Me.DataColumn1463.ColumnName = "PlHomeShortNumPos"
        Me.DataColumn1463.DataType = GetType(Short)
        '
        'DataColumn1464
        '
        Me.DataColumn1464.ColumnName = "PlHomeFrontNumPos"
        Me.DataColumn1464.DataType = GetType(Short)
        '
        'DataColumn1465
        '
        Me.DataColumn1465.ColumnName = "PlHomeColor"
        '
        'DataColumn1466
        '
        Me.DataColumn1466.ColumnName = "GKAway3DModel"
        Me.DataColumn1466.DataType = GetType(Short)
        '
        'DataColumn1467
        '
        Me.DataColumn1467.ColumnName = "GKAwayCollar"
        Me.DataColumn1467.DataType = GetType(Short)
        '
        'DataColumn1468
        '
        Me.DataColumn1468.ColumnName = "GKAwayFlag"
        Me.DataColumn1468.DataType = GetType(Short)
        '
        'DataColumn1469
        '
        Me.DataColumn1469.ColumnName = "GKAwayBackNameLoc"
        Me.DataColumn1469.DataType = GetType(Short)
        '
        'DataColumn1470
        '
        Me.DataColumn1470.ColumnName = "GKAwayNameShape"
        Me.DataColumn1470.DataType = GetType(Short)
        '
        'DataColumn1471
        '
        Me.DataColumn1471.ColumnName = "GKAwayShortNumPos"
        Me.DataColumn1471.DataType = GetType(Short)
        '
        'DataColumn1472
        '
        Me.DataColumn1472.ColumnName = "GKAwayFrontNumPos"
        Me.DataColumn1472.DataType = GetType(Short)
        '
        'DataColumn1473
        '
        Me.DataColumn1473.ColumnName = "GKAwayColor"
        '
        'DataColumn1474
        '
        Me.DataColumn1474.ColumnName = "PlAway3DModel"
        Me.DataColumn1474.DataType = GetType(Short)
        '
        'DataColumn1475
        '
        Me.DataColumn1475.ColumnName = "PlAwayCollar"
        Me.DataColumn1475.DataType = GetType(Short)
        '
        'DataColumn1476
        '
        Me.DataColumn1476.ColumnName = "PlAwayFlag"
        Me.DataColumn1476.DataType = GetType(Short)
        '
        'DataColumn1477
        '
        Me.DataColumn1477.ColumnName = "PlAwayBackNameLoc"
        Me.DataColumn1477.DataType = GetType(Short)
        '
        'DataColumn1478
        '
        Me.DataColumn1478.ColumnName = "PlAwayNameShape"
        Me.DataColumn1478.DataType = GetType(Short)
        '
        'DataColumn1479
        '
        Me.DataColumn1479.ColumnName = "PlAwayShortNumPos"
        Me.DataColumn1479.DataType = GetType(Short)
        '
        'DataColumn1480
        '
        Me.DataColumn1480.ColumnName = "PlAwayFrontNumPos"
        Me.DataColumn1480.DataType = GetType(Short)
        '
        'DataColumn1481
        '
        Me.DataColumn1481.ColumnName = "PlAwayColor"
        '
        'DataColumn1482
        '
        Me.DataColumn1482.ColumnName = "ID3"
        Me.DataColumn1482.DataType = GetType(Short)
        '
        'DataColumn1483
        '
        Me.DataColumn1483.ColumnName = "ID"
        Me.DataColumn1483.DataType = GetType(Short)
        '
        'DataColumn1484
        '
        Me.DataColumn1484.ColumnName = "GKHomeSleeve"
        Me.DataColumn1484.DataType = GetType(Short)
        '
        'DataColumn1485
        '
        Me.DataColumn1485.ColumnName = "PlHomeSleeve"
        Me.DataColumn1485.DataType = GetType(Short)
        '
        'DataColumn1486
        '
        Me.DataColumn1486.ColumnName = "GKAwaySleeve"
        Me.DataColumn1486.DataType = GetType(Short)
        '
        'DataColumn1487
        '
        Me.DataColumn1487.ColumnName = "PlAwaySleeve"
        Me.DataColumn1487.DataType = GetType(Short)
        '
        'DataColumn1488
        '
        Me.DataColumn1488.ColumnName = "TeamName_French"
        '
        'DataColumn1489
        '
        Me.DataColumn1489.ColumnName = "TeamName_German"
        '
        'DataColumn1490
        '
        Me.DataColumn1490.ColumnName = "TeamName_Italian"
        '
        'DataColumn1491
        '
        Me.DataColumn1491.ColumnName = "TeamName_Spanish"
        '
        'DataColumn1492
        '
        Me.DataColumn1492.ColumnName = "TeamName_Portugues"
        '
        'DataColumn1696
        '
        Me.DataColumn1696.ColumnName = "TeamName_Japanese"
        '
        'DataColumn1697
        '
        Me.DataColumn1697.ColumnName = "TeamName_Korean"
        '
        'DataColumn1698
        '
        Me.DataColumn1698.ColumnName = "TeamName_Chinese"
        '
        'DataColumn1699
        '
        Me.DataColumn1699.ColumnName = "TeamName_USA"
        '
        'DataColumn1700
        '
        Me.DataColumn1700.ColumnName = "TeamName_Polish"
        '
        'DataColumn1701
        '
        Me.DataColumn1701.ColumnName = "TeamName_Mexican"
        '
        'DataColumn1702
        '
        Me.DataColumn1702.ColumnName = "TeamName_Russian"
        '
        'DataColumn1703
        '
        Me.DataColumn1703.ColumnName = "TeamName_Greek"
        '
        'DataColumn1704
        '
        Me.DataColumn1704.ColumnName = "TeamName_Swedish"
        '
        'DataColumn1705
        '
        Me.DataColumn1705.ColumnName = "TeamName_Dutch"
        '
        'DataColumn2154
        '
        Me.DataColumn2154.ColumnName = "ID_Formation"
        Me.DataColumn2154.DataType = GetType(System.UInt32)
        '
        'DataColumn3529
        '
        Me.DataColumn3529.ColumnName = "Index"
        Me.DataColumn3529.DataType = GetType(Integer)
        '
        'TableFormationTMPImport_OF2
        '
        Me.TableFormationTMPImport_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1493, Me.DataColumn1494, Me.DataColumn1495, Me.DataColumn1496, Me.DataColumn1497, Me.DataColumn1498, Me.DataColumn1499, Me.DataColumn1500, Me.DataColumn1501, Me.DataColumn1502, Me.DataColumn1503, Me.DataColumn1504, Me.DataColumn1505, Me.DataColumn1506, Me.DataColumn1507, Me.DataColumn1508, Me.DataColumn1509, Me.DataColumn1510, Me.DataColumn1511, Me.DataColumn1512, Me.DataColumn1513, Me.DataColumn1514, Me.DataColumn1515, Me.DataColumn1516, Me.DataColumn1517, Me.DataColumn1518, Me.DataColumn1519, Me.DataColumn1520, Me.DataColumn1521, Me.DataColumn1522, Me.DataColumn1523, Me.DataColumn1524, Me.DataColumn1525, Me.DataColumn1526, Me.DataColumn1527, Me.DataColumn1528, Me.DataColumn1529, Me.DataColumn1530, Me.DataColumn1531, Me.DataColumn1532, Me.DataColumn1533, Me.DataColumn1534, Me.DataColumn1535, Me.DataColumn1536, Me.DataColumn1537, Me.DataColumn1538, Me.DataColumn1539, Me.DataColumn1540, Me.DataColumn1541, Me.DataColumn1542, Me.DataColumn1543, Me.DataColumn1544, Me.DataColumn1545, Me.DataColumn1546, Me.DataColumn1547, Me.DataColumn1548, Me.DataColumn1549, Me.DataColumn1550, Me.DataColumn1551, Me.DataColumn1552, Me.DataColumn1389, Me.DataColumn1390})
        Me.TableFormationTMPImport_OF2.TableName = "TableFormationTMPImport_OF2"
        '
        'DataColumn1493
        '
        Me.DataColumn1493.ColumnName = "Nom"
        '
        'DataColumn1494
        '
        Me.DataColumn1494.ColumnName = "N°"
        Me.DataColumn1494.DataType = GetType(Short)
        '
        'DataColumn1495
        '
        Me.DataColumn1495.ColumnName = "IDJoueur"
        Me.DataColumn1495.DataType = GetType(Integer)
        '
        'DataColumn1496
        '
        Me.DataColumn1496.ColumnName = "Index"
        Me.DataColumn1496.DataType = GetType(Short)
        '
        'DataColumn1497
        '
        Me.DataColumn1497.ColumnName = "IDLigne"
        Me.DataColumn1497.DataType = GetType(Short)
        '
        'DataColumn1498
        '
        Me.DataColumn1498.ColumnName = "PositionEnre"
        '
        'DataColumn1499
        '
        Me.DataColumn1499.ColumnName = "PlayerPositionX"
        Me.DataColumn1499.DataType = GetType(Short)
        '
        'DataColumn1500
        '
        Me.DataColumn1500.ColumnName = "PlayerPositionY"
        Me.DataColumn1500.DataType = GetType(Short)
        '
        'DataColumn1501
        '
        Me.DataColumn1501.ColumnName = "PlayerPosition"
        Me.DataColumn1501.DataType = GetType(Short)
        '
        'DataColumn1502
        '
        Me.DataColumn1502.ColumnName = "AttackArrow"
        Me.DataColumn1502.DataType = GetType(Short)
        '
        'DataColumn1503
        '
        Me.DataColumn1503.ColumnName = "Defence"
        Me.DataColumn1503.DataType = GetType(Short)
        '
        'DataColumn1504
        '
        Me.DataColumn1504.ColumnName = "Marking"
        Me.DataColumn1504.DataType = GetType(Short)
        '
        'DataColumn1505
        '
        Me.DataColumn1505.ColumnName = "PlayerPositionXPA"
        Me.DataColumn1505.DataType = GetType(Short)
        '
        'DataColumn1506
        '
        Me.DataColumn1506.ColumnName = "PlayerPositionYPA"
        Me.DataColumn1506.DataType = GetType(Short)
        '
        'DataColumn1507
        '
        Me.DataColumn1507.ColumnName = "PlayerPositionPA"
        Me.DataColumn1507.DataType = GetType(Short)
        '
        'DataColumn1508
        '
        Me.DataColumn1508.ColumnName = "AttackArrowPA"
        Me.DataColumn1508.DataType = GetType(Short)
        '
        'DataColumn1509
        '
        Me.DataColumn1509.ColumnName = "DefencePA"
        Me.DataColumn1509.DataType = GetType(Short)
        '
        'DataColumn1510
        '
        Me.DataColumn1510.ColumnName = "MarkingPA"
        Me.DataColumn1510.DataType = GetType(Short)
        '
        'DataColumn1511
        '
        Me.DataColumn1511.ColumnName = "PlayerPositionXPB"
        Me.DataColumn1511.DataType = GetType(Short)
        '
        'DataColumn1512
        '
        Me.DataColumn1512.ColumnName = "PlayerPositionYPB"
        Me.DataColumn1512.DataType = GetType(Short)
        '
        'DataColumn1513
        '
        Me.DataColumn1513.ColumnName = "PlayerPositionPB"
        Me.DataColumn1513.DataType = GetType(Short)
        '
        'DataColumn1514
        '
        Me.DataColumn1514.ColumnName = "AttackArrowPB"
        Me.DataColumn1514.DataType = GetType(Short)
        '
        'DataColumn1515
        '
        Me.DataColumn1515.ColumnName = "DefencePB"
        Me.DataColumn1515.DataType = GetType(Short)
        '
        'DataColumn1516
        '
        Me.DataColumn1516.ColumnName = "MarkingPB"
        Me.DataColumn1516.DataType = GetType(Short)
        '
        'DataColumn1517
        '
        Me.DataColumn1517.ColumnName = "FKL"
        Me.DataColumn1517.DataType = GetType(Short)
        '
        'DataColumn1518
        '
        Me.DataColumn1518.ColumnName = "FKS"
        Me.DataColumn1518.DataType = GetType(Short)
        '
        'DataColumn1519
        '
        Me.DataColumn1519.ColumnName = "FK2"
        Me.DataColumn1519.DataType = GetType(Short)
        '
        'DataColumn1520
        '
        Me.DataColumn1520.ColumnName = "CKL"
        Me.DataColumn1520.DataType = GetType(Short)
        '
        'DataColumn1521
        '
        Me.DataColumn1521.ColumnName = "CKR"
        Me.DataColumn1521.DataType = GetType(Short)
        '
        'DataColumn1522
        '
        Me.DataColumn1522.ColumnName = "Pen"
        Me.DataColumn1522.DataType = GetType(Short)
        '
        'DataColumn1523
        '
        Me.DataColumn1523.ColumnName = "Cap"
        Me.DataColumn1523.DataType = GetType(Short)
        '
        'DataColumn1524
        '
        Me.DataColumn1524.ColumnName = "GamePlanB"
        Me.DataColumn1524.DataType = GetType(Short)
        '
        'DataColumn1525
        '
        Me.DataColumn1525.ColumnName = "GamePlanA"
        Me.DataColumn1525.DataType = GetType(Short)
        '
        'DataColumn1526
        '
        Me.DataColumn1526.ColumnName = "GamePlanX"
        Me.DataColumn1526.DataType = GetType(Short)
        '
        'DataColumn1527
        '
        Me.DataColumn1527.ColumnName = "GamePlanY"
        Me.DataColumn1527.DataType = GetType(Short)
        '
        'DataColumn1528
        '
        Me.DataColumn1528.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn1528.DataType = GetType(Short)
        '
        'DataColumn1529
        '
        Me.DataColumn1529.ColumnName = "ModifierPlanJeu"
        Me.DataColumn1529.DataType = GetType(Short)
        '
        'DataColumn1530
        '
        Me.DataColumn1530.ColumnName = "ChgtAD"
        Me.DataColumn1530.DataType = GetType(Short)
        '
        'DataColumn1531
        '
        Me.DataColumn1531.ColumnName = "LigneArriereN"
        Me.DataColumn1531.DataType = GetType(Short)
        '
        'DataColumn1532
        '
        Me.DataColumn1532.ColumnName = "HorsJeuN"
        Me.DataColumn1532.DataType = GetType(Short)
        '
        'DataColumn1533
        '
        Me.DataColumn1533.ColumnName = "LigneArriereA"
        Me.DataColumn1533.DataType = GetType(Short)
        '
        'DataColumn1534
        '
        Me.DataColumn1534.ColumnName = "HorsJeuA"
        Me.DataColumn1534.DataType = GetType(Short)
        '
        'DataColumn1535
        '
        Me.DataColumn1535.ColumnName = "LigneArriereB"
        Me.DataColumn1535.DataType = GetType(Short)
        '
        'DataColumn1536
        '
        Me.DataColumn1536.ColumnName = "HorsJeuB"
        Me.DataColumn1536.DataType = GetType(Short)
        '
        'DataColumn1537
        '
        Me.DataColumn1537.ColumnName = "OverlapCB"
        Me.DataColumn1537.DataType = GetType(Short)
        '
        'DataColumn1538
        '
        Me.DataColumn1538.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn1538.DataType = GetType(Short)
        '
        'DataColumn1539
        '
        Me.DataColumn1539.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn1539.DataType = GetType(Short)
        '
        'DataColumn1540
        '
        Me.DataColumn1540.ColumnName = "GK"
        '
        'DataColumn1541
        '
        Me.DataColumn1541.ColumnName = "SWP"
        '
        'DataColumn1542
        '
        Me.DataColumn1542.ColumnName = "CB"
        '
        'DataColumn1543
        '
        Me.DataColumn1543.ColumnName = "SB"
        '
        'DataColumn1544
        '
        Me.DataColumn1544.ColumnName = "DMF"
        '
        'DataColumn1545
        '
        Me.DataColumn1545.ColumnName = "WB"
        '
        'DataColumn1546
        '
        Me.DataColumn1546.ColumnName = "CMF"
        '
        'DataColumn1547
        '
        Me.DataColumn1547.ColumnName = "SMF"
        '
        'DataColumn1548
        '
        Me.DataColumn1548.ColumnName = "AMF"
        '
        'DataColumn1549
        '
        Me.DataColumn1549.ColumnName = "WF"
        '
        'DataColumn1550
        '
        Me.DataColumn1550.ColumnName = "SS"
        '
        'DataColumn1551
        '
        Me.DataColumn1551.ColumnName = "CF"
        '
        'DataColumn1552
        '
        Me.DataColumn1552.ColumnName = "PlayerOrder"
        Me.DataColumn1552.DataType = GetType(Short)
        '
        'DataColumn1389
        '
        Me.DataColumn1389.ColumnName = "RelinkID"
        Me.DataColumn1389.DataType = GetType(Short)
        '
        'DataColumn1390
        '
        Me.DataColumn1390.ColumnName = "ActivCL"
        Me.DataColumn1390.DataType = GetType(Short)
        '
        'DataTable15
        '
        Me.DataTable15.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1553, Me.DataColumn1554, Me.DataColumn1555, Me.DataColumn1556, Me.DataColumn1557, Me.DataColumn1558, Me.DataColumn1559, Me.DataColumn1560, Me.DataColumn1561, Me.DataColumn1562, Me.DataColumn1563, Me.DataColumn1564, Me.DataColumn1565, Me.DataColumn1566, Me.DataColumn1567, Me.DataColumn1568, Me.DataColumn1569, Me.DataColumn1570, Me.DataColumn1571, Me.DataColumn1572, Me.DataColumn1573, Me.DataColumn1574, Me.DataColumn1575, Me.DataColumn1576, Me.DataColumn1577, Me.DataColumn1578, Me.DataColumn1579, Me.DataColumn1580, Me.DataColumn1581, Me.DataColumn1582, Me.DataColumn1583, Me.DataColumn1584, Me.DataColumn1585, Me.DataColumn1586, Me.DataColumn1587, Me.DataColumn1588, Me.DataColumn1589, Me.DataColumn1590, Me.DataColumn1591, Me.DataColumn1592, Me.DataColumn1593, Me.DataColumn1594, Me.DataColumn1595, Me.DataColumn1596, Me.DataColumn1597, Me.DataColumn1598, Me.DataColumn1599, Me.DataColumn1600, Me.DataColumn1601, Me.DataColumn1602, Me.DataColumn1603, Me.DataColumn1604, Me.DataColumn1605, Me.DataColumn1606, Me.DataColumn1607, Me.DataColumn1608, Me.DataColumn1609, Me.DataColumn1610, Me.DataColumn1611, Me.DataColumn1612})
        Me.DataTable15.TableName = "TableFormationTmp2"
        '
        'DataColumn1553
        '
        Me.DataColumn1553.ColumnName = "Nom"
        '
        'DataColumn1554
        '
        Me.DataColumn1554.ColumnName = "N°"
        Me.DataColumn1554.DataType = GetType(Short)
        '
        'DataColumn1555
        '
        Me.DataColumn1555.ColumnName = "IDJoueur"
        Me.DataColumn1555.DataType = GetType(Integer)
        '
        'DataColumn1556
        '
        Me.DataColumn1556.ColumnName = "Index"
        Me.DataColumn1556.DataType = GetType(Short)
        '
        'DataColumn1557
        '
        Me.DataColumn1557.ColumnName = "IDLigne"
        Me.DataColumn1557.DataType = GetType(Short)
        '
        'DataColumn1558
        '
        Me.DataColumn1558.ColumnName = "PositionEnre"
        '
        'DataColumn1559
        '
        Me.DataColumn1559.ColumnName = "PlayerPositionX"
        Me.DataColumn1559.DataType = GetType(Short)
        '
        'DataColumn1560
        '
        Me.DataColumn1560.ColumnName = "PlayerPositionY"
        Me.DataColumn1560.DataType = GetType(Short)
        '
        'DataColumn1561
        '
        Me.DataColumn1561.ColumnName = "PlayerPosition"
        Me.DataColumn1561.DataType = GetType(Short)
        '
        'DataColumn1562
        '
        Me.DataColumn1562.ColumnName = "AttackArrow"
        Me.DataColumn1562.DataType = GetType(Short)
        '
        'DataColumn1563
        '
        Me.DataColumn1563.ColumnName = "Defence"
        Me.DataColumn1563.DataType = GetType(Short)
        '
        'DataColumn1564
        '
        Me.DataColumn1564.ColumnName = "Marking"
        Me.DataColumn1564.DataType = GetType(Short)
        '
        'DataColumn1565
        '
        Me.DataColumn1565.ColumnName = "PlayerPositionXPA"
        Me.DataColumn1565.DataType = GetType(Short)
        '
        'DataColumn1566
        '
        Me.DataColumn1566.ColumnName = "PlayerPositionYPA"
        Me.DataColumn1566.DataType = GetType(Short)
        '
        'DataColumn1567
        '
        Me.DataColumn1567.ColumnName = "PlayerPositionPA"
        Me.DataColumn1567.DataType = GetType(Short)
        '
        'DataColumn1568
        '
        Me.DataColumn1568.ColumnName = "AttackArrowPA"
        Me.DataColumn1568.DataType = GetType(Short)
        '
        'DataColumn1569
        '
        Me.DataColumn1569.ColumnName = "DefencePA"
        Me.DataColumn1569.DataType = GetType(Short)
        '
        'DataColumn1570
        '
        Me.DataColumn1570.ColumnName = "MarkingPA"
        Me.DataColumn1570.DataType = GetType(Short)
        '
        'DataColumn1571
        '
        Me.DataColumn1571.ColumnName = "PlayerPositionXPB"
        Me.DataColumn1571.DataType = GetType(Short)
        '
        'DataColumn1572
        '
        Me.DataColumn1572.ColumnName = "PlayerPositionYPB"
        Me.DataColumn1572.DataType = GetType(Short)
        '
        'DataColumn1573
        '
        Me.DataColumn1573.ColumnName = "PlayerPositionPB"
        Me.DataColumn1573.DataType = GetType(Short)
        '
        'DataColumn1574
        '
        Me.DataColumn1574.ColumnName = "AttackArrowPB"
        Me.DataColumn1574.DataType = GetType(Short)
        '
        'DataColumn1575
        '
        Me.DataColumn1575.ColumnName = "DefencePB"
        Me.DataColumn1575.DataType = GetType(Short)
        '
        'DataColumn1576
        '
        Me.DataColumn1576.ColumnName = "MarkingPB"
        Me.DataColumn1576.DataType = GetType(Short)
        '
        'DataColumn1577
        '
        Me.DataColumn1577.ColumnName = "FKL"
        Me.DataColumn1577.DataType = GetType(Short)
        '
        'DataColumn1578
        '
        Me.DataColumn1578.ColumnName = "FKS"
        Me.DataColumn1578.DataType = GetType(Short)
        '
        'DataColumn1579
        '
        Me.DataColumn1579.ColumnName = "FK2"
        Me.DataColumn1579.DataType = GetType(Short)
        '
        'DataColumn1580
        '
        Me.DataColumn1580.ColumnName = "CKL"
        Me.DataColumn1580.DataType = GetType(Short)
        '
        'DataColumn1581
        '
        Me.DataColumn1581.ColumnName = "CKR"
        Me.DataColumn1581.DataType = GetType(Short)
        '
        'DataColumn1582
        '
        Me.DataColumn1582.ColumnName = "Pen"
        Me.DataColumn1582.DataType = GetType(Short)
        '
        'DataColumn1583
        '
        Me.DataColumn1583.ColumnName = "Cap"
        Me.DataColumn1583.DataType = GetType(Short)
        '
        'DataColumn1584
        '
        Me.DataColumn1584.ColumnName = "GamePlanB"
        Me.DataColumn1584.DataType = GetType(Short)
        '
        'DataColumn1585
        '
        Me.DataColumn1585.ColumnName = "GamePlanA"
        Me.DataColumn1585.DataType = GetType(Short)
        '
        'DataColumn1586
        '
        Me.DataColumn1586.ColumnName = "GamePlanX"
        Me.DataColumn1586.DataType = GetType(Short)
        '
        'DataColumn1587
        '
        Me.DataColumn1587.ColumnName = "GamePlanY"
        Me.DataColumn1587.DataType = GetType(Short)
        '
        'DataColumn1588
        '
        Me.DataColumn1588.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn1588.DataType = GetType(Short)
        '
        'DataColumn1589
        '
        Me.DataColumn1589.ColumnName = "ModifierPlanJeu"
        Me.DataColumn1589.DataType = GetType(Short)
        '
        'DataColumn1590
        '
        Me.DataColumn1590.ColumnName = "ChgtAD"
        Me.DataColumn1590.DataType = GetType(Short)
        '
        'DataColumn1591
        '
        Me.DataColumn1591.ColumnName = "LigneArriereN"
        Me.DataColumn1591.DataType = GetType(Short)
        '
        'DataColumn1592
        '
        Me.DataColumn1592.ColumnName = "HorsJeuN"
        Me.DataColumn1592.DataType = GetType(Short)
        '
        'DataColumn1593
        '
        Me.DataColumn1593.ColumnName = "LigneArriereA"
        Me.DataColumn1593.DataType = GetType(Short)
        '
        'DataColumn1594
        '
        Me.DataColumn1594.ColumnName = "HorsJeuA"
        Me.DataColumn1594.DataType = GetType(Short)
        '
        'DataColumn1595
        '
        Me.DataColumn1595.ColumnName = "LigneArriereB"
        Me.DataColumn1595.DataType = GetType(Short)
        '
        'DataColumn1596
        '
        Me.DataColumn1596.ColumnName = "HorsJeuB"
        Me.DataColumn1596.DataType = GetType(Short)
        '
        'DataColumn1597
        '
        Me.DataColumn1597.ColumnName = "OverlapCB"
        Me.DataColumn1597.DataType = GetType(Short)
        '
        'DataColumn1598
        '
        Me.DataColumn1598.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn1598.DataType = GetType(Short)
        '
        'DataColumn1599
        '
        Me.DataColumn1599.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn1599.DataType = GetType(Short)
        '
        'DataColumn1600
        '
        Me.DataColumn1600.ColumnName = "GK"
        '
        'DataColumn1601
        '
        Me.DataColumn1601.ColumnName = "SWP"
        '
        'DataColumn1602
        '
        Me.DataColumn1602.ColumnName = "CB"
        '
        'DataColumn1603
        '
        Me.DataColumn1603.ColumnName = "SB"
        '
        'DataColumn1604
        '
        Me.DataColumn1604.ColumnName = "DMF"
        '
        'DataColumn1605
        '
        Me.DataColumn1605.ColumnName = "WB"
        '
        'DataColumn1606
        '
        Me.DataColumn1606.ColumnName = "CMF"
        '
        'DataColumn1607
        '
        Me.DataColumn1607.ColumnName = "SMF"
        '
        'DataColumn1608
        '
        Me.DataColumn1608.ColumnName = "AMF"
        '
        'DataColumn1609
        '
        Me.DataColumn1609.ColumnName = "WF"
        '
        'DataColumn1610
        '
        Me.DataColumn1610.ColumnName = "SS"
        '
        'DataColumn1611
        '
        Me.DataColumn1611.ColumnName = "CF"
        '
        'DataColumn1612
        '
        Me.DataColumn1612.ColumnName = "PlayerOrder"
        Me.DataColumn1612.DataType = GetType(Short)
        '
        'TableFormationListPlayer_OF2
        '
        Me.TableFormationListPlayer_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1613, Me.DataColumn1614, Me.DataColumn1615, Me.DataColumn1616})
        Me.TableFormationListPlayer_OF2.TableName = "TableFormationListPlayer"
        '
        'DataColumn1613
        '
        Me.DataColumn1613.ColumnName = "IDJoueur"
        '
        'DataColumn1614
        '
        Me.DataColumn1614.ColumnName = "Index"
        '
        'DataColumn1615
        '
        Me.DataColumn1615.ColumnName = "IDLigne"
        Me.DataColumn1615.DataType = GetType(Short)
        '
        'DataColumn1616
        '
        Me.DataColumn1616.ColumnName = "N°"
        '
        'DataTable17
        '
        Me.DataTable17.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1617, Me.DataColumn1618, Me.DataColumn1619})
        Me.DataTable17.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"ID"}, True)})
        Me.DataTable17.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn1617}
        Me.DataTable17.TableName = "TableNationalite"
        '
        'DataColumn1617
        '
        Me.DataColumn1617.AllowDBNull = False
        Me.DataColumn1617.ColumnName = "ID"
        Me.DataColumn1617.DataType = GetType(System.UInt16)
        '
        'DataColumn1618
        '
        Me.DataColumn1618.ColumnName = "Nationalite"
        '
        'DataColumn1619
        '
        Me.DataColumn1619.ColumnName = "ID2"
        Me.DataColumn1619.DataType = GetType(System.UInt16)
        '
        'DataTable18
        '
        Me.DataTable18.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1620, Me.DataColumn1621, Me.DataColumn1622})
        Me.DataTable18.TableName = "TableChants"
        '
        'DataColumn1620
        '
        Me.DataColumn1620.ColumnName = "ID"
        '
        'DataColumn1621
        '
        Me.DataColumn1621.ColumnName = "Slot"
        '
        'DataColumn1622
        '
        Me.DataColumn1622.ColumnName = "DefaultTeam"
        '
        'DataTable19
        '
        Me.DataTable19.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1623, Me.DataColumn1624})
        Me.DataTable19.TableName = "TableLogos"
        '
        'DataColumn1623
        '
        Me.DataColumn1623.ColumnName = "ID"
        Me.DataColumn1623.DataType = GetType(Integer)
        '
        'DataColumn1624
        '
        Me.DataColumn1624.ColumnName = "Slot"
        Me.DataColumn1624.DataType = GetType(Short)
        '
        'DataTable20
        '
        Me.DataTable20.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1625, Me.DataColumn1626})
        Me.DataTable20.TableName = "TableIDPlayers"
        '
        'DataColumn1625
        '
        Me.DataColumn1625.ColumnName = "ID"
        Me.DataColumn1625.DataType = GetType(Integer)
        '
        'DataColumn1626
        '
        Me.DataColumn1626.ColumnName = "Name"
        '
        'DataTable21
        '
        Me.DataTable21.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1627, Me.DataColumn1628})
        Me.DataTable21.TableName = "TableIDTeams"
        '
        'DataColumn1627
        '
        Me.DataColumn1627.ColumnName = "ID"
        Me.DataColumn1627.DataType = GetType(Integer)
        '
        'DataColumn1628
        '
        Me.DataColumn1628.ColumnName = "Name"
        '
        'DataTable22
        '
        Me.DataTable22.TableName = "TableXls"
        '
        'DataTable23
        '
        Me.DataTable23.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1629, Me.DataColumn1630, Me.DataColumn1631, Me.DataColumn1632, Me.DataColumn1633, Me.DataColumn1634, Me.DataColumn1635, Me.DataColumn1636, Me.DataColumn1637})
        Me.DataTable23.TableName = "TableCallnames"
        '
        'DataColumn1629
        '
        Me.DataColumn1629.ColumnName = "Value"
        Me.DataColumn1629.DataType = GetType(Integer)
        '
        'DataColumn1630
        '
        Me.DataColumn1630.ColumnName = "Callname"
        '
        'DataColumn1631
        '
        Me.DataColumn1631.ColumnName = "Slot1"
        Me.DataColumn1631.DataType = GetType(Integer)
        '
        'DataColumn1632
        '
        Me.DataColumn1632.ColumnName = "Slot2"
        Me.DataColumn1632.DataType = GetType(Integer)
        '
        'DataColumn1633
        '
        Me.DataColumn1633.ColumnName = "Slot3"
        Me.DataColumn1633.DataType = GetType(Integer)
        '
        'DataColumn1634
        '
        Me.DataColumn1634.ColumnName = "Slot4"
        Me.DataColumn1634.DataType = GetType(Integer)
        '
        'DataColumn1635
        '
        Me.DataColumn1635.ColumnName = "Slot5"
        Me.DataColumn1635.DataType = GetType(Integer)
        '
        'DataColumn1636
        '
        Me.DataColumn1636.ColumnName = "Slot6"
        Me.DataColumn1636.DataType = GetType(Integer)
        '
        'DataColumn1637
        '
        Me.DataColumn1637.ColumnName = "ID"
        Me.DataColumn1637.DataType = GetType(Integer)
        '
        'DataTable24
        '
        Me.DataTable24.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1638, Me.DataColumn1639, Me.DataColumn1640, Me.DataColumn1641, Me.DataColumn1642, Me.DataColumn1643, Me.DataColumn1644, Me.DataColumn1645, Me.DataColumn1646, Me.DataColumn1647, Me.DataColumn1648, Me.DataColumn1649, Me.DataColumn1650, Me.DataColumn1651, Me.DataColumn1652, Me.DataColumn1653, Me.DataColumn1654, Me.DataColumn1655, Me.DataColumn1656, Me.DataColumn1657, Me.DataColumn1658, Me.DataColumn1659})
        Me.DataTable24.TableName = "tableFMtoPES"
        '
        'DataColumn1638
        '
        Me.DataColumn1638.ColumnName = "Column1"
        '
        'DataColumn1639
        '
        Me.DataColumn1639.ColumnName = "Column2"
        '
        'DataColumn1640
        '
        Me.DataColumn1640.ColumnName = "Column3"
        '
        'DataColumn1641
        '
        Me.DataColumn1641.ColumnName = "Column4"
        '
        'DataColumn1642
        '
        Me.DataColumn1642.ColumnName = "Column5"
        '
        'DataColumn1643
        '
        Me.DataColumn1643.ColumnName = "Column6"
        '
        'DataColumn1644
        '
        Me.DataColumn1644.ColumnName = "Column7"
        '
        'DataColumn1645
        '
        Me.DataColumn1645.ColumnName = "Column8"
        '
        'DataColumn1646
        '
        Me.DataColumn1646.ColumnName = "Column9"
        '
        'DataColumn1647
        '
        Me.DataColumn1647.ColumnName = "Column10"
        '
        'DataColumn1648
        '
        Me.DataColumn1648.ColumnName = "Column11"
        '
        'DataColumn1649
        '
        Me.DataColumn1649.ColumnName = "Column12"
        '
        'DataColumn1650
        '
        Me.DataColumn1650.ColumnName = "Column13"
        '
        'DataColumn1651
        '
        Me.DataColumn1651.ColumnName = "Column14"
        '
        'DataColumn1652
        '
        Me.DataColumn1652.ColumnName = "Column15"
        '
        'DataColumn1653
        '
        Me.DataColumn1653.ColumnName = "Column16"
        '
        'DataColumn1654
        '
        Me.DataColumn1654.ColumnName = "Column17"
        '
        'DataColumn1655
        '
        Me.DataColumn1655.ColumnName = "Column18"
        '
        'DataColumn1656
        '
        Me.DataColumn1656.ColumnName = "Column19"
        '
        'DataColumn1657
        '
        Me.DataColumn1657.ColumnName = "Column20"
        '
        'DataColumn1658
        '
        Me.DataColumn1658.ColumnName = "Column21"
        '
        'DataColumn1659
        '
        Me.DataColumn1659.ColumnName = "Column22"
        '
        'DataTable25
        '
        Me.DataTable25.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1660, Me.DataColumn1661, Me.DataColumn1662, Me.DataColumn1663, Me.DataColumn1664, Me.DataColumn1665, Me.DataColumn1666})
        Me.DataTable25.TableName = "TableBoots"
        '
        'DataColumn1660
        '
        Me.DataColumn1660.ColumnName = "ID"
        '
        'DataColumn1661
        '
        Me.DataColumn1661.ColumnName = "Nom"
        '
        'DataColumn1662
        '
        Me.DataColumn1662.ColumnName = "Shot_Power"
        Me.DataColumn1662.DataType = GetType(Short)
        '
        'DataColumn1663
        '
        Me.DataColumn1663.ColumnName = "Shot_Accuracy"
        Me.DataColumn1663.DataType = GetType(Short)
        '
        'DataColumn1664
        '
        Me.DataColumn1664.ColumnName = "Acceleration"
        Me.DataColumn1664.DataType = GetType(Short)
        '
        'DataColumn1665
        '
        Me.DataColumn1665.ColumnName = "Top_Speed"
        Me.DataColumn1665.DataType = GetType(Short)
        '
        'DataColumn1666
        '
        Me.DataColumn1666.ColumnName = "Swerve"
        Me.DataColumn1666.DataType = GetType(Short)
        '
        'DataTable26
        '
        Me.DataTable26.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1667, Me.DataColumn1668})
        Me.DataTable26.TableName = "TableBalls"
        '
        'DataColumn1667
        '
        Me.DataColumn1667.ColumnName = "ID"
        Me.DataColumn1667.DataType = GetType(Short)
        '
        'DataColumn1668
        '
        Me.DataColumn1668.ColumnName = "Nom"
        '
        'DataTable27
        '
        Me.DataTable27.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1669, Me.DataColumn1670, Me.DataColumn1671})
        Me.DataTable27.TableName = "TableKits"
        '
        'DataColumn1669
        '
        Me.DataColumn1669.ColumnName = "ID"
        Me.DataColumn1669.DataType = GetType(Short)
        '
        'DataColumn1670
        '
        Me.DataColumn1670.ColumnName = "Slot"
        '
        'DataColumn1671
        '
        Me.DataColumn1671.ColumnName = "Team"
        '
        'DataTable28
        '
        Me.DataTable28.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1672, Me.DataColumn1673, Me.DataColumn1674, Me.DataColumn1675})
        Me.DataTable28.TableName = "TableLockedPlayers"
        '
        'DataColumn1672
        '
        Me.DataColumn1672.ColumnName = "Index"
        Me.DataColumn1672.DataType = GetType(Short)
        '
        'DataColumn1673
        '
        Me.DataColumn1673.ColumnName = "Offset"
        Me.DataColumn1673.DataType = GetType(UInt32)
        '
        'DataColumn1674
        '
        Me.DataColumn1674.ColumnName = "Lenght"
        Me.DataColumn1674.DataType = GetType(UInt32)
        '
        'DataColumn1675
        '
        Me.DataColumn1675.ColumnName = "Offset?"
        '
        'DataTable29
        '
        Me.DataTable29.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1676, Me.DataColumn1677, Me.DataColumn1678, Me.DataColumn1679})
        Me.DataTable29.TableName = "TableLeagues"
        '
        'DataColumn1676
        '
        Me.DataColumn1676.ColumnName = "Index"
        Me.DataColumn1676.DataType = GetType(Short)
        '
        'DataColumn1677
        '
        Me.DataColumn1677.ColumnName = "Offset"
        Me.DataColumn1677.DataType = GetType(UInt32)
        '
        'DataColumn1678
        '
        Me.DataColumn1678.ColumnName = "Lenght"
        Me.DataColumn1678.DataType = GetType(UInt32)
        '
        'DataColumn1679
        '
        Me.DataColumn1679.ColumnName = "Offset?"
        '
        'Table_Teams_Manager_2010
        '
        Me.Table_Teams_Manager_2010.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3535, Me.DataColumn3536, Me.DataColumn3537, Me.DataColumn3538, Me.DataColumn3539, Me.DataColumn3540, Me.DataColumn3541})
        Me.Table_Teams_Manager_2010.TableName = "Table_Teams_Manager_2010"
        '
        'DataColumn3535
        '
        Me.DataColumn3535.ColumnName = "ID"
        Me.DataColumn3535.DataType = GetType(System.UInt16)
        '
        'DataColumn3536
        '
        Me.DataColumn3536.ColumnName = "Team"
        '
        'DataColumn3537
        '
        Me.DataColumn3537.ColumnName = "Country"
        Me.DataColumn3537.DataType = GetType(System.UInt32)
        '
        'DataColumn3538
        '
        Me.DataColumn3538.ColumnName = "Continent"
        Me.DataColumn3538.DataType = GetType(System.UInt16)
        '
        'DataColumn3539
        '
        Me.DataColumn3539.ColumnName = "License"
        Me.DataColumn3539.DataType = GetType(System.UInt16)
        '
        'DataColumn3540
        '
        Me.DataColumn3540.ColumnName = "Rank"
        Me.DataColumn3540.DataType = GetType(System.UInt16)
        '
        'DataColumn3541
        '
        Me.DataColumn3541.ColumnName = "Index"
        Me.DataColumn3541.DataType = GetType(System.UInt32)
        '
        'Table_Teams_DB_Datas_2010
        '
        Me.Table_Teams_DB_Datas_2010.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3532, Me.DataColumn3533, Me.DataColumn3534})
        Me.Table_Teams_DB_Datas_2010.TableName = "Table_Teams_DB_Datas_2010"
        '
        'DataColumn3532
        '
        Me.DataColumn3532.ColumnName = "Block"
        Me.DataColumn3532.DataType = GetType(System.Int16)
        '
        'DataColumn3533
        '
        Me.DataColumn3533.ColumnName = "Offset"
        Me.DataColumn3533.DataType = GetType(System.UInt32)
        '
        'DataColumn3534
        '
        Me.DataColumn3534.ColumnName = "Lenght"
        Me.DataColumn3534.DataType = GetType(System.UInt32)
        '
        'GroupBox188
        '
        Me.GroupBox188.Controls.Add(Me.TextBox264)
        Me.GroupBox188.Controls.Add(Me.PictureBox34)
        Me.GroupBox188.Controls.Add(Me.Button56)
        Me.GroupBox188.Location = New System.Drawing.Point(570, 10)
        Me.GroupBox188.Name = "GroupBox188"
        Me.GroupBox188.Size = New System.Drawing.Size(382, 141)
        Me.GroupBox188.TabIndex = 108
        Me.GroupBox188.TabStop = False
        Me.GroupBox188.Text = "Automatic Functions"
        '
        'TextBox264
        '
        Me.TextBox264.Location = New System.Drawing.Point(6, 84)
        Me.TextBox264.Multiline = True
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(370, 52)
        Me.TextBox264.TabIndex = 62
        '
        'PictureBox34
        '
        Me.PictureBox34.BackgroundImage = My.Resources.Resources.Info
        Me.PictureBox34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox34.Location = New System.Drawing.Point(6, 48)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox34.TabIndex = 61
        Me.PictureBox34.TabStop = False
        '
        'Button56
        '
        Me.Button56.Enabled = False
        Me.Button56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button56.Location = New System.Drawing.Point(6, 20)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(147, 23)
        Me.Button56.TabIndex = 0
        Me.Button56.Text = "Others B in Others A"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'ListView16
        '
        Me.ListView16.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.ColumnHeader52})
        Me.ListView16.FullRowSelect = True
        Me.ListView16.GridLines = True
        Me.ListView16.HideSelection = False
        Me.ListView16.Location = New System.Drawing.Point(8, 155)
        Me.ListView16.MultiSelect = False
        Me.ListView16.Name = "ListView16"
        Me.ListView16.Size = New System.Drawing.Size(275, 506)
        Me.ListView16.TabIndex = 105
        Me.ListView16.UseCompatibleStateImageBehavior = False
        Me.ListView16.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "ID"
        Me.ColumnHeader51.Width = 54
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Name"
        Me.ColumnHeader52.Width = 199
        '
        'DataGridView14
        '
        Me.DataGridView14.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView14.Location = New System.Drawing.Point(570, 155)
        Me.DataGridView14.Name = "DataGridView14"
        Me.DataGridView14.Size = New System.Drawing.Size(382, 506)
        Me.DataGridView14.TabIndex = 103
        '
        'ListView17
        '
        Me.ListView17.AllowDrop = True
        Me.ListView17.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader53, Me.ColumnHeader54})
        Me.ListView17.FullRowSelect = True
        Me.ListView17.GridLines = True
        Me.ListView17.HideSelection = False
        Me.ListView17.Location = New System.Drawing.Point(289, 155)
        Me.ListView17.MultiSelect = False
        Me.ListView17.Name = "ListView17"
        Me.ListView17.Size = New System.Drawing.Size(275, 506)
        Me.ListView17.TabIndex = 102
        Me.ListView17.UseCompatibleStateImageBehavior = False
        Me.ListView17.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "ID"
        Me.ColumnHeader53.Width = 54
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Name"
        Me.ColumnHeader54.Width = 198
        '
        'Button57
        '
        Me.Button57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button57.Image = My.Resources.Resources.OK
        Me.Button57.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button57.Location = New System.Drawing.Point(289, 70)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(140, 29)
        Me.Button57.TabIndex = 101
        Me.Button57.Text = "Accept"

    End Sub

End Class
