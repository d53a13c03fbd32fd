Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        'DataColumn4239
        Me.DataColumn4239.DataType = GetType(Integer)
        '
        'DataColumn4240
        '
        Me.DataColumn4240.ColumnName = "FrequenceBlessure"
        Me.DataColumn4240.DataType = GetType(Short)
        '
        'DataColumn4241
        '
        Me.DataColumn4241.ColumnName = "Dribble"
        Me.DataColumn4241.DataType = GetType(Boolean)
        '
        'DataColumn4242
        '
        Me.DataColumn4242.ColumnName = "Garderleballonendribble"
        Me.DataColumn4242.DataType = GetType(Boolean)
        '
        'DataColumn4243
        '
        Me.DataColumn4243.ColumnName = "Placement"
        Me.DataColumn4243.DataType = GetType(Boolean)
        '
        'DataColumn4244
        '
        Me.DataColumn4244.ColumnName = "Reflexe"
        Me.DataColumn4244.DataType = GetType(Boolean)
        '
        'DataColumn4245
        '
        Me.DataColumn4245.ColumnName = "Leader"
        Me.DataColumn4245.DataType = GetType(Boolean)
        '
        'DataColumn4246
        '
        Me.DataColumn4246.ColumnName = "Passeur"
        Me.DataColumn4246.DataType = GetType(Boolean)
        '
        'DataColumn4247
        '
        Me.DataColumn4247.ColumnName = "Buteur"
        Me.DataColumn4247.DataType = GetType(Boolean)
        '
        'DataColumn4248
        '
        Me.DataColumn4248.ColumnName = "Buteur1contre1"
        Me.DataColumn4248.DataType = GetType(Boolean)
        '
        'DataColumn4249
        '
        Me.DataColumn4249.ColumnName = "JoueurdePointe"
        Me.DataColumn4249.DataType = GetType(Boolean)
        '
        'DataColumn4250
        '
        Me.DataColumn4250.ColumnName = "Lignes"
        Me.DataColumn4250.DataType = GetType(Boolean)
        '
        'DataColumn4251
        '
        Me.DataColumn4251.ColumnName = "Tiraucentre"
        Me.DataColumn4251.DataType = GetType(Boolean)
        '
        'DataColumn4252
        '
        Me.DataColumn4252.ColumnName = "Cote"
        Me.DataColumn4252.DataType = GetType(Boolean)
        '
        'DataColumn4253
        '
        Me.DataColumn4253.ColumnName = "Centre"
        Me.DataColumn4253.DataType = GetType(Boolean)
        '
        'DataColumn4254
        '
        Me.DataColumn4254.ColumnName = "Penalty"
        Me.DataColumn4254.DataType = GetType(Boolean)
        '
        'DataColumn4255
        '
        Me.DataColumn4255.ColumnName = "PassesansControle"
        Me.DataColumn4255.DataType = GetType(Boolean)
        '
        'DataColumn4256
        '
        Me.DataColumn4256.ColumnName = "Exterieur"
        Me.DataColumn4256.DataType = GetType(Boolean)
        '
        'DataColumn4257
        '
        Me.DataColumn4257.ColumnName = "Marquage"
        Me.DataColumn4257.DataType = GetType(Boolean)
        '
        'DataColumn4258
        '
        Me.DataColumn4258.ColumnName = "TacleGlisse"
        Me.DataColumn4258.DataType = GetType(Boolean)
        '
        'DataColumn4259
        '
        Me.DataColumn4259.ColumnName = "Couverture"
        Me.DataColumn4259.DataType = GetType(Boolean)
        '
        'DataColumn4260
        '
        Me.DataColumn4260.ColumnName = "DefenseenLigne"
        Me.DataColumn4260.DataType = GetType(Boolean)
        '
        'DataColumn4261
        '
        Me.DataColumn4261.ColumnName = "GardiensurPenalty"
        Me.DataColumn4261.DataType = GetType(Boolean)
        '
        'DataColumn4262
        '
        Me.DataColumn4262.ColumnName = "Gardien1contre1"
        Me.DataColumn4262.DataType = GetType(Boolean)
        '
        'DataColumn4263
        '
        Me.DataColumn4263.ColumnName = "ToucheLongue"
        Me.DataColumn4263.DataType = GetType(Boolean)
        '
        'DataColumn4264
        '
        Me.DataColumn4264.ColumnName = "SelNat"
        Me.DataColumn4264.DataType = GetType(Integer)
        '
        'DataColumn4265
        '
        Me.DataColumn4265.ColumnName = "Team"
        Me.DataColumn4265.DataType = GetType(Integer)
        '
        'DataColumn4266
        '
        Me.DataColumn4266.ColumnName = "Other"
        Me.DataColumn4266.DataType = GetType(Integer)
        '
        'DataColumn4267
        '
        Me.DataColumn4267.ColumnName = "Classic"
        Me.DataColumn4267.DataType = GetType(Integer)
        '
        'DataColumn4268
        '
        Me.DataColumn4268.ColumnName = "NumeroSelNat"
        '
        'DataColumn4269
        '
        Me.DataColumn4269.ColumnName = "NumeroClub"
        '
        'DataColumn4270
        '
        Me.DataColumn4270.ColumnName = "NumeroClassic"
        '
        'DataColumn4271
        '
        Me.DataColumn4271.ColumnName = "Boots"
        Me.DataColumn4271.DataType = GetType(UShort)
        '
        'DataColumn4272
        '
        Me.DataColumn4272.ColumnName = "Gloves"
        Me.DataColumn4272.DataType = GetType(Boolean)
        '
        'DataColumn4273
        '
        Me.DataColumn4273.ColumnName = "FaceSlot"
        Me.DataColumn4273.DataType = GetType(Short)
        '
        'DataColumn4274
        '
        Me.DataColumn4274.ColumnName = "HairSlot"
        Me.DataColumn4274.DataType = GetType(Short)
        '
        'DataColumn4275
        '
        Me.DataColumn4275.ColumnName = "Activation_Hair"
        Me.DataColumn4275.DataType = GetType(Short)
        '
        'DataColumn4276
        '
        Me.DataColumn4276.ColumnName = "LinkingFace"
        Me.DataColumn4276.DataType = GetType(Boolean)
        '
        'DataColumn4277
        '
        Me.DataColumn4277.ColumnName = "LinkingHair"
        Me.DataColumn4277.DataType = GetType(Boolean)
        '
        'DataColumn4278
        '
        Me.DataColumn4278.ColumnName = "FaceMode"
        '
        'DataColumn4279
        '
        Me.DataColumn4279.ColumnName = "CRonaldoDribble"
        Me.DataColumn4279.DataType = GetType(Boolean)
        '
        'DataColumn4280
        '
        Me.DataColumn4280.ColumnName = "FlipFlapDribble"
        Me.DataColumn4280.DataType = GetType(Boolean)
        '
        'DataColumn4281
        '
        Me.DataColumn4281.ColumnName = "PlayerType"
        '
        'DataColumn4282
        '
        Me.DataColumn4282.ColumnName = "FBR"
        Me.DataColumn4282.DataType = GetType(Boolean)
        '
        'DataColumn4283
        '
        Me.DataColumn4283.ColumnName = "CFBR"
        Me.DataColumn4283.DataType = GetType(Integer)
        '
        'DataColumn4284
        '
        Me.DataColumn4284.ColumnName = "FBL"
        Me.DataColumn4284.DataType = GetType(Boolean)
        '
        'DataColumn4285
        '
        Me.DataColumn4285.ColumnName = "CFBL"
        Me.DataColumn4285.DataType = GetType(Integer)
        '
        'DataColumn4286
        '
        Me.DataColumn4286.ColumnName = "WBR"
        Me.DataColumn4286.DataType = GetType(Boolean)
        '
        'DataColumn4287
        '
        Me.DataColumn4287.ColumnName = "CWBR"
        Me.DataColumn4287.DataType = GetType(Integer)
        '
        'DataColumn4288
        '
        Me.DataColumn4288.ColumnName = "WBL"
        Me.DataColumn4288.DataType = GetType(Boolean)
        '
        'DataColumn4289
        '
        Me.DataColumn4289.ColumnName = "CWBL"
        Me.DataColumn4289.DataType = GetType(Integer)
        '
        'DataColumn4290
        '
        Me.DataColumn4290.ColumnName = "UnderShort"
        Me.DataColumn4290.DataType = GetType(Boolean)
        '
        'DataColumn4291
        '
        Me.DataColumn4291.ColumnName = "ColorUnderShort"
        Me.DataColumn4291.DataType = GetType(Integer)
        '
        'DataColumn4292
        '
        Me.DataColumn4292.ColumnName = "Tape"
        Me.DataColumn4292.DataType = GetType(Boolean)
        '
        'DataColumn4293
        '
        Me.DataColumn4293.ColumnName = "UniformSocks"
        Me.DataColumn4293.DataType = GetType(Integer)
        '
        'DataColumn4294
        '
        Me.DataColumn4294.ColumnName = "UniformSleeves"
        Me.DataColumn4294.DataType = GetType(Integer)
        '
        'DataColumn4295
        '
        Me.DataColumn4295.ColumnName = "NeckLength"
        Me.DataColumn4295.DataType = GetType(Integer)
        '
        'DataColumn4296
        '
        Me.DataColumn4296.ColumnName = "NeckWidth"
        Me.DataColumn4296.DataType = GetType(Integer)
        '
        'DataColumn4297
        '
        Me.DataColumn4297.ColumnName = "ShoulderHeight"
        Me.DataColumn4297.DataType = GetType(Integer)
        '
        'DataColumn4298
        '
        Me.DataColumn4298.ColumnName = "ShoulderWidth"
        Me.DataColumn4298.DataType = GetType(Integer)
        '
        'DataColumn4299
        '
        Me.DataColumn4299.ColumnName = "Chest"
        Me.DataColumn4299.DataType = GetType(Integer)
        '
        'DataColumn4300
        '
        Me.DataColumn4300.ColumnName = "Waist"
        Me.DataColumn4300.DataType = GetType(Integer)
        '
        'DataColumn4301
        '
        Me.DataColumn4301.ColumnName = "Arm"
        Me.DataColumn4301.DataType = GetType(Integer)
        '
        'DataColumn4302
        '
        Me.DataColumn4302.ColumnName = "LegCirc"
        Me.DataColumn4302.DataType = GetType(Integer)
        '
        'DataColumn4303
        '
        Me.DataColumn4303.ColumnName = "Calf"
        Me.DataColumn4303.DataType = GetType(Integer)
        '
        'DataColumn4304
        '
        Me.DataColumn4304.ColumnName = "LegLength"
        Me.DataColumn4304.DataType = GetType(Integer)
        '
        'DataColumn4305
        '
        Me.DataColumn4305.ColumnName = "HeadLength"
        Me.DataColumn4305.DataType = GetType(Integer)
        '
        'DataColumn4306
        '
        Me.DataColumn4306.ColumnName = "HeadWidth"
        Me.DataColumn4306.DataType = GetType(Integer)
        '
        'DataColumn4307
        '
        Me.DataColumn4307.ColumnName = "HeadDepth"
        Me.DataColumn4307.DataType = GetType(Integer)
        '
        'DataColumn4308
        '
        Me.DataColumn4308.ColumnName = "SkinColor"
        Me.DataColumn4308.DataType = GetType(Integer)
        '
        'DataColumn4309
        '
        Me.DataColumn4309.ColumnName = "SkinTexture"
        Me.DataColumn4309.DataType = GetType(Integer)
        '
        'DataColumn4310
        '
        Me.DataColumn4310.ColumnName = "FaceKitserver"
        '
        'DataColumn4311
        '
        Me.DataColumn4311.ColumnName = "HairKitserver"
        '
        'DataColumn4312
        '
        Me.DataColumn4312.ColumnName = "BootKitserver"
        '
        'DataColumn4313
        '
        Me.DataColumn4313.ColumnName = "ActiveCallname"
        Me.DataColumn4313.DataType = GetType(Boolean)
        '
        'DataColumn4314
        '
        Me.DataColumn4314.ColumnName = "Reputation"
        Me.DataColumn4314.DataType = GetType(Short)
        '
        'DataColumn4315
        '
        Me.DataColumn4315.ColumnName = "ChipBall"
        Me.DataColumn4315.DataType = GetType(Boolean)
        '
        'DataColumn4316
        '
        Me.DataColumn4316.ColumnName = "SpecialStepOver"
        Me.DataColumn4316.DataType = GetType(Boolean)
        '
        'DataColumn4317
        '
        Me.DataColumn4317.ColumnName = "CruyffTurn"
        Me.DataColumn4317.DataType = GetType(Boolean)
        '
        'DataColumn4318
        '
        Me.DataColumn4318.ColumnName = "OneFootedRoulette"
        Me.DataColumn4318.DataType = GetType(Boolean)
        '
        'DataColumn4319
        '
        Me.DataColumn4319.ColumnName = "ClassicalRoulette"
        Me.DataColumn4319.DataType = GetType(Boolean)
        '
        'DataColumn4320
        '
        Me.DataColumn4320.ColumnName = "SpecialCurling"
        Me.DataColumn4320.DataType = GetType(Boolean)
        '
        'DataColumn4321
        '
        Me.DataColumn4321.ColumnName = "S14"
        Me.DataColumn4321.DataType = GetType(Boolean)
        '
        'DataColumn4322
        '
        Me.DataColumn4322.ColumnName = "S15"
        Me.DataColumn4322.DataType = GetType(Boolean)
        '
        'DataColumn4323
        '
        Me.DataColumn4323.ColumnName = "S16"
        Me.DataColumn4323.DataType = GetType(Boolean)
        '
        'DataColumn4324
        '
        Me.DataColumn4324.ColumnName = "S17"
        Me.DataColumn4324.DataType = GetType(Boolean)
        '
        'DataColumn4325
        '
        Me.DataColumn4325.ColumnName = "S18"
        Me.DataColumn4325.DataType = GetType(Boolean)
        '
        'DataColumn4326
        '
        Me.DataColumn4326.ColumnName = "S19"
        Me.DataColumn4326.DataType = GetType(Boolean)
        '
        'DataColumn4327
        '
        Me.DataColumn4327.ColumnName = "S20"
        Me.DataColumn4327.DataType = GetType(Boolean)
        '
        'DataColumn4328
        '
        Me.DataColumn4328.ColumnName = "S21"
        Me.DataColumn4328.DataType = GetType(Boolean)
        '
        'DataColumn4329
        '
        Me.DataColumn4329.ColumnName = "S22"
        Me.DataColumn4329.DataType = GetType(Boolean)
        '
        'DataColumn4330
        '
        Me.DataColumn4330.ColumnName = "S23"
        Me.DataColumn4330.DataType = GetType(Boolean)
        '
        'DataColumn4331
        '
        Me.DataColumn4331.ColumnName = "P01"
        Me.DataColumn4331.DataType = GetType(Boolean)
        '
        'DataColumn4332
        '
        Me.DataColumn4332.ColumnName = "P02"
        Me.DataColumn4332.DataType = GetType(Boolean)
        '
        'DataColumn4333
        '
        Me.DataColumn4333.ColumnName = "P03"
        Me.DataColumn4333.DataType = GetType(Boolean)
        '
        'DataColumn4334
        '
        Me.DataColumn4334.ColumnName = "P04"
        Me.DataColumn4334.DataType = GetType(Boolean)
        '
        'DataColumn4335
        '
        Me.DataColumn4335.ColumnName = "P05"
        Me.DataColumn4335.DataType = GetType(Boolean)
        '
        'DataColumn4336
        '
        Me.DataColumn4336.ColumnName = "P06"
        Me.DataColumn4336.DataType = GetType(Boolean)
        '
        'DataColumn4337
        '
        Me.DataColumn4337.ColumnName = "P07"
        Me.DataColumn4337.DataType = GetType(Boolean)
        '
        'DataColumn4338
        '
        Me.DataColumn4338.ColumnName = "P08"
        Me.DataColumn4338.DataType = GetType(Boolean)
        '
        'DataColumn4339
        '
        Me.DataColumn4339.ColumnName = "P09"
        Me.DataColumn4339.DataType = GetType(Boolean)
        '
        'DataColumn4340
        '
        Me.DataColumn4340.ColumnName = "P10"
        Me.DataColumn4340.DataType = GetType(Boolean)
        '
        'DataColumn4341
        '
        Me.DataColumn4341.ColumnName = "P11"
        Me.DataColumn4341.DataType = GetType(Boolean)
        '
        'DataColumn4342
        '
        Me.DataColumn4342.ColumnName = "P12"
        Me.DataColumn4342.DataType = GetType(Boolean)
        '
        'DataColumn4343
        '
        Me.DataColumn4343.ColumnName = "P13"
        Me.DataColumn4343.DataType = GetType(Boolean)
        '
        'DataColumn4344
        '
        Me.DataColumn4344.ColumnName = "P14"
        Me.DataColumn4344.DataType = GetType(Boolean)
        '
        'DataColumn4345
        '
        Me.DataColumn4345.ColumnName = "P15"
        Me.DataColumn4345.DataType = GetType(Boolean)
        '
        'DataColumn4346
        '
        Me.DataColumn4346.ColumnName = "P16"
        Me.DataColumn4346.DataType = GetType(Boolean)
        '
        'DataColumn4347
        '
        Me.DataColumn4347.ColumnName = "P17"
        Me.DataColumn4347.DataType = GetType(Boolean)
        '
        'DataColumn4348
        '
        Me.DataColumn4348.ColumnName = "P18"
        Me.DataColumn4348.DataType = GetType(Boolean)
        '
        'DataColumn4349
        '
        Me.DataColumn4349.ColumnName = "P19"
        Me.DataColumn4349.DataType = GetType(Boolean)
        '
        'DataColumn4350
        '
        Me.DataColumn4350.ColumnName = "P20"
        Me.DataColumn4350.DataType = GetType(Boolean)
        '
        'DataColumn4351
        '
        Me.DataColumn4351.ColumnName = "P21"
        Me.DataColumn4351.DataType = GetType(Boolean)
        '
        'DataColumn4352
        '
        Me.DataColumn4352.ColumnName = "Attack_Level"
        Me.DataColumn4352.DataType = GetType(Short)
        '
        'DataColumn4353
        '
        Me.DataColumn4353.ColumnName = "Activation_Face"
        Me.DataColumn4353.DataType = GetType(Short)
        '
        'DataColumn4354
        '
        Me.DataColumn4354.ColumnName = "Untucked"
        Me.DataColumn4354.DataType = GetType(Boolean)
        '
        'DataColumn4355
        '
        Me.DataColumn4355.ColumnName = "Tight_kit"
        Me.DataColumn4355.DataType = GetType(Boolean)
        '
        'DataColumn4356
        '
        Me.DataColumn4356.ColumnName = "Numero_Other"
        '
        'DataColumn4357
        '
        Me.DataColumn4357.ColumnName = "Eyes_Color1"
        Me.DataColumn4357.DataType = GetType(Short)
        '
        'DataColumn4358
        '
        Me.DataColumn4358.ColumnName = "Eyes_Color2"
        Me.DataColumn4358.DataType = GetType(Short)
        '
        'DataColumn4359
        '
        Me.DataColumn4359.ColumnName = "Inners"
        Me.DataColumn4359.DataType = GetType(Boolean)
        '
        'DataColumn4360
        '
        Me.DataColumn4360.ColumnName = "HairMode"
        '
        'DataColumn4361
        '
        Me.DataColumn4361.ColumnName = "Beard_Type"
        Me.DataColumn4361.DataType = GetType(Short)
        '
        'DataColumn4362
        '
        Me.DataColumn4362.ColumnName = "Beard_Darkness"
        Me.DataColumn4362.DataType = GetType(Short)
        '
        'DataColumn4363
        '
        Me.DataColumn4363.ColumnName = "Wrinkles"
        Me.DataColumn4363.DataType = GetType(Short)
        '
        'DataColumn4364
        '
        Me.DataColumn4364.ColumnName = "Facial_Build"
        Me.DataColumn4364.DataType = GetType(Short)
        '
        'DataColumn4365
        '
        Me.DataColumn4365.ColumnName = "Jaw_Width_Height"
        Me.DataColumn4365.DataType = GetType(Short)
        '
        'DataColumn4366
        '
        Me.DataColumn4366.ColumnName = "Jaw_Width_Width"
        Me.DataColumn4366.DataType = GetType(Short)
        '
        'DataColumn4367
        '
        Me.DataColumn4367.ColumnName = "Cheekbone_Size"
        Me.DataColumn4367.DataType = GetType(Short)
        '
        'DataColumn4368
        '
        Me.DataColumn4368.ColumnName = "Cheek_Size"
        Me.DataColumn4368.DataType = GetType(Short)
        '
        'DataColumn4369
        '
        Me.DataColumn4369.ColumnName = "Face_Size"
        Me.DataColumn4369.DataType = GetType(Short)
        '
        'DataColumn4370
        '
        Me.DataColumn4370.ColumnName = "Face_Position"
        Me.DataColumn4370.DataType = GetType(Short)
        '
        'DataColumn4371
        '
        Me.DataColumn4371.ColumnName = "Forehead"
        Me.DataColumn4371.DataType = GetType(Short)
        '
        'DataColumn4372
        '
        Me.DataColumn4372.ColumnName = "Eyebrow_Shape"
        Me.DataColumn4372.DataType = GetType(Short)
        '
        'DataColumn4373
        '
        Me.DataColumn4373.ColumnName = "Eyebrow_Thickness"
        Me.DataColumn4373.DataType = GetType(Short)
        '
        'DataColumn4374
        '
        Me.DataColumn4374.ColumnName = "Eyebrow_Type"
        Me.DataColumn4374.DataType = GetType(Short)
        '
        'DataColumn4375
        '
        Me.DataColumn4375.ColumnName = "Brows_Angle"
        Me.DataColumn4375.DataType = GetType(Short)
        '
        'DataColumn4376
        '
        Me.DataColumn4376.ColumnName = "Brows_Height"
        Me.DataColumn4376.DataType = GetType(Short)
        '
        'DataColumn4377
        '
        Me.DataColumn4377.ColumnName = "Eyebrow_Spacing"
        Me.DataColumn4377.DataType = GetType(Short)
        '
        'DataColumn4378
        '
        Me.DataColumn4378.ColumnName = "Brow_Lenght"
        Me.DataColumn4378.DataType = GetType(Short)
        '
        'DataColumn4379
        '
        Me.DataColumn4379.ColumnName = "Brows_Depth_Forehead"
        Me.DataColumn4379.DataType = GetType(Short)
        '
        'DataColumn4380
        '
        Me.DataColumn4380.ColumnName = "Brows_Darkness"
        Me.DataColumn4380.DataType = GetType(Short)
        '
        'DataColumn4381
        '
        Me.DataColumn4381.ColumnName = "Eyes"
        Me.DataColumn4381.DataType = GetType(Short)
        '
        'DataColumn4382
        '
        Me.DataColumn4382.ColumnName = "Bottom_Eyelid"
        Me.DataColumn4382.DataType = GetType(Short)
        '
        'DataColumn4383
        '
        Me.DataColumn4383.ColumnName = "Eye_Shape"
        Me.DataColumn4383.DataType = GetType(Short)
        '
        'DataColumn4384
        '
        Me.DataColumn4384.ColumnName = "Eye_Size_Upper"
        Me.DataColumn4384.DataType = GetType(Short)
        '
        'DataColumn4385
        '
        Me.DataColumn4385.ColumnName = "Eye_Size_Lower"
        Me.DataColumn4385.DataType = GetType(Short)
        '
        'DataColumn4386
        '
        Me.DataColumn4386.ColumnName = "Eye_Width"
        Me.DataColumn4386.DataType = GetType(Short)
        '
        'DataColumn4387
        '
        Me.DataColumn4387.ColumnName = "Eye_Position_Height"
        Me.DataColumn4387.DataType = GetType(Short)
        '
        'DataColumn4388
        '
        Me.DataColumn4388.ColumnName = "Inner_Eye_Corner"
        Me.DataColumn4388.DataType = GetType(Short)
        '
        'DataColumn4389
        '
        Me.DataColumn4389.ColumnName = "Eye_Corner"
        Me.DataColumn4389.DataType = GetType(Short)
        '
        'DataColumn4390
        '
        Me.DataColumn4390.ColumnName = "Eyes_Depth"
        Me.DataColumn4390.DataType = GetType(Short)
        '
        'DataColumn4391
        '
        Me.DataColumn4391.ColumnName = "Eyes_Pupil_Size"
        Me.DataColumn4391.DataType = GetType(Short)
        '
        'DataColumn4392
        '
        Me.DataColumn4392.ColumnName = "Eye_Position_Distance"
        Me.DataColumn4392.DataType = GetType(Short)
        '
        'DataColumn4393
        '
        Me.DataColumn4393.ColumnName = "Eyes_Pupil_Position_Vertical"
        Me.DataColumn4393.DataType = GetType(Short)
        '
        'DataColumn4394
        '
        Me.DataColumn4394.ColumnName = "Eyes_Pupil_Position_Horizontal"
        Me.DataColumn4394.DataType = GetType(Short)
        '
        'DataColumn4395
        '
        Me.DataColumn4395.ColumnName = "Ear_Shape"
        Me.DataColumn4395.DataType = GetType(Short)
        '
        'DataColumn4396
        '
        Me.DataColumn4396.ColumnName = "Ears_Size_Lenght"
        Me.DataColumn4396.DataType = GetType(Short)
        '
        'DataColumn4397
        '
        Me.DataColumn4397.ColumnName = "Ears_Size_Width"
        Me.DataColumn4397.DataType = GetType(Short)
        '
        'DataColumn4398
        '
        Me.DataColumn4398.ColumnName = "Nose_Depth_Size1"
        Me.DataColumn4398.DataType = GetType(Short)
        '
        'DataColumn4399
        '
        Me.DataColumn4399.ColumnName = "Nose_Depth_Size2"
        Me.DataColumn4399.DataType = GetType(Short)
        '
        'DataColumn4400
        '
        Me.DataColumn4400.ColumnName = "Nasal_Bridge_Width_Lenght"
        Me.DataColumn4400.DataType = GetType(Short)
        '
        'DataColumn4401
        '
        Me.DataColumn4401.ColumnName = "Nasal_Bridge_Width_Width"
        Me.DataColumn4401.DataType = GetType(Short)
        '
        'DataColumn4402
        '
        Me.DataColumn4402.ColumnName = "Nasal_Bridge"
        Me.DataColumn4402.DataType = GetType(Short)
        '
        'DataColumn4403
        '
        Me.DataColumn4403.ColumnName = "Nose_Angle"
        Me.DataColumn4403.DataType = GetType(Short)
        '
        'DataColumn4404
        '
        Me.DataColumn4404.ColumnName = "Nostril_Shape_Angle"
        Me.DataColumn4404.DataType = GetType(Short)
        '
        'DataColumn4405
        '
        Me.DataColumn4405.ColumnName = "Nostril_Shape_Thickness"
        Me.DataColumn4405.DataType = GetType(Short)
        '
        'DataColumn4406
        '
        Me.DataColumn4406.ColumnName = "Nostril_Size"
        Me.DataColumn4406.DataType = GetType(Short)
        '
        'DataColumn4407
        '
        Me.DataColumn4407.ColumnName = "Mouth_Type"
        Me.DataColumn4407.DataType = GetType(Short)
        '
        'DataColumn4408
        '
        Me.DataColumn4408.ColumnName = "Mouth_Width"
        Me.DataColumn4408.DataType = GetType(Short)
        '
        'DataColumn4409
        '
        Me.DataColumn4409.ColumnName = "Mouth_Position"
        Me.DataColumn4409.DataType = GetType(Short)
        '
        'DataColumn4410
        '
        Me.DataColumn4410.ColumnName = "Mouth_Depth_Lip_Protusion"
        Me.DataColumn4410.DataType = GetType(Short)
        '
        'DataColumn4411
        '
        Me.DataColumn4411.ColumnName = "Mouth_Depth"
        Me.DataColumn4411.DataType = GetType(Short)
        '
        'DataColumn4412
        '
        Me.DataColumn4412.ColumnName = "Mouth_Upper_Lip_Thickness"
        Me.DataColumn4412.DataType = GetType(Short)
        '
        'DataColumn4413
        '
        Me.DataColumn4413.ColumnName = "Mouth_Upper_Lip_Shape"
        Me.DataColumn4413.DataType = GetType(Short)
        '
        'DataColumn4414
        '
        Me.DataColumn4414.ColumnName = "Mouth_Lower_Lip_Thickness"
        Me.DataColumn4414.DataType = GetType(Short)
        '
        'DataColumn4415
        '
        Me.DataColumn4415.ColumnName = "Mouth_Lower_Lip_Shape"
        Me.DataColumn4415.DataType = GetType(Short)
        '
        'DataColumn4416
        '
        Me.DataColumn4416.ColumnName = "Mouth_Shape"
        Me.DataColumn4416.DataType = GetType(Short)
        '
        'DataColumn4417
        '
        Me.DataColumn4417.ColumnName = "Jaw_Lenght"
        Me.DataColumn4417.DataType = GetType(Short)
        '
        'DataColumn4418
        '
        Me.DataColumn4418.ColumnName = "Jaw_Width"
        Me.DataColumn4418.DataType = GetType(Short)
        '
        'DataColumn4419
        '
        Me.DataColumn4419.ColumnName = "Jaw_Depth"
        Me.DataColumn4419.DataType = GetType(Short)
        '
        'DataColumn4420
        '
        Me.DataColumn4420.ColumnName = "Hair_Color1_R"
        Me.DataColumn4420.DataType = GetType(UShort)
        '
        'DataColumn4421
        '
        Me.DataColumn4421.ColumnName = "Hair_Color2_G"
        Me.DataColumn4421.DataType = GetType(UShort)
        '
        'DataColumn4422
        '
        Me.DataColumn4422.ColumnName = "Hair_Color3_B"
        Me.DataColumn4422.DataType = GetType(UShort)
        '
        'DataColumn4423
        '
        Me.DataColumn4423.Caption = "Accessory_Hair_Color1_R"
        Me.DataColumn4423.ColumnName = "Accessory_Hair_Color1_R"
        Me.DataColumn4423.DataType = GetType(UShort)
        '
        'DataColumn4424
        '
        Me.DataColumn4424.ColumnName = "Accessory_Hair_Color2_G"
        Me.DataColumn4424.DataType = GetType(UShort)
        '
        'DataColumn4425
        '
        Me.DataColumn4425.ColumnName = "Accessory_Hair_Color3_B"
        Me.DataColumn4425.DataType = GetType(UShort)
        '
        'DataColumn4426
        '
        Me.DataColumn4426.ColumnName = "Beard_Color1_R"
        Me.DataColumn4426.DataType = GetType(UShort)
        '
        'DataColumn4427
        '
        Me.DataColumn4427.ColumnName = "Beard_Color2_G"
        Me.DataColumn4427.DataType = GetType(UShort)
        '
        'DataColumn4428
        '
        Me.DataColumn4428.ColumnName = "Beard_Color3_B"
        Me.DataColumn4428.DataType = GetType(UShort)
        '
        'DataColumn4429
        '
        Me.DataColumn4429.ColumnName = "Eyebrow_Color1_R"
        Me.DataColumn4429.DataType = GetType(UShort)
        '
        'DataColumn4430
        '
        Me.DataColumn4430.ColumnName = "Eyebrow_Color2_G"
        Me.DataColumn4430.DataType = GetType(UShort)
        '
        'DataColumn4431
        '
        Me.DataColumn4431.ColumnName = "Eyebrow_Color3_B"
        Me.DataColumn4431.DataType = GetType(UShort)
        '
        'DataColumn4432
        '
        Me.DataColumn4432.ColumnName = "Fake_ID"
        Me.DataColumn4432.DataType = GetType(UInteger)
        '
        'DataColumn4433
        '
        Me.DataColumn4433.ColumnName = "First_ID"
        Me.DataColumn4433.DataType = GetType(UInteger)
        '
        'DataColumn4434
        '
        Me.DataColumn4434.ColumnName = "CF"
        Me.DataColumn4434.DataType = GetType(Boolean)
        '
        'DataColumn4435
        '
        Me.DataColumn4435.ColumnName = "LWF"
        Me.DataColumn4435.DataType = GetType(Boolean)
        '
        'DataColumn4436
        '
        Me.DataColumn4436.ColumnName = "S24"
        Me.DataColumn4436.DataType = GetType(Boolean)
        '
        'DataColumn4437
        '
        Me.DataColumn4437.ColumnName = "S25"
        Me.DataColumn4437.DataType = GetType(Boolean)
        '
        'DataColumn4438
        '
        Me.DataColumn4438.ColumnName = "S26"
        Me.DataColumn4438.DataType = GetType(Boolean)
        '
        'DataColumn4439
        '
        Me.DataColumn4439.ColumnName = "S01"
        Me.DataColumn4439.DataType = GetType(Boolean)
        '
        'DataColumn4440
        '
        Me.DataColumn4440.ColumnName = "S02"
        Me.DataColumn4440.DataType = GetType(Boolean)
        '
        'DataColumn4441
        '
        Me.DataColumn4441.ColumnName = "S03"
        Me.DataColumn4441.DataType = GetType(Boolean)
        '
        'DataColumn4442
        '
        Me.DataColumn4442.ColumnName = "S04"
        Me.DataColumn4442.DataType = GetType(Boolean)
        '
        'DataColumn4443
        '
        Me.DataColumn4443.ColumnName = "S05"
        Me.DataColumn4443.DataType = GetType(Boolean)
        '
        'DataColumn4444
        '
        Me.DataColumn4444.ColumnName = "S06"
        Me.DataColumn4444.DataType = GetType(Boolean)
        '
        'DataColumn4445
        '
        Me.DataColumn4445.ColumnName = "S07"
        Me.DataColumn4445.DataType = GetType(Boolean)
        '
        'DataColumn4446
        '
        Me.DataColumn4446.ColumnName = "S08"
        Me.DataColumn4446.DataType = GetType(Boolean)
        '
        'DataColumn4447
        '
        Me.DataColumn4447.ColumnName = "S09"
        Me.DataColumn4447.DataType = GetType(Boolean)
        '
        'DataColumn4448
        '
        Me.DataColumn4448.ColumnName = "S10"
        Me.DataColumn4448.DataType = GetType(Boolean)
        '
        'DataColumn4449
        '
        Me.DataColumn4449.ColumnName = "S11"
        Me.DataColumn4449.DataType = GetType(Boolean)
        '
        'DataColumn4450
        '
        Me.DataColumn4450.ColumnName = "S12"
        Me.DataColumn4450.DataType = GetType(Boolean)
        '
        'DataColumn4451
        '
        Me.DataColumn4451.ColumnName = "S13"
        Me.DataColumn4451.DataType = GetType(Boolean)
        '
        'DataColumn4452
        '
        Me.DataColumn4452.ColumnName = "Jaw_Neck_Line"
        Me.DataColumn4452.DataType = GetType(Integer)
        '
        'DataColumn4077
        '
        Me.DataColumn4077.ColumnName = "Japanese_Name"
        '
        'DataColumn3542
        '
        Me.DataColumn3542.ColumnName = "Byte_160"
        Me.DataColumn3542.DataType = GetType(Short)
        '
        'Table_Teams_2013
        '
        Me.Table_Teams_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4453, Me.DataColumn4454, Me.DataColumn4455, Me.DataColumn4456, Me.DataColumn4457, Me.DataColumn4458, Me.DataColumn4459, Me.DataColumn4460, Me.DataColumn4461, Me.DataColumn4462, Me.DataColumn4463, Me.DataColumn4464, Me.DataColumn4465, Me.DataColumn4466, Me.DataColumn4467, Me.DataColumn4468, Me.DataColumn4469, Me.DataColumn4470, Me.DataColumn4471, Me.DataColumn4472, Me.DataColumn4473, Me.DataColumn4474, Me.DataColumn4475, Me.DataColumn4476, Me.DataColumn4477, Me.DataColumn4478, Me.DataColumn4479, Me.DataColumn4480, Me.DataColumn4481, Me.DataColumn4482, Me.DataColumn4483, Me.DataColumn4484, Me.DataColumn4485, Me.DataColumn4486, Me.DataColumn4487, Me.DataColumn4488, Me.DataColumn4489, Me.DataColumn4490, Me.DataColumn4491, Me.DataColumn4492, Me.DataColumn4493, Me.DataColumn4494, Me.DataColumn4495, Me.DataColumn4496, Me.DataColumn4497, Me.DataColumn4498, Me.DataColumn4499, Me.DataColumn4500, Me.DataColumn4501, Me.DataColumn4502, Me.DataColumn4503, Me.DataColumn4504, Me.DataColumn4505, Me.DataColumn4506, Me.DataColumn4507, Me.DataColumn4508, Me.DataColumn4509, Me.DataColumn4510, Me.DataColumn4511, Me.DataColumn4512, Me.DataColumn4513, Me.DataColumn4514, Me.DataColumn4515, Me.DataColumn4516, Me.DataColumn4517, Me.DataColumn4518, Me.DataColumn4519, Me.DataColumn4520, Me.DataColumn4521, Me.DataColumn4522, Me.DataColumn4523, Me.DataColumn4524, Me.DataColumn4525, Me.DataColumn4526, Me.DataColumn4527, Me.DataColumn4528, Me.DataColumn4529, Me.DataColumn4530, Me.DataColumn4531, Me.DataColumn4532, Me.DataColumn4533, Me.DataColumn4534, Me.DataColumn4535, Me.DataColumn4536, Me.DataColumn4537, Me.DataColumn4538, Me.DataColumn4539, Me.DataColumn4540, Me.DataColumn4541, Me.DataColumn4542, Me.DataColumn4543, Me.DataColumn4544, Me.DataColumn4545, Me.DataColumn4546, Me.DataColumn4547, Me.DataColumn4548, Me.DataColumn4549, Me.DataColumn4550, Me.DataColumn4551, Me.DataColumn4552, Me.DataColumn4553, Me.DataColumn4554, Me.DataColumn4555, Me.DataColumn4556, Me.DataColumn4557, Me.DataColumn4558, Me.DataColumn4559, Me.DataColumn4560, Me.DataColumn4561, Me.DataColumn4562, Me.DataColumn4563, Me.DataColumn4564, Me.DataColumn4565, Me.DataColumn4566, Me.DataColumn4567, Me.DataColumn4568, Me.DataColumn4569, Me.DataColumn4570, Me.DataColumn4571, Me.DataColumn4572, Me.DataColumn4573, Me.DataColumn4574, Me.DataColumn4575, Me.DataColumn4576, Me.DataColumn4577, Me.DataColumn4578, Me.DataColumn4579, Me.DataColumn4580, Me.DataColumn4581, Me.DataColumn4582, Me.DataColumn4583, Me.DataColumn4584, Me.DataColumn4585, Me.DataColumn4586, Me.DataColumn4587, Me.DataColumn4588, Me.DataColumn4589, Me.DataColumn4590, Me.DataColumn4591, Me.DataColumn4592, Me.DataColumn4593, Me.DataColumn4594, Me.DataColumn4595, Me.DataColumn4596, Me.DataColumn4597, Me.DataColumn4598, Me.DataColumn4599, Me.DataColumn4600, Me.DataColumn4601, Me.DataColumn4602, Me.DataColumn4603, Me.DataColumn4604, Me.DataColumn4605, Me.DataColumn4606, Me.DataColumn4607, Me.DataColumn4608, Me.DataColumn4609, Me.DataColumn4610, Me.DataColumn4611, Me.DataColumn4612, Me.DataColumn4613, Me.DataColumn4614, Me.DataColumn4615, Me.DataColumn4616, Me.DataColumn4617, Me.DataColumn4618, Me.DataColumn4619, Me.DataColumn4620, Me.DataColumn4621, Me.DataColumn4622, Me.DataColumn4623})
        Me.Table_Teams_2013.TableName = "Table_Teams_2013"
        '
        'DataColumn4453
        '
        Me.DataColumn4453.ColumnName = "Index"
        Me.DataColumn4453.DataType = GetType(Short)
        '
        'DataColumn4454
        '
        Me.DataColumn4454.ColumnName = "TeamName1"
        '
        'DataColumn4455
        '
        Me.DataColumn4455.ColumnName = "TeamAbrev"
        '
        'DataColumn4456
        '
        Me.DataColumn4456.ColumnName = "Stadium"
        Me.DataColumn4456.DataType = GetType(Integer)
        '
        'DataColumn4457
        '
        Me.DataColumn4457.ColumnName = "Chants"
        Me.DataColumn4457.DataType = GetType(Short)
        '
        'DataColumn4458
        '
        Me.DataColumn4458.ColumnName = "Flags"
        Me.DataColumn4458.DataType = GetType(Short)
        '
        'DataColumn4459
        '
        Me.DataColumn4459.ColumnName = "SlotFlag"
        Me.DataColumn4459.DataType = GetType(Short)
        '
        'DataColumn4460
        '
        Me.DataColumn4460.ColumnName = "ActivChant"
        Me.DataColumn4460.DataType = GetType(Boolean)
        '
        'DataColumn4461
        '
        Me.DataColumn4461.ColumnName = "Color1"
        '
        'DataColumn4462
        '
        Me.DataColumn4462.ColumnName = "Color2"
        '
        'DataColumn4463
        '
        Me.DataColumn4463.ColumnName = "Color3"
        '
        'DataColumn4464
        '
        Me.DataColumn4464.ColumnName = "ColorFlag"
        '
        'DataColumn4465
        '
        Me.DataColumn4465.ColumnName = "HomeStadium"
        '
        'DataColumn4466
        '
        Me.DataColumn4466.ColumnName = "Built"
        '
        'DataColumn4467
        '
        Me.DataColumn4467.ColumnName = "Capacity"
        '
        'DataColumn4468
        '
        Me.DataColumn4468.ColumnName = "City"
        '
        'DataColumn4469
        '
        Me.DataColumn4469.ColumnName = "HomeBall"
        '
        'DataColumn4470
        '
        Me.DataColumn4470.ColumnName = "GKHomeLoc"
        Me.DataColumn4470.DataType = GetType(Short)
        '
        'DataColumn4471
        '
        Me.DataColumn4471.ColumnName = "GKAwayLoc"
        Me.DataColumn4471.DataType = GetType(Short)
        '
        'DataColumn4472
        '
        Me.DataColumn4472.ColumnName = "PlHomeLoc"
        Me.DataColumn4472.DataType = GetType(Short)
        '
        'DataColumn4473
        '
        Me.DataColumn4473.ColumnName = "PlAwayLoc"
        Me.DataColumn4473.DataType = GetType(Short)
        '
        'DataColumn4474
        '
        Me.DataColumn4474.ColumnName = "ActivGKHome"
        Me.DataColumn4474.DataType = GetType(Short)
        '
        'DataColumn4475
        '
        Me.DataColumn4475.ColumnName = "ActivGKAway"
        Me.DataColumn4475.DataType = GetType(Short)
        '
        'DataColumn4476
        '
        Me.DataColumn4476.ColumnName = "ActivPlHOme"
        Me.DataColumn4476.DataType = GetType(Short)
        '
        'DataColumn4477
        '
        Me.DataColumn4477.ColumnName = "ActivPlAway"
        Me.DataColumn4477.DataType = GetType(Short)
        '
        'DataColumn4478
        '
        Me.DataColumn4478.ColumnName = "ID_Kits"
        Me.DataColumn4478.DataType = GetType(UShort)
        '
        'DataColumn4479
        '
        Me.DataColumn4479.ColumnName = "ID_Rosters"
        Me.DataColumn4479.DataType = GetType(UShort)
        '
        'DataColumn4480
        '
        Me.DataColumn4480.ColumnName = "ActivID1"
        Me.DataColumn4480.DataType = GetType(Short)
        '
        'DataColumn4481
        '
        Me.DataColumn4481.ColumnName = "ActivID22"
        Me.DataColumn4481.DataType = GetType(Short)
        '
        'DataColumn4482
        '
        Me.DataColumn4482.ColumnName = "IDLogo"
        Me.DataColumn4482.DataType = GetType(Integer)
        '
        'DataColumn4483
        '
        Me.DataColumn4483.ColumnName = "GKHome3DModel"
        Me.DataColumn4483.DataType = GetType(UShort)
        '
        'DataColumn4484
        '
        Me.DataColumn4484.ColumnName = "GKHomeCollar"
        Me.DataColumn4484.DataType = GetType(Short)
        '
        'DataColumn4485
        '
        Me.DataColumn4485.ColumnName = "GKHomeFlag"
        Me.DataColumn4485.DataType = GetType(Boolean)
        '
        'DataColumn4486
        '
        Me.DataColumn4486.ColumnName = "GKHomeBackNameLoc"
        Me.DataColumn4486.DataType = GetType(Short)
        '
        'DataColumn4487
        '
        Me.DataColumn4487.ColumnName = "GKHomeNameShape"
        Me.DataColumn4487.DataType = GetType(Short)
        '
        'DataColumn4488
        '
        Me.DataColumn4488.ColumnName = "GKHomeShortNumPos"
        Me.DataColumn4488.DataType = GetType(Short)
        '
        'DataColumn4489
        '
        Me.DataColumn4489.ColumnName = "GKHomeFrontNumPos"
        Me.DataColumn4489.DataType = GetType(Short)
        '
        'DataColumn4490
        '
        Me.DataColumn4490.ColumnName = "GKHomeShirtColor"
        '
        'DataColumn4491
        '
        Me.DataColumn4491.ColumnName = "PlHome3DModel"
        Me.DataColumn4491.DataType = GetType(UShort)
        '
        'DataColumn4492
        '
        Me.DataColumn4492.Caption = "PlHomeCollar"
        Me.DataColumn4492.ColumnName = "PlHomeCollar"
        Me.DataColumn4492.DataType = GetType(Short)
        '
        'DataColumn4493
        '
        Me.DataColumn4493.ColumnName = "PlHomeFlag"
        Me.DataColumn4493.DataType = GetType(Boolean)
        '
        'DataColumn4494
        '
        Me.DataColumn4494.ColumnName = "PlHomeBackNameLoc"
        Me.DataColumn4494.DataType = GetType(Short)
        '
        'DataColumn4495
        '
        Me.DataColumn4495.ColumnName = "PlHomeNameShape"
        Me.DataColumn4495.DataType = GetType(Short)
        '
        'DataColumn4496
        '
        Me.DataColumn4496.ColumnName = "PlHomeShortNumPos"
        Me.DataColumn4496.DataType = GetType(Short)
        '
        'DataColumn4497
        '
        Me.DataColumn4497.ColumnName = "PlHomeFrontNumPos"
        Me.DataColumn4497.DataType = GetType(Short)
        '
        'DataColumn4498
        '
        Me.DataColumn4498.ColumnName = "PlHomeShirtColor"
        '
        'DataColumn4499
        '
        Me.DataColumn4499.ColumnName = "GKAway3DModel"
        Me.DataColumn4499.DataType = GetType(UShort)
        '
        'DataColumn4500
        '
        Me.DataColumn4500.ColumnName = "GKAwayCollar"
        Me.DataColumn4500.DataType = GetType(Short)
        '
        'DataColumn4501
        '
        Me.DataColumn4501.ColumnName = "GKAwayFlag"
        Me.DataColumn4501.DataType = GetType(Boolean)
        '
        'DataColumn4502
        '
        Me.DataColumn4502.ColumnName = "GKAwayBackNameLoc"
        Me.DataColumn4502.DataType = GetType(Short)
        '
        'DataColumn4503
        '
        Me.DataColumn4503.ColumnName = "GKAwayNameShape"
        Me.DataColumn4503.DataType = GetType(Short)
        '
        'DataColumn4504
        '
        Me.DataColumn4504.ColumnName = "GKAwayShortNumPos"
        Me.DataColumn4504.DataType = GetType(Short)
        '
        'DataColumn4505
        '
        Me.DataColumn4505.ColumnName = "GKAwayFrontNumPos"
        Me.DataColumn4505.DataType = GetType(Short)
        '
        'DataColumn4506
        '
        Me.DataColumn4506.ColumnName = "GKAwayShirtColor"
        '
        'DataColumn4507
        '
        Me.DataColumn4507.ColumnName = "PlAway3DModel"
        Me.DataColumn4507.DataType = GetType(UShort)
        '
        'DataColumn4508
        '
        Me.DataColumn4508.ColumnName = "PlAwayCollar"
        Me.DataColumn4508.DataType = GetType(Short)
        '
        'DataColumn4509
        '
        Me.DataColumn4509.ColumnName = "PlAwayFlag"
        Me.DataColumn4509.DataType = GetType(Boolean)
        '
        'DataColumn4510
        '
        Me.DataColumn4510.ColumnName = "PlAwayBackNameLoc"
        Me.DataColumn4510.DataType = GetType(Short)
        '
        'DataColumn4511
        '
        Me.DataColumn4511.ColumnName = "PlAwayNameShape"
        Me.DataColumn4511.DataType = GetType(Short)
        '
        'DataColumn4512
        '
        Me.DataColumn4512.ColumnName = "PlAwayShortNumPos"
        Me.DataColumn4512.DataType = GetType(Short)
        '
        'DataColumn4513
        '
        Me.DataColumn4513.ColumnName = "PlAwayFrontNumPos"
        Me.DataColumn4513.DataType = GetType(Short)
        '
        'DataColumn4514
        '
        Me.DataColumn4514.ColumnName = "PlAwayShirtColor"
        '
        'DataColumn4515
        '
        Me.DataColumn4515.ColumnName = "ID3"
        Me.DataColumn4515.DataType = GetType(UShort)
        '
        'DataColumn4516
        '
        Me.DataColumn4516.ColumnName = "ID"
        Me.DataColumn4516.DataType = GetType(UShort)
        '
        'DataColumn4517
        '
        Me.DataColumn4517.ColumnName = "GKHomeSleeve"
        Me.DataColumn4517.DataType = GetType(Short)
        '
        'DataColumn4518
        '
        Me.DataColumn4518.ColumnName = "PlHomeSleeve"
        Me.DataColumn4518.DataType = GetType(Short)
        '
        'DataColumn4519
        '
        Me.DataColumn4519.ColumnName = "GKAwaySleeve"
        Me.DataColumn4519.DataType = GetType(Short)
        '
        'DataColumn4520
        '
        Me.DataColumn4520.ColumnName = "PlAwaySleeve"
        Me.DataColumn4520.DataType = GetType(Short)
        '
        'DataColumn4521
        '
        Me.DataColumn4521.ColumnName = "TeamName_French"
        '
        'DataColumn4522
        '
        Me.DataColumn4522.ColumnName = "TeamName_German"
        '
        'DataColumn4523
        '
        Me.DataColumn4523.ColumnName = "TeamName_Italian"
        '
        'DataColumn4524
        '
        Me.DataColumn4524.ColumnName = "TeamName_Spanish"
        '
        'DataColumn4525
        '
        Me.DataColumn4525.ColumnName = "TeamName_Portugues"
        '
        'DataColumn4526
        '
        Me.DataColumn4526.ColumnName = "TeamName_Japanese"
        '
        'DataColumn4527
        '
        Me.DataColumn4527.ColumnName = "TeamName_Korean"
        '
        'DataColumn4528
        '
        Me.DataColumn4528.ColumnName = "TeamName_Chinese"
        '
        'DataColumn4529
        '
        Me.DataColumn4529.ColumnName = "TeamName_USA"
        '
        'DataColumn4530
        '
        Me.DataColumn4530.ColumnName = "TeamName_Polish"
        '
        'DataColumn4531
        '
        Me.DataColumn4531.ColumnName = "TeamName_Mexican"
        '
        'DataColumn4532
        '
        Me.DataColumn4532.ColumnName = "TeamName_Russian"
        '
        'DataColumn4533
        '
        Me.DataColumn4533.ColumnName = "TeamName_Greek"
        '
        'DataColumn4534
        '
        Me.DataColumn4534.ColumnName = "TeamName_Swedish"
        '
        'DataColumn4535
        '
        Me.DataColumn4535.ColumnName = "TeamName_Dutch"
        '
        'DataColumn4536
        '
        Me.DataColumn4536.ColumnName = "Red_1"
        Me.DataColumn4536.DataType = GetType(Short)
        '
        'DataColumn4537
        '
        Me.DataColumn4537.ColumnName = "Green_1"
        Me.DataColumn4537.DataType = GetType(Short)
        '
        'DataColumn4538
        '
        Me.DataColumn4538.ColumnName = "Blue_1"
        Me.DataColumn4538.DataType = GetType(Short)
        '
        'DataColumn4539
        '
        Me.DataColumn4539.ColumnName = "Offset_Banner"
        Me.DataColumn4539.DataType = GetType(Short)
        '
        'DataColumn4540
        '
        Me.DataColumn4540.ColumnName = "GKHomeBack_Num_Pos_LR"
        Me.DataColumn4540.DataType = GetType(Short)
        '
        'DataColumn4541
        '
        Me.DataColumn4541.ColumnName = "GKHomeBack_Num_Size"
        Me.DataColumn4541.DataType = GetType(Short)
        '
        'DataColumn4542
        '
        Me.DataColumn4542.ColumnName = "GKHomeFront_Num_Pos_UD"
        Me.DataColumn4542.DataType = GetType(Short)
        '
        'DataColumn4543
        '
        Me.DataColumn4543.ColumnName = "GKHomeFront_Num_Pos_LR"
        Me.DataColumn4543.DataType = GetType(Short)
        '
        'DataColumn4544
        '
        Me.DataColumn4544.ColumnName = "GKHomeShort_Num_Size"
        Me.DataColumn4544.DataType = GetType(Short)
        '
        'DataColumn4545
        '
        Me.DataColumn4545.ColumnName = "GKHomeShort_Num_Pos_LR"
        Me.DataColumn4545.DataType = GetType(Short)
        '
        'DataColumn4546
        '
        Me.DataColumn4546.ColumnName = "GKHomeShort_Num_Pos_UD"
        Me.DataColumn4546.DataType = GetType(Short)
        '
        'DataColumn4547
        '
        Me.DataColumn4547.ColumnName = "GKHome_Font_Pos"
        Me.DataColumn4547.DataType = GetType(Short)
        '
        'DataColumn4548
        '
        Me.DataColumn4548.ColumnName = "GKHome_Font_Size"
        Me.DataColumn4548.DataType = GetType(Short)
        '
        'DataColumn4549
        '
        Me.DataColumn4549.ColumnName = "GKHome_Tecfit"
        Me.DataColumn4549.DataType = GetType(Short)
        '
        'DataColumn4550
        '
        Me.DataColumn4550.ColumnName = "PlHomeBack_Num_Pos_LR"
        Me.DataColumn4550.DataType = GetType(Short)
        '
        'DataColumn4551
        '
        Me.DataColumn4551.ColumnName = "PlHomeBack_Num_Size"
        Me.DataColumn4551.DataType = GetType(Short)
        '
        'DataColumn4552
        '
        Me.DataColumn4552.ColumnName = "PlHomeFront_Num_Pos_UD"
        Me.DataColumn4552.DataType = GetType(Short)
        '
        'DataColumn4553
        '
        Me.DataColumn4553.ColumnName = "PlHomeFront_Num_Pos_LR"
        Me.DataColumn4553.DataType = GetType(Short)
        '
        'DataColumn4554
        '
        Me.DataColumn4554.ColumnName = "PlHomeShort_Num_Size"
        Me.DataColumn4554.DataType = GetType(Short)
        '
        'DataColumn4555
        '
        Me.DataColumn4555.ColumnName = "PlHomeShort_Num_Pos_LR"
        Me.DataColumn4555.DataType = GetType(Short)
        '
        'DataColumn4556
        '
        Me.DataColumn4556.ColumnName = "PlHomeShort_Num_Pos_UD"
        Me.DataColumn4556.DataType = GetType(Short)
        '
        'DataColumn4557
        '
        Me.DataColumn4557.ColumnName = "PlHome_Font_Pos"
        Me.DataColumn4557.DataType = GetType(Short)
        '
        'DataColumn4558
        '
        Me.DataColumn4558.ColumnName = "PlHome_Font_Size"
        Me.DataColumn4558.DataType = GetType(Short)
        '
        'DataColumn4559
        '
        Me.DataColumn4559.ColumnName = "PlHome_Tecfit"
        Me.DataColumn4559.DataType = GetType(Short)
        '
        'DataColumn4560
        '
        Me.DataColumn4560.ColumnName = "GKAwayBack_Num_Pos_LR"
        Me.DataColumn4560.DataType = GetType(Short)
        '
        'DataColumn4561
        '
        Me.DataColumn4561.ColumnName = "GKAwayBack_Num_Size"
        Me.DataColumn4561.DataType = GetType(Short)
        '
        'DataColumn4562
        '
        Me.DataColumn4562.ColumnName = "GKAwayFront_Num_Pos_UD"
        Me.DataColumn4562.DataType = GetType(Short)
        '
        'DataColumn4563
        '
        Me.DataColumn4563.ColumnName = "GKAwayFront_Num_Pos_LR"
        Me.DataColumn4563.DataType = GetType(Short)
        '
        'DataColumn4564
        '
        Me.DataColumn4564.ColumnName = "GKAwayShort_Num_Size"
        Me.DataColumn4564.DataType = GetType(Short)
        '
        'DataColumn4565
        '
        Me.DataColumn4565.ColumnName = "GKAwayShort_Num_Pos_LR"
        Me.DataColumn4565.DataType = GetType(Short)
        '
        'DataColumn4566
        '
        Me.DataColumn4566.ColumnName = "GKAwayShort_Num_Pos_UD"
        Me.DataColumn4566.DataType = GetType(Short)
        '
        'DataColumn4567
        '
        Me.DataColumn4567.ColumnName = "GKAway_Font_Pos"
        Me.DataColumn4567.DataType = GetType(Short)
        '
        'DataColumn4568
        '
        Me.DataColumn4568.ColumnName = "GKAway_Font_Size"
        Me.DataColumn4568.DataType = GetType(Short)
        '
        'DataColumn4569
        '
        Me.DataColumn4569.ColumnName = "GKAway_Tecfit"
        Me.DataColumn4569.DataType = GetType(Short)
        '
        'DataColumn4570
        '
        Me.DataColumn4570.ColumnName = "PlAwayBack_Num_Pos_LR"
        Me.DataColumn4570.DataType = GetType(Short)
        '
        'DataColumn4571
        '
        Me.DataColumn4571.ColumnName = "PlAwayBack_Num_Size"
        Me.DataColumn4571.DataType = GetType(Short)
        '
        'DataColumn4572
        '
        Me.DataColumn4572.ColumnName = "PlAwayFront_Num_Pos_UD"
        Me.DataColumn4572.DataType = GetType(Short)
        '
        'DataColumn4573
        '
        Me.DataColumn4573.ColumnName = "PlAwayFront_Num_Pos_LR"
        Me.DataColumn4573.DataType = GetType(Short)
        '
        'DataColumn4574
        '
        Me.DataColumn4574.ColumnName = "PlAwayShort_Num_Size"
        Me.DataColumn4574.DataType = GetType(Short)
        '
        'DataColumn4575
        '
        Me.DataColumn4575.ColumnName = "PlAwayShort_Num_Pos_LR"
        Me.DataColumn4575.DataType = GetType(Short)
        '
        'DataColumn4576
        '
        Me.DataColumn4576.ColumnName = "PlAwayShort_Num_Pos_UD"
        Me.DataColumn4576.DataType = GetType(Short)
        '
        'DataColumn4577
        '
        Me.DataColumn4577.ColumnName = "PlAway_Font_Pos"
        Me.DataColumn4577.DataType = GetType(Short)
        '
        'DataColumn4578
        '
        Me.DataColumn4578.ColumnName = "PlAway_Font_Size"
        Me.DataColumn4578.DataType = GetType(Short)
        '
        'DataColumn4579
        '
        Me.DataColumn4579.ColumnName = "PlAway_Tecfit"
        Me.DataColumn4579.DataType = GetType(Short)
        '
        'DataColumn4580
        '
        Me.DataColumn4580.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn4581
        '
        Me.DataColumn4581.ColumnName = "TeamName_Turkish"
        '
        'DataColumn4582
        '
        Me.DataColumn4582.ColumnName = "TeamName_Unk"
        '
        'DataColumn4583
        '
        Me.DataColumn4583.ColumnName = "ID_Formation"
        Me.DataColumn4583.DataType = GetType(UInteger)
        '
        'DataColumn4584
        '
        Me.DataColumn4584.ColumnName = "GKHomeFront_Num_Size"
        Me.DataColumn4584.DataType = GetType(Short)
        '
        'DataColumn4585
        '
        Me.DataColumn4585.ColumnName = "PlHomeFront_Num_Size"
        Me.DataColumn4585.DataType = GetType(Short)
        '
        'DataColumn4586
        '
        Me.DataColumn4586.ColumnName = "GKAwayFront_Num_Size"
        Me.DataColumn4586.DataType = GetType(Short)
        '
        'DataColumn4587
        '
        Me.DataColumn4587.ColumnName = "PlAwayFront_Num_Size"
        Me.DataColumn4587.DataType = GetType(Short)
        '
        'DataColumn4588
        '
        Me.DataColumn4588.ColumnName = "GKHomeShortColor"
        '
        'DataColumn4589
        '
        Me.DataColumn4589.ColumnName = "PlHomeShortColor"
        '
        'DataColumn4590
        '
        Me.DataColumn4590.ColumnName = "GKAwayShortColor"
        '
        'DataColumn4591
        '
        Me.DataColumn4591.ColumnName = "PlAwayShortColor"
        '
        'DataColumn4592
        '
        Me.DataColumn4592.ColumnName = "GKHomeSocksColor"
        '
        'DataColumn4593
        '
        Me.DataColumn4593.ColumnName = "PlHomeSocksColor"
        '
        'DataColumn4594
        '
        Me.DataColumn4594.ColumnName = "GKAwaySocksColor"
        '
        'DataColumn4595
        '
        Me.DataColumn4595.ColumnName = "PlAwaySocksColor"
        '
        'DataColumn4596
        '
        Me.DataColumn4596.ColumnName = "GKHomeSecondShirtColor"
        '
        'DataColumn4597
        '
        Me.DataColumn4597.ColumnName = "PlHomeSecondShirtColor"
        '
        'DataColumn4598
        '
        Me.DataColumn4598.ColumnName = "GKAwaySecondShirtColor"
        '
        'DataColumn4599
        '
        Me.DataColumn4599.ColumnName = "PlAwaySecondShirtColor"
        '
        'DataColumn4600
        '
        Me.DataColumn4600.ColumnName = "GKHome_Icon_Form"
        Me.DataColumn4600.DataType = GetType(Short)
        '
        'DataColumn4601
        '
        Me.DataColumn4601.ColumnName = "PlHome_Icon_Form"
        Me.DataColumn4601.DataType = GetType(Short)
        '
        'DataColumn4602
        '
        Me.DataColumn4602.ColumnName = "GKAway_Icon_Form"
        Me.DataColumn4602.DataType = GetType(Short)
        '
        'DataColumn4603
        '
        Me.DataColumn4603.ColumnName = "PlAway_Icon_Form"
        Me.DataColumn4603.DataType = GetType(Short)
        '
        'DataColumn4604
        '
        Me.DataColumn4604.ColumnName = "GKHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4604.DataType = GetType(Short)
        '
        'DataColumn4605
        '
        Me.DataColumn4605.ColumnName = "GKHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4605.DataType = GetType(Short)
        '
        'DataColumn4606
        '
        Me.DataColumn4606.ColumnName = "GKHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4606.DataType = GetType(Short)
        '
        'DataColumn4607
        '
        Me.DataColumn4607.ColumnName = "GKHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4607.DataType = GetType(Short)
        '
        'DataColumn4608
        '
        Me.DataColumn4608.ColumnName = "PlHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4608.DataType = GetType(Short)
        '
        'DataColumn4609
        '
        Me.DataColumn4609.ColumnName = "PlHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4609.DataType = GetType(Short)
        '
        'DataColumn4610
        '
        Me.DataColumn4610.ColumnName = "PlHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4610.DataType = GetType(Short)
        '
        'DataColumn4611
        '
        Me.DataColumn4611.ColumnName = "PlHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4611.DataType = GetType(Short)
        '
        'DataColumn4612
        '
        Me.DataColumn4612.ColumnName = "GKAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4612.DataType = GetType(Short)
        '
        'DataColumn4613
        '
        Me.DataColumn4613.ColumnName = "GKAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4613.DataType = GetType(Short)
        '
        'DataColumn4614
        '
        Me.DataColumn4614.ColumnName = "GKAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4614.DataType = GetType(Short)
        '
        'DataColumn4615
        '
        Me.DataColumn4615.ColumnName = "GKAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4615.DataType = GetType(Short)
        '
        'DataColumn4616
        '
        Me.DataColumn4616.ColumnName = "PlAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4616.DataType = GetType(Short)
        '
        'DataColumn4617
        '
        Me.DataColumn4617.ColumnName = "PlAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4617.DataType = GetType(Short)
        '
        'DataColumn4618
        '
        Me.DataColumn4618.ColumnName = "PlAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4618.DataType = GetType(Short)
        '
        'DataColumn4619
        '
        Me.DataColumn4619.ColumnName = "PlAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4619.DataType = GetType(Short)
        '
        'DataColumn4620
        '
        Me.DataColumn4620.ColumnName = "TeamName_Arabic"
        '
        'DataColumn4621
        '
        Me.DataColumn4621.ColumnName = "Team_Stadium_Name"
        '
        'DataColumn4622
        '
        Me.DataColumn4622.ColumnName = "Activ_Stadium_Name"
        Me.DataColumn4622.DataType = GetType(Boolean)
        '
        'DataColumn4623
        '
        Me.DataColumn4623.ColumnName = "Order_Base"
        Me.DataColumn4623.DataType = GetType(Integer)
        '
        'TableFormationTmp1_2013
        '
        Me.TableFormationTmp1_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4624, Me.DataColumn4625, Me.DataColumn4626, Me.DataColumn4627, Me.DataColumn4628, Me.DataColumn4629, Me.DataColumn4630, Me.DataColumn4631, Me.DataColumn4632, Me.DataColumn4633, Me.DataColumn4634, Me.DataColumn4635, Me.DataColumn4636, Me.DataColumn4637, Me.DataColumn4638, Me.DataColumn4639, Me.DataColumn4640, Me.DataColumn4641, Me.DataColumn4642, Me.DataColumn4643, Me.DataColumn4644, Me.DataColumn4645, Me.DataColumn4646, Me.DataColumn4647, Me.DataColumn4648, Me.DataColumn4649, Me.DataColumn4650, Me.DataColumn4651, Me.DataColumn4652, Me.DataColumn4653, Me.DataColumn4654, Me.DataColumn4655, Me.DataColumn4656, Me.DataColumn4657, Me.DataColumn4658, Me.DataColumn4659, Me.DataColumn4660, Me.DataColumn4661, Me.DataColumn4662, Me.DataColumn4663, Me.DataColumn4664, Me.DataColumn4665, Me.DataColumn4666, Me.DataColumn4667, Me.DataColumn4668, Me.DataColumn4669, Me.DataColumn4670, Me.DataColumn4671, Me.DataColumn4672, Me.DataColumn4673, Me.DataColumn4674, Me.DataColumn4675, Me.DataColumn4676, Me.DataColumn4677, Me.DataColumn4678, Me.DataColumn4679, Me.DataColumn4680, Me.DataColumn4681, Me.DataColumn4682, Me.DataColumn4683, Me.DataColumn4684, Me.DataColumn4685})
        Me.TableFormationTmp1_2013.TableName = "TableFormationTmp1_2013"
        '
        'DataColumn4624
        '
        Me.DataColumn4624.ColumnName = "Nom"
        '
        'DataColumn4625
        '
        Me.DataColumn4625.ColumnName = "N°"
        Me.DataColumn4625.DataType = GetType(Short)
        '
        'DataColumn4626
        '
        Me.DataColumn4626.ColumnName = "IDJoueur"
        Me.DataColumn4626.DataType = GetType(UInteger)
        '
        'DataColumn4627
        '
        Me.DataColumn4627.ColumnName = "Index"
        Me.DataColumn4627.DataType = GetType(Short)
        '
        'DataColumn4628
        '
        Me.DataColumn4628.ColumnName = "IDLigne"
        Me.DataColumn4628.DataType = GetType(Short)
        '
        'DataColumn4629
        '
        Me.DataColumn4629.ColumnName = "PositionEnre"
        '
        'DataColumn4630
        '
        Me.DataColumn4630.ColumnName = "PlayerPositionX"
        Me.DataColumn4630.DataType = GetType(Short)
        '
        'DataColumn4631
        '
        Me.DataColumn4631.ColumnName = "PlayerPositionY"
        Me.DataColumn4631.DataType = GetType(Short)
        '
        'DataColumn4632
        '
        Me.DataColumn4632.ColumnName = "PlayerPosition"
        Me.DataColumn4632.DataType = GetType(Short)
        '
        'DataColumn4633
        '
        Me.DataColumn4633.ColumnName = "AttackArrow"
        Me.DataColumn4633.DataType = GetType(Short)
        '
        'DataColumn4634
        '
        Me.DataColumn4634.ColumnName = "Defence"
        Me.DataColumn4634.DataType = GetType(Short)
        '
        'DataColumn4635
        '
        Me.DataColumn4635.ColumnName = "Marking"
        Me.DataColumn4635.DataType = GetType(Short)
        '
        'DataColumn4636
        '
        Me.DataColumn4636.ColumnName = "PlayerPositionXPA"
        Me.DataColumn4636.DataType = GetType(Short)
        '
        'DataColumn4637
        '
        Me.DataColumn4637.ColumnName = "PlayerPositionYPA"
        Me.DataColumn4637.DataType = GetType(Short)
        '
        'DataColumn4638
        '
        Me.DataColumn4638.ColumnName = "PlayerPositionPA"
        Me.DataColumn4638.DataType = GetType(Short)
        '
        'DataColumn4639
        '
        Me.DataColumn4639.ColumnName = "AttackArrowPA"
        Me.DataColumn4639.DataType = GetType(Short)
        '
        'DataColumn4640
        '
        Me.DataColumn4640.ColumnName = "DefencePA"
        Me.DataColumn4640.DataType = GetType(Short)
        '
        'DataColumn4641
        '
        Me.DataColumn4641.ColumnName = "MarkingPA"
        Me.DataColumn4641.DataType = GetType(Short)
        '
        'DataColumn4642
        '
        Me.DataColumn4642.ColumnName = "PlayerPositionXPB"
        Me.DataColumn4642.DataType = GetType(Short)
        '
        'DataColumn4643
        '
        Me.DataColumn4643.ColumnName = "PlayerPositionYPB"
        Me.DataColumn4643.DataType = GetType(Short)
        '
        'DataColumn4644
        '
        Me.DataColumn4644.ColumnName = "PlayerPositionPB"
        Me.DataColumn4644.DataType = GetType(Short)
        '
        'DataColumn4645
        '
        Me.DataColumn4645.ColumnName = "AttackArrowPB"
        Me.DataColumn4645.DataType = GetType(Short)
        '
        'DataColumn4646
        '
        Me.DataColumn4646.ColumnName = "DefencePB"
        Me.DataColumn4646.DataType = GetType(Short)
        '
        'DataColumn4647
        '
        Me.DataColumn4647.ColumnName = "MarkingPB"
        Me.DataColumn4647.DataType = GetType(Short)
        '
        'DataColumn4648
        '
        Me.DataColumn4648.ColumnName = "FKL"
        Me.DataColumn4648.DataType = GetType(Short)
        '
        'DataColumn4649
        '
        Me.DataColumn4649.ColumnName = "FKS"
        Me.DataColumn4649.DataType = GetType(Short)
        '
        'DataColumn4650
        '
        Me.DataColumn4650.ColumnName = "FK2"
        Me.DataColumn4650.DataType = GetType(Short)
        '
        'DataColumn4651
        '
        Me.DataColumn4651.ColumnName = "CKL"
        Me.DataColumn4651.DataType = GetType(Short)
        '
        'DataColumn4652
        '
        Me.DataColumn4652.ColumnName = "CKR"
        Me.DataColumn4652.DataType = GetType(Short)
        '
        'DataColumn4653
        '
        Me.DataColumn4653.ColumnName = "Pen"
        Me.DataColumn4653.DataType = GetType(Short)
        '
        'DataColumn4654
        '
        Me.DataColumn4654.ColumnName = "Cap"
        Me.DataColumn4654.DataType = GetType(Short)
        '
        'DataColumn4655
        '
        Me.DataColumn4655.ColumnName = "Tactical_Assistance_Down"
        Me.DataColumn4655.DataType = GetType(Short)
        '
        'DataColumn4656
        '
        Me.DataColumn4656.ColumnName = "Tactical_Assistance_Up"
        Me.DataColumn4656.DataType = GetType(Short)
        '
        'DataColumn4657
        '
        Me.DataColumn4657.ColumnName = "Tactical_Assistance_Left"
        Me.DataColumn4657.DataType = GetType(Short)
        '
        'DataColumn4658
        '
        Me.DataColumn4658.ColumnName = "GamePlanX"
        Me.DataColumn4658.DataType = GetType(Short)
        '
        'DataColumn4659
        '
        Me.DataColumn4659.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn4659.DataType = GetType(Short)
        '
        'DataColumn4660
        '
        Me.DataColumn4660.ColumnName = "ModifierPlanJeu"
        Me.DataColumn4660.DataType = GetType(Short)
        '
        'DataColumn4661
        '
        Me.DataColumn4661.ColumnName = "ChgtAD"
        Me.DataColumn4661.DataType = GetType(Short)
        '
        'DataColumn4662
        '
        Me.DataColumn4662.ColumnName = "LigneArriereN"
        Me.DataColumn4662.DataType = GetType(Short)
        '
        'DataColumn4663
        '
        Me.DataColumn4663.ColumnName = "HorsJeuN"
        Me.DataColumn4663.DataType = GetType(Short)
        '
        'DataColumn4664
        '
        Me.DataColumn4664.ColumnName = "LigneArriereA"
        Me.DataColumn4664.DataType = GetType(Short)
        '
        'DataColumn4665
        '
        Me.DataColumn4665.ColumnName = "HorsJeuA"
        Me.DataColumn4665.DataType = GetType(Short)
        '
        'DataColumn4666
        '
        Me.DataColumn4666.ColumnName = "LigneArriereB"
        Me.DataColumn4666.DataType = GetType(Short)
        '
        'DataColumn4667
        '
        Me.DataColumn4667.ColumnName = "HorsJeuB"
        Me.DataColumn4667.DataType = GetType(Short)
        '
        'DataColumn4668
        '
        Me.DataColumn4668.ColumnName = "OverlapCB"
        Me.DataColumn4668.DataType = GetType(Short)
        '
        'DataColumn4669
        '
        Me.DataColumn4669.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn4669.DataType = GetType(Short)
        '
        'DataColumn4670
        '
        Me.DataColumn4670.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn4670.DataType = GetType(Short)
        '
        'DataColumn4671
        '
        Me.DataColumn4671.ColumnName = "GK"
        '
        'DataColumn4672
        '
        Me.DataColumn4672.ColumnName = "SW"
        '
        'DataColumn4673
        '
        Me.DataColumn4673.ColumnName = "CB"
        '
        'DataColumn4674
        '
        Me.DataColumn4674.ColumnName = "LB"
        '
        'DataColumn4675
        '
        Me.DataColumn4675.ColumnName = "DMF"
        '
        'DataColumn4676
        '
        Me.DataColumn4676.ColumnName = "RB"
        '
        'DataColumn4677
        '
        Me.DataColumn4677.ColumnName = "CMF"
        '
        'DataColumn4678
        '
        Me.DataColumn4678.ColumnName = "LMF"
        '
        'DataColumn4679
        '
        Me.DataColumn4679.ColumnName = "AMF"
        '
        'DataColumn4680
        '
        Me.DataColumn4680.ColumnName = "LWF"
        '
        'DataColumn4681
        '
        Me.DataColumn4681.ColumnName = "SS"
        '
        'DataColumn4682
        '
        Me.DataColumn4682.ColumnName = "CF"
        '
        'DataColumn4683
        '
        Me.DataColumn4683.ColumnName = "PlayerOrder"
        Me.DataColumn4683.DataType = GetType(Short)
        '
        'DataColumn4684
        '
        Me.DataColumn4684.ColumnName = "RWF"
        '
        'DataColumn4685
        '
        Me.DataColumn4685.ColumnName = "RMF"
        '
        'TableFormationTmp2_2013
        '
        Me.TableFormationTmp2_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4686, Me.DataColumn4687, Me.DataColumn4688, Me.DataColumn4689, Me.DataColumn4690, Me.DataColumn4691, Me.DataColumn4692, Me.DataColumn4693, Me.DataColumn4694, Me.DataColumn4695, Me.DataColumn4696, Me.DataColumn4697, Me.DataColumn4698, Me.DataColumn4699, Me.DataColumn4700, Me.DataColumn4701, Me.DataColumn4702, Me.DataColumn4703, Me.DataColumn4704, Me.DataColumn4705, Me.DataColumn4706, Me.DataColumn4707, Me.DataColumn4708, Me.DataColumn4709, Me.DataColumn4710, Me.DataColumn4711, Me.DataColumn4712, Me.DataColumn4713, Me.DataColumn4714, Me.DataColumn4715, Me.DataColumn4716, Me.DataColumn4717, Me.DataColumn4718, Me.DataColumn4719, Me.DataColumn4720, Me.DataColumn4721, Me.DataColumn4722, Me.DataColumn4723, Me.DataColumn4724, Me.DataColumn4725, Me.DataColumn4726, Me.DataColumn4727, Me.DataColumn4728, Me.DataColumn4729, Me.DataColumn4730, Me.DataColumn4731, Me.DataColumn4732, Me.DataColumn4733, Me.DataColumn4734, Me.DataColumn4735, Me.DataColumn4736, Me.DataColumn4737, Me.DataColumn4738, Me.DataColumn4739, Me.DataColumn4740, Me.DataColumn4741, Me.DataColumn4742, Me.DataColumn4743, Me.DataColumn4744, Me.DataColumn4745, Me.DataColumn4746, Me.DataColumn4747})
        Me.TableFormationTmp2_2013.TableName = "TableFormationTmp2_2013"
        '
        'DataColumn4686
        '
        Me.DataColumn4686.ColumnName = "Nom"
        '
        'DataColumn4687
        '
        Me.DataColumn4687.ColumnName = "N°"
        Me.DataColumn4687.DataType = GetType(Short)
        '
        'DataColumn4688
        '
        Me.DataColumn4688.ColumnName = "IDJoueur"
        Me.DataColumn4688.DataType = GetType(UInteger)
        '
        'DataColumn4689
        '
        Me.DataColumn4689.ColumnName = "Index"
        Me.DataColumn4689.DataType = GetType(Short)
        '
        'DataColumn4690
        '
        Me.DataColumn4690.ColumnName = "IDLigne"
        Me.DataColumn4690.DataType = GetType(Short)
        '
        'DataColumn4691
        '
        Me.DataColumn4691.ColumnName = "PositionEnre"
        '
        'DataColumn4692
        '
        Me.DataColumn4692.ColumnName = "PlayerPositionX"
        Me.DataColumn4692.DataType = GetType(Short)
        '
        'DataColumn4693
        '
        Me.DataColumn4693.ColumnName = "PlayerPositionY"
        Me.DataColumn4693.DataType = GetType(Short)
        '
        'DataColumn4694
        '
        Me.DataColumn4694.ColumnName = "PlayerPosition"
        Me.DataColumn4694.DataType = GetType(Short)
        '
        'DataColumn4695
        '
        Me.DataColumn4695.ColumnName = "AttackArrow"
        Me.DataColumn4695.DataType = GetType(Short)
        '
        'DataColumn4696
        '
        Me.DataColumn4696.ColumnName = "Defence"
        Me.DataColumn4696.DataType = GetType(Short)
        '
        'DataColumn4697
        '
        Me.DataColumn4697.ColumnName = "Marking"
        Me.DataColumn4697.DataType = GetType(Short)
        '
        'DataColumn4698
        '
        Me.DataColumn4698.ColumnName = "PlayerPositionXPA"
        Me.DataColumn4698.DataType = GetType(Short)
        '
        'DataColumn4699
        '
        Me.DataColumn4699.ColumnName = "PlayerPositionYPA"
        Me.DataColumn4699.DataType = GetType(Short)
        '
        'DataColumn4700
        '
        Me.DataColumn4700.ColumnName = "PlayerPositionPA"
        Me.DataColumn4700.DataType = GetType(Short)
        '
        'DataColumn4701
        '
        Me.DataColumn4701.ColumnName = "AttackArrowPA"
        Me.DataColumn4701.DataType = GetType(Short)
        '
        'DataColumn4702
        '
        Me.DataColumn4702.ColumnName = "DefencePA"
        Me.DataColumn4702.DataType = GetType(Short)
        '
        'DataColumn4703
        '
        Me.DataColumn4703.ColumnName = "MarkingPA"
        Me.DataColumn4703.DataType = GetType(Short)
        '
        'DataColumn4704
        '
        Me.DataColumn4704.ColumnName = "PlayerPositionXPB"
        Me.DataColumn4704.DataType = GetType(Short)
        '
        'DataColumn4705
        '
        Me.DataColumn4705.ColumnName = "PlayerPositionYPB"
        Me.DataColumn4705.DataType = GetType(Short)
        '
        'DataColumn4706
        '
        Me.DataColumn4706.ColumnName = "PlayerPositionPB"
        Me.DataColumn4706.DataType = GetType(Short)
        '
        'DataColumn4707
        '
        Me.DataColumn4707.ColumnName = "AttackArrowPB"
        Me.DataColumn4707.DataType = GetType(Short)
        '
        'DataColumn4708
        '
        Me.DataColumn4708.ColumnName = "DefencePB"
        Me.DataColumn4708.DataType = GetType(Short)
        '
        'DataColumn4709
        '
        Me.DataColumn4709.ColumnName = "MarkingPB"
        Me.DataColumn4709.DataType = GetType(Short)
        '
        'DataColumn4710
        '
        Me.DataColumn4710.ColumnName = "FKL"
        Me.DataColumn4710.DataType = GetType(Short)
        '
        'DataColumn4711
        '
        Me.DataColumn4711.ColumnName = "FKS"
        Me.DataColumn4711.DataType = GetType(Short)
        '
        'DataColumn4712
        '
        Me.DataColumn4712.ColumnName = "FK2"
        Me.DataColumn4712.DataType = GetType(Short)
        '
        'DataColumn4713
        '
        Me.DataColumn4713.ColumnName = "CKL"
        Me.DataColumn4713.DataType = GetType(Short)
        '
        'DataColumn4714
        '
        Me.DataColumn4714.ColumnName = "CKR"
        Me.DataColumn4714.DataType = GetType(Short)
        '
        'DataColumn4715
        '
        Me.DataColumn4715.ColumnName = "Pen"
        Me.DataColumn4715.DataType = GetType(Short)
        '
        'DataColumn4716
        '
        Me.DataColumn4716.ColumnName = "Cap"
        Me.DataColumn4716.DataType = GetType(Short)
        '
        'DataColumn4717
        '
        Me.DataColumn4717.ColumnName = "Tactical_Assistance_Down"
        Me.DataColumn4717.DataType = GetType(Short)
        '
        'DataColumn4718
        '
        Me.DataColumn4718.ColumnName = "Tactical_Assistance_Up"
        Me.DataColumn4718.DataType = GetType(Short)
        '
        'DataColumn4719
        '
        Me.DataColumn4719.ColumnName = "Tactical_Assistance_Left"
        Me.DataColumn4719.DataType = GetType(Short)
        '
        'DataColumn4720
        '
        Me.DataColumn4720.ColumnName = "GamePlanX"
        Me.DataColumn4720.DataType = GetType(Short)
        '
        'DataColumn4721
        '
        Me.DataColumn4721.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn4721.DataType = GetType(Short)
        '
        'DataColumn4722
        '
        Me.DataColumn4722.ColumnName = "ModifierPlanJeu"
        Me.DataColumn4722.DataType = GetType(Short)
        '
        'DataColumn4723
        '
        Me.DataColumn4723.ColumnName = "ChgtAD"
        Me.DataColumn4723.DataType = GetType(Short)
        '
        'DataColumn4724
        '
        Me.DataColumn4724.ColumnName = "LigneArriereN"
        Me.DataColumn4724.DataType = GetType(Short)
        '
        'DataColumn4725
        '
        Me.DataColumn4725.ColumnName = "HorsJeuN"
        Me.DataColumn4725.DataType = GetType(Short)
        '
        'DataColumn4726
        '
        Me.DataColumn4726.ColumnName = "LigneArriereA"
        Me.DataColumn4726.DataType = GetType(Short)
        '
        'DataColumn4727
        '
        Me.DataColumn4727.ColumnName = "HorsJeuA"
        Me.DataColumn4727.DataType = GetType(Short)
        '
        'DataColumn4728
        '
        Me.DataColumn4728.ColumnName = "LigneArriereB"
        Me.DataColumn4728.DataType = GetType(Short)
        '
        'DataColumn4729
        '
        Me.DataColumn4729.ColumnName = "HorsJeuB"
        Me.DataColumn4729.DataType = GetType(Short)
        '
        'DataColumn4730
        '
        Me.DataColumn4730.ColumnName = "OverlapCB"
        Me.DataColumn4730.DataType = GetType(Short)
        '
        'DataColumn4731
        '
        Me.DataColumn4731.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn4731.DataType = GetType(Short)
        '
        'DataColumn4732
        '
        Me.DataColumn4732.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn4732.DataType = GetType(Short)
        '
        'DataColumn4733
        '
        Me.DataColumn4733.ColumnName = "GK"
        '
        'DataColumn4734
        '
        Me.DataColumn4734.ColumnName = "SW"
        '
        'DataColumn4735
        '
        Me.DataColumn4735.ColumnName = "CB"
        '
        'DataColumn4736
        '
        Me.DataColumn4736.ColumnName = "LB"
        '
        'DataColumn4737
        '
        Me.DataColumn4737.ColumnName = "DMF"
        '
        'DataColumn4738
        '
        Me.DataColumn4738.ColumnName = "RB"
        '
        'DataColumn4739
        '
        Me.DataColumn4739.ColumnName = "CMF"
        '
        'DataColumn4740
        '
        Me.DataColumn4740.ColumnName = "LMF"
        '
        'DataColumn4741
        '
        Me.DataColumn4741.ColumnName = "AMF"
        '
        'DataColumn4742
        '
        Me.DataColumn4742.ColumnName = "LWF"
        '
        'DataColumn4743
        '
        Me.DataColumn4743.ColumnName = "SS"
        '
        'DataColumn4744
        '
        Me.DataColumn4744.ColumnName = "CF"
        '
        'DataColumn4745
        '
        Me.DataColumn4745.ColumnName = "PlayerOrder"
        Me.DataColumn4745.DataType = GetType(Short)
        '
        'DataColumn4746
        '
        Me.DataColumn4746.ColumnName = "RWF"
        '
        'DataColumn4747
        '
        Me.DataColumn4747.ColumnName = "RMF"
        '
        'TableFormationListPlayer_2013
        '
        Me.TableFormationListPlayer_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4748, Me.DataColumn4749, Me.DataColumn4750, Me.DataColumn4751})
        Me.TableFormationListPlayer_2013.TableName = "TableFormationListPlayer_2013"
        '
        'DataColumn4748
        '
        Me.DataColumn4748.ColumnName = "IDJoueur"
        Me.DataColumn4748.DataType = GetType(UInteger)
        '
        'DataColumn4749
        '
        Me.DataColumn4749.ColumnName = "Index"
        Me.DataColumn4749.DataType = GetType(Integer)
        '
        'DataColumn4750
        '
        Me.DataColumn4750.ColumnName = "IDLigne"
        Me.DataColumn4750.DataType = GetType(Short)
        '
        'DataColumn4751
        '
        Me.DataColumn4751.ColumnName = "N°"
        Me.DataColumn4751.DataType = GetType(Integer)
        '
        'Table_Nationalites_2013
        '
        Me.Table_Nationalites_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4752, Me.DataColumn4753, Me.DataColumn4754, Me.DataColumn4755, Me.DataColumn4756, Me.DataColumn4757, Me.DataColumn4758, Me.DataColumn4759, Me.DataColumn4760, Me.DataColumn4761, Me.DataColumn4762, Me.DataColumn4763, Me.DataColumn4764, Me.DataColumn4765, Me.DataColumn4766, Me.DataColumn4767, Me.DataColumn4768, Me.DataColumn4769, Me.DataColumn4770, Me.DataColumn4771, Me.DataColumn4772, Me.DataColumn4773, Me.DataColumn4774, Me.DataColumn4775, Me.DataColumn5644})
        Me.Table_Nationalites_2013.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"ID"}, True)})
        Me.Table_Nationalites_2013.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn4752}
        Me.Table_Nationalites_2013.TableName = "Table_Nationalites_2013"
        '
        'DataColumn4752
        '
        Me.DataColumn4752.AllowDBNull = False
        Me.DataColumn4752.ColumnName = "ID"
        Me.DataColumn4752.DataType = GetType(UShort)
        '
        'DataColumn4753
        '
        Me.DataColumn4753.ColumnName = "Name_English"
        '
        'DataColumn4754
        '
        Me.DataColumn4754.ColumnName = "Name_French"
        '
        'DataColumn4755
        '
        Me.DataColumn4755.ColumnName = "Nationalite_PSD"
        '
        'DataColumn4756
        '
        Me.DataColumn4756.ColumnName = "Flag_PSD"
        '
        'DataColumn4757
        '
        Me.DataColumn4757.ColumnName = "Index"
        Me.DataColumn4757.DataType = GetType(Short)
        '
        'DataColumn4758
        '
        Me.DataColumn4758.ColumnName = "Name_Italian"
        '
        'DataColumn4759
        '
        Me.DataColumn4759.ColumnName = "Name_Spanish"
        '
        'DataColumn4760
        '
        Me.DataColumn4760.ColumnName = "Name_Japanese"
        '
        'DataColumn4761
        '
        Me.DataColumn4761.ColumnName = "Name_Korean"
        '
        'DataColumn4762
        '
        Me.DataColumn4762.ColumnName = "Name_Chinese"
        '
        'DataColumn4763
        '
        Me.DataColumn4763.ColumnName = "Name_USA"
        '
        'DataColumn4764
        '
        Me.DataColumn4764.ColumnName = "Name_Polish"
        '
        'DataColumn4765
        '
        Me.DataColumn4765.ColumnName = "Name_Portugues"
        '
        'DataColumn4766
        '
        Me.DataColumn4766.ColumnName = "Name_Mexican"
        '
        'DataColumn4767
        '
        Me.DataColumn4767.ColumnName = "Name_Russian"
        '
        'DataColumn4768
        '
        Me.DataColumn4768.ColumnName = "Name_Greek"
        '
        'DataColumn4769
        '
        Me.DataColumn4769.ColumnName = "Name_Swedish"
        '
        'DataColumn4770
        '
        Me.DataColumn4770.ColumnName = "Name_Dutch"
        '
        'DataColumn4771
        '
        Me.DataColumn4771.ColumnName = "Name_Brasilian"
        '
        'DataColumn4772
        '
        Me.DataColumn4772.ColumnName = "Name_Turkish"
        '
        'DataColumn4773
        '
        Me.DataColumn4773.ColumnName = "Name_Unk"
        '
        'DataColumn4774
        '
        Me.DataColumn4774.ColumnName = "Name_Arabic"
        '
        'DataColumn4775
        '
        Me.DataColumn4775.ColumnName = "Name_German"
        '
        'DataColumn5644
        '
        Me.DataColumn5644.ColumnName = "Name_Abrev"
        '
        'Table_Chants_2013
        '
        Me.Table_Chants_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4776, Me.DataColumn4777, Me.DataColumn4778, Me.DataColumn4779, Me.DataColumn4780, Me.DataColumn5617, Me.DataColumn5618, Me.DataColumn5619, Me.DataColumn5620, Me.DataColumn5621, Me.DataColumn5622, Me.DataColumn5623, Me.DataColumn5624, Me.DataColumn5625, Me.DataColumn5626, Me.DataColumn5627, Me.DataColumn5628, Me.DataColumn5629, Me.DataColumn5630, Me.DataColumn5631, Me.DataColumn5632, Me.DataColumn5633, Me.DataColumn5634, Me.DataColumn5635, Me.DataColumn5636, Me.DataColumn5637})
        Me.Table_Chants_2013.TableName = "Table_Chants_2013"
        '
        'DataColumn4776
        '
        Me.DataColumn4776.ColumnName = "ID"
        '
        'DataColumn4777
        '
        Me.DataColumn4777.ColumnName = "Slot"
    End Sub

End Class
