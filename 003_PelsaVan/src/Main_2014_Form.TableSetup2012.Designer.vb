Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart21()
        '
        'DataColumn2435
        '
        Me.DataColumn2435.ColumnName = "Agilite"
        Me.DataColumn2435.DataType = GetType(Integer)
        '
        'DataColumn2436
        '
        Me.DataColumn2436.ColumnName = "PrDribble"
        Me.DataColumn2436.DataType = GetType(Integer)
        '
        'DataColumn2437
        '
        Me.DataColumn2437.ColumnName = "VtDribble"
        Me.DataColumn2437.DataType = GetType(Integer)
        '
        'DataColumn2438
        '
        Me.DataColumn2438.ColumnName = "PrPasseCourte"
        Me.DataColumn2438.DataType = GetType(Integer)
        '
        'DataColumn2439
        '
        Me.DataColumn2439.ColumnName = "VtPasseCourte"
        Me.DataColumn2439.DataType = GetType(Integer)
        '
        'DataColumn2440
        '
        Me.DataColumn2440.ColumnName = "PrPasseLongue"
        Me.DataColumn2440.DataType = GetType(Integer)
        '
        'DataColumn2441
        '
        Me.DataColumn2441.ColumnName = "VtPasseLongue"
        Me.DataColumn2441.DataType = GetType(Integer)
        '
        'DataColumn2442
        '
        Me.DataColumn2442.ColumnName = "PrecisionTir"
        Me.DataColumn2442.DataType = GetType(Integer)
        '
        'DataColumn2443
        '
        Me.DataColumn2443.ColumnName = "PuissanceTir"
        Me.DataColumn2443.DataType = GetType(Integer)
        '
        'DataColumn2444
        '
        Me.DataColumn2444.ColumnName = "TechniqueTir"
        Me.DataColumn2444.DataType = GetType(Integer)
        '
        'DataColumn2445
        '
        Me.DataColumn2445.ColumnName = "PrecisionCF"
        Me.DataColumn2445.DataType = GetType(Integer)
        '
        'DataColumn2446
        '
        Me.DataColumn2446.ColumnName = "Effet"
        Me.DataColumn2446.DataType = GetType(Integer)
        '
        'DataColumn2447
        '
        Me.DataColumn2447.ColumnName = "Tete"
        Me.DataColumn2447.DataType = GetType(Integer)
        '
        'DataColumn2448
        '
        Me.DataColumn2448.ColumnName = "Detente"
        Me.DataColumn2448.DataType = GetType(Integer)
        '
        'DataColumn2449
        '
        Me.DataColumn2449.ColumnName = "Technique"
        Me.DataColumn2449.DataType = GetType(Integer)
        '
        'DataColumn2450
        '
        Me.DataColumn2450.ColumnName = "Agressivite"
        Me.DataColumn2450.DataType = GetType(Integer)
        '
        'DataColumn2451
        '
        Me.DataColumn2451.ColumnName = "Mental"
        Me.DataColumn2451.DataType = GetType(Integer)
        '
        'DataColumn2452
        '
        Me.DataColumn2452.ColumnName = "TechniqueGardien"
        Me.DataColumn2452.DataType = GetType(Integer)
        '
        'DataColumn2453
        '
        Me.DataColumn2453.ColumnName = "Jeud'Equipe"
        Me.DataColumn2453.DataType = GetType(Integer)
        '
        'DataColumn2454
        '
        Me.DataColumn2454.ColumnName = "Endurance"
        Me.DataColumn2454.DataType = GetType(Integer)
        '
        'DataColumn2455
        '
        Me.DataColumn2455.ColumnName = "PrPiedFaible"
        Me.DataColumn2455.DataType = GetType(Integer)
        '
        'DataColumn2456
        '
        Me.DataColumn2456.ColumnName = "FrPiedFaible"
        Me.DataColumn2456.DataType = GetType(Integer)
        '
        'DataColumn2457
        '
        Me.DataColumn2457.ColumnName = "FrequenceBlessure"
        Me.DataColumn2457.DataType = GetType(Short)
        '
        'DataColumn2458
        '
        Me.DataColumn2458.ColumnName = "Dribble"
        Me.DataColumn2458.DataType = GetType(Boolean)
        '
        'DataColumn2459
        '
        Me.DataColumn2459.ColumnName = "Garderleballonendribble"
        Me.DataColumn2459.DataType = GetType(Boolean)
        '
        'DataColumn2460
        '
        Me.DataColumn2460.ColumnName = "Placement"
        Me.DataColumn2460.DataType = GetType(Boolean)
        '
        'DataColumn2461
        '
        Me.DataColumn2461.ColumnName = "Reflexe"
        Me.DataColumn2461.DataType = GetType(Boolean)
        '
        'DataColumn2462
        '
        Me.DataColumn2462.ColumnName = "Leader"
        Me.DataColumn2462.DataType = GetType(Boolean)
        '
        'DataColumn2463
        '
        Me.DataColumn2463.ColumnName = "Passeur"
        Me.DataColumn2463.DataType = GetType(Boolean)
        '
        'DataColumn2464
        '
        Me.DataColumn2464.ColumnName = "Buteur"
        Me.DataColumn2464.DataType = GetType(Boolean)
        '
        'DataColumn2465
        '
        Me.DataColumn2465.ColumnName = "Buteur1contre1"
        Me.DataColumn2465.DataType = GetType(Boolean)
        '
        'DataColumn2466
        '
        Me.DataColumn2466.ColumnName = "JoueurdePointe"
        Me.DataColumn2466.DataType = GetType(Boolean)
        '
        'DataColumn2467
        '
        Me.DataColumn2467.ColumnName = "Lignes"
        Me.DataColumn2467.DataType = GetType(Boolean)
        '
        'DataColumn2468
        '
        Me.DataColumn2468.ColumnName = "Tiraucentre"
        Me.DataColumn2468.DataType = GetType(Boolean)
        '
        'DataColumn2469
        '
        Me.DataColumn2469.ColumnName = "Cote"
        Me.DataColumn2469.DataType = GetType(Boolean)
        '
        'DataColumn2470
        '
        Me.DataColumn2470.ColumnName = "Centre"
        Me.DataColumn2470.DataType = GetType(Boolean)
        '
        'DataColumn2471
        '
        Me.DataColumn2471.ColumnName = "Penalty"
        Me.DataColumn2471.DataType = GetType(Boolean)
        '
        'DataColumn2472
        '
        Me.DataColumn2472.ColumnName = "PassesansControle"
        Me.DataColumn2472.DataType = GetType(Boolean)
        '
        'DataColumn2473
        '
        Me.DataColumn2473.ColumnName = "Exterieur"
        Me.DataColumn2473.DataType = GetType(Boolean)
        '
        'DataColumn2474
        '
        Me.DataColumn2474.ColumnName = "Marquage"
        Me.DataColumn2474.DataType = GetType(Boolean)
        '
        'DataColumn2475
        '
        Me.DataColumn2475.ColumnName = "TacleGlisse"
        Me.DataColumn2475.DataType = GetType(Boolean)
        '
        'DataColumn2476
        '
        Me.DataColumn2476.ColumnName = "Couverture"
        Me.DataColumn2476.DataType = GetType(Boolean)
        '
        'DataColumn2477
        '
        Me.DataColumn2477.ColumnName = "DefenseenLigne"
        Me.DataColumn2477.DataType = GetType(Boolean)
        '
        'DataColumn2478
        '
        Me.DataColumn2478.ColumnName = "GardiensurPenalty"
        Me.DataColumn2478.DataType = GetType(Boolean)
        '
        'DataColumn2479
        '
        Me.DataColumn2479.ColumnName = "Gardien1contre1"
        Me.DataColumn2479.DataType = GetType(Boolean)
        '
        'DataColumn2480
        '
        Me.DataColumn2480.ColumnName = "ToucheLongue"
        Me.DataColumn2480.DataType = GetType(Boolean)
        '
        'DataColumn2481
        '
        Me.DataColumn2481.ColumnName = "SelNat"
        Me.DataColumn2481.DataType = GetType(Integer)
        '
        'DataColumn2482
        '
        Me.DataColumn2482.ColumnName = "Team"
        Me.DataColumn2482.DataType = GetType(Integer)
        '
        'DataColumn2483
        '
        Me.DataColumn2483.ColumnName = "Other"
        Me.DataColumn2483.DataType = GetType(Integer)
        '
        'DataColumn2484
        '
        Me.DataColumn2484.ColumnName = "Classic"
        Me.DataColumn2484.DataType = GetType(Integer)
        '
        'DataColumn2485
        '
        Me.DataColumn2485.ColumnName = "NumeroSelNat"
        '
        'DataColumn2486
        '
        Me.DataColumn2486.ColumnName = "NumeroClub"
        '
        'DataColumn2487
        '
        Me.DataColumn2487.ColumnName = "NumeroClassic"
        '
        'DataColumn2488
        '
        Me.DataColumn2488.ColumnName = "Boots"
        Me.DataColumn2488.DataType = GetType(UShort)
        '
        'DataColumn2489
        '
        Me.DataColumn2489.ColumnName = "Gloves"
        Me.DataColumn2489.DataType = GetType(Boolean)
        '
        'DataColumn2490
        '
        Me.DataColumn2490.ColumnName = "FaceSlot"
        Me.DataColumn2490.DataType = GetType(Short)
        '
        'DataColumn2491
        '
        Me.DataColumn2491.ColumnName = "HairSlot"
        Me.DataColumn2491.DataType = GetType(Short)
        '
        'DataColumn2492
        '
        Me.DataColumn2492.ColumnName = "Activation_Hair"
        Me.DataColumn2492.DataType = GetType(Short)
        '
        'DataColumn2493
        '
        Me.DataColumn2493.ColumnName = "LinkingFace"
        Me.DataColumn2493.DataType = GetType(Boolean)
        '
        'DataColumn2494
        '
        Me.DataColumn2494.ColumnName = "LinkingHair"
        Me.DataColumn2494.DataType = GetType(Boolean)
        '
        'DataColumn2495
        '
        Me.DataColumn2495.ColumnName = "FaceMode"
        '
        'DataColumn2496
        '
        Me.DataColumn2496.ColumnName = "CRonaldoDribble"
        Me.DataColumn2496.DataType = GetType(Boolean)
        '
        'DataColumn2497
        '
        Me.DataColumn2497.ColumnName = "FlipFlapDribble"
        Me.DataColumn2497.DataType = GetType(Boolean)
        '
        'DataColumn2498
        '
        Me.DataColumn2498.ColumnName = "PlayerType"
        '
        'DataColumn2499
        '
        Me.DataColumn2499.ColumnName = "FBR"
        Me.DataColumn2499.DataType = GetType(Boolean)
        '
        'DataColumn2500
        '
        Me.DataColumn2500.ColumnName = "CFBR"
        Me.DataColumn2500.DataType = GetType(Integer)
        '
        'DataColumn2501
        '
        Me.DataColumn2501.ColumnName = "FBL"
        Me.DataColumn2501.DataType = GetType(Boolean)
        '
        'DataColumn2502
        '
        Me.DataColumn2502.ColumnName = "CFBL"
        Me.DataColumn2502.DataType = GetType(Integer)
        '
        'DataColumn2503
        '
        Me.DataColumn2503.ColumnName = "WBR"
        Me.DataColumn2503.DataType = GetType(Boolean)
        '
        'DataColumn2504
        '
        Me.DataColumn2504.ColumnName = "CWBR"
        Me.DataColumn2504.DataType = GetType(Integer)
        '
        'DataColumn2505
        '
        Me.DataColumn2505.ColumnName = "WBL"
        Me.DataColumn2505.DataType = GetType(Boolean)
        '
        'DataColumn2506
        '
        Me.DataColumn2506.ColumnName = "CWBL"
        Me.DataColumn2506.DataType = GetType(Integer)
        '
        'DataColumn2507
        '
        Me.DataColumn2507.ColumnName = "UnderShort"
        Me.DataColumn2507.DataType = GetType(Boolean)
        '
        'DataColumn2508
        '
        Me.DataColumn2508.ColumnName = "ColorUnderShort"
        Me.DataColumn2508.DataType = GetType(Integer)
        '
        'DataColumn2509
        '
        Me.DataColumn2509.ColumnName = "Tape"
        Me.DataColumn2509.DataType = GetType(Boolean)
        '
        'DataColumn2510
        '
        Me.DataColumn2510.ColumnName = "UniformSocks"
        Me.DataColumn2510.DataType = GetType(Integer)
        '
        'DataColumn2511
        '
        Me.DataColumn2511.ColumnName = "UniformSleeves"
        Me.DataColumn2511.DataType = GetType(Integer)
        '
        'DataColumn2512
        '
        Me.DataColumn2512.ColumnName = "NeckLength"
        Me.DataColumn2512.DataType = GetType(Integer)
        '
        'DataColumn2513
        '
        Me.DataColumn2513.ColumnName = "NeckWidth"
        Me.DataColumn2513.DataType = GetType(Integer)
        '
        'DataColumn2514
        '
        Me.DataColumn2514.ColumnName = "ShoulderHeight"
        Me.DataColumn2514.DataType = GetType(Integer)
        '
        'DataColumn2515
        '
        Me.DataColumn2515.ColumnName = "ShoulderWidth"
        Me.DataColumn2515.DataType = GetType(Integer)
        '
        'DataColumn2516
        '
        Me.DataColumn2516.ColumnName = "Chest"
        Me.DataColumn2516.DataType = GetType(Integer)
        '
        'DataColumn2517
        '
        Me.DataColumn2517.ColumnName = "Waist"
        Me.DataColumn2517.DataType = GetType(Integer)
        '
        'DataColumn2518
        '
        Me.DataColumn2518.ColumnName = "Arm"
        Me.DataColumn2518.DataType = GetType(Integer)
        '
        'DataColumn2519
        '
        Me.DataColumn2519.ColumnName = "LegCirc"
        Me.DataColumn2519.DataType = GetType(Integer)
        '
        'DataColumn2520
        '
        Me.DataColumn2520.ColumnName = "Calf"
        Me.DataColumn2520.DataType = GetType(Integer)
        '
        'DataColumn2521
        '
        Me.DataColumn2521.ColumnName = "LegLength"
        Me.DataColumn2521.DataType = GetType(Integer)
        '
        'DataColumn2522
        '
        Me.DataColumn2522.ColumnName = "HeadLength"
        Me.DataColumn2522.DataType = GetType(Integer)
        '
        'DataColumn2523
        '
        Me.DataColumn2523.ColumnName = "HeadWidth"
        Me.DataColumn2523.DataType = GetType(Integer)
        '
        'DataColumn2524
        '
        Me.DataColumn2524.ColumnName = "HeadDepth"
        Me.DataColumn2524.DataType = GetType(Integer)
        '
        'DataColumn2525
        '
        Me.DataColumn2525.ColumnName = "SkinColor"
        Me.DataColumn2525.DataType = GetType(Integer)
        '
        'DataColumn2526
        '
        Me.DataColumn2526.ColumnName = "SkinTexture"
        Me.DataColumn2526.DataType = GetType(Integer)
        '
        'DataColumn2527
        '
        Me.DataColumn2527.ColumnName = "FaceKitserver"
        '
        'DataColumn2528
        '
        Me.DataColumn2528.ColumnName = "HairKitserver"
        '
        'DataColumn2529
        '
        Me.DataColumn2529.ColumnName = "BootKitserver"
        '
        'DataColumn2530
        '
        Me.DataColumn2530.ColumnName = "ActiveCallname"
        Me.DataColumn2530.DataType = GetType(Boolean)
        '
        'DataColumn2531
        '
        Me.DataColumn2531.ColumnName = "Reputation"
        Me.DataColumn2531.DataType = GetType(Short)
        '
        'DataColumn2532
        '
        Me.DataColumn2532.ColumnName = "ChipBall"
        Me.DataColumn2532.DataType = GetType(Boolean)
        '
        'DataColumn2533
        '
        Me.DataColumn2533.ColumnName = "SpecialStepOver"
        Me.DataColumn2533.DataType = GetType(Boolean)
        '
        'DataColumn2534
        '
        Me.DataColumn2534.ColumnName = "CruyffTurn"
        Me.DataColumn2534.DataType = GetType(Boolean)
        '
        'DataColumn2535
        '
        Me.DataColumn2535.ColumnName = "OneFootedRoulette"
        Me.DataColumn2535.DataType = GetType(Boolean)
        '
        'DataColumn2536
        '
        Me.DataColumn2536.ColumnName = "ClassicalRoulette"
        Me.DataColumn2536.DataType = GetType(Boolean)
        '
        'DataColumn2537
        '
        Me.DataColumn2537.ColumnName = "SpecialCurling"
        Me.DataColumn2537.DataType = GetType(Boolean)
        '
        'DataColumn2538
        '
        Me.DataColumn2538.ColumnName = "S14"
        Me.DataColumn2538.DataType = GetType(Boolean)
        '
        'DataColumn2539
        '
        Me.DataColumn2539.ColumnName = "S15"
        Me.DataColumn2539.DataType = GetType(Boolean)
        '
        'DataColumn2540
        '
        Me.DataColumn2540.ColumnName = "S16"
        Me.DataColumn2540.DataType = GetType(Boolean)
        '
        'DataColumn2541
        '
        Me.DataColumn2541.ColumnName = "S17"
        Me.DataColumn2541.DataType = GetType(Boolean)
        '
        'DataColumn2542
        '
        Me.DataColumn2542.ColumnName = "S18"
        Me.DataColumn2542.DataType = GetType(Boolean)
        '
        'DataColumn2543
        '
        Me.DataColumn2543.ColumnName = "S19"
        Me.DataColumn2543.DataType = GetType(Boolean)
        '
        'DataColumn2544
        '
        Me.DataColumn2544.ColumnName = "S20"
        Me.DataColumn2544.DataType = GetType(Boolean)
        '
        'DataColumn2545
        '
        Me.DataColumn2545.ColumnName = "S21"
        Me.DataColumn2545.DataType = GetType(Boolean)
        '
        'DataColumn2546
        '
        Me.DataColumn2546.ColumnName = "S22"
        Me.DataColumn2546.DataType = GetType(Boolean)
        '
        'DataColumn2547
        '
        Me.DataColumn2547.ColumnName = "S23"
        Me.DataColumn2547.DataType = GetType(Boolean)
        '
        'DataColumn2548
        '
        Me.DataColumn2548.ColumnName = "P01"
        Me.DataColumn2548.DataType = GetType(Boolean)
        '
        'DataColumn2549
        '
        Me.DataColumn2549.ColumnName = "P02"
        Me.DataColumn2549.DataType = GetType(Boolean)
        '
        'DataColumn2550
        '
        Me.DataColumn2550.ColumnName = "P03"
        Me.DataColumn2550.DataType = GetType(Boolean)
        '
        'DataColumn2551
        '
        Me.DataColumn2551.ColumnName = "P04"
        Me.DataColumn2551.DataType = GetType(Boolean)
        '
        'DataColumn2552
        '
        Me.DataColumn2552.ColumnName = "P05"
        Me.DataColumn2552.DataType = GetType(Boolean)
        '
        'DataColumn2553
        '
        Me.DataColumn2553.ColumnName = "P06"
        Me.DataColumn2553.DataType = GetType(Boolean)
        '
        'DataColumn2554
        '
        Me.DataColumn2554.ColumnName = "P07"
        Me.DataColumn2554.DataType = GetType(Boolean)
        '
        'DataColumn2555
        '
        Me.DataColumn2555.ColumnName = "P08"
        Me.DataColumn2555.DataType = GetType(Boolean)
        '
        'DataColumn2556
        '
        Me.DataColumn2556.ColumnName = "P09"
        Me.DataColumn2556.DataType = GetType(Boolean)
        '
        'DataColumn2557
        '
        Me.DataColumn2557.ColumnName = "P10"
        Me.DataColumn2557.DataType = GetType(Boolean)
        '
        'DataColumn2558
        '
        Me.DataColumn2558.ColumnName = "P11"
        Me.DataColumn2558.DataType = GetType(Boolean)
        '
        'DataColumn2559
        '
        Me.DataColumn2559.ColumnName = "P12"
        Me.DataColumn2559.DataType = GetType(Boolean)
        '
        'DataColumn2560
        '
        Me.DataColumn2560.ColumnName = "P13"
        Me.DataColumn2560.DataType = GetType(Boolean)
        '
        'DataColumn2561
        '
        Me.DataColumn2561.ColumnName = "P14"
        Me.DataColumn2561.DataType = GetType(Boolean)
        '
        'DataColumn2562
        '
        Me.DataColumn2562.ColumnName = "P15"
        Me.DataColumn2562.DataType = GetType(Boolean)
        '
        'DataColumn2563
        '
        Me.DataColumn2563.ColumnName = "P16"
        Me.DataColumn2563.DataType = GetType(Boolean)
        '
        'DataColumn2564
        '
        Me.DataColumn2564.ColumnName = "P17"
        Me.DataColumn2564.DataType = GetType(Boolean)
        '
        'DataColumn2565
        '
        Me.DataColumn2565.ColumnName = "P18"
        Me.DataColumn2565.DataType = GetType(Boolean)
        '
        'DataColumn2566
        '
        Me.DataColumn2566.ColumnName = "P19"
        Me.DataColumn2566.DataType = GetType(Boolean)
        '
        'DataColumn2567
        '
        Me.DataColumn2567.ColumnName = "P20"
        Me.DataColumn2567.DataType = GetType(Boolean)
        '
        'DataColumn2568
        '
        Me.DataColumn2568.ColumnName = "P21"
        Me.DataColumn2568.DataType = GetType(Boolean)
        '
        'DataColumn2569
        '
        Me.DataColumn2569.ColumnName = "Attack_Level"
        Me.DataColumn2569.DataType = GetType(Short)
        '
        'DataColumn2570
        '
        Me.DataColumn2570.ColumnName = "Activation_Face"
        Me.DataColumn2570.DataType = GetType(Short)
        '
        'DataColumn2571
        '
        Me.DataColumn2571.ColumnName = "Untucked"
        Me.DataColumn2571.DataType = GetType(Boolean)
        '
        'DataColumn2572
        '
        Me.DataColumn2572.ColumnName = "Tight_kit"
        Me.DataColumn2572.DataType = GetType(Boolean)
        '
        'DataColumn2573
        '
        Me.DataColumn2573.ColumnName = "Numero_Other"
        '
        'DataColumn2574
        '
        Me.DataColumn2574.ColumnName = "Eyes_Color1"
        Me.DataColumn2574.DataType = GetType(Short)
        '
        'DataColumn2575
        '
        Me.DataColumn2575.ColumnName = "Eyes_Color2"
        Me.DataColumn2575.DataType = GetType(Short)
        '
        'DataColumn2576
        '
        Me.DataColumn2576.ColumnName = "Inners"
        Me.DataColumn2576.DataType = GetType(Boolean)
        '
        'DataColumn2577
        '
        Me.DataColumn2577.ColumnName = "HairMode"
        '
        'DataColumn2578
        '
        Me.DataColumn2578.ColumnName = "Beard_Type"
        Me.DataColumn2578.DataType = GetType(Short)
        '
        'DataColumn2579
        '
        Me.DataColumn2579.ColumnName = "Beard_Darkness"
        Me.DataColumn2579.DataType = GetType(Short)
        '
        'DataColumn2580
        '
        Me.DataColumn2580.ColumnName = "Wrinkles"
        Me.DataColumn2580.DataType = GetType(Short)
        '
        'DataColumn2581
        '
        Me.DataColumn2581.ColumnName = "Facial_Build"
        Me.DataColumn2581.DataType = GetType(Short)
        '
        'DataColumn2582
        '
        Me.DataColumn2582.ColumnName = "Jaw_Width_Height"
        Me.DataColumn2582.DataType = GetType(Short)
        '
        'DataColumn2583
        '
        Me.DataColumn2583.ColumnName = "Jaw_Width_Width"
        Me.DataColumn2583.DataType = GetType(Short)
        '
        'DataColumn2584
        '
        Me.DataColumn2584.ColumnName = "Cheekbone_Size"
        Me.DataColumn2584.DataType = GetType(Short)
        '
        'DataColumn2585
        '
        Me.DataColumn2585.ColumnName = "Cheek_Size"
        Me.DataColumn2585.DataType = GetType(Short)
        '
        'DataColumn2586
        '
        Me.DataColumn2586.ColumnName = "Face_Size"
        Me.DataColumn2586.DataType = GetType(Short)
        '
        'DataColumn2587
        '
        Me.DataColumn2587.ColumnName = "Face_Position"
        Me.DataColumn2587.DataType = GetType(Short)
        '
        'DataColumn2588
        '
        Me.DataColumn2588.ColumnName = "Forehead"
        Me.DataColumn2588.DataType = GetType(Short)
        '
        'DataColumn2589
        '
        Me.DataColumn2589.ColumnName = "Eyebrow_Shape"
        Me.DataColumn2589.DataType = GetType(Short)
        '
        'DataColumn2590
        '
        Me.DataColumn2590.ColumnName = "Eyebrow_Thickness"
        Me.DataColumn2590.DataType = GetType(Short)
        '
        'DataColumn2591
        '
        Me.DataColumn2591.ColumnName = "Eyebrow_Type"
        Me.DataColumn2591.DataType = GetType(Short)
        '
        'DataColumn2592
        '
        Me.DataColumn2592.ColumnName = "Brows_Angle"
        Me.DataColumn2592.DataType = GetType(Short)
        '
        'DataColumn2593
        '
        Me.DataColumn2593.ColumnName = "Brows_Height"
        Me.DataColumn2593.DataType = GetType(Short)
        '
        'DataColumn2594
        '
        Me.DataColumn2594.ColumnName = "Eyebrow_Spacing"
        Me.DataColumn2594.DataType = GetType(Short)
        '
        'DataColumn2595
        '
        Me.DataColumn2595.ColumnName = "Brow_Lenght"
        Me.DataColumn2595.DataType = GetType(Short)
        '
        'DataColumn2596
        '
        Me.DataColumn2596.ColumnName = "Brows_Depth_Forehead"
        Me.DataColumn2596.DataType = GetType(Short)
        '
        'DataColumn2597
        '
        Me.DataColumn2597.ColumnName = "Brows_Darkness"
        Me.DataColumn2597.DataType = GetType(Short)
        '
        'DataColumn2598
        '
        Me.DataColumn2598.ColumnName = "Eyes"
        Me.DataColumn2598.DataType = GetType(Short)
        '
        'DataColumn2599
        '
        Me.DataColumn2599.ColumnName = "Bottom_Eyelid"
        Me.DataColumn2599.DataType = GetType(Short)
        '
        'DataColumn2600
        '
        Me.DataColumn2600.ColumnName = "Eye_Shape"
        Me.DataColumn2600.DataType = GetType(Short)
        '
        'DataColumn2601
        '
        Me.DataColumn2601.ColumnName = "Eye_Size_Upper"
        Me.DataColumn2601.DataType = GetType(Short)
        '
        'DataColumn2602
        '
        Me.DataColumn2602.ColumnName = "Eye_Size_Lower"
        Me.DataColumn2602.DataType = GetType(Short)
        '
        'DataColumn2603
        '
        Me.DataColumn2603.ColumnName = "Eye_Width"
        Me.DataColumn2603.DataType = GetType(Short)
        '
        'DataColumn2604
        '
        Me.DataColumn2604.ColumnName = "Eye_Position_Height"
        Me.DataColumn2604.DataType = GetType(Short)
        '
        'DataColumn2605
        '
        Me.DataColumn2605.ColumnName = "Inner_Eye_Corner"
        Me.DataColumn2605.DataType = GetType(Short)
        '
        'DataColumn2606
        '
        Me.DataColumn2606.ColumnName = "Eye_Corner"
        Me.DataColumn2606.DataType = GetType(Short)
        '
        'DataColumn2607
        '
        Me.DataColumn2607.ColumnName = "Eyes_Depth"
        Me.DataColumn2607.DataType = GetType(Short)
        '
        'DataColumn2608
        '
        Me.DataColumn2608.ColumnName = "Eyes_Pupil_Size"
        Me.DataColumn2608.DataType = GetType(Short)
        '
        'DataColumn2609
        '
        Me.DataColumn2609.ColumnName = "Eye_Position_Distance"
        Me.DataColumn2609.DataType = GetType(Short)
        '
        'DataColumn2610
        '
        Me.DataColumn2610.ColumnName = "Eyes_Pupil_Position_Vertical"
        Me.DataColumn2610.DataType = GetType(Short)
        '
        'DataColumn2611
        '
        Me.DataColumn2611.ColumnName = "Eyes_Pupil_Position_Horizontal"
        Me.DataColumn2611.DataType = GetType(Short)
        '
        'DataColumn2612
        '
        Me.DataColumn2612.ColumnName = "Ear_Shape"
        Me.DataColumn2612.DataType = GetType(Short)
        '
        'DataColumn2613
        '
        Me.DataColumn2613.ColumnName = "Ears_Size_Lenght"
        Me.DataColumn2613.DataType = GetType(Short)
        '
        'DataColumn2614
        '
        Me.DataColumn2614.ColumnName = "Ears_Size_Width"
        Me.DataColumn2614.DataType = GetType(Short)
        '
        'DataColumn2615
        '
        Me.DataColumn2615.ColumnName = "Nose_Depth_Size1"
        Me.DataColumn2615.DataType = GetType(Short)
        '
        'DataColumn2616
        '
        Me.DataColumn2616.ColumnName = "Nose_Depth_Size2"
        Me.DataColumn2616.DataType = GetType(Short)
        '
        'DataColumn2617
        '
        Me.DataColumn2617.ColumnName = "Nasal_Bridge_Width_Lenght"
        Me.DataColumn2617.DataType = GetType(Short)
        '
        'DataColumn2618
        '
        Me.DataColumn2618.ColumnName = "Nasal_Bridge_Width_Width"
        Me.DataColumn2618.DataType = GetType(Short)
        '
        'DataColumn2619
        '
        Me.DataColumn2619.ColumnName = "Nasal_Bridge"
        Me.DataColumn2619.DataType = GetType(Short)
        '
        'DataColumn2620
        '
        Me.DataColumn2620.ColumnName = "Nose_Angle"
        Me.DataColumn2620.DataType = GetType(Short)
        '
        'DataColumn2621
        '
        Me.DataColumn2621.ColumnName = "Nostril_Shape_Angle"
        Me.DataColumn2621.DataType = GetType(Short)
        '
        'DataColumn2622
        '
        Me.DataColumn2622.ColumnName = "Nostril_Shape_Thickness"
        Me.DataColumn2622.DataType = GetType(Short)
        '
        'DataColumn2623
        '
        Me.DataColumn2623.ColumnName = "Nostril_Size"
        Me.DataColumn2623.DataType = GetType(Short)
        '
        'DataColumn2624
        '
        Me.DataColumn2624.ColumnName = "Mouth_Type"
        Me.DataColumn2624.DataType = GetType(Short)
        '
        'DataColumn2625
        '
        Me.DataColumn2625.ColumnName = "Mouth_Width"
        Me.DataColumn2625.DataType = GetType(Short)
        '
        'DataColumn2626
        '
        Me.DataColumn2626.ColumnName = "Mouth_Position"
        Me.DataColumn2626.DataType = GetType(Short)
        '
        'DataColumn2627
        '
        Me.DataColumn2627.ColumnName = "Mouth_Depth_Lip_Protusion"
        Me.DataColumn2627.DataType = GetType(Short)
        '
        'DataColumn2628
        '
        Me.DataColumn2628.ColumnName = "Mouth_Depth"
        Me.DataColumn2628.DataType = GetType(Short)
        '
        'DataColumn2629
        '
        Me.DataColumn2629.ColumnName = "Mouth_Upper_Lip_Thickness"
        Me.DataColumn2629.DataType = GetType(Short)
        '
        'DataColumn2630
        '
        Me.DataColumn2630.ColumnName = "Mouth_Upper_Lip_Shape"
        Me.DataColumn2630.DataType = GetType(Short)
        '
        'DataColumn2631
        '
        Me.DataColumn2631.ColumnName = "Mouth_Lower_Lip_Thickness"
        Me.DataColumn2631.DataType = GetType(Short)
        '
        'DataColumn2632
        '
        Me.DataColumn2632.ColumnName = "Mouth_Lower_Lip_Shape"
        Me.DataColumn2632.DataType = GetType(Short)
        '
        'DataColumn2633
        '
        Me.DataColumn2633.ColumnName = "Mouth_Shape"
        Me.DataColumn2633.DataType = GetType(Short)
        '
        'DataColumn2634
        '
        Me.DataColumn2634.ColumnName = "Jaw_Lenght"
        Me.DataColumn2634.DataType = GetType(Short)
        '
        'DataColumn2635
        '
        Me.DataColumn2635.ColumnName = "Jaw_Width"
        Me.DataColumn2635.DataType = GetType(Short)
        '
        'DataColumn2636
        '
        Me.DataColumn2636.ColumnName = "Jaw_Depth"
        Me.DataColumn2636.DataType = GetType(Short)
        '
        'DataColumn2637
        '
        Me.DataColumn2637.ColumnName = "Hair_Color1_R"
        Me.DataColumn2637.DataType = GetType(UShort)
        '
        'DataColumn2638
        '
        Me.DataColumn2638.ColumnName = "Hair_Color2_G"
        Me.DataColumn2638.DataType = GetType(UShort)
        '
        'DataColumn2639
        '
        Me.DataColumn2639.ColumnName = "Hair_Color3_B"
        Me.DataColumn2639.DataType = GetType(UShort)
        '
        'DataColumn2640
        '
        Me.DataColumn2640.Caption = "Accessory_Hair_Color1_R"
        Me.DataColumn2640.ColumnName = "Accessory_Hair_Color1_R"
        Me.DataColumn2640.DataType = GetType(UShort)
        '
        'DataColumn2641
        '
        Me.DataColumn2641.ColumnName = "Accessory_Hair_Color2_G"
        Me.DataColumn2641.DataType = GetType(UShort)
        '
        'DataColumn2642
        '
        Me.DataColumn2642.ColumnName = "Accessory_Hair_Color3_B"
        Me.DataColumn2642.DataType = GetType(UShort)
        '
        'DataColumn2643
        '
        Me.DataColumn2643.ColumnName = "Beard_Color1_R"
        Me.DataColumn2643.DataType = GetType(UShort)
        '
        'DataColumn2644
        '
        Me.DataColumn2644.ColumnName = "Beard_Color2_G"
        Me.DataColumn2644.DataType = GetType(UShort)
        '
        'DataColumn2645
        '
        Me.DataColumn2645.ColumnName = "Beard_Color3_B"
        Me.DataColumn2645.DataType = GetType(UShort)
        '
        'DataColumn2646
        '
        Me.DataColumn2646.ColumnName = "Eyebrow_Color1_R"
        Me.DataColumn2646.DataType = GetType(UShort)
        '
        'DataColumn2647
        '
        Me.DataColumn2647.ColumnName = "Eyebrow_Color2_G"
        Me.DataColumn2647.DataType = GetType(UShort)
        '
        'DataColumn2648
        '
        Me.DataColumn2648.ColumnName = "Eyebrow_Color3_B"
        Me.DataColumn2648.DataType = GetType(UShort)
        '
        'DataColumn2649
        '
        Me.DataColumn2649.ColumnName = "Fake_ID"
        Me.DataColumn2649.DataType = GetType(UInteger)
        '
        'DataColumn2650
        '
        Me.DataColumn2650.ColumnName = "First_ID"
        Me.DataColumn2650.DataType = GetType(UInteger)
        '
        'DataColumn3052
        '
        Me.DataColumn3052.ColumnName = "CF"
        Me.DataColumn3052.DataType = GetType(Boolean)
        '
        'DataColumn3053
        '
        Me.DataColumn3053.ColumnName = "LWF"
        Me.DataColumn3053.DataType = GetType(Boolean)
        '
        'DataColumn3070
        '
        Me.DataColumn3070.ColumnName = "H21"
        Me.DataColumn3070.DataType = GetType(Boolean)
        '
        'DataColumn3071
        '
        Me.DataColumn3071.ColumnName = "H22"
        Me.DataColumn3071.DataType = GetType(Boolean)
        '
        'DataColumn3072
        '
        Me.DataColumn3072.ColumnName = "H23"
        Me.DataColumn3072.DataType = GetType(Boolean)
        '
        'DataColumn3073
        '
        Me.DataColumn3073.ColumnName = "S01"
        Me.DataColumn3073.DataType = GetType(Boolean)
        '
        'DataColumn3074
        '
        Me.DataColumn3074.ColumnName = "S02"
        Me.DataColumn3074.DataType = GetType(Boolean)
        '
        'DataColumn3075
        '
        Me.DataColumn3075.ColumnName = "S03"
        Me.DataColumn3075.DataType = GetType(Boolean)
        '
        'DataColumn3076
        '
        Me.DataColumn3076.ColumnName = "S04"
        Me.DataColumn3076.DataType = GetType(Boolean)
        '
        'DataColumn3077
        '
        Me.DataColumn3077.ColumnName = "S05"
        Me.DataColumn3077.DataType = GetType(Boolean)
        '
        'DataColumn3078
        '
        Me.DataColumn3078.ColumnName = "S06"
        Me.DataColumn3078.DataType = GetType(Boolean)
        '
        'DataColumn3079
        '
        Me.DataColumn3079.ColumnName = "S07"
        Me.DataColumn3079.DataType = GetType(Boolean)
        '
        'DataColumn3080
        '
        Me.DataColumn3080.ColumnName = "S08"
        Me.DataColumn3080.DataType = GetType(Boolean)
        '
        'DataColumn3081
        '
        Me.DataColumn3081.ColumnName = "S09"
        Me.DataColumn3081.DataType = GetType(Boolean)
        '
        'DataColumn3082
        '
        Me.DataColumn3082.ColumnName = "S10"
        Me.DataColumn3082.DataType = GetType(Boolean)
        '
        'DataColumn3083
        '
        Me.DataColumn3083.ColumnName = "S11"
        Me.DataColumn3083.DataType = GetType(Boolean)
        '
        'DataColumn3084
        '
        Me.DataColumn3084.ColumnName = "S12"
        Me.DataColumn3084.DataType = GetType(Boolean)
        '
        'DataColumn3085
        '
        Me.DataColumn3085.ColumnName = "S13"
        Me.DataColumn3085.DataType = GetType(Boolean)
        '
        'DataColumn2963
        '
        Me.DataColumn2963.ColumnName = "Jaw_Neck_Line"
        Me.DataColumn2963.DataType = GetType(Integer)
        '
        'DataColumn2956
        '
        Me.DataColumn2956.ColumnName = "Japanese_Name"
        '
        'Table_Teams_2012
        '
        Me.Table_Teams_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2651, Me.DataColumn2652, Me.DataColumn2654, Me.DataColumn2655, Me.DataColumn2656, Me.DataColumn2657, Me.DataColumn2658, Me.DataColumn2659, Me.DataColumn2660, Me.DataColumn2661, Me.DataColumn2662, Me.DataColumn2663, Me.DataColumn2664, Me.DataColumn2665, Me.DataColumn2666, Me.DataColumn2667, Me.DataColumn2668, Me.DataColumn2669, Me.DataColumn2670, Me.DataColumn2671, Me.DataColumn2672, Me.DataColumn2673, Me.DataColumn2674, Me.DataColumn2675, Me.DataColumn2676, Me.DataColumn2677, Me.DataColumn2678, Me.DataColumn2679, Me.DataColumn2680, Me.DataColumn2681, Me.DataColumn2682, Me.DataColumn2683, Me.DataColumn2684, Me.DataColumn2685, Me.DataColumn2686, Me.DataColumn2687, Me.DataColumn2688, Me.DataColumn2689, Me.DataColumn2690, Me.DataColumn2691, Me.DataColumn2692, Me.DataColumn2693, Me.DataColumn2694, Me.DataColumn2695, Me.DataColumn2696, Me.DataColumn2697, Me.DataColumn2698, Me.DataColumn2699, Me.DataColumn2700, Me.DataColumn2701, Me.DataColumn2702, Me.DataColumn2703, Me.DataColumn2704, Me.DataColumn2705, Me.DataColumn2706, Me.DataColumn2707, Me.DataColumn2708, Me.DataColumn2709, Me.DataColumn2710, Me.DataColumn2711, Me.DataColumn2712, Me.DataColumn2713, Me.DataColumn2714, Me.DataColumn2715, Me.DataColumn2716, Me.DataColumn2717, Me.DataColumn2718, Me.DataColumn2719, Me.DataColumn2720, Me.DataColumn2721, Me.DataColumn2722, Me.DataColumn2723, Me.DataColumn2724, Me.DataColumn2725, Me.DataColumn2726, Me.DataColumn2727, Me.DataColumn2728, Me.DataColumn2729, Me.DataColumn2730, Me.DataColumn2731, Me.DataColumn2732, Me.DataColumn2733, Me.DataColumn2734, Me.DataColumn2735, Me.DataColumn2736, Me.DataColumn2737, Me.DataColumn2738, Me.DataColumn2739, Me.DataColumn2740, Me.DataColumn2741, Me.DataColumn2742, Me.DataColumn2743, Me.DataColumn2744, Me.DataColumn2745, Me.DataColumn2746, Me.DataColumn2747, Me.DataColumn2748, Me.DataColumn2749, Me.DataColumn2750, Me.DataColumn2751, Me.DataColumn2752, Me.DataColumn2753, Me.DataColumn2754, Me.DataColumn2755, Me.DataColumn2756, Me.DataColumn2757, Me.DataColumn2758, Me.DataColumn2759, Me.DataColumn2760, Me.DataColumn2761, Me.DataColumn2762, Me.DataColumn2763, Me.DataColumn2764, Me.DataColumn2765, Me.DataColumn2766, Me.DataColumn2767, Me.DataColumn2768, Me.DataColumn2769, Me.DataColumn2770, Me.DataColumn2771, Me.DataColumn2772, Me.DataColumn2773, Me.DataColumn2774, Me.DataColumn2775, Me.DataColumn2776, Me.DataColumn2777, Me.DataColumn2778, Me.DataColumn2779, Me.DataColumn2780, Me.DataColumn2781, Me.DataColumn2782, Me.DataColumn2783, Me.DataColumn2784, Me.DataColumn2785, Me.DataColumn2786, Me.DataColumn2787, Me.DataColumn2788, Me.DataColumn2789, Me.DataColumn2790, Me.DataColumn2791, Me.DataColumn2792, Me.DataColumn2793, Me.DataColumn2794, Me.DataColumn2795, Me.DataColumn2796, Me.DataColumn2797, Me.DataColumn2798, Me.DataColumn2799, Me.DataColumn2800, Me.DataColumn2801, Me.DataColumn2802, Me.DataColumn2803, Me.DataColumn2804, Me.DataColumn2805, Me.DataColumn2806, Me.DataColumn2807, Me.DataColumn2808, Me.DataColumn2809, Me.DataColumn2810, Me.DataColumn2811, Me.DataColumn2812, Me.DataColumn2813, Me.DataColumn2814, Me.DataColumn2815, Me.DataColumn2816, Me.DataColumn2817, Me.DataColumn2818, Me.DataColumn2653, Me.DataColumn4045, Me.DataColumn4046, Me.DataColumn4047})
        Me.Table_Teams_2012.TableName = "Table_Teams_2012"
        '
        'DataColumn2651
        '
        Me.DataColumn2651.ColumnName = "Index"
        Me.DataColumn2651.DataType = GetType(Short)
        '
        'DataColumn2652
        '
        Me.DataColumn2652.ColumnName = "TeamName1"
        '
        'DataColumn2654
        '
        Me.DataColumn2654.ColumnName = "TeamAbrev"
        '
        'DataColumn2655
        '
        Me.DataColumn2655.ColumnName = "Stadium"
        Me.DataColumn2655.DataType = GetType(Integer)
        '
        'DataColumn2656
        '
        Me.DataColumn2656.ColumnName = "Chants"
        Me.DataColumn2656.DataType = GetType(Short)
        '
        'DataColumn2657
        '
        Me.DataColumn2657.ColumnName = "Flags"
        Me.DataColumn2657.DataType = GetType(Short)
        '
        'DataColumn2658
        '
        Me.DataColumn2658.ColumnName = "SlotFlag"
        Me.DataColumn2658.DataType = GetType(Short)
        '
        'DataColumn2659
        '
        Me.DataColumn2659.ColumnName = "ActivChant"
        Me.DataColumn2659.DataType = GetType(Boolean)
        '
        'DataColumn2660
        '
        Me.DataColumn2660.ColumnName = "Color1"
        '
        'DataColumn2661
        '
        Me.DataColumn2661.ColumnName = "Color2"
        '
        'DataColumn2662
        '
        Me.DataColumn2662.ColumnName = "Color3"
        '
        'DataColumn2663
        '
        Me.DataColumn2663.ColumnName = "ColorFlag"
        '
        'DataColumn2664
        '
        Me.DataColumn2664.ColumnName = "HomeStadium"
        '
        'DataColumn2665
        '
        Me.DataColumn2665.ColumnName = "Built"
        '
        'DataColumn2666
        '
        Me.DataColumn2666.ColumnName = "Capacity"
        '
        'DataColumn2667
        '
        Me.DataColumn2667.ColumnName = "City"
        '
        'DataColumn2668
        '
        Me.DataColumn2668.ColumnName = "HomeBall"
        '
        'DataColumn2669
        '
        Me.DataColumn2669.ColumnName = "GKHomeLoc"
        Me.DataColumn2669.DataType = GetType(Short)
        '
        'DataColumn2670
        '
        Me.DataColumn2670.ColumnName = "GKAwayLoc"
        Me.DataColumn2670.DataType = GetType(Short)
        '
        'DataColumn2671
        '
        Me.DataColumn2671.ColumnName = "PlHomeLoc"
        Me.DataColumn2671.DataType = GetType(Short)
        '
        'DataColumn2672
        '
        Me.DataColumn2672.ColumnName = "PlAwayLoc"
        Me.DataColumn2672.DataType = GetType(Short)
        '
        'DataColumn2673
        '
        Me.DataColumn2673.ColumnName = "ActivGKHome"
        Me.DataColumn2673.DataType = GetType(Short)
        '
        'DataColumn2674
        '
        Me.DataColumn2674.ColumnName = "ActivGKAway"
        Me.DataColumn2674.DataType = GetType(Short)
        '
        'DataColumn2675
        '
        Me.DataColumn2675.ColumnName = "ActivPlHOme"
        Me.DataColumn2675.DataType = GetType(Short)
        '
        'DataColumn2676
        '
        Me.DataColumn2676.ColumnName = "ActivPlAway"
        Me.DataColumn2676.DataType = GetType(Short)
        '
        'DataColumn2677
        '
        Me.DataColumn2677.ColumnName = "ID_Kits"
        Me.DataColumn2677.DataType = GetType(UShort)
        '
        'DataColumn2678
        '
        Me.DataColumn2678.ColumnName = "ID_Rosters"
        Me.DataColumn2678.DataType = GetType(UShort)
        '
        'DataColumn2679
        '
        Me.DataColumn2679.ColumnName = "ActivID1"
        Me.DataColumn2679.DataType = GetType(Short)
        '
        'DataColumn2680
        '
        Me.DataColumn2680.ColumnName = "ActivID22"
        Me.DataColumn2680.DataType = GetType(Short)
        '
        'DataColumn2681
        '
        Me.DataColumn2681.ColumnName = "IDLogo"
        Me.DataColumn2681.DataType = GetType(Integer)
        '
        'DataColumn2682
        '
        Me.DataColumn2682.ColumnName = "GKHome3DModel"
        Me.DataColumn2682.DataType = GetType(UShort)
        '
        'DataColumn2683
        '
        Me.DataColumn2683.ColumnName = "GKHomeCollar"
        Me.DataColumn2683.DataType = GetType(Short)
        '
        'DataColumn2684
        '
        Me.DataColumn2684.ColumnName = "GKHomeFlag"
        Me.DataColumn2684.DataType = GetType(Boolean)
        '
        'DataColumn2685
        '
        Me.DataColumn2685.ColumnName = "GKHomeBackNameLoc"
        Me.DataColumn2685.DataType = GetType(Short)
        '
        'DataColumn2686
        '
        Me.DataColumn2686.ColumnName = "GKHomeNameShape"
        Me.DataColumn2686.DataType = GetType(Short)
        '
        'DataColumn2687
        '
        Me.DataColumn2687.ColumnName = "GKHomeShortNumPos"
        Me.DataColumn2687.DataType = GetType(Short)
        '
        'DataColumn2688
        '
        Me.DataColumn2688.ColumnName = "GKHomeFrontNumPos"
        Me.DataColumn2688.DataType = GetType(Short)
        '
        'DataColumn2689
        '
        Me.DataColumn2689.ColumnName = "GKHomeShirtColor"
        '
        'DataColumn2690
        '
        Me.DataColumn2690.ColumnName = "PlHome3DModel"
        Me.DataColumn2690.DataType = GetType(UShort)
        '
        'DataColumn2691
        '
        Me.DataColumn2691.Caption = "PlHomeCollar"
        Me.DataColumn2691.ColumnName = "PlHomeCollar"
        Me.DataColumn2691.DataType = GetType(Short)
        '
        'DataColumn2692
        '
        Me.DataColumn2692.ColumnName = "PlHomeFlag"
        Me.DataColumn2692.DataType = GetType(Boolean)
        '
        'DataColumn2693
        '
        Me.DataColumn2693.ColumnName = "PlHomeBackNameLoc"
        Me.DataColumn2693.DataType = GetType(Short)
        '
        'DataColumn2694
        '
        Me.DataColumn2694.ColumnName = "PlHomeNameShape"
        Me.DataColumn2694.DataType = GetType(Short)
        '
        'DataColumn2695
        '
        Me.DataColumn2695.ColumnName = "PlHomeShortNumPos"
        Me.DataColumn2695.DataType = GetType(Short)
        '
        'DataColumn2696
        '
        Me.DataColumn2696.ColumnName = "PlHomeFrontNumPos"
        Me.DataColumn2696.DataType = GetType(Short)
        '
        'DataColumn2697
        '
        Me.DataColumn2697.ColumnName = "PlHomeShirtColor"
        '
        'DataColumn2698
        '
        Me.DataColumn2698.ColumnName = "GKAway3DModel"
        Me.DataColumn2698.DataType = GetType(UShort)
        '
        'DataColumn2699
        '
        Me.DataColumn2699.ColumnName = "GKAwayCollar"
        Me.DataColumn2699.DataType = GetType(Short)
        '
        'DataColumn2700
        '
        Me.DataColumn2700.ColumnName = "GKAwayFlag"
        Me.DataColumn2700.DataType = GetType(Boolean)
        '
        'DataColumn2701
        '
        Me.DataColumn2701.ColumnName = "GKAwayBackNameLoc"
        Me.DataColumn2701.DataType = GetType(Short)
        '
        'DataColumn2702
        '
        Me.DataColumn2702.ColumnName = "GKAwayNameShape"
        Me.DataColumn2702.DataType = GetType(Short)
        '
        'DataColumn2703
        '
        Me.DataColumn2703.ColumnName = "GKAwayShortNumPos"
        Me.DataColumn2703.DataType = GetType(Short)
        '
        'DataColumn2704
        '
        Me.DataColumn2704.ColumnName = "GKAwayFrontNumPos"
        Me.DataColumn2704.DataType = GetType(Short)
        '
        'DataColumn2705
        '
        Me.DataColumn2705.ColumnName = "GKAwayShirtColor"
        '
        'DataColumn2706
        '
        Me.DataColumn2706.ColumnName = "PlAway3DModel"
        Me.DataColumn2706.DataType = GetType(UShort)
        '
        'DataColumn2707
        '
        Me.DataColumn2707.ColumnName = "PlAwayCollar"
        Me.DataColumn2707.DataType = GetType(Short)
        '
        'DataColumn2708
        '
        Me.DataColumn2708.ColumnName = "PlAwayFlag"
        Me.DataColumn2708.DataType = GetType(Boolean)
        '
        'DataColumn2709
        '
        Me.DataColumn2709.ColumnName = "PlAwayBackNameLoc"
        Me.DataColumn2709.DataType = GetType(Short)
        '
        'DataColumn2710
        '
        Me.DataColumn2710.ColumnName = "PlAwayNameShape"
        Me.DataColumn2710.DataType = GetType(Short)
        '
        'DataColumn2711
        '
        Me.DataColumn2711.ColumnName = "PlAwayShortNumPos"
        Me.DataColumn2711.DataType = GetType(Short)
        '
        'DataColumn2712
        '
        Me.DataColumn2712.ColumnName = "PlAwayFrontNumPos"
        Me.DataColumn2712.DataType = GetType(Short)
        '
        'DataColumn2713
        '
        Me.DataColumn2713.ColumnName = "PlAwayShirtColor"
        '
        'DataColumn2714
        '
        Me.DataColumn2714.ColumnName = "ID3"
        Me.DataColumn2714.DataType = GetType(UShort)
        '
        'DataColumn2715
        '
        Me.DataColumn2715.ColumnName = "IDTeam"
        Me.DataColumn2715.DataType = GetType(UShort)
        '
        'DataColumn2716
        '
        Me.DataColumn2716.ColumnName = "GKHomeSleeve"
        Me.DataColumn2716.DataType = GetType(Short)
        '
        'DataColumn2717
        '
        Me.DataColumn2717.ColumnName = "PlHomeSleeve"
        Me.DataColumn2717.DataType = GetType(Short)
        '
        'DataColumn2718
        '
        Me.DataColumn2718.ColumnName = "GKAwaySleeve"
        Me.DataColumn2718.DataType = GetType(Short)
        '
        'DataColumn2719
        '
        Me.DataColumn2719.ColumnName = "PlAwaySleeve"
        Me.DataColumn2719.DataType = GetType(Short)
        '
        'DataColumn2720
        '
        Me.DataColumn2720.ColumnName = "TeamName_French"
        '
        'DataColumn2721
        '
        Me.DataColumn2721.ColumnName = "TeamName_German"
        '
        'DataColumn2722
        '
        Me.DataColumn2722.ColumnName = "TeamName_Italian"
        '
        'DataColumn2723
        '
        Me.DataColumn2723.ColumnName = "TeamName_Spanish"
        '
        'DataColumn2724
        '
        Me.DataColumn2724.ColumnName = "TeamName_Portugues"
        '
        'DataColumn2725
        '
        Me.DataColumn2725.ColumnName = "TeamName_Japanese"
        '
        'DataColumn2726
        '
        Me.DataColumn2726.ColumnName = "TeamName_Korean"
        '
        'DataColumn2727
        '
        Me.DataColumn2727.ColumnName = "TeamName_Chinese"
        '
        'DataColumn2728
        '
        Me.DataColumn2728.ColumnName = "TeamName_USA"
        '
        'DataColumn2729
        '
        Me.DataColumn2729.ColumnName = "TeamName_Polish"
        '
        'DataColumn2730
        '
        Me.DataColumn2730.ColumnName = "TeamName_Mexican"
        '
        'DataColumn2731
        '
        Me.DataColumn2731.ColumnName = "TeamName_Russian"
        '
        'DataColumn2732
        '
        Me.DataColumn2732.ColumnName = "TeamName_Greek"
        '
        'DataColumn2733
        '
        Me.DataColumn2733.ColumnName = "TeamName_Swedish"
        '
        'DataColumn2734
        '
        Me.DataColumn2734.ColumnName = "TeamName_Dutch"
        '
        'DataColumn2735
        '
        Me.DataColumn2735.ColumnName = "Red_1"
        Me.DataColumn2735.DataType = GetType(Short)
        '
        'DataColumn2736
        '
        Me.DataColumn2736.ColumnName = "Green_1"
        Me.DataColumn2736.DataType = GetType(Short)
        '
        'DataColumn2737
        '
        Me.DataColumn2737.ColumnName = "Blue_1"
        Me.DataColumn2737.DataType = GetType(Short)
        '
        'DataColumn2738
        '
        Me.DataColumn2738.ColumnName = "Offset_Banner"
        Me.DataColumn2738.DataType = GetType(Short)
        '
        'DataColumn2739
        '
        Me.DataColumn2739.ColumnName = "GKHomeBack_Num_Pos_LR"
        Me.DataColumn2739.DataType = GetType(Short)
        '
        'DataColumn2740
        '
        Me.DataColumn2740.ColumnName = "GKHomeBack_Num_Size"
        Me.DataColumn2740.DataType = GetType(Short)
        '
        'DataColumn2741
        '
        Me.DataColumn2741.ColumnName = "GKHomeFront_Num_Pos_UD"
        Me.DataColumn2741.DataType = GetType(Short)
        '
        'DataColumn2742
        '
        Me.DataColumn2742.ColumnName = "GKHomeFront_Num_Pos_LR"
        Me.DataColumn2742.DataType = GetType(Short)
        '
        'DataColumn2743
        '
        Me.DataColumn2743.ColumnName = "GKHomeShort_Num_Size"
        Me.DataColumn2743.DataType = GetType(Short)
        '
        'DataColumn2744
        '
        Me.DataColumn2744.ColumnName = "GKHomeShort_Num_Pos_LR"
        Me.DataColumn2744.DataType = GetType(Short)
        '
        'DataColumn2745
        '
        Me.DataColumn2745.ColumnName = "GKHomeShort_Num_Pos_UD"
        Me.DataColumn2745.DataType = GetType(Short)
        '
        'DataColumn2746
        '
        Me.DataColumn2746.ColumnName = "GKHome_Font_Pos"
        Me.DataColumn2746.DataType = GetType(Short)
        '
        'DataColumn2747
        '
        Me.DataColumn2747.ColumnName = "GKHome_Font_Size"
        Me.DataColumn2747.DataType = GetType(Short)
        '
        'DataColumn2748
        '
        Me.DataColumn2748.ColumnName = "GKHome_Tecfit"
        Me.DataColumn2748.DataType = GetType(Short)
        '
        'DataColumn2749
        '
        Me.DataColumn2749.ColumnName = "PlHomeBack_Num_Pos_LR"
        Me.DataColumn2749.DataType = GetType(Short)
        '
        'DataColumn2750
        '
        Me.DataColumn2750.ColumnName = "PlHomeBack_Num_Size"
        Me.DataColumn2750.DataType = GetType(Short)
        '
        'DataColumn2751
        '
        Me.DataColumn2751.ColumnName = "PlHomeFront_Num_Pos_UD"
        Me.DataColumn2751.DataType = GetType(Short)
        '
        'DataColumn2752
        '
        Me.DataColumn2752.ColumnName = "PlHomeFront_Num_Pos_LR"
        Me.DataColumn2752.DataType = GetType(Short)
        '
        'DataColumn2753
        '
        Me.DataColumn2753.ColumnName = "PlHomeShort_Num_Size"
        Me.DataColumn2753.DataType = GetType(Short)
        '
        'DataColumn2754
        '
        Me.DataColumn2754.ColumnName = "PlHomeShort_Num_Pos_LR"
        Me.DataColumn2754.DataType = GetType(Short)
        '
        'DataColumn2755
        '
        Me.DataColumn2755.ColumnName = "PlHomeShort_Num_Pos_UD"
        Me.DataColumn2755.DataType = GetType(Short)
        '
        'DataColumn2756
        '
        Me.DataColumn2756.ColumnName = "PlHome_Font_Pos"
        Me.DataColumn2756.DataType = GetType(Short)
        '
        'DataColumn2757
        '
        Me.DataColumn2757.ColumnName = "PlHome_Font_Size"
        Me.DataColumn2757.DataType = GetType(Short)
        '
        'DataColumn2758
        '
        Me.DataColumn2758.ColumnName = "PlHome_Tecfit"
        Me.DataColumn2758.DataType = GetType(Short)
        '
        'DataColumn2759
        '
        Me.DataColumn2759.ColumnName = "GKAwayBack_Num_Pos_LR"
        Me.DataColumn2759.DataType = GetType(Short)
        '
        'DataColumn2760
        '
        Me.DataColumn2760.ColumnName = "GKAwayBack_Num_Size"
        Me.DataColumn2760.DataType = GetType(Short)
        '
        'DataColumn2761
        '
        Me.DataColumn2761.ColumnName = "GKAwayFront_Num_Pos_UD"
        Me.DataColumn2761.DataType = GetType(Short)
        '
        'DataColumn2762
        '
        Me.DataColumn2762.ColumnName = "GKAwayFront_Num_Pos_LR"
        Me.DataColumn2762.DataType = GetType(Short)
        '
        'DataColumn2763
        '
        Me.DataColumn2763.ColumnName = "GKAwayShort_Num_Size"
        Me.DataColumn2763.DataType = GetType(Short)
        '
        'DataColumn2764
        '
        Me.DataColumn2764.ColumnName = "GKAwayShort_Num_Pos_LR"
        Me.DataColumn2764.DataType = GetType(Short)
        '
        'DataColumn2765
        '
        Me.DataColumn2765.ColumnName = "GKAwayShort_Num_Pos_UD"
        Me.DataColumn2765.DataType = GetType(Short)
        '
        'DataColumn2766
        '
        Me.DataColumn2766.ColumnName = "GKAway_Font_Pos"
        Me.DataColumn2766.DataType = GetType(Short)
        '
        'DataColumn2767
        '
        Me.DataColumn2767.ColumnName = "GKAway_Font_Size"
        Me.DataColumn2767.DataType = GetType(Short)
        '
        'DataColumn2768
        '
        Me.DataColumn2768.ColumnName = "GKAway_Tecfit"
        Me.DataColumn2768.DataType = GetType(Short)
        '
        'DataColumn2769
        '
        Me.DataColumn2769.ColumnName = "PlAwayBack_Num_Pos_LR"
        Me.DataColumn2769.DataType = GetType(Short)
        '
        'DataColumn2770
        '
        Me.DataColumn2770.ColumnName = "PlAwayBack_Num_Size"
        Me.DataColumn2770.DataType = GetType(Short)
        '
        'DataColumn2771
        '
        Me.DataColumn2771.ColumnName = "PlAwayFront_Num_Pos_UD"
        Me.DataColumn2771.DataType = GetType(Short)
        '
        'DataColumn2772
        '
        Me.DataColumn2772.ColumnName = "PlAwayFront_Num_Pos_LR"
        Me.DataColumn2772.DataType = GetType(Short)
        '
        'DataColumn2773
        '
        Me.DataColumn2773.ColumnName = "PlAwayShort_Num_Size"
        Me.DataColumn2773.DataType = GetType(Short)
        '
        'DataColumn2774
        '
        Me.DataColumn2774.ColumnName = "PlAwayShort_Num_Pos_LR"
        Me.DataColumn2774.DataType = GetType(Short)
        '
        'DataColumn2775
        '
        Me.DataColumn2775.ColumnName = "PlAwayShort_Num_Pos_UD"
        Me.DataColumn2775.DataType = GetType(Short)
        '
        'DataColumn2776
        '
        Me.DataColumn2776.ColumnName = "PlAway_Font_Pos"
        Me.DataColumn2776.DataType = GetType(Short)
        '
        'DataColumn2777
        '
        Me.DataColumn2777.ColumnName = "PlAway_Font_Size"
        Me.DataColumn2777.DataType = GetType(Short)
        '
        'DataColumn2778
        '
        Me.DataColumn2778.ColumnName = "PlAway_Tecfit"
        Me.DataColumn2778.DataType = GetType(Short)
        '
        'DataColumn2779
        '
        Me.DataColumn2779.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn2780
        '
        Me.DataColumn2780.ColumnName = "TeamName_Turkish"
        '
        'DataColumn2781
        '
        Me.DataColumn2781.ColumnName = "TeamName_Unk"
        '
        'DataColumn2782
        '
        Me.DataColumn2782.ColumnName = "ID_Formation"
        Me.DataColumn2782.DataType = GetType(UInteger)
        '
        'DataColumn2783
        '
        Me.DataColumn2783.ColumnName = "GKHomeFront_Num_Size"
        Me.DataColumn2783.DataType = GetType(Short)
        '
        'DataColumn2784
        '
        Me.DataColumn2784.ColumnName = "PlHomeFront_Num_Size"
        Me.DataColumn2784.DataType = GetType(Short)
        '
        'DataColumn2785
        '
        Me.DataColumn2785.ColumnName = "GKAwayFront_Num_Size"
        Me.DataColumn2785.DataType = GetType(Short)
        '
        'DataColumn2786
        '
        Me.DataColumn2786.ColumnName = "PlAwayFront_Num_Size"
        Me.DataColumn2786.DataType = GetType(Short)
        '
        'DataColumn2787
        '
        Me.DataColumn2787.ColumnName = "GKHomeShortColor"
        '
        'DataColumn2788
        '
        Me.DataColumn2788.ColumnName = "PlHomeShortColor"
        '
        'DataColumn2789
        '
        Me.DataColumn2789.ColumnName = "GKAwayShortColor"
        '
        'DataColumn2790
        '
        Me.DataColumn2790.ColumnName = "PlAwayShortColor"
        '
        'DataColumn2791
        '
        Me.DataColumn2791.ColumnName = "GKHomeSocksColor"
        '
        'DataColumn2792
        '
        Me.DataColumn2792.ColumnName = "PlHomeSocksColor"
        '
        'DataColumn2793
        '
        Me.DataColumn2793.ColumnName = "GKAwaySocksColor"
        '
        'DataColumn2794
        '
        Me.DataColumn2794.ColumnName = "PlAwaySocksColor"
        '
        'DataColumn2795
        '
        Me.DataColumn2795.ColumnName = "GKHomeSecondShirtColor"
        '
        'DataColumn2796
        '
        Me.DataColumn2796.ColumnName = "PlHomeSecondShirtColor"
        '
        'DataColumn2797
        '
        Me.DataColumn2797.ColumnName = "GKAwaySecondShirtColor"
        '
        'DataColumn2798
        '
        Me.DataColumn2798.ColumnName = "PlAwaySecondShirtColor"
        '
        'DataColumn2799
        '
        Me.DataColumn2799.ColumnName = "GKHome_Icon_Form"
        Me.DataColumn2799.DataType = GetType(Short)
        '
        'DataColumn2800
        '
        Me.DataColumn2800.ColumnName = "PlHome_Icon_Form"
        Me.DataColumn2800.DataType = GetType(Short)
        '
        'DataColumn2801
        '
        Me.DataColumn2801.ColumnName = "GKAway_Icon_Form"
        Me.DataColumn2801.DataType = GetType(Short)
        '
        'DataColumn2802
        '
        Me.DataColumn2802.ColumnName = "PlAway_Icon_Form"
        Me.DataColumn2802.DataType = GetType(Short)
        '
        'DataColumn2803
        '
        Me.DataColumn2803.ColumnName = "GKHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2803.DataType = GetType(Short)
        '
        'DataColumn2804
        '
        Me.DataColumn2804.ColumnName = "GKHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2804.DataType = GetType(Short)
        '
        'DataColumn2805
        '
        Me.DataColumn2805.ColumnName = "GKHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2805.DataType = GetType(Short)
        '
        'DataColumn2806
        '
        Me.DataColumn2806.ColumnName = "GKHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2806.DataType = GetType(Short)
        '
        'DataColumn2807
        '
        Me.DataColumn2807.ColumnName = "PlHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2807.DataType = GetType(Short)
        '
        'DataColumn2808
        '
        Me.DataColumn2808.ColumnName = "PlHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2808.DataType = GetType(Short)
        '
        'DataColumn2809
        '
        Me.DataColumn2809.ColumnName = "PlHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2809.DataType = GetType(Short)
        '
        'DataColumn2810
        '
        Me.DataColumn2810.ColumnName = "PlHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2810.DataType = GetType(Short)
        '
        'DataColumn2811
        '
        Me.DataColumn2811.ColumnName = "GKAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2811.DataType = GetType(Short)
        '
        'DataColumn2812
        '
        Me.DataColumn2812.ColumnName = "GKAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2812.DataType = GetType(Short)
        '
        'DataColumn2813
        '
        Me.DataColumn2813.ColumnName = "GKAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2813.DataType = GetType(Short)
        '
        'DataColumn2814
        '
        Me.DataColumn2814.ColumnName = "GKAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2814.DataType = GetType(Short)
        '
        'DataColumn2815
        '
        Me.DataColumn2815.ColumnName = "PlAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn2815.DataType = GetType(Short)
        '
        'DataColumn2816
        '
        Me.DataColumn2816.ColumnName = "PlAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn2816.DataType = GetType(Short)
        '
        'DataColumn2817
        '
        Me.DataColumn2817.ColumnName = "PlAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn2817.DataType = GetType(Short)
        '
        'DataColumn2818
        '
        Me.DataColumn2818.ColumnName = "PlAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn2818.DataType = GetType(Short)
        '
        'DataColumn2653
        '
        Me.DataColumn2653.ColumnName = "TeamName_Arabic"
        '
        'DataColumn4045
        '
        Me.DataColumn4045.ColumnName = "Team_Stadium_Name"
        '
        'DataColumn4046
        '
        Me.DataColumn4046.ColumnName = "Activ_Stadium_Name"
        Me.DataColumn4046.DataType = GetType(Boolean)
        '
        'DataColumn4047
        '
        Me.DataColumn4047.ColumnName = "Order_Base"
        Me.DataColumn4047.DataType = GetType(Integer)
        '
        'TableFormationTmpOF1_2012
        '
        Me.TableFormationTmpOF1_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2819, Me.DataColumn2820, Me.DataColumn2821, Me.DataColumn2822, Me.DataColumn2823, Me.DataColumn2824, Me.DataColumn2825, Me.DataColumn2826, Me.DataColumn2827, Me.DataColumn2828, Me.DataColumn2829, Me.DataColumn2830, Me.DataColumn2831, Me.DataColumn2832, Me.DataColumn2833, Me.DataColumn2834, Me.DataColumn2835, Me.DataColumn2836, Me.DataColumn2837, Me.DataColumn2838, Me.DataColumn2839, Me.DataColumn2840, Me.DataColumn2841, Me.DataColumn2842, Me.DataColumn2843, Me.DataColumn2844, Me.DataColumn2845, Me.DataColumn2846, Me.DataColumn2847, Me.DataColumn2848, Me.DataColumn2849, Me.DataColumn2850, Me.DataColumn2851, Me.DataColumn2852, Me.DataColumn2853, Me.DataColumn2854, Me.DataColumn2855, Me.DataColumn2856, Me.DataColumn2857, Me.DataColumn2858, Me.DataColumn2859, Me.DataColumn2860, Me.DataColumn2861, Me.DataColumn2862, Me.DataColumn2863, Me.DataColumn2864, Me.DataColumn2865, Me.DataColumn2866, Me.DataColumn2867, Me.DataColumn2868, Me.DataColumn2869, Me.DataColumn2870, Me.DataColumn2871, Me.DataColumn2872, Me.DataColumn2873, Me.DataColumn2874, Me.DataColumn2875, Me.DataColumn2876, Me.DataColumn2877, Me.DataColumn2878, Me.DataColumn3096, Me.DataColumn3097})
        Me.TableFormationTmpOF1_2012.TableName = "TableFormationTmpOF1_2012"
        '
        'DataColumn2819
        '
        Me.DataColumn2819.ColumnName = "Nom"
        '
        'DataColumn2820
        '
        Me.DataColumn2820.ColumnName = "N°"
        Me.DataColumn2820.DataType = GetType(Short)
        '
        'DataColumn2821
        '
        Me.DataColumn2821.ColumnName = "IDJoueur"
        Me.DataColumn2821.DataType = GetType(UInteger)
        '
        'DataColumn2822
        '
        Me.DataColumn2822.ColumnName = "Index"
        Me.DataColumn2822.DataType = GetType(Short)
        '
        'DataColumn2823
        '
        Me.DataColumn2823.ColumnName = "IDLigne"
        Me.DataColumn2823.DataType = GetType(Short)
        '
        'DataColumn2824
        '
        Me.DataColumn2824.ColumnName = "PositionEnre"
        '
        'DataColumn2825
        '
        Me.DataColumn2825.ColumnName = "PlayerPositionX"
        Me.DataColumn2825.DataType = GetType(Short)
        '
        'DataColumn2826
        '
        Me.DataColumn2826.ColumnName = "PlayerPositionY"
        Me.DataColumn2826.DataType = GetType(Short)
        '
        'DataColumn2827
        '
        Me.DataColumn2827.ColumnName = "PlayerPosition"
        Me.DataColumn2827.DataType = GetType(Short)
        '
        'DataColumn2828
        '
        Me.DataColumn2828.ColumnName = "AttackArrow"
        Me.DataColumn2828.DataType = GetType(Short)
        '
        'DataColumn2829
        '
        Me.DataColumn2829.ColumnName = "Defence"
        Me.DataColumn2829.DataType = GetType(Short)
        '
        'DataColumn2830
        '
        Me.DataColumn2830.ColumnName = "Marking"
        Me.DataColumn2830.DataType = GetType(Short)
        '
        'DataColumn2831
        '
        Me.DataColumn2831.ColumnName = "PlayerPositionXPA"
        Me.DataColumn2831.DataType = GetType(Short)
        '
        'DataColumn2832
        '
        Me.DataColumn2832.ColumnName = "PlayerPositionYPA"
        Me.DataColumn2832.DataType = GetType(Short)
        '
        'DataColumn2833
        '
        Me.DataColumn2833.ColumnName = "PlayerPositionPA"
        Me.DataColumn2833.DataType = GetType(Short)
        '
        'DataColumn2834
        '
        Me.DataColumn2834.ColumnName = "AttackArrowPA"
        Me.DataColumn2834.DataType = GetType(Short)
        '
        'DataColumn2835
        '
        Me.DataColumn2835.ColumnName = "DefencePA"
        Me.DataColumn2835.DataType = GetType(Short)
        '
        'DataColumn2836
        '
        Me.DataColumn2836.ColumnName = "MarkingPA"
        Me.DataColumn2836.DataType = GetType(Short)
        '
        'DataColumn2837
        '
        Me.DataColumn2837.ColumnName = "PlayerPositionXPB"
        Me.DataColumn2837.DataType = GetType(Short)
        '
        'DataColumn2838
        '
        Me.DataColumn2838.ColumnName = "PlayerPositionYPB"
        Me.DataColumn2838.DataType = GetType(Short)
        '
        'DataColumn2839
        '
        Me.DataColumn2839.ColumnName = "PlayerPositionPB"
        Me.DataColumn2839.DataType = GetType(Short)
        '
        'DataColumn2840
        '
        Me.DataColumn2840.ColumnName = "AttackArrowPB"
        Me.DataColumn2840.DataType = GetType(Short)
        '
        'DataColumn2841
        '
        Me.DataColumn2841.ColumnName = "DefencePB"
        Me.DataColumn2841.DataType = GetType(Short)
        '
        'DataColumn2842
        '
        Me.DataColumn2842.ColumnName = "MarkingPB"
        Me.DataColumn2842.DataType = GetType(Short)
        '
        'DataColumn2843
        '
        Me.DataColumn2843.ColumnName = "FKL"
        Me.DataColumn2843.DataType = GetType(Short)
        '
        'DataColumn2844
        '
        Me.DataColumn2844.ColumnName = "FKS"
        Me.DataColumn2844.DataType = GetType(Short)
        '
        'DataColumn2845
        '
        Me.DataColumn2845.ColumnName = "FK2"
        Me.DataColumn2845.DataType = GetType(Short)
        '
        'DataColumn2846
        '
        Me.DataColumn2846.ColumnName = "CKL"
        Me.DataColumn2846.DataType = GetType(Short)
        '
        'DataColumn2847
        '
        Me.DataColumn2847.ColumnName = "CKR"
        Me.DataColumn2847.DataType = GetType(Short)
        '
        'DataColumn2848
        '
        Me.DataColumn2848.ColumnName = "Pen"
        Me.DataColumn2848.DataType = GetType(Short)
        '
        'DataColumn2849
        '
        Me.DataColumn2849.ColumnName = "Cap"
        Me.DataColumn2849.DataType = GetType(Short)
        '
        'DataColumn2850
        '
        Me.DataColumn2850.ColumnName = "GamePlanB"
        Me.DataColumn2850.DataType = GetType(Short)
        '
        'DataColumn2851
        '
        Me.DataColumn2851.ColumnName = "GamePlanA"
        Me.DataColumn2851.DataType = GetType(Short)
        '
        'DataColumn2852
        '
        Me.DataColumn2852.ColumnName = "GamePlanX"
        Me.DataColumn2852.DataType = GetType(Short)
        '
        'DataColumn2853
        '
        Me.DataColumn2853.ColumnName = "GamePlanY"
        Me.DataColumn2853.DataType = GetType(Short)
        '
        'DataColumn2854
        '
        Me.DataColumn2854.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn2854.DataType = GetType(Short)
        '
        'DataColumn2855
        '
        Me.DataColumn2855.ColumnName = "ModifierPlanJeu"
        Me.DataColumn2855.DataType = GetType(Short)
        '
        'DataColumn2856
        '
        Me.DataColumn2856.ColumnName = "ChgtAD"
        Me.DataColumn2856.DataType = GetType(Short)
        '
        'DataColumn2857
        '
        Me.DataColumn2857.ColumnName = "LigneArriereN"
        Me.DataColumn2857.DataType = GetType(Short)
        '
        'DataColumn2858
        '
        Me.DataColumn2858.ColumnName = "HorsJeuN"
        Me.DataColumn2858.DataType = GetType(Short)
        '
        'DataColumn2859
        '
        Me.DataColumn2859.ColumnName = "LigneArriereA"
        Me.DataColumn2859.DataType = GetType(Short)
        '
        'DataColumn2860
        '
        Me.DataColumn2860.ColumnName = "HorsJeuA"
        Me.DataColumn2860.DataType = GetType(Short)
        '
        'DataColumn2861
        '
        Me.DataColumn2861.ColumnName = "LigneArriereB"
        Me.DataColumn2861.DataType = GetType(Short)
        '
        'DataColumn2862
        '
        Me.DataColumn2862.ColumnName = "HorsJeuB"
        Me.DataColumn2862.DataType = GetType(Short)
        '
        'DataColumn2863
        '
        Me.DataColumn2863.ColumnName = "OverlapCB"
        Me.DataColumn2863.DataType = GetType(Short)
        '
        'DataColumn2864
        '
        Me.DataColumn2864.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn2864.DataType = GetType(Short)
        '
        'DataColumn2865
        '
        Me.DataColumn2865.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn2865.DataType = GetType(Short)
        '
        'DataColumn2866
        '
        Me.DataColumn2866.ColumnName = "GK"
        '
        'DataColumn2867
        '
        Me.DataColumn2867.ColumnName = "SW"
        '
        'DataColumn2868
        '
        Me.DataColumn2868.ColumnName = "CB"
        '
        'DataColumn2869
        '
        Me.DataColumn2869.ColumnName = "LB"
        '
        'DataColumn2870
        '
        Me.DataColumn2870.ColumnName = "DMF"
        '
        'DataColumn2871
        '
        Me.DataColumn2871.ColumnName = "RB"
        '
        'DataColumn2872
        '
        Me.DataColumn2872.ColumnName = "CMF"
        '
        'DataColumn2873
        '
        Me.DataColumn2873.ColumnName = "LMF"
        '
        'DataColumn2874
        '
        Me.DataColumn2874.ColumnName = "AMF"
        '
        'DataColumn2875
        '
        Me.DataColumn2875.ColumnName = "LWF"
        '
        'DataColumn2876
        '
        Me.DataColumn2876.ColumnName = "SS"
        '
        'DataColumn2877
        '
        Me.DataColumn2877.ColumnName = "CF"
        '
        'DataColumn2878
        '
        Me.DataColumn2878.ColumnName = "PlayerOrder"
        Me.DataColumn2878.DataType = GetType(Short)
        '
        'DataColumn3096
        '
        Me.DataColumn3096.ColumnName = "RWF"
        '
        'DataColumn3097
        '
        Me.DataColumn3097.ColumnName = "RMF"
        '
        'TableFormationTmp_OF2_2012
        '
        Me.TableFormationTmp_OF2_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2879, Me.DataColumn2880, Me.DataColumn2881, Me.DataColumn2882, Me.DataColumn2883, Me.DataColumn2884, Me.DataColumn2885, Me.DataColumn2886, Me.DataColumn2887, Me.DataColumn2888, Me.DataColumn2889, Me.DataColumn2890, Me.DataColumn2891, Me.DataColumn2892, Me.DataColumn2893, Me.DataColumn2894, Me.DataColumn2895, Me.DataColumn2896, Me.DataColumn2897, Me.DataColumn2898, Me.DataColumn2899, Me.DataColumn2900, Me.DataColumn2901, Me.DataColumn2902, Me.DataColumn2903, Me.DataColumn2904, Me.DataColumn2905, Me.DataColumn2906, Me.DataColumn2907, Me.DataColumn2908, Me.DataColumn2909, Me.DataColumn2910, Me.DataColumn2911, Me.DataColumn2912, Me.DataColumn2913, Me.DataColumn2914, Me.DataColumn2915, Me.DataColumn2916, Me.DataColumn2917, Me.DataColumn2918, Me.DataColumn2919, Me.DataColumn2920, Me.DataColumn2921, Me.DataColumn2922, Me.DataColumn2923, Me.DataColumn2924, Me.DataColumn2925, Me.DataColumn2926, Me.DataColumn2927, Me.DataColumn2928, Me.DataColumn2929, Me.DataColumn2930, Me.DataColumn2931, Me.DataColumn2932, Me.DataColumn2933, Me.DataColumn2934, Me.DataColumn2935, Me.DataColumn2936, Me.DataColumn2937, Me.DataColumn2938, Me.DataColumn3098, Me.DataColumn3099})
        Me.TableFormationTmp_OF2_2012.TableName = "TableFormationTmp_OF2_2012"
        '
        'DataColumn2879
        '
        Me.DataColumn2879.ColumnName = "Nom"
        '
        'DataColumn2880
        '
        Me.DataColumn2880.ColumnName = "N°"
        Me.DataColumn2880.DataType = GetType(Short)
        '
        'DataColumn2881
        '
        Me.DataColumn2881.ColumnName = "IDJoueur"
        Me.DataColumn2881.DataType = GetType(UInteger)
        '
        'DataColumn2882
        '
        Me.DataColumn2882.ColumnName = "Index"
        Me.DataColumn2882.DataType = GetType(Short)
        '
        'DataColumn2883
        '
        Me.DataColumn2883.ColumnName = "IDLigne"
        Me.DataColumn2883.DataType = GetType(Short)
        '
        'DataColumn2884
        '
        Me.DataColumn2884.ColumnName = "PositionEnre"
        '
        'DataColumn2885
        '
        Me.DataColumn2885.ColumnName = "PlayerPositionX"
        Me.DataColumn2885.DataType = GetType(Short)
        '
        'DataColumn2886
        '
        Me.DataColumn2886.ColumnName = "PlayerPositionY"
        Me.DataColumn2886.DataType = GetType(Short)
        '
        'DataColumn2887
        '
        Me.DataColumn2887.ColumnName = "PlayerPosition"
        Me.DataColumn2887.DataType = GetType(Short)
        '
        'DataColumn2888
        '
        Me.DataColumn2888.ColumnName = "AttackArrow"
        Me.DataColumn2888.DataType = GetType(Short)
        '
        'DataColumn2889
        '
        Me.DataColumn2889.ColumnName = "Defence"
        Me.DataColumn2889.DataType = GetType(Short)
        '
        'DataColumn2890
        '
        Me.DataColumn2890.ColumnName = "Marking"
        Me.DataColumn2890.DataType = GetType(Short)
        '
        'DataColumn2891
        '
        Me.DataColumn2891.ColumnName = "PlayerPositionXPA"
        Me.DataColumn2891.DataType = GetType(Short)
        '
        'DataColumn2892
        '
        Me.DataColumn2892.ColumnName = "PlayerPositionYPA"
        Me.DataColumn2892.DataType = GetType(Short)
        '
        'DataColumn2893
        '
        Me.DataColumn2893.ColumnName = "PlayerPositionPA"
        Me.DataColumn2893.DataType = GetType(Short)
        '
        'DataColumn2894
        '
        Me.DataColumn2894.ColumnName = "AttackArrowPA"
        Me.DataColumn2894.DataType = GetType(Short)
        '
        'DataColumn2895
        '
        Me.DataColumn2895.ColumnName = "DefencePA"
        Me.DataColumn2895.DataType = GetType(Short)
        '
        'DataColumn2896
        '
        Me.DataColumn2896.ColumnName = "MarkingPA"
        Me.DataColumn2896.DataType = GetType(Short)
        '
        'DataColumn2897
        '
        Me.DataColumn2897.ColumnName = "PlayerPositionXPB"
        Me.DataColumn2897.DataType = GetType(Short)
        '
        'DataColumn2898
        '
        Me.DataColumn2898.ColumnName = "PlayerPositionYPB"
        Me.DataColumn2898.DataType = GetType(Short)
        '
        'DataColumn2899
        '
        Me.DataColumn2899.ColumnName = "PlayerPositionPB"
        Me.DataColumn2899.DataType = GetType(Short)
        '
        'DataColumn2900
        '
        Me.DataColumn2900.ColumnName = "AttackArrowPB"
        Me.DataColumn2900.DataType = GetType(Short)
        '
        'DataColumn2901
        '
        Me.DataColumn2901.ColumnName = "DefencePB"
        Me.DataColumn2901.DataType = GetType(Short)
        '
        'DataColumn2902
        '
        Me.DataColumn2902.ColumnName = "MarkingPB"
        Me.DataColumn2902.DataType = GetType(Short)
        '
        'DataColumn2903
        '
        Me.DataColumn2903.ColumnName = "FKL"
        Me.DataColumn2903.DataType = GetType(Short)
        '
        'DataColumn2904
        '
        Me.DataColumn2904.ColumnName = "FKS"
        Me.DataColumn2904.DataType = GetType(Short)
        '
        'DataColumn2905
        '
        Me.DataColumn2905.ColumnName = "FK2"
        Me.DataColumn2905.DataType = GetType(Short)
        '
        'DataColumn2906
        '
        Me.DataColumn2906.ColumnName = "CKL"
        Me.DataColumn2906.DataType = GetType(Short)
        '
        'DataColumn2907
        '
        Me.DataColumn2907.ColumnName = "CKR"
        Me.DataColumn2907.DataType = GetType(Short)
        '
        'DataColumn2908
        '
        Me.DataColumn2908.ColumnName = "Pen"
        Me.DataColumn2908.DataType = GetType(Short)
        '
        'DataColumn2909
        '
        Me.DataColumn2909.ColumnName = "Cap"
        Me.DataColumn2909.DataType = GetType(Short)
        '
        'DataColumn2910
        '
        Me.DataColumn2910.ColumnName = "GamePlanB"
        Me.DataColumn2910.DataType = GetType(Short)
        '
        'DataColumn2911
        '
        Me.DataColumn2911.ColumnName = "GamePlanA"
        Me.DataColumn2911.DataType = GetType(Short)
        '
        'DataColumn2912
        '
        Me.DataColumn2912.ColumnName = "GamePlanX"
        Me.DataColumn2912.DataType = GetType(Short)
        '
        'DataColumn2913
        '
        Me.DataColumn2913.ColumnName = "GamePlanY"
        Me.DataColumn2913.DataType = GetType(Short)
        '
        'DataColumn2914
        '
        Me.DataColumn2914.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn2914.DataType = GetType(Short)
        '
        'DataColumn2915
        '
        Me.DataColumn2915.ColumnName = "ModifierPlanJeu"
        Me.DataColumn2915.DataType = GetType(Short)
        '
        'DataColumn2916
        '
        Me.DataColumn2916.ColumnName = "ChgtAD"
        Me.DataColumn2916.DataType = GetType(Short)
        '
        'DataColumn2917
        '
        Me.DataColumn2917.ColumnName = "LigneArriereN"
        Me.DataColumn2917.DataType = GetType(Short)
        '
        'DataColumn2918
        '
        Me.DataColumn2918.ColumnName = "HorsJeuN"
        Me.DataColumn2918.DataType = GetType(Short)
        '
        'DataColumn2919
        '
        Me.DataColumn2919.ColumnName = "LigneArriereA"
        Me.DataColumn2919.DataType = GetType(Short)
        '
        'DataColumn2920
        '
        Me.DataColumn2920.ColumnName = "HorsJeuA"
        Me.DataColumn2920.DataType = GetType(Short)
        '
        'DataColumn2921
        '
        Me.DataColumn2921.ColumnName = "LigneArriereB"
        Me.DataColumn2921.DataType = GetType(Short)
        '
        'DataColumn2922
        '
        Me.DataColumn2922.ColumnName = "HorsJeuB"
        Me.DataColumn2922.DataType = GetType(Short)
        '
        'DataColumn2923
        '
        Me.DataColumn2923.ColumnName = "OverlapCB"
        Me.DataColumn2923.DataType = GetType(Short)
        '
        'DataColumn2924
        '
        Me.DataColumn2924.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn2924.DataType = GetType(Short)
        '
        'DataColumn2925
        '
        Me.DataColumn2925.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn2925.DataType = GetType(Short)
        '
        'DataColumn2926
        '
        Me.DataColumn2926.ColumnName = "GK"
        '
        'DataColumn2927
        '
        Me.DataColumn2927.ColumnName = "SW"
        '
        'DataColumn2928
        '
        Me.DataColumn2928.ColumnName = "CB"
        '
        'DataColumn2929
        '
        Me.DataColumn2929.ColumnName = "LB"
        '
        'DataColumn2930
        '
        Me.DataColumn2930.ColumnName = "DMF"
        '
        'DataColumn2931
        '
        Me.DataColumn2931.ColumnName = "RB"
        '
        'DataColumn2932
        '
        Me.DataColumn2932.ColumnName = "CMF"
        '
        'DataColumn2933
        '
        Me.DataColumn2933.ColumnName = "LMF"
        '
        'DataColumn2934
        '
        Me.DataColumn2934.ColumnName = "AMF"
        '
        'DataColumn2935
        '
        Me.DataColumn2935.ColumnName = "LWF"
        '
        'DataColumn2936
        '
        Me.DataColumn2936.ColumnName = "SS"
        '
        'DataColumn2937
        '
        Me.DataColumn2937.ColumnName = "CF"
        '
        'DataColumn2938
        '
        Me.DataColumn2938.ColumnName = "PlayerOrder"
        Me.DataColumn2938.DataType = GetType(Short)
        '
        'DataColumn3098
        '
        Me.DataColumn3098.ColumnName = "RWF"
        '
        'DataColumn3099
        '
        Me.DataColumn3099.ColumnName = "RMF"
        '
        'TableFormationListPlayer_2012_OF2
        '
        Me.TableFormationListPlayer_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2939, Me.DataColumn2940, Me.DataColumn2941, Me.DataColumn2942})
        Me.TableFormationListPlayer_2012_OF2.TableName = "TableFormationListPlayer_2012_OF2"
        '
        'DataColumn2939
        '
        Me.DataColumn2939.ColumnName = "IDJoueur"
        Me.DataColumn2939.DataType = GetType(UInteger)
        '
        'DataColumn2940
        '
        Me.DataColumn2940.ColumnName = "Index"
        Me.DataColumn2940.DataType = GetType(Integer)
        '
        'DataColumn2941
        '
        Me.DataColumn2941.ColumnName = "IDLigne"
        Me.DataColumn2941.DataType = GetType(Short)
        '
        'DataColumn2942
        '
        Me.DataColumn2942.ColumnName = "N°"
        Me.DataColumn2942.DataType = GetType(Integer)
        '
        'Table_Nationalites_2012_OF2
        '
        Me.Table_Nationalites_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2943, Me.DataColumn2944, Me.DataColumn2945, Me.DataColumn2946, Me.DataColumn2947, Me.DataColumn2948, Me.DataColumn3034, Me.DataColumn3035, Me.DataColumn3036, Me.DataColumn3037, Me.DataColumn3038, Me.DataColumn3039, Me.DataColumn3040, Me.DataColumn3041, Me.DataColumn3042, Me.DataColumn3043, Me.DataColumn3044, Me.DataColumn3045, Me.DataColumn3046, Me.DataColumn3047, Me.DataColumn3048, Me.DataColumn3049, Me.DataColumn3050, Me.DataColumn3051})
        Me.Table_Nationalites_2012_OF2.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"ID"}, True)})
        Me.Table_Nationalites_2012_OF2.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn2943}
        Me.Table_Nationalites_2012_OF2.TableName = "Table_Nationalites_2012_OF2"
        '
        'DataColumn2943
        '
        Me.DataColumn2943.AllowDBNull = False
        Me.DataColumn2943.ColumnName = "ID"
        Me.DataColumn2943.DataType = GetType(UShort)
        '
        'DataColumn2944
        '
        Me.DataColumn2944.ColumnName = "Name_English"
        '
        'DataColumn2945
        '
        Me.DataColumn2945.ColumnName = "Name_French"
        '
        'DataColumn2946
        '
        Me.DataColumn2946.ColumnName = "Nationalite_PSD"
        '
        'DataColumn2947
        '
        Me.DataColumn2947.ColumnName = "Flag_PSD"
        '
        'DataColumn2948
        '
        Me.DataColumn2948.ColumnName = "Index"
        Me.DataColumn2948.DataType = GetType(Short)
        '
        'DataColumn3034
        '
        Me.DataColumn3034.ColumnName = "Name_Italian"
        '
        'DataColumn3035
        '
        Me.DataColumn3035.ColumnName = "Name_Spanish"
        '
        'DataColumn3036
        '
        Me.DataColumn3036.ColumnName = "Name_Japanese"
        '
        'DataColumn3037
        '
        Me.DataColumn3037.ColumnName = "Name_Korean"
        '
        'DataColumn3038
        '
        Me.DataColumn3038.ColumnName = "Name_Chinese"
        '
    End Sub


End Class
