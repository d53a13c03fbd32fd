Imports PES2014Lib.PES2014
Imports PES2013Lib.PES2013
Imports PES2012Lib.PES2012
Imports PESLib.PES
Imports PES2011Lib.PES2011
Imports PES2010Lib.PES2010
Imports PES2009Lib.PES2009
Imports PES2008Lib.PES2008
Imports PelsaVan.PROEVO2013_Lib
Imports PelsaVan.PROEVO2012_Lib
Imports PelsaVan.PROEVO2011_Lib
Imports PelsaVan.PROEVO2010_Lib
Imports PelsaVan.PROEVO2009_Lib
Imports PelsaVan.PROEVO_Lib
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart27()

        '
        'Table_Teams_2014
        '
        Table_Teams_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3914, Me.DataColumn3915, Me.DataColumn3916, Me.DataColumn3917, Me.DataColumn3918, Me.DataColumn3919, Me.DataColumn3920, Me.DataColumn3921, Me.DataColumn3922, Me.DataColumn3923, Me.DataColumn3924, Me.DataColumn3925, Me.DataColumn3926, Me.DataColumn3927, Me.DataColumn3928, Me.DataColumn3929, Me.DataColumn3930, Me.DataColumn3931, Me.DataColumn3932, Me.DataColumn3933, Me.DataColumn3934, Me.DataColumn3935, Me.DataColumn3936, Me.DataColumn3937, Me.DataColumn3938, Me.DataColumn3939, Me.DataColumn3940, Me.DataColumn3941, Me.DataColumn3942, Me.DataColumn3943, Me.DataColumn3944, Me.DataColumn3945, Me.DataColumn3946, Me.DataColumn3947, Me.DataColumn3948, Me.DataColumn3949, Me.DataColumn3950, Me.DataColumn3951, Me.DataColumn3952, Me.DataColumn3953, Me.DataColumn3954, Me.DataColumn3955, Me.DataColumn3956, Me.DataColumn3957, Me.DataColumn3958, Me.DataColumn3959, Me.DataColumn3960, Me.DataColumn3961, Me.DataColumn3962, Me.DataColumn3963, Me.DataColumn3964, Me.DataColumn3965, Me.DataColumn3966, Me.DataColumn3967, Me.DataColumn3968, Me.DataColumn3969, Me.DataColumn3970, Me.DataColumn3971, Me.DataColumn3972, Me.DataColumn3973, Me.DataColumn3974, Me.DataColumn3975, Me.DataColumn3976, Me.DataColumn3977, Me.DataColumn3978, Me.DataColumn3979, Me.DataColumn3980, Me.DataColumn3981, Me.DataColumn3982, Me.DataColumn3983, Me.DataColumn3984, Me.DataColumn3985, Me.DataColumn3986, Me.DataColumn3987, Me.DataColumn3988, Me.DataColumn3989, Me.DataColumn3990, Me.DataColumn3991, Me.DataColumn3992, Me.DataColumn3993, Me.DataColumn3994, Me.DataColumn3995, Me.DataColumn3996, Me.DataColumn3997, Me.DataColumn3998, Me.DataColumn3999, Me.DataColumn4000, Me.DataColumn4001, Me.DataColumn4002, Me.DataColumn4003, Me.DataColumn4004, Me.DataColumn4005, Me.DataColumn4006, Me.DataColumn4007, Me.DataColumn4008, Me.DataColumn4009, Me.DataColumn4010, Me.DataColumn4011, Me.DataColumn4024, Me.DataColumn4025, Me.DataColumn4026, Me.DataColumn4027, Me.DataColumn4028, Me.DataColumn4029, Me.DataColumn4030, Me.DataColumn4031, Me.DataColumn4032, Me.DataColumn4033, Me.DataColumn4034, Me.DataColumn4035, Me.DataColumn4036, Me.DataColumn4037, Me.DataColumn4038, Me.DataColumn4039, Me.DataColumn4040, Me.DataColumn4048, Me.DataColumn4049, Me.DataColumn4050, Me.DataColumn4052, Me.DataColumn4053, Me.DataColumn4054, Me.DataColumn4078, Me.DataColumn4079, Me.DataColumn4080, Me.DataColumn4081, Me.DataColumn4082, Me.DataColumn4083, Me.DataColumn4084, Me.DataColumn4085, Me.DataColumn4086, Me.DataColumn4087, Me.DataColumn4088, Me.DataColumn4089, Me.DataColumn4090, Me.DataColumn4091, Me.DataColumn4092, Me.DataColumn4093, Me.DataColumn4094, Me.DataColumn4095, Me.DataColumn4097, Me.DataColumn4098, Me.DataColumn4101, Me.DataColumn4102, Me.DataColumn4103, Me.DataColumn4104, Me.DataColumn4105, Me.DataColumn4106, Me.DataColumn4107, Me.DataColumn4108, Me.DataColumn4109, Me.DataColumn4110, Me.DataColumn4111, Me.DataColumn4112, Me.DataColumn4113, Me.DataColumn4114, Me.DataColumn4115, Me.DataColumn4116, Me.DataColumn4117, Me.DataColumn4118, Me.DataColumn4119, Me.DataColumn4120, Me.DataColumn4121, Me.DataColumn4122, Me.DataColumn4123, Me.DataColumn4124, Me.DataColumn4132, Me.DataColumn4133, Me.DataColumn4134, Me.DataColumn4135, Me.DataColumn4136, Me.DataColumn4137, Me.DataColumn3697, Me.DataColumn3698, Me.DataColumn3705})
        Me.Table_Teams_2014.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.Table_Teams_2014.TableName = "Table_Teams_2014"
        '
        'DataColumn3914
        '
        Me.DataColumn3914.ColumnName = "Index"
        Me.DataColumn3914.DataType = GetType(Short)
        '
        'DataColumn3915
        '
        Me.DataColumn3915.ColumnName = "TeamName1"
        '
        'DataColumn3916
        '
        Me.DataColumn3916.ColumnName = "TeamAbrev"
        '
        'DataColumn3917
        '
        Me.DataColumn3917.ColumnName = "Stadium"
        Me.DataColumn3917.DataType = GetType(Integer)
        '
        'DataColumn3918
        '
        Me.DataColumn3918.ColumnName = "Chants"
        Me.DataColumn3918.DataType = GetType(Short)
        '
        'DataColumn3919
        '
        Me.DataColumn3919.ColumnName = "Flags"
        Me.DataColumn3919.DataType = GetType(Short)
        '
        'DataColumn3920
        '
        Me.DataColumn3920.ColumnName = "SlotFlag"
        Me.DataColumn3920.DataType = GetType(Short)
        '
        'DataColumn3921
        '
        Me.DataColumn3921.ColumnName = "ActivChant"
        Me.DataColumn3921.DataType = GetType(Boolean)
        '
        'DataColumn3922
        '
        Me.DataColumn3922.ColumnName = "Color1"
        '
        'DataColumn3923
        '
        Me.DataColumn3923.ColumnName = "Color2"
        '
        'DataColumn3924
        '
        Me.DataColumn3924.ColumnName = "Color3"
        '
        'DataColumn3925
        '
        Me.DataColumn3925.ColumnName = "ColorFlag"
        '
        'DataColumn3926
        '
        Me.DataColumn3926.ColumnName = "HomeStadium"
        '
        'DataColumn3927
        '
        Me.DataColumn3927.ColumnName = "Built"
        '
        'DataColumn3928
        '
        Me.DataColumn3928.ColumnName = "Capacity"
        '
        'DataColumn3929
        '
        Me.DataColumn3929.ColumnName = "City"
        '
        'DataColumn3930
        '
        Me.DataColumn3930.ColumnName = "HomeBall"
        '
        'DataColumn3931
        '
        Me.DataColumn3931.ColumnName = "GKHomeLoc"
        Me.DataColumn3931.DataType = GetType(Short)
        '
        'DataColumn3932
        '
        Me.DataColumn3932.ColumnName = "GKAwayLoc"
        Me.DataColumn3932.DataType = GetType(Short)
        '
        'DataColumn3933
        '
        Me.DataColumn3933.ColumnName = "PlHomeLoc"
        Me.DataColumn3933.DataType = GetType(Short)
        '
        'DataColumn3934
        '
        Me.DataColumn3934.ColumnName = "PlAwayLoc"
        Me.DataColumn3934.DataType = GetType(Short)
        '
        'DataColumn3935
        '
        Me.DataColumn3935.ColumnName = "ActivGKHome"
        Me.DataColumn3935.DataType = GetType(Short)
        '
        'DataColumn3936
        '
        Me.DataColumn3936.ColumnName = "ActivGKAway"
        Me.DataColumn3936.DataType = GetType(Short)
        '
        'DataColumn3937
        '
        Me.DataColumn3937.ColumnName = "ActivPlHOme"
        Me.DataColumn3937.DataType = GetType(Short)
        '
        'DataColumn3938
        '
        Me.DataColumn3938.ColumnName = "ActivPlAway"
        Me.DataColumn3938.DataType = GetType(Short)
        '
        'DataColumn3939
        '
        Me.DataColumn3939.ColumnName = "ID_Kits"
        Me.DataColumn3939.DataType = GetType(UInt16)
        '
        'DataColumn3940
        '
        Me.DataColumn3940.ColumnName = "ID_Rosters"
        Me.DataColumn3940.DataType = GetType(UInt16)
        '
        'DataColumn3941
        '
        Me.DataColumn3941.ColumnName = "ActivID1"
        Me.DataColumn3941.DataType = GetType(Short)
        '
        'DataColumn3942
        '
        Me.DataColumn3942.ColumnName = "ActivID22"
        Me.DataColumn3942.DataType = GetType(Short)
        '
        'DataColumn3943
        '
        Me.DataColumn3943.ColumnName = "IDLogo"
        Me.DataColumn3943.DataType = GetType(Integer)
        '
        'DataColumn3944
        '
        Me.DataColumn3944.ColumnName = "GKHome3DModel"
        Me.DataColumn3944.DataType = GetType(UInt16)
        '
        'DataColumn3945
        '
        Me.DataColumn3945.ColumnName = "GKHomeCollar"
        Me.DataColumn3945.DataType = GetType(Short)
        '
        'DataColumn3946
        '
        Me.DataColumn3946.ColumnName = "GKHomeFlag"
        Me.DataColumn3946.DataType = GetType(Boolean)
        '
        'DataColumn3947
        '
        Me.DataColumn3947.ColumnName = "GKHomeBackNameLoc"
        Me.DataColumn3947.DataType = GetType(Short)
        '
        'DataColumn3948
        '
        Me.DataColumn3948.ColumnName = "GKHomeNameShape"
        Me.DataColumn3948.DataType = GetType(Short)
        '
        'DataColumn3949
        '
        Me.DataColumn3949.ColumnName = "GKHomeShortNumPos"
        Me.DataColumn3949.DataType = GetType(Short)
        '
        'DataColumn3950
        '
        Me.DataColumn3950.ColumnName = "GKHomeFrontNumPos"
        Me.DataColumn3950.DataType = GetType(Short)
        '
        'DataColumn3951
        '
        Me.DataColumn3951.ColumnName = "GKHomeShirtColor"
        '
        'DataColumn3952
        '
        Me.DataColumn3952.ColumnName = "PlHome3DModel"
        Me.DataColumn3952.DataType = GetType(UInt16)
        '
        'DataColumn3953
        '
        Me.DataColumn3953.Caption = "PlHomeCollar"
        Me.DataColumn3953.ColumnName = "PlHomeCollar"
        Me.DataColumn3953.DataType = GetType(Short)
        '
        'DataColumn3954
        '
        Me.DataColumn3954.ColumnName = "PlHomeFlag"
        Me.DataColumn3954.DataType = GetType(Boolean)
        '
        'DataColumn3955
        '
        Me.DataColumn3955.ColumnName = "PlHomeBackNameLoc"
        Me.DataColumn3955.DataType = GetType(Short)
        '
        'DataColumn3956
        '
        Me.DataColumn3956.ColumnName = "PlHomeNameShape"
        Me.DataColumn3956.DataType = GetType(Short)
        '
        'DataColumn3957
        '
        Me.DataColumn3957.ColumnName = "PlHomeShortNumPos"
        Me.DataColumn3957.DataType = GetType(Short)
        '
        'DataColumn3958
        '
        Me.DataColumn3958.ColumnName = "PlHomeFrontNumPos"
        Me.DataColumn3958.DataType = GetType(Short)
        '
        'DataColumn3959
        '
        Me.DataColumn3959.ColumnName = "PlHomeShirtColor"
        '
        'DataColumn3960
        '
        Me.DataColumn3960.ColumnName = "GKAway3DModel"
        Me.DataColumn3960.DataType = GetType(UInt16)
        '
        'DataColumn3961
        '
        Me.DataColumn3961.ColumnName = "GKAwayCollar"
        Me.DataColumn3961.DataType = GetType(Short)
        '
        'DataColumn3962
        '
        Me.DataColumn3962.ColumnName = "GKAwayFlag"
        Me.DataColumn3962.DataType = GetType(Boolean)
        '
        'DataColumn3963
        '
        Me.DataColumn3963.ColumnName = "GKAwayBackNameLoc"
        Me.DataColumn3963.DataType = GetType(Short)
        '
        'DataColumn3964
        '
        Me.DataColumn3964.ColumnName = "GKAwayNameShape"
        Me.DataColumn3964.DataType = GetType(Short)
        '
        'DataColumn3965
        '
        Me.DataColumn3965.ColumnName = "GKAwayShortNumPos"
        Me.DataColumn3965.DataType = GetType(Short)
        '
        'DataColumn3966
        '
        Me.DataColumn3966.ColumnName = "GKAwayFrontNumPos"
        Me.DataColumn3966.DataType = GetType(Short)
        '
        'DataColumn3967
        '
        Me.DataColumn3967.ColumnName = "GKAwayShirtColor"
        '
        'DataColumn3968
        '
        Me.DataColumn3968.ColumnName = "PlAway3DModel"
        Me.DataColumn3968.DataType = GetType(UInt16)
        '
        'DataColumn3969
        '
        Me.DataColumn3969.ColumnName = "PlAwayCollar"
        Me.DataColumn3969.DataType = GetType(Short)
        '
        'DataColumn3970
        '
        Me.DataColumn3970.ColumnName = "PlAwayFlag"
        Me.DataColumn3970.DataType = GetType(Boolean)
        '
        'DataColumn3971
        '
        Me.DataColumn3971.ColumnName = "PlAwayBackNameLoc"
        Me.DataColumn3971.DataType = GetType(Short)
        '
        'DataColumn3972
        '
        Me.DataColumn3972.ColumnName = "PlAwayNameShape"
        Me.DataColumn3972.DataType = GetType(Short)
        '
        'DataColumn3973
        '
        Me.DataColumn3973.ColumnName = "PlAwayShortNumPos"
        Me.DataColumn3973.DataType = GetType(Short)
        '
        'DataColumn3974
        '
        Me.DataColumn3974.ColumnName = "PlAwayFrontNumPos"
        Me.DataColumn3974.DataType = GetType(Short)
        '
        'DataColumn3975
        '
        Me.DataColumn3975.ColumnName = "PlAwayShirtColor"
        '
        'DataColumn3976
        '
        Me.DataColumn3976.ColumnName = "ID3"
        Me.DataColumn3976.DataType = GetType(UInt16)
        '
        'DataColumn3977
        '
        Me.DataColumn3977.ColumnName = "ID"
        Me.DataColumn3977.DataType = GetType(UInt16)
        '
        'DataColumn3978
        '
        Me.DataColumn3978.ColumnName = "GKHomeSleeve"
        Me.DataColumn3978.DataType = GetType(Short)
        '
        'DataColumn3979
        '
        Me.DataColumn3979.ColumnName = "PlHomeSleeve"
        Me.DataColumn3979.DataType = GetType(Short)
        '
        'DataColumn3980
        '
        Me.DataColumn3980.ColumnName = "GKAwaySleeve"
        Me.DataColumn3980.DataType = GetType(Short)
        '
        'DataColumn3981
        '
        Me.DataColumn3981.ColumnName = "PlAwaySleeve"
        Me.DataColumn3981.DataType = GetType(Short)
        '
        'DataColumn3982
        '
        Me.DataColumn3982.ColumnName = "TeamName_French"
        '
        'DataColumn3983
        '
        Me.DataColumn3983.ColumnName = "TeamName_German"
        '
        'DataColumn3984
        '
        Me.DataColumn3984.ColumnName = "TeamName_Italian"
        '
        'DataColumn3985
        '
        Me.DataColumn3985.ColumnName = "TeamName_Spanish"
        '
        'DataColumn3986
        '
        Me.DataColumn3986.ColumnName = "TeamName_Portugues"
        '
        'DataColumn3987
        '
        Me.DataColumn3987.ColumnName = "TeamName_Japanese"
        '
        'DataColumn3988
        '
        Me.DataColumn3988.ColumnName = "TeamName_Korean"
        '
        'DataColumn3989
        '
        Me.DataColumn3989.ColumnName = "TeamName_Chinese"
        '
        'DataColumn3990
        '
        Me.DataColumn3990.ColumnName = "TeamName_USA"
        '
        'DataColumn3991
        '
        Me.DataColumn3991.ColumnName = "TeamName_Polish"
        '
        'DataColumn3992
        '
        Me.DataColumn3992.ColumnName = "TeamName_Mexican"
        '
        'DataColumn3993
        '
        Me.DataColumn3993.ColumnName = "TeamName_Russian"
        '
        'DataColumn3994
        '
        Me.DataColumn3994.ColumnName = "TeamName_Greek"
        '
        'DataColumn3995
        '
        Me.DataColumn3995.ColumnName = "TeamName_Swedish"
        '
        'DataColumn3996
        '
        Me.DataColumn3996.ColumnName = "TeamName_Dutch"
        '
        'DataColumn3997
        '
        Me.DataColumn3997.ColumnName = "Red_1"
        Me.DataColumn3997.DataType = GetType(Short)
        '
        'DataColumn3998
        '
        Me.DataColumn3998.ColumnName = "Green_1"
        Me.DataColumn3998.DataType = GetType(Short)
        '
        'DataColumn3999
        '
        Me.DataColumn3999.ColumnName = "Blue_1"
        Me.DataColumn3999.DataType = GetType(Short)
        '
        'DataColumn4000
        '
        Me.DataColumn4000.ColumnName = "Offset_Banner"
        Me.DataColumn4000.DataType = GetType(Short)
        '
        'DataColumn4001
        '
        Me.DataColumn4001.ColumnName = "GKHomeBack_Num_Pos_LR"
        Me.DataColumn4001.DataType = GetType(Short)
        '
        'DataColumn4002
        '
        Me.DataColumn4002.ColumnName = "GKHomeBack_Num_Size"
        Me.DataColumn4002.DataType = GetType(Short)
        '
        'DataColumn4003
        '
        Me.DataColumn4003.ColumnName = "GKHomeFront_Num_Pos_UD"
        Me.DataColumn4003.DataType = GetType(Short)
        '
        'DataColumn4004
        '
        Me.DataColumn4004.ColumnName = "GKHomeFront_Num_Pos_LR"
        Me.DataColumn4004.DataType = GetType(Short)
        '
        'DataColumn4005
        '
        Me.DataColumn4005.ColumnName = "GKHomeShort_Num_Size"
        Me.DataColumn4005.DataType = GetType(Short)
        '
        'DataColumn4006
        '
        Me.DataColumn4006.ColumnName = "GKHomeShort_Num_Pos_LR"
        Me.DataColumn4006.DataType = GetType(Short)
        '
        'DataColumn4007
        '
        Me.DataColumn4007.ColumnName = "GKHomeShort_Num_Pos_UD"
        Me.DataColumn4007.DataType = GetType(Short)
        '
        'DataColumn4008
        '
        Me.DataColumn4008.ColumnName = "GKHome_Font_Pos"
        Me.DataColumn4008.DataType = GetType(Short)
        '
        'DataColumn4009
        '
        Me.DataColumn4009.ColumnName = "GKHome_Font_Size"
        Me.DataColumn4009.DataType = GetType(Short)
        '
        'DataColumn4010
        '
        Me.DataColumn4010.ColumnName = "GKHome_Tecfit"
        Me.DataColumn4010.DataType = GetType(Short)
        '
        'DataColumn4011
        '
        Me.DataColumn4011.ColumnName = "PlHomeBack_Num_Pos_LR"
        Me.DataColumn4011.DataType = GetType(Short)
        '
        'DataColumn4024
        '
        Me.DataColumn4024.ColumnName = "PlHomeBack_Num_Size"
        Me.DataColumn4024.DataType = GetType(Short)
        '
        'DataColumn4025
        '
        Me.DataColumn4025.ColumnName = "PlHomeFront_Num_Pos_UD"
        Me.DataColumn4025.DataType = GetType(Short)
        '
        'DataColumn4026
        '
        Me.DataColumn4026.ColumnName = "PlHomeFront_Num_Pos_LR"
        Me.DataColumn4026.DataType = GetType(Short)
        '
        'DataColumn4027
        '
        Me.DataColumn4027.ColumnName = "PlHomeShort_Num_Size"
        Me.DataColumn4027.DataType = GetType(Short)
        '
        'DataColumn4028
        '
        Me.DataColumn4028.ColumnName = "PlHomeShort_Num_Pos_LR"
        Me.DataColumn4028.DataType = GetType(Short)
        '
        'DataColumn4029
        '
        Me.DataColumn4029.ColumnName = "PlHomeShort_Num_Pos_UD"
        Me.DataColumn4029.DataType = GetType(Short)
        '
        'DataColumn4030
        '
        Me.DataColumn4030.ColumnName = "PlHome_Font_Pos"
        Me.DataColumn4030.DataType = GetType(Short)
        '
        'DataColumn4031
        '
        Me.DataColumn4031.ColumnName = "PlHome_Font_Size"
        Me.DataColumn4031.DataType = GetType(Short)
        '
        'DataColumn4032
        '
        Me.DataColumn4032.ColumnName = "PlHome_Tecfit"
        Me.DataColumn4032.DataType = GetType(Short)
        '
        'DataColumn4033
        '
        Me.DataColumn4033.ColumnName = "GKAwayBack_Num_Pos_LR"
        Me.DataColumn4033.DataType = GetType(Short)
        '
        'DataColumn4034
        '
        Me.DataColumn4034.ColumnName = "GKAwayBack_Num_Size"
        Me.DataColumn4034.DataType = GetType(Short)
        '
        'DataColumn4035
        '
        Me.DataColumn4035.ColumnName = "GKAwayFront_Num_Pos_UD"
        Me.DataColumn4035.DataType = GetType(Short)
        '
        'DataColumn4036
        '
        Me.DataColumn4036.ColumnName = "GKAwayFront_Num_Pos_LR"
        Me.DataColumn4036.DataType = GetType(Short)
        '
        'DataColumn4037
        '
        Me.DataColumn4037.ColumnName = "GKAwayShort_Num_Size"
        Me.DataColumn4037.DataType = GetType(Short)
        '
        'DataColumn4038
        '
        Me.DataColumn4038.ColumnName = "GKAwayShort_Num_Pos_LR"
        Me.DataColumn4038.DataType = GetType(Short)
        '
        'DataColumn4039
        '
        Me.DataColumn4039.ColumnName = "GKAwayShort_Num_Pos_UD"
        Me.DataColumn4039.DataType = GetType(Short)
        '
        'DataColumn4040
        '
        Me.DataColumn4040.ColumnName = "GKAway_Font_Pos"
        Me.DataColumn4040.DataType = GetType(Short)
        '
        'DataColumn4048
        '
        Me.DataColumn4048.ColumnName = "GKAway_Font_Size"
        Me.DataColumn4048.DataType = GetType(Short)
        '
        'DataColumn4049
        '
        Me.DataColumn4049.ColumnName = "GKAway_Tecfit"
        Me.DataColumn4049.DataType = GetType(Short)
        '
        'DataColumn4050
        '
        Me.DataColumn4050.ColumnName = "PlAwayBack_Num_Pos_LR"
        Me.DataColumn4050.DataType = GetType(Short)
        '
        'DataColumn4052
        '
        Me.DataColumn4052.ColumnName = "PlAwayBack_Num_Size"
        Me.DataColumn4052.DataType = GetType(Short)
        '
        'DataColumn4053
        '
        Me.DataColumn4053.ColumnName = "PlAwayFront_Num_Pos_UD"
        Me.DataColumn4053.DataType = GetType(Short)
        '
        'DataColumn4054
        '
        Me.DataColumn4054.ColumnName = "PlAwayFront_Num_Pos_LR"
        Me.DataColumn4054.DataType = GetType(Short)
        '
        'DataColumn4078
        '
        Me.DataColumn4078.ColumnName = "PlAwayShort_Num_Size"
        Me.DataColumn4078.DataType = GetType(Short)
        '
        'DataColumn4079
        '
        Me.DataColumn4079.ColumnName = "PlAwayShort_Num_Pos_LR"
        Me.DataColumn4079.DataType = GetType(Short)
        '
        'DataColumn4080
        '
        Me.DataColumn4080.ColumnName = "PlAwayShort_Num_Pos_UD"
        Me.DataColumn4080.DataType = GetType(Short)
        '
        'DataColumn4081
        '
        Me.DataColumn4081.ColumnName = "PlAway_Font_Pos"
        Me.DataColumn4081.DataType = GetType(Short)
        '
        'DataColumn4082
        '
        Me.DataColumn4082.ColumnName = "PlAway_Font_Size"
        Me.DataColumn4082.DataType = GetType(Short)
        '
        'DataColumn4083
        '
        Me.DataColumn4083.ColumnName = "PlAway_Tecfit"
        Me.DataColumn4083.DataType = GetType(Short)
        '
        'DataColumn4084
        '
        Me.DataColumn4084.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn4085
        '
        Me.DataColumn4085.ColumnName = "TeamName_Turkish"
        '
        'DataColumn4086
        '
        Me.DataColumn4086.ColumnName = "TeamName_Unk"
        '
        'DataColumn4087
        '
        Me.DataColumn4087.ColumnName = "ID_Formation"
        Me.DataColumn4087.DataType = GetType(UInteger)
        '
        'DataColumn4088
        '
        Me.DataColumn4088.ColumnName = "GKHomeFront_Num_Size"
        Me.DataColumn4088.DataType = GetType(Short)
        '
        'DataColumn4089
        '
        Me.DataColumn4089.ColumnName = "PlHomeFront_Num_Size"
        Me.DataColumn4089.DataType = GetType(Short)
        '
        'DataColumn4090
        '
        Me.DataColumn4090.ColumnName = "GKAwayFront_Num_Size"
        Me.DataColumn4090.DataType = GetType(Short)
        '
        'DataColumn4091
        '
        Me.DataColumn4091.ColumnName = "PlAwayFront_Num_Size"
        Me.DataColumn4091.DataType = GetType(Short)
        '
        'DataColumn4092
        '
        Me.DataColumn4092.ColumnName = "GKHomeShortColor"
        '
        'DataColumn4093
        '
        Me.DataColumn4093.ColumnName = "PlHomeShortColor"
        '
        'DataColumn4094
        '
        Me.DataColumn4094.ColumnName = "GKAwayShortColor"
        '
        'DataColumn4095
        '
        Me.DataColumn4095.ColumnName = "PlAwayShortColor"
        '
        'DataColumn4097
        '
        Me.DataColumn4097.ColumnName = "GKHomeSocksColor"
        '
        'DataColumn4098
        '
        Me.DataColumn4098.ColumnName = "PlHomeSocksColor"
        '
        'DataColumn4101
        '
        Me.DataColumn4101.ColumnName = "GKAwaySocksColor"
        '
        'DataColumn4102
        '
        Me.DataColumn4102.ColumnName = "PlAwaySocksColor"
        '
        'DataColumn4103
        '
        Me.DataColumn4103.ColumnName = "GKHomeSecondShirtColor"
        '
        'DataColumn4104
        '
        Me.DataColumn4104.ColumnName = "PlHomeSecondShirtColor"
        '
        'DataColumn4105
        '
        Me.DataColumn4105.ColumnName = "GKAwaySecondShirtColor"
        '
        'DataColumn4106
        '
        Me.DataColumn4106.ColumnName = "PlAwaySecondShirtColor"
        '
        'DataColumn4107
        '
        Me.DataColumn4107.ColumnName = "GKHome_Icon_Form"
        Me.DataColumn4107.DataType = GetType(Short)
        '
        'DataColumn4108
        '
        Me.DataColumn4108.ColumnName = "PlHome_Icon_Form"
        Me.DataColumn4108.DataType = GetType(Short)
        '
        'DataColumn4109
        '
        Me.DataColumn4109.ColumnName = "GKAway_Icon_Form"
        Me.DataColumn4109.DataType = GetType(Short)
        '
        'DataColumn4110
        '
        Me.DataColumn4110.ColumnName = "PlAway_Icon_Form"
        Me.DataColumn4110.DataType = GetType(Short)
        '
        'DataColumn4111
        '
        Me.DataColumn4111.ColumnName = "GKHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4111.DataType = GetType(Short)
        '
        'DataColumn4112
        '
        Me.DataColumn4112.ColumnName = "GKHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4112.DataType = GetType(Short)
        '
        'DataColumn4113
        '
        Me.DataColumn4113.ColumnName = "GKHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4113.DataType = GetType(Short)
        '
        'DataColumn4114
        '
        Me.DataColumn4114.ColumnName = "GKHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4114.DataType = GetType(Short)
        '
        'DataColumn4115
        '
        Me.DataColumn4115.ColumnName = "PlHome_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4115.DataType = GetType(Short)
        '
        'DataColumn4116
        '
        Me.DataColumn4116.ColumnName = "PlHome_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4116.DataType = GetType(Short)
        '
        'DataColumn4117
        '
        Me.DataColumn4117.ColumnName = "PlHome_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4117.DataType = GetType(Short)
        '
        'DataColumn4118
        '
        Me.DataColumn4118.ColumnName = "PlHome_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4118.DataType = GetType(Short)
        '
        'DataColumn4119
        '
        Me.DataColumn4119.ColumnName = "GKAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4119.DataType = GetType(Short)
        '
        'DataColumn4120
        '
        Me.DataColumn4120.ColumnName = "GKAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4120.DataType = GetType(Short)
        '
        'DataColumn4121
        '
        Me.DataColumn4121.ColumnName = "GKAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4121.DataType = GetType(Short)
        '
        'DataColumn4122
        '
        Me.DataColumn4122.ColumnName = "GKAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4122.DataType = GetType(Short)
        '
        'DataColumn4123
        '
        Me.DataColumn4123.ColumnName = "PlAway_Long_Sleeve_Badge_Left_Pos"
        Me.DataColumn4123.DataType = GetType(Short)
        '
        'DataColumn4124
        '
        Me.DataColumn4124.ColumnName = "PlAway_Short_Sleeve_Badge_Left_Pos"
        Me.DataColumn4124.DataType = GetType(Short)
        '
        'DataColumn4132
        '
        Me.DataColumn4132.ColumnName = "PlAway_Long_Sleeve_Badge_Right_Pos"
        Me.DataColumn4132.DataType = GetType(Short)
        '
        'DataColumn4133
        '
        Me.DataColumn4133.ColumnName = "PlAway_Short_Sleeve_Badge_Right_Pos"
        Me.DataColumn4133.DataType = GetType(Short)
        '
        'DataColumn4134
        '
        Me.DataColumn4134.ColumnName = "TeamName_Arabic"
        '
        'DataColumn4135
        '
        Me.DataColumn4135.ColumnName = "Team_Stadium_Name"
        '
        'DataColumn4136
        '
        Me.DataColumn4136.ColumnName = "Edited"
        Me.DataColumn4136.DataType = GetType(Boolean)
        '
        'DataColumn4137
        '
        Me.DataColumn4137.ColumnName = "Order_Base"
        Me.DataColumn4137.DataType = GetType(Integer)
        '
        'DataColumn3697
        '
        Me.DataColumn3697.ColumnName = "Licensed"
        Me.DataColumn3697.DataType = GetType(Boolean)
        '
        'DataColumn3698
        '
        Me.DataColumn3698.ColumnName = "Real_ID"
        Me.DataColumn3698.DataType = GetType(UInt16)
        '
        'DataColumn3705
        '
        Me.DataColumn3705.ColumnName = "Country"
        Me.DataColumn3705.DataType = GetType(UInt16)
        '
        'TableFormationTmp1_2014
        '
        Me.TableFormationTmp1_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4138, Me.DataColumn4139, Me.DataColumn4140, Me.DataColumn4141, Me.DataColumn4142, Me.DataColumn4143, Me.DataColumn4144, Me.DataColumn4145, Me.DataColumn4146, Me.DataColumn4147, Me.DataColumn4148, Me.DataColumn4149, Me.DataColumn4153, Me.DataColumn4154, Me.DataColumn4155, Me.DataColumn4156, Me.DataColumn4157, Me.DataColumn4158, Me.DataColumn4873, Me.DataColumn5526, Me.DataColumn5527, Me.DataColumn5528, Me.DataColumn5532, Me.DataColumn5533, Me.DataColumn5534, Me.DataColumn5535, Me.DataColumn5536, Me.DataColumn5537, Me.DataColumn5538, Me.DataColumn5539, Me.DataColumn5540, Me.DataColumn5541, Me.DataColumn5542, Me.DataColumn5543, Me.DataColumn5544, Me.DataColumn5545, Me.DataColumn5546, Me.DataColumn5547, Me.DataColumn5548, Me.DataColumn5549, Me.DataColumn5550, Me.DataColumn5551, Me.DataColumn5552, Me.DataColumn5553, Me.DataColumn5554, Me.DataColumn5555, Me.DataColumn5556, Me.DataColumn5557, Me.DataColumn5575, Me.DataColumn5576, Me.DataColumn5577, Me.DataColumn5578, Me.DataColumn5579, Me.DataColumn5580, Me.DataColumn5581, Me.DataColumn5582, Me.DataColumn5587, Me.DataColumn5588, Me.DataColumn5589, Me.DataColumn5590, Me.DataColumn5591, Me.DataColumn5596})
        Me.TableFormationTmp1_2014.TableName = "TableFormationTmp1_2014"
        '
        'DataColumn4138
        '
        Me.DataColumn4138.ColumnName = "Nom"
        '
        'DataColumn4139
        '
        Me.DataColumn4139.ColumnName = "N°"
        Me.DataColumn4139.DataType = GetType(Short)
        '
        'DataColumn4140
        '
        Me.DataColumn4140.ColumnName = "IDJoueur"
        Me.DataColumn4140.DataType = GetType(UInteger)
        '
        'DataColumn4141
        '
        Me.DataColumn4141.ColumnName = "Index"
        Me.DataColumn4141.DataType = GetType(Short)
        '
        'DataColumn4142
        '
        Me.DataColumn4142.ColumnName = "IDLigne"
        Me.DataColumn4142.DataType = GetType(Short)
        '
        'DataColumn4143
        '
        Me.DataColumn4143.ColumnName = "PositionEnre"
        '
        'DataColumn4144
        '
        Me.DataColumn4144.ColumnName = "PlayerPositionX"
        Me.DataColumn4144.DataType = GetType(Short)
        '
        'DataColumn4145
        '
        Me.DataColumn4145.ColumnName = "PlayerPositionY"
        Me.DataColumn4145.DataType = GetType(Short)
        '
        'DataColumn4146
        '
        Me.DataColumn4146.ColumnName = "PlayerPosition"
        Me.DataColumn4146.DataType = GetType(Short)
        '
        'DataColumn4147
        '
        Me.DataColumn4147.ColumnName = "AttackArrow"
        Me.DataColumn4147.DataType = GetType(Short)
        '
        'DataColumn4148
        '
        Me.DataColumn4148.ColumnName = "Defence"
        Me.DataColumn4148.DataType = GetType(Short)
        '
        'DataColumn4149
        '
        Me.DataColumn4149.ColumnName = "Marking"
        Me.DataColumn4149.DataType = GetType(Short)
        '
        'DataColumn4153
        '
        Me.DataColumn4153.ColumnName = "PlayerPositionXPA"
        Me.DataColumn4153.DataType = GetType(Short)
        '
        'DataColumn4154
        '
        Me.DataColumn4154.ColumnName = "PlayerPositionYPA"
        Me.DataColumn4154.DataType = GetType(Short)
        '
        'DataColumn4155
        '
        Me.DataColumn4155.ColumnName = "PlayerPositionPA"
        Me.DataColumn4155.DataType = GetType(Short)
        '
        'DataColumn4156
        '
        Me.DataColumn4156.ColumnName = "AttackArrowPA"
        Me.DataColumn4156.DataType = GetType(Short)
        '
        'DataColumn4157
        '
        Me.DataColumn4157.ColumnName = "DefencePA"
        Me.DataColumn4157.DataType = GetType(Short)
        '
        'DataColumn4158
        '
        Me.DataColumn4158.ColumnName = "MarkingPA"
        Me.DataColumn4158.DataType = GetType(Short)
        '
        'DataColumn4873
        '
        Me.DataColumn4873.ColumnName = "PlayerPositionXPB"
        Me.DataColumn4873.DataType = GetType(Short)
        '
        'DataColumn5526
        '
        Me.DataColumn5526.ColumnName = "PlayerPositionYPB"
        Me.DataColumn5526.DataType = GetType(Short)
        '
        'DataColumn5527
        '
        Me.DataColumn5527.ColumnName = "PlayerPositionPB"
        Me.DataColumn5527.DataType = GetType(Short)
        '
        'DataColumn5528
        '
        Me.DataColumn5528.ColumnName = "AttackArrowPB"
        Me.DataColumn5528.DataType = GetType(Short)
        '
        'DataColumn5532
        '
        Me.DataColumn5532.ColumnName = "DefencePB"
        Me.DataColumn5532.DataType = GetType(Short)
        '
        'DataColumn5533
        '
        Me.DataColumn5533.ColumnName = "MarkingPB"
        Me.DataColumn5533.DataType = GetType(Short)
        '
        'DataColumn5534
        '
        Me.DataColumn5534.ColumnName = "FKL"
        Me.DataColumn5534.DataType = GetType(Short)
        '
        'DataColumn5535
        '
        Me.DataColumn5535.ColumnName = "FKS"
        Me.DataColumn5535.DataType = GetType(Short)
        '
        'DataColumn5536
        '
        Me.DataColumn5536.ColumnName = "FK2"
        Me.DataColumn5536.DataType = GetType(Short)
        '
        'DataColumn5537
        '
        Me.DataColumn5537.ColumnName = "CKL"
        Me.DataColumn5537.DataType = GetType(Short)
        '
        'DataColumn5538
        '
        Me.DataColumn5538.ColumnName = "CKR"
        Me.DataColumn5538.DataType = GetType(Short)
        '
        'DataColumn5539
        '
        Me.DataColumn5539.ColumnName = "Pen"
        Me.DataColumn5539.DataType = GetType(Short)
        '
        'DataColumn5540
        '
        Me.DataColumn5540.ColumnName = "Cap"
        Me.DataColumn5540.DataType = GetType(Short)
        '
        'DataColumn5541
        '
        Me.DataColumn5541.ColumnName = "Tactical_Assistance_Down"
        Me.DataColumn5541.DataType = GetType(Short)
        '
        'DataColumn5542
        '
        Me.DataColumn5542.ColumnName = "Tactical_Assistance_Up"
        Me.DataColumn5542.DataType = GetType(Short)
        '
        'DataColumn5543
        '
        Me.DataColumn5543.ColumnName = "Tactical_Assistance_Left"
        Me.DataColumn5543.DataType = GetType(Short)
        '
        'DataColumn5544
        '
        Me.DataColumn5544.ColumnName = "GamePlanX"
        Me.DataColumn5544.DataType = GetType(Short)
        '
        'DataColumn5545
        '
        Me.DataColumn5545.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn5545.DataType = GetType(Short)
        '
        'DataColumn5546
        '
        Me.DataColumn5546.ColumnName = "ModifierPlanJeu"
        Me.DataColumn5546.DataType = GetType(Short)
        '
        'DataColumn5547
        '
        Me.DataColumn5547.ColumnName = "ChgtAD"
        Me.DataColumn5547.DataType = GetType(Short)
        '
        'DataColumn5548
        '
        Me.DataColumn5548.ColumnName = "LigneArriereN"
        Me.DataColumn5548.DataType = GetType(Short)
        '
        'DataColumn5549
        '
        Me.DataColumn5549.ColumnName = "HorsJeuN"
        Me.DataColumn5549.DataType = GetType(Short)
        '
        'DataColumn5550
        '
        Me.DataColumn5550.ColumnName = "LigneArriereA"
        Me.DataColumn5550.DataType = GetType(Short)
        '
        'DataColumn5551
        '
        Me.DataColumn5551.ColumnName = "HorsJeuA"
        Me.DataColumn5551.DataType = GetType(Short)
        '
        'DataColumn5552
        '
        Me.DataColumn5552.ColumnName = "LigneArriereB"
        Me.DataColumn5552.DataType = GetType(Short)
        '
        'DataColumn5553
        '
        Me.DataColumn5553.ColumnName = "HorsJeuB"
        Me.DataColumn5553.DataType = GetType(Short)
        '
        'DataColumn5554
        '
        Me.DataColumn5554.ColumnName = "OverlapCB"
        Me.DataColumn5554.DataType = GetType(Short)
        '
        'DataColumn5555
        '
        Me.DataColumn5555.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn5555.DataType = GetType(Short)
        '
        'DataColumn5556
        '
        Me.DataColumn5556.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn5556.DataType = GetType(Short)
        '
        'DataColumn5557
        '
        Me.DataColumn5557.ColumnName = "GK"
        '
        'DataColumn5575
        '
        Me.DataColumn5575.ColumnName = "SW"
        '
        'DataColumn5576
        '
        Me.DataColumn5576.ColumnName = "CB"
        '
        'DataColumn5577
        '
        Me.DataColumn5577.ColumnName = "LB"
        '
        'DataColumn5578
        '
        Me.DataColumn5578.ColumnName = "DMF"
        '
        'DataColumn5579
        '
        Me.DataColumn5579.ColumnName = "RB"
        '
        'DataColumn5580
        '
        Me.DataColumn5580.ColumnName = "CMF"
        '
        'DataColumn5581
        '
        Me.DataColumn5581.ColumnName = "LMF"
        '
        'DataColumn5582
        '
        Me.DataColumn5582.ColumnName = "AMF"
        '
        'DataColumn5587
        '
        Me.DataColumn5587.ColumnName = "LWF"
        '
        'DataColumn5588
        '
        Me.DataColumn5588.ColumnName = "SS"
        '
        'DataColumn5589
        '
        Me.DataColumn5589.ColumnName = "CF"
        '
        'DataColumn5590
        '
        Me.DataColumn5590.ColumnName = "PlayerOrder"
        Me.DataColumn5590.DataType = GetType(Short)
        '
        'DataColumn5591
        '
        Me.DataColumn5591.ColumnName = "RWF"
        '
        'DataColumn5596
        '
        Me.DataColumn5596.ColumnName = "RMF"
        '
        'TableFormationTmp2_2014
        '
        Me.TableFormationTmp2_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5597, Me.DataColumn5598, Me.DataColumn5599, Me.DataColumn5600, Me.DataColumn5601, Me.DataColumn5602, Me.DataColumn5603, Me.DataColumn5604, Me.DataColumn5605, Me.DataColumn5606, Me.DataColumn5607, Me.DataColumn5608, Me.DataColumn5609, Me.DataColumn5646, Me.DataColumn5647, Me.DataColumn5648, Me.DataColumn5649, Me.DataColumn5650, Me.DataColumn5651, Me.DataColumn5652, Me.DataColumn5696, Me.DataColumn5697, Me.DataColumn5698, Me.DataColumn5699, Me.DataColumn5700, Me.DataColumn5701, Me.DataColumn5702, Me.DataColumn5703, Me.DataColumn5704, Me.DataColumn5705, Me.DataColumn5706, Me.DataColumn5707, Me.DataColumn5708, Me.DataColumn5709, Me.DataColumn5710, Me.DataColumn5711, Me.DataColumn5712, Me.DataColumn5713, Me.DataColumn5714, Me.DataColumn5715, Me.DataColumn5716, Me.DataColumn5717, Me.DataColumn5718, Me.DataColumn5719, Me.DataColumn5720, Me.DataColumn5721, Me.DataColumn5722, Me.DataColumn5723, Me.DataColumn5724, Me.DataColumn5725, Me.DataColumn5726, Me.DataColumn5727, Me.DataColumn5728, Me.DataColumn5729, Me.DataColumn5730, Me.DataColumn5731, Me.DataColumn5732, Me.DataColumn5733, Me.DataColumn5734, Me.DataColumn5735, Me.DataColumn5736, Me.DataColumn5737})
        Me.TableFormationTmp2_2014.TableName = "TableFormationTmp2_2014"
        '
        'DataColumn5597
        '
        Me.DataColumn5597.ColumnName = "Nom"
        '
        'DataColumn5598
        '
        Me.DataColumn5598.ColumnName = "N°"
        Me.DataColumn5598.DataType = GetType(Short)
        '
        'DataColumn5599
        '
        Me.DataColumn5599.ColumnName = "IDJoueur"
        Me.DataColumn5599.DataType = GetType(UInteger)
        '
        'DataColumn5600
        '
        Me.DataColumn5600.ColumnName = "Index"
        Me.DataColumn5600.DataType = GetType(Short)
        '
        'DataColumn5601
        '
        Me.DataColumn5601.ColumnName = "IDLigne"
        Me.DataColumn5601.DataType = GetType(Short)
        '
        'DataColumn5602
        '
        Me.DataColumn5602.ColumnName = "PositionEnre"
        '
        'DataColumn5603
        '
        Me.DataColumn5603.ColumnName = "PlayerPositionX"
        Me.DataColumn5603.DataType = GetType(Short)
        '
        'DataColumn5604
        '
        Me.DataColumn5604.ColumnName = "PlayerPositionY"
        Me.DataColumn5604.DataType = GetType(Short)
        '
        'DataColumn5605
        '
        Me.DataColumn5605.ColumnName = "PlayerPosition"
        Me.DataColumn5605.DataType = GetType(Short)
        '
        'DataColumn5606
        '
        Me.DataColumn5606.ColumnName = "AttackArrow"
        Me.DataColumn5606.DataType = GetType(Short)
        '
        'DataColumn5607
        '
        Me.DataColumn5607.ColumnName = "Defence"
        Me.DataColumn5607.DataType = GetType(Short)
        '
        'DataColumn5608
        '
        Me.DataColumn5608.ColumnName = "Marking"
        Me.DataColumn5608.DataType = GetType(Short)
        '
        'DataColumn5609
        '
        Me.DataColumn5609.ColumnName = "PlayerPositionXPA"
        Me.DataColumn5609.DataType = GetType(Short)
        '
        'DataColumn5646
        '
        Me.DataColumn5646.ColumnName = "PlayerPositionYPA"
        Me.DataColumn5646.DataType = GetType(Short)
        '
        'DataColumn5647
        '
        Me.DataColumn5647.ColumnName = "PlayerPositionPA"
        Me.DataColumn5647.DataType = GetType(Short)
        '
        'DataColumn5648
        '
        Me.DataColumn5648.ColumnName = "AttackArrowPA"
        Me.DataColumn5648.DataType = GetType(Short)
        '
        'DataColumn5649
        '
        Me.DataColumn5649.ColumnName = "DefencePA"
        Me.DataColumn5649.DataType = GetType(Short)
        '
        'DataColumn5650
        '
        Me.DataColumn5650.ColumnName = "MarkingPA"
        Me.DataColumn5650.DataType = GetType(Short)
        '
        'DataColumn5651
        '
        Me.DataColumn5651.ColumnName = "PlayerPositionXPB"
        Me.DataColumn5651.DataType = GetType(Short)
        '
        'DataColumn5652
        '
        Me.DataColumn5652.ColumnName = "PlayerPositionYPB"
        Me.DataColumn5652.DataType = GetType(Short)
        '
        'DataColumn5696
        '
        Me.DataColumn5696.ColumnName = "PlayerPositionPB"
        Me.DataColumn5696.DataType = GetType(Short)
        '
        'DataColumn5697
        '
        Me.DataColumn5697.ColumnName = "AttackArrowPB"
        Me.DataColumn5697.DataType = GetType(Short)
        '
        'DataColumn5698
        '
        Me.DataColumn5698.ColumnName = "DefencePB"
        Me.DataColumn5698.DataType = GetType(Short)
        '
        'DataColumn5699
        '
        Me.DataColumn5699.ColumnName = "MarkingPB"
        Me.DataColumn5699.DataType = GetType(Short)
        '
        'DataColumn5700
        '
        Me.DataColumn5700.ColumnName = "FKL"
        Me.DataColumn5700.DataType = GetType(Short)
        '
        'DataColumn5701
        '
        Me.DataColumn5701.ColumnName = "FKS"
        Me.DataColumn5701.DataType = GetType(Short)
        '
        'DataColumn5702
        '
        Me.DataColumn5702.ColumnName = "FK2"
        Me.DataColumn5702.DataType = GetType(Short)
        '
        'DataColumn5703
        '
        Me.DataColumn5703.ColumnName = "CKL"
        Me.DataColumn5703.DataType = GetType(Short)
        '
        'DataColumn5704
        '
        Me.DataColumn5704.ColumnName = "CKR"
        Me.DataColumn5704.DataType = GetType(Short)
        '
        'DataColumn5705
        '
        Me.DataColumn5705.ColumnName = "Pen"
        Me.DataColumn5705.DataType = GetType(Short)
        '
        'DataColumn5706
        '
        Me.DataColumn5706.ColumnName = "Cap"
        Me.DataColumn5706.DataType = GetType(Short)
        '
        'DataColumn5707
        '
        Me.DataColumn5707.ColumnName = "Tactical_Assistance_Down"
        Me.DataColumn5707.DataType = GetType(Short)
        '
        'DataColumn5708
        '
        Me.DataColumn5708.ColumnName = "Tactical_Assistance_Up"
        Me.DataColumn5708.DataType = GetType(Short)
        '
        'DataColumn5709
        '
        Me.DataColumn5709.ColumnName = "Tactical_Assistance_Left"
        Me.DataColumn5709.DataType = GetType(Short)
        '
        'DataColumn5710
        '
        Me.DataColumn5710.ColumnName = "GamePlanX"
        Me.DataColumn5710.DataType = GetType(Short)
        '
        'DataColumn5711
        '
        Me.DataColumn5711.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn5711.DataType = GetType(Short)
        '
        'DataColumn5712
        '
        Me.DataColumn5712.ColumnName = "ModifierPlanJeu"
        Me.DataColumn5712.DataType = GetType(Short)
        '
        'DataColumn5713
        '
        Me.DataColumn5713.ColumnName = "ChgtAD"
        Me.DataColumn5713.DataType = GetType(Short)
        '
        'DataColumn5714
        '
        Me.DataColumn5714.ColumnName = "LigneArriereN"
        Me.DataColumn5714.DataType = GetType(Short)
        '
        'DataColumn5715
        '
        Me.DataColumn5715.ColumnName = "HorsJeuN"
        Me.DataColumn5715.DataType = GetType(Short)
        '
        'DataColumn5716
        '
        Me.DataColumn5716.ColumnName = "LigneArriereA"
        Me.DataColumn5716.DataType = GetType(Short)
        '
        'DataColumn5717
        '
        Me.DataColumn5717.ColumnName = "HorsJeuA"
        Me.DataColumn5717.DataType = GetType(Short)
        '
        'DataColumn5718
        '
        Me.DataColumn5718.ColumnName = "LigneArriereB"
        Me.DataColumn5718.DataType = GetType(Short)
        '
        'DataColumn5719
        '
        Me.DataColumn5719.ColumnName = "HorsJeuB"
        Me.DataColumn5719.DataType = GetType(Short)
        '
        'DataColumn5720
        '
        Me.DataColumn5720.ColumnName = "OverlapCB"
        Me.DataColumn5720.DataType = GetType(Short)
        '
        'DataColumn5721
        '
        Me.DataColumn5721.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn5721.DataType = GetType(Short)
        '
        'DataColumn5722
        '
        Me.DataColumn5722.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn5722.DataType = GetType(Short)
        '
        'DataColumn5723
        '
        Me.DataColumn5723.ColumnName = "GK"
        '
        'DataColumn5724
        '
        Me.DataColumn5724.ColumnName = "SW"
        '
        'DataColumn5725
        '
        Me.DataColumn5725.ColumnName = "CB"
        '
        'DataColumn5726
        '
        Me.DataColumn5726.ColumnName = "LB"
        '
        'DataColumn5727
        '
        Me.DataColumn5727.ColumnName = "DMF"
        '
        'DataColumn5728
        '
        Me.DataColumn5728.ColumnName = "RB"
        '
        'DataColumn5729
        '
        Me.DataColumn5729.ColumnName = "CMF"
        '
        'DataColumn5730
        '
        Me.DataColumn5730.ColumnName = "LMF"
        '
        'DataColumn5731
        '
        Me.DataColumn5731.ColumnName = "AMF"
        '
        'DataColumn5732
        '
        Me.DataColumn5732.ColumnName = "LWF"
        '
        'DataColumn5733
        '
        Me.DataColumn5733.ColumnName = "SS"
        '
        'DataColumn5734
        '
        Me.DataColumn5734.ColumnName = "CF"
        '
        'DataColumn5735
        '
        Me.DataColumn5735.ColumnName = "PlayerOrder"
        Me.DataColumn5735.DataType = GetType(Short)
        '
        'DataColumn5736
        '
        Me.DataColumn5736.ColumnName = "RWF"
        '
        'DataColumn5737
        '
        Me.DataColumn5737.ColumnName = "RMF"
        '
        'TableFormationListPlayer_2014
        '
        Me.TableFormationListPlayer_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5738, Me.DataColumn5739, Me.DataColumn5740, Me.DataColumn5741})
        Me.TableFormationListPlayer_2014.TableName = "TableFormationListPlayer_2014"
        '
        'DataColumn5738
        '
        Me.DataColumn5738.ColumnName = "IDJoueur"
        Me.DataColumn5738.DataType = GetType(UInteger)
        '
        'DataColumn5739
        '
        Me.DataColumn5739.ColumnName = "Index"
        Me.DataColumn5739.DataType = GetType(Integer)
        '
        'DataColumn5740
        '
        Me.DataColumn5740.ColumnName = "IDLigne"
        Me.DataColumn5740.DataType = GetType(Short)
        '
        'DataColumn5741
        '
        Me.DataColumn5741.ColumnName = "N°"
        Me.DataColumn5741.DataType = GetType(Integer)
        '
        'Table_Nationalites_2014
        '
        Me.Table_Nationalites_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5742, Me.DataColumn5743, Me.DataColumn5744, Me.DataColumn5745, Me.DataColumn5746, Me.DataColumn5747, Me.DataColumn5748, Me.DataColumn5749, Me.DataColumn5750, Me.DataColumn5751, Me.DataColumn5752, Me.DataColumn5753, Me.DataColumn5754, Me.DataColumn5755, Me.DataColumn5756, Me.DataColumn5757, Me.DataColumn5758, Me.DataColumn5759, Me.DataColumn5760, Me.DataColumn5761, Me.DataColumn5762, Me.DataColumn5763, Me.DataColumn5764, Me.DataColumn5765, Me.DataColumn3714, Me.DataColumn3715})
        Me.Table_Nationalites_2014.TableName = "Table_Nationalites_2014"
        '
        'DataColumn5742
        '
        Me.DataColumn5742.ColumnName = "ID"
        Me.DataColumn5742.DataType = GetType(UInt16)
        '
        'DataColumn5743
        '
        Me.DataColumn5743.ColumnName = "Name_English"
        '
        'DataColumn5744
        '
        Me.DataColumn5744.ColumnName = "Name_French"
        '
        'DataColumn5745
        '
        Me.DataColumn5745.ColumnName = "Nationalite_PSD"
        '
        'DataColumn5746
        '
        Me.DataColumn5746.ColumnName = "Flag_PSD"
        '
        'DataColumn5747
        '
        Me.DataColumn5747.ColumnName = "Index"
        Me.DataColumn5747.DataType = GetType(Short)
        '
        'DataColumn5748
        '
        Me.DataColumn5748.ColumnName = "Name_Italian"
        '
        'DataColumn5749
        '
        Me.DataColumn5749.ColumnName = "Name_Spanish"
        '
        'DataColumn5750
        '
        Me.DataColumn5750.ColumnName = "Name_Japanese"
        '
        'DataColumn5751
        '
        Me.DataColumn5751.ColumnName = "Name_Korean"
        '
        'DataColumn5752
        '
        Me.DataColumn5752.ColumnName = "Name_Chinese"
        '
        'DataColumn5753
        '
        Me.DataColumn5753.ColumnName = "Name_USA"
        '
        'DataColumn5754
        '
        Me.DataColumn5754.ColumnName = "Name_Polish"
        '
        'DataColumn5755
        '
        Me.DataColumn5755.ColumnName = "Name_Portugues"
        '
        'DataColumn5756
        '
        Me.DataColumn5756.ColumnName = "Name_Mexican"
        '
        'DataColumn5757
        '
        Me.DataColumn5757.ColumnName = "Name_Russian"
        '
        'DataColumn5758
        '
        Me.DataColumn5758.ColumnName = "Name_Greek"
        '
        'DataColumn5759
        '
        Me.DataColumn5759.ColumnName = "Name_Swedish"
        '
        'DataColumn5760
        '
        Me.DataColumn5760.ColumnName = "Name_Dutch"
        '
        'DataColumn5761
        '
        Me.DataColumn5761.ColumnName = "Name_Brasilian"
        '
        'DataColumn5762
        '
        Me.DataColumn5762.ColumnName = "Name_Turkish"
        '
        'DataColumn5763
        '
        Me.DataColumn5763.ColumnName = "Name_Unk"
        '
        'DataColumn5764
        '
        Me.DataColumn5764.ColumnName = "Name_Arabic"
        '
        'DataColumn5765
        '
        Me.DataColumn5765.ColumnName = "Name_German"
        '
        'DataColumn3714
        '
        Me.DataColumn3714.ColumnName = "Name_Abrev"
        '
        'DataColumn3715
        '
        Me.DataColumn3715.ColumnName = "PES2013_ID"
        Me.DataColumn3715.DataType = GetType(UInt16)
        '
        'DataTable53
        '
        Me.DataTable53.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5767, Me.DataColumn5768, Me.DataColumn5769, Me.DataColumn5770, Me.DataColumn5771, Me.DataColumn5772, Me.DataColumn5773, Me.DataColumn5774, Me.DataColumn5775, Me.DataColumn5776, Me.DataColumn5777, Me.DataColumn5778, Me.DataColumn5779, Me.DataColumn5780, Me.DataColumn5781, Me.DataColumn5782, Me.DataColumn5783, Me.DataColumn5784, Me.DataColumn5785, Me.DataColumn5786, Me.DataColumn5787, Me.DataColumn5788, Me.DataColumn5789, Me.DataColumn5790, Me.DataColumn5791, Me.DataColumn5792})
        Me.DataTable53.TableName = "Table_Chants_2014"
        '
        'DataColumn5767
        '
        Me.DataColumn5767.ColumnName = "ID"
        '
        'DataColumn5768
        '
        Me.DataColumn5768.ColumnName = "Slot"
        '
        'DataColumn5769
        '
        Me.DataColumn5769.ColumnName = "DefaultTeam"
        '
        'DataColumn5770
        '
        Me.DataColumn5770.ColumnName = "Pattern_Slot"
        '
        'DataColumn5771
        '
        Me.DataColumn5771.ColumnName = "Pattern_Teams"
        '
        'DataColumn5772
        '
        Me.DataColumn5772.ColumnName = "Slot_0"
        Me.DataColumn5772.DataType = GetType(Short)
        '
        'DataColumn5773
        '
        Me.DataColumn5773.ColumnName = "Slot_0_img"
        '
        'DataColumn5774
        '
        Me.DataColumn5774.ColumnName = "Slot_1"
        Me.DataColumn5774.DataType = GetType(Short)
        '
        'DataColumn5775
        '
        Me.DataColumn5775.ColumnName = "Slot_1_img"
        '
        'DataColumn5776
        '
        Me.DataColumn5776.ColumnName = "Slot_2"
        Me.DataColumn5776.DataType = GetType(Short)
        '
        'DataColumn5777
        '
        Me.DataColumn5777.ColumnName = "Slot_2_img"
        '
        'DataColumn5778
        '
        Me.DataColumn5778.ColumnName = "Slot_3"
        Me.DataColumn5778.DataType = GetType(Short)
        '
        'DataColumn5779
        '
        Me.DataColumn5779.ColumnName = "Slot_3_img"
        '
        'DataColumn5780
        '
        Me.DataColumn5780.ColumnName = "Slot_4"
        Me.DataColumn5780.DataType = GetType(Short)
        '
        'DataColumn5781
        '
        Me.DataColumn5781.ColumnName = "Slot_4_img"
        '
        'DataColumn5782
        '
        Me.DataColumn5782.ColumnName = "Slot_5"
        Me.DataColumn5782.DataType = GetType(Short)
        '
        'DataColumn5783
        '
        Me.DataColumn5783.ColumnName = "Slot_5_img"
        '
        'DataColumn5784
        '
        Me.DataColumn5784.ColumnName = "Slot_6"
        Me.DataColumn5784.DataType = GetType(Short)
        '
        'DataColumn5785
        '
        Me.DataColumn5785.ColumnName = "Slot_6_img"
        '
        'DataColumn5786
        '
        Me.DataColumn5786.ColumnName = "Slot_7"
        Me.DataColumn5786.DataType = GetType(Short)
        '
        'DataColumn5787
        '
        Me.DataColumn5787.ColumnName = "Slot_7_img"
        '
        'DataColumn5788
        '
        Me.DataColumn5788.ColumnName = "Slot_8"
        Me.DataColumn5788.DataType = GetType(Short)
        '
        'DataColumn5789
        '
        Me.DataColumn5789.ColumnName = "Slot_8_img"
        '
        'DataColumn5790
        '
        Me.DataColumn5790.ColumnName = "ID_Team"
        Me.DataColumn5790.DataType = GetType(UInt16)
        '
        'DataColumn5791
        '
        Me.DataColumn5791.ColumnName = "Index"
        Me.DataColumn5791.DataType = GetType(Short)
        '
        'DataColumn5792
        '
        Me.DataColumn5792.ColumnName = "Nb_Slots"
        Me.DataColumn5792.DataType = GetType(Short)
        '
        'Table_Logos_2014
        '
        Me.Table_Logos_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5793, Me.DataColumn5794, Me.DataColumn5795, Me.DataColumn5796})
        Me.Table_Logos_2014.TableName = "Table_Logos_2014"
        '
        'DataColumn5793
        '
        Me.DataColumn5793.ColumnName = "ID"
        Me.DataColumn5793.DataType = GetType(Integer)
        '
        'DataColumn5794
        '
        Me.DataColumn5794.ColumnName = "Slot"
        '
        'DataColumn5795
        '
        Me.DataColumn5795.ColumnName = "Index"
        Me.DataColumn5795.DataType = GetType(Integer)
        '
        'DataColumn5796
        '
        Me.DataColumn5796.ColumnName = "Name"
        '
        'Table_PES_Players_Database_2014
        '
        Me.Table_PES_Players_Database_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5797, Me.DataColumn5798, Me.DataColumn5799, Me.DataColumn5800, Me.DataColumn5801, Me.DataColumn5802, Me.DataColumn5803, Me.DataColumn5804, Me.DataColumn5805, Me.DataColumn5806, Me.DataColumn5807, Me.DataColumn5808, Me.DataColumn5809, Me.DataColumn5810, Me.DataColumn5811, Me.DataColumn5812, Me.DataColumn5813, Me.DataColumn5814, Me.DataColumn5815, Me.DataColumn5816, Me.DataColumn5817, Me.DataColumn5818, Me.DataColumn5819, Me.DataColumn5820, Me.DataColumn5821, Me.DataColumn5822, Me.DataColumn5823, Me.DataColumn5824, Me.DataColumn5825, Me.DataColumn5826, Me.DataColumn5827, Me.DataColumn5828, Me.DataColumn5829, Me.DataColumn5830, Me.DataColumn5831, Me.DataColumn5832, Me.DataColumn5833, Me.DataColumn5834, Me.DataColumn5835, Me.DataColumn5836, Me.DataColumn5837, Me.DataColumn5838, Me.DataColumn5839, Me.DataColumn3701, Me.DataColumn3702, Me.DataColumn3713})
        Me.Table_PES_Players_Database_2014.TableName = "Table_PES_Players_Database_2014"
        '
        'DataColumn5797
        '
        Me.DataColumn5797.ColumnName = "Index"
        Me.DataColumn5797.DataType = GetType(Integer)
        '
        'DataColumn5798
        '
        Me.DataColumn5798.ColumnName = "ID"
        Me.DataColumn5798.DataType = GetType(Integer)
        '
        'DataColumn5799
        '
        Me.DataColumn5799.ColumnName = "Name"
        '
        'DataColumn5800
        '
        Me.DataColumn5800.ColumnName = "Real_Name"
        '
        'DataColumn5801
        '
        Me.DataColumn5801.ColumnName = "Nationality"
        '
        'DataColumn5802
        '
        Me.DataColumn5802.ColumnName = "Age"
        Me.DataColumn5802.DataType = GetType(Short)
        '
        'DataColumn5803
        '
        Me.DataColumn5803.ColumnName = "Height"
        Me.DataColumn5803.DataType = GetType(Short)
        '
        'DataColumn5804
        '
        Me.DataColumn5804.ColumnName = "Weight"
        Me.DataColumn5804.DataType = GetType(Short)
        '
        'DataColumn5805
        '
        Me.DataColumn5805.ColumnName = "Position"
        '
        'DataColumn5806
        '
        Me.DataColumn5806.ColumnName = "Fake"
        Me.DataColumn5806.DataType = GetType(Boolean)
        '
        'DataColumn5807
        '
        Me.DataColumn5807.ColumnName = "Update"
        '
        'DataColumn5808
        '
        Me.DataColumn5808.ColumnName = "First_Name"
        '
        'DataColumn5809
        '
        Me.DataColumn5809.ColumnName = "PES2008_1.0"
        Me.DataColumn5809.DataType = GetType(Boolean)
        '
        'DataColumn5810
        '
        Me.DataColumn5810.ColumnName = "PES2008_1.1"
        Me.DataColumn5810.DataType = GetType(Boolean)
        '
        'DataColumn5811
        '
        Me.DataColumn5811.ColumnName = "PES2008_1.2"
        Me.DataColumn5811.DataType = GetType(Boolean)
        '
        'DataColumn5812
        '
        Me.DataColumn5812.ColumnName = "PES2009_1.0"
        Me.DataColumn5812.DataType = GetType(Boolean)
        '
        'DataColumn5813
        '
        Me.DataColumn5813.ColumnName = "PES2009_1.1"
        Me.DataColumn5813.DataType = GetType(Boolean)
        '
        'DataColumn5814
        '
        Me.DataColumn5814.ColumnName = "PES2009_1.2"
        Me.DataColumn5814.DataType = GetType(Boolean)
        '
        'DataColumn5815
        '
        Me.DataColumn5815.ColumnName = "PES2009_1.3"
        Me.DataColumn5815.DataType = GetType(Boolean)
        '
        'DataColumn5816
        '
        Me.DataColumn5816.ColumnName = "PES2009_1.4"
        Me.DataColumn5816.DataType = GetType(Boolean)
        '
        'DataColumn5817
        '
        Me.DataColumn5817.ColumnName = "PES2010_1.0"
        Me.DataColumn5817.DataType = GetType(Boolean)
        '
        'DataColumn5818
        '
        Me.DataColumn5818.ColumnName = "PES2010_1.1"
        Me.DataColumn5818.DataType = GetType(Boolean)
        '
        'DataColumn5819
        '
        Me.DataColumn5819.ColumnName = "PES2010_1.2"
        Me.DataColumn5819.DataType = GetType(Boolean)
        '
        'DataColumn5820
        '
        Me.DataColumn5820.ColumnName = "PES2010_1.3"
        Me.DataColumn5820.DataType = GetType(Boolean)
        '
        'DataColumn5821
        '
        Me.DataColumn5821.ColumnName = "PES2010_1.4"
        Me.DataColumn5821.DataType = GetType(Boolean)
        '
        'DataColumn5822
        '
        Me.DataColumn5822.ColumnName = "PES2010_1.5"
        Me.DataColumn5822.DataType = GetType(Boolean)
        '
        'DataColumn5823
        '
        Me.DataColumn5823.ColumnName = "PES2010_1.6"
        Me.DataColumn5823.DataType = GetType(Boolean)
        '
        'DataColumn5824
        '
        Me.DataColumn5824.ColumnName = "PES2010_1.7"
        Me.DataColumn5824.DataType = GetType(Boolean)
        '
        'DataColumn5825
        '
        Me.DataColumn5825.ColumnName = "PES2011_0.00"
        Me.DataColumn5825.DataType = GetType(Boolean)
        '
        'DataColumn5826
        '
        Me.DataColumn5826.ColumnName = "PES2011_1.00"
        Me.DataColumn5826.DataType = GetType(Boolean)
        '
        'DataColumn5827
        '
        Me.DataColumn5827.ColumnName = "PES2011_2.00"
        Me.DataColumn5827.DataType = GetType(Boolean)
        '
        'DataColumn5828
        '
        Me.DataColumn5828.ColumnName = "PES2011_7.00"
        Me.DataColumn5828.DataType = GetType(Boolean)
        '
        'DataColumn5829
        '
        Me.DataColumn5829.ColumnName = "PES2012_0.00"
        Me.DataColumn5829.DataType = GetType(Boolean)
        '
        'DataColumn5830
        '
        Me.DataColumn5830.ColumnName = "PES2012_1.00"
        Me.DataColumn5830.DataType = GetType(Boolean)
        '
        'DataColumn5831
        '
        Me.DataColumn5831.ColumnName = "PES2012_2.00"
        Me.DataColumn5831.DataType = GetType(Boolean)
        '
        'DataColumn5832
        '
        Me.DataColumn5832.ColumnName = "PES2012_3.00"
        Me.DataColumn5832.DataType = GetType(Boolean)
        '
        'DataColumn5833
        '
        Me.DataColumn5833.ColumnName = "PES2012_4.00"
        Me.DataColumn5833.DataType = GetType(Boolean)
        '
        'DataColumn5834
        '
        Me.DataColumn5834.ColumnName = "PES2013_0.00"
        Me.DataColumn5834.DataType = GetType(Boolean)
        '
        'DataColumn5835
        '
        Me.DataColumn5835.ColumnName = "PES2013_2.00"
        Me.DataColumn5835.DataType = GetType(Boolean)
        '
        'DataColumn5836
        '
        Me.DataColumn5836.ColumnName = "PES2013_3.00"
        Me.DataColumn5836.DataType = GetType(Boolean)
        '
        'DataColumn5837
        '
        Me.DataColumn5837.ColumnName = "PES2013_4.00"
        Me.DataColumn5837.DataType = GetType(Boolean)
        '
        'DataColumn5838
        '
        Me.DataColumn5838.ColumnName = "PES2013_5.00"
        Me.DataColumn5838.DataType = GetType(Boolean)
        '
        'DataColumn5839
        '
        Me.DataColumn5839.ColumnName = "PES2013_6.00"
        Me.DataColumn5839.DataType = GetType(Boolean)
        '
        'DataColumn3701
        '
        Me.DataColumn3701.ColumnName = "PES2014_0.00"
        Me.DataColumn3701.DataType = GetType(Boolean)
        '
        'DataColumn3702
        '
        Me.DataColumn3702.ColumnName = "Real_ID"
        Me.DataColumn3702.DataType = GetType(Integer)
        '
        'DataColumn3713
        '
        Me.DataColumn3713.ColumnName = "PES2014_2.00"
        Me.DataColumn3713.DataType = GetType(Boolean)
        '
        'Table_ID_Teams_2014
        '
        Me.Table_ID_Teams_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5840, Me.DataColumn5841, Me.DataColumn5842, Me.DataColumn5843, Me.DataColumn5844, Me.DataColumn3696})
        Me.Table_ID_Teams_2014.TableName = "Table_ID_Teams_2014"
        '
        'DataColumn5840
        '
        Me.DataColumn5840.ColumnName = "ID"
        Me.DataColumn5840.DataType = GetType(Integer)
        '
        'DataColumn5841
        '
        Me.DataColumn5841.ColumnName = "Name"
        '
        'DataColumn5842
        '
        Me.DataColumn5842.ColumnName = "Index_Team"
        Me.DataColumn5842.DataType = GetType(Integer)
        '
        'DataColumn5843
        '
        Me.DataColumn5843.ColumnName = "Real_Name"
        '
        'DataColumn5844
        '
        Me.DataColumn5844.ColumnName = "Index"
        Me.DataColumn5844.DataType = GetType(Integer)
        '
        'DataColumn3696
        '
        Me.DataColumn3696.ColumnName = "Fake"
        Me.DataColumn3696.DataType = GetType(Boolean)
        '
        'DataTable57
        '
        Me.DataTable57.TableName = "TableXls"
        '
        'Table_Callnames_2014
        '
        Me.Table_Callnames_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5845, Me.DataColumn5846, Me.DataColumn5847, Me.DataColumn5848, Me.DataColumn5849, Me.DataColumn5850, Me.DataColumn5851, Me.DataColumn5852, Me.DataColumn5853})
        Me.Table_Callnames_2014.TableName = "Table_Callnames_2014"
        '
        'DataColumn5845
        '
        Me.DataColumn5845.ColumnName = "Callname"
        '
        'DataColumn5846
        '
        Me.DataColumn5846.ColumnName = "Slot1"
        Me.DataColumn5846.DataType = GetType(UInteger)
        '
        'DataColumn5847
        '
        Me.DataColumn5847.ColumnName = "Slot2"
        Me.DataColumn5847.DataType = GetType(UInteger)
        '
        'DataColumn5848
        '
        Me.DataColumn5848.ColumnName = "Slot3"
        Me.DataColumn5848.DataType = GetType(UInteger)
        '
        'DataColumn5849
        '
        Me.DataColumn5849.ColumnName = "Slot4"
        Me.DataColumn5849.DataType = GetType(UInteger)
        '
        'DataColumn5850
        '
        Me.DataColumn5850.ColumnName = "Slot5"
        Me.DataColumn5850.DataType = GetType(UInteger)
        '
        'DataColumn5851
        '
        Me.DataColumn5851.ColumnName = "Slot6"
        Me.DataColumn5851.DataType = GetType(UInteger)
        '
        'DataColumn5852
        '
        Me.DataColumn5852.ColumnName = "ID"
        Me.DataColumn5852.DataType = GetType(UInteger)
        '
        'DataColumn5853
        '
        Me.DataColumn5853.ColumnName = "Index"
        Me.DataColumn5853.DataType = GetType(Short)
        '
        'DataTable59
        '
        Me.DataTable59.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5854, Me.DataColumn5855, Me.DataColumn5856, Me.DataColumn5857, Me.DataColumn5858, Me.DataColumn5859, Me.DataColumn5860, Me.DataColumn5861, Me.DataColumn5862, Me.DataColumn5863, Me.DataColumn5864, Me.DataColumn5865, Me.DataColumn5866, Me.DataColumn5867, Me.DataColumn5868, Me.DataColumn5869, Me.DataColumn5870, Me.DataColumn5871, Me.DataColumn5872, Me.DataColumn5873, Me.DataColumn5874, Me.DataColumn5875})
        Me.DataTable59.TableName = "tableFMtoPES"
        '
        'DataColumn5854
        '
        Me.DataColumn5854.ColumnName = "Column1"
        '
        'DataColumn5855
        '
        Me.DataColumn5855.ColumnName = "Column2"
        '
        'DataColumn5856
        '
        Me.DataColumn5856.ColumnName = "Column3"
        '
        'DataColumn5857
        '
        Me.DataColumn5857.ColumnName = "Column4"
        '
        'DataColumn5858
        '
        Me.DataColumn5858.ColumnName = "Column5"
        '
        'DataColumn5859
        '
        Me.DataColumn5859.ColumnName = "Column6"
        '
        'DataColumn5860
        '
        Me.DataColumn5860.ColumnName = "Column7"
        '
        'DataColumn5861
        '
        Me.DataColumn5861.ColumnName = "Column8"
        '
        'DataColumn5862
        '
        Me.DataColumn5862.ColumnName = "Column9"
        '
        'DataColumn5863
        '
        Me.DataColumn5863.ColumnName = "Column10"
        '
        'DataColumn5864
        '
        Me.DataColumn5864.ColumnName = "Column11"
        '
        'DataColumn5865
        '
        Me.DataColumn5865.ColumnName = "Column12"
        '
        'DataColumn5866
        '
        Me.DataColumn5866.ColumnName = "Column13"
        '
        'DataColumn5867
        '
        Me.DataColumn5867.ColumnName = "Column14"
        '
        'DataColumn5868
        '
        Me.DataColumn5868.ColumnName = "Column15"
        '
        'DataColumn5869
        '
        Me.DataColumn5869.ColumnName = "Column16"
        '
        'DataColumn5870
        '
        Me.DataColumn5870.ColumnName = "Column17"
        '
        'DataColumn5871
        '
        Me.DataColumn5871.ColumnName = "Column18"
        '
        'DataColumn5872
        '
        Me.DataColumn5872.ColumnName = "Column19"
        '
        'DataColumn5873
        '
        Me.DataColumn5873.ColumnName = "Column20"
        '
        'DataColumn5874
        '
        Me.DataColumn5874.ColumnName = "Column21"
        '
        'DataColumn5875
        '
        Me.DataColumn5875.ColumnName = "Column22"
        '
        'Table_Boots_2014
        '
        Me.Table_Boots_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5876, Me.DataColumn5877, Me.DataColumn5878, Me.DataColumn5879, Me.DataColumn5880, Me.DataColumn5881, Me.DataColumn5882, Me.DataColumn5883, Me.DataColumn5884, Me.DataColumn5885, Me.DataColumn5886, Me.DataColumn5887, Me.DataColumn5888})
        Me.Table_Boots_2014.TableName = "Table_Boots_2014"
        '
        'DataColumn5876
        '
        Me.DataColumn5876.ColumnName = "ID"
        '
        'DataColumn5877
        '
        Me.DataColumn5877.ColumnName = "Name"
        '
        'DataColumn5878
        '
        Me.DataColumn5878.ColumnName = "Shot_Power"
        Me.DataColumn5878.DataType = GetType(Short)
        '
        'DataColumn5879
        '
        Me.DataColumn5879.ColumnName = "Shot_Accuracy"
        Me.DataColumn5879.DataType = GetType(Short)
        '
        'DataColumn5880
        '
        Me.DataColumn5880.ColumnName = "Acceleration"
        Me.DataColumn5880.DataType = GetType(Short)
        '
        'DataColumn5881
        '
        Me.DataColumn5881.ColumnName = "Top_Speed"
        Me.DataColumn5881.DataType = GetType(Short)
        '
        'DataColumn5882
        '
        Me.DataColumn5882.ColumnName = "Swerve"
        Me.DataColumn5882.DataType = GetType(Short)
        '
        'DataColumn5883
        '
        Me.DataColumn5883.ColumnName = "Material"
        '
        'DataColumn5884
        '
        Me.DataColumn5884.ColumnName = "Color"
        '
        'DataColumn5885
        '
        Me.DataColumn5885.ColumnName = "Order"
        Me.DataColumn5885.DataType = GetType(UInt16)
        '
        'DataColumn5886
        '
        Me.DataColumn5886.ColumnName = "Index"
        Me.DataColumn5886.DataType = GetType(Short)
        '
        'DataColumn5887
        '
        Me.DataColumn5887.ColumnName = "Brand"
        '
        'DataColumn5888
        '
        Me.DataColumn5888.ColumnName = "Location"
        Me.DataColumn5888.DataType = GetType(UInt16)
        '
        'Table_Balls_2014
        '
        Me.Table_Balls_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5889, Me.DataColumn5890, Me.DataColumn5891, Me.DataColumn5892, Me.DataColumn5893, Me.DataColumn5894, Me.DataColumn5895, Me.DataColumn5896, Me.DataColumn5897, Me.DataColumn3695})
        Me.Table_Balls_2014.TableName = "Table_Balls_2014"
        '
        'DataColumn5889
        '
        Me.DataColumn5889.ColumnName = "ID"
        Me.DataColumn5889.DataType = GetType(UInt16)
        '
        'DataColumn5890
        '
        Me.DataColumn5890.ColumnName = "Nom"
        '
        'DataColumn5891
        '
        Me.DataColumn5891.ColumnName = "Brand"
        '
        'DataColumn5892
        '
        Me.DataColumn5892.ColumnName = "Index"
        Me.DataColumn5892.DataType = GetType(Short)
        '
        'DataColumn5893
        '
        Me.DataColumn5893.ColumnName = "Visible"
        Me.DataColumn5893.DataType = GetType(Boolean)
        '
        'DataColumn5894
        '
        Me.DataColumn5894.ColumnName = "ID1"
        Me.DataColumn5894.DataType = GetType(Short)
        '
        'DataColumn5895
        '
        Me.DataColumn5895.ColumnName = "ID2"
        Me.DataColumn5895.DataType = GetType(Short)
        '
        'DataColumn5896
        '
        Me.DataColumn5896.ColumnName = "ID3"
        Me.DataColumn5896.DataType = GetType(Short)
        '
        'DataColumn5897
        '
        Me.DataColumn5897.ColumnName = "ID4"
        Me.DataColumn5897.DataType = GetType(Short)
        '
        'DataColumn3695
        '
        Me.DataColumn3695.ColumnName = "Order"
        Me.DataColumn3695.DataType = GetType(Short)
        '
        'Table_Kits_2014
        '
        Me.Table_Kits_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5898, Me.DataColumn5899, Me.DataColumn5900, Me.DataColumn5901})
        Me.Table_Kits_2014.TableName = "Table_Kits_2014"
        '
        'DataColumn5898
        '
        Me.DataColumn5898.ColumnName = "ID"
        Me.DataColumn5898.DataType = GetType(UInteger)
        '
        'DataColumn5899
        '
        Me.DataColumn5899.ColumnName = "Slot"
        '
        'DataColumn5900
        '
        Me.DataColumn5900.ColumnName = "Team"
        '
        'DataColumn5901
        '
        Me.DataColumn5901.ColumnName = "Index"
        Me.DataColumn5901.DataType = GetType(Short)
        '
        'Table_Teams_Manager_2014
        '
        Me.Table_Teams_Manager_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5902, Me.DataColumn5903, Me.DataColumn5904, Me.DataColumn5905, Me.DataColumn5906, Me.DataColumn5907, Me.DataColumn5908, Me.DataColumn5909, Me.DataColumn5910, Me.DataColumn5911})
        Me.Table_Teams_Manager_2014.TableName = "Table_Teams_Manager_2014"
        '
        'DataColumn5902
        '
        Me.DataColumn5902.ColumnName = "ID"
        Me.DataColumn5902.DataType = GetType(UInt16)
        '
        'DataColumn5903
        '
        Me.DataColumn5903.ColumnName = "Team"
        '
        'DataColumn5904
        '
        Me.DataColumn5904.ColumnName = "Country"
        Me.DataColumn5904.DataType = GetType(UInteger)
        '
        'DataColumn5905
        '
        Me.DataColumn5905.ColumnName = "Continent"
        Me.DataColumn5905.DataType = GetType(UInt16)
        '
        'DataColumn5906
        '
        Me.DataColumn5906.ColumnName = "License"
        Me.DataColumn5906.DataType = GetType(UInt16)
        '
        'DataColumn5907
        '
        Me.DataColumn5907.ColumnName = "Rank"
        Me.DataColumn5907.DataType = GetType(UInt16)
        '
        'DataColumn5908
        '
        Me.DataColumn5908.ColumnName = "Index"
        Me.DataColumn5908.DataType = GetType(UInteger)
        '
        'DataColumn5909
        '
        Me.DataColumn5909.ColumnName = "Stage"
        Me.DataColumn5909.DataType = GetType(Short)
        '
        'DataColumn5910
        '
        Me.DataColumn5910.ColumnName = "Winner_Of"
        Me.DataColumn5910.DataType = GetType(Short)
        '
        'DataColumn5911
        '
        Me.DataColumn5911.ColumnName = "Champion_Of"
        Me.DataColumn5911.DataType = GetType(Short)
        '
        'DataTable66
        '
        Me.DataTable66.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5912, Me.DataColumn5913, Me.DataColumn5914, Me.DataColumn5915, Me.DataColumn5916, Me.DataColumn5917, Me.DataColumn5918})
        Me.DataTable66.TableName = "Table_Teams_Location_2013"
        '
        'DataColumn5912
        '
        Me.DataColumn5912.ColumnName = "ID_Team"
        Me.DataColumn5912.DataType = GetType(UInt16)
        '
        'DataColumn5913
        '
        Me.DataColumn5913.ColumnName = "Map_Texture"
        Me.DataColumn5913.DataType = GetType(Short)
        '
        'DataColumn5914
        '
        Me.DataColumn5914.ColumnName = "Position_X"
        Me.DataColumn5914.DataType = GetType(UInt16)
        '
        'DataColumn5915
        '
        Me.DataColumn5915.ColumnName = "Position_Y"
        Me.DataColumn5915.DataType = GetType(UInt16)
        '
        'DataColumn5916
        '
        Me.DataColumn5916.ColumnName = "Position_X_After"
        Me.DataColumn5916.DataType = GetType(UInt16)
        '
        'DataColumn5917
        '
        Me.DataColumn5917.ColumnName = "Position_Y_After"
        Me.DataColumn5917.DataType = GetType(UInt16)
        '
        'DataColumn5918
        '
        Me.DataColumn5918.ColumnName = "Index"
        Me.DataColumn5918.DataType = GetType(Short)
        '
        'Table_Teams_DB_Datas_2014
        '
        Me.Table_Teams_DB_Datas_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5919, Me.DataColumn5920, Me.DataColumn5921})
        Me.Table_Teams_DB_Datas_2014.TableName = "Table_Teams_DB_Datas_2014"
        '
        'DataColumn5919
        '
        Me.DataColumn5919.ColumnName = "Block"
        Me.DataColumn5919.DataType = GetType(Short)
        '
        'DataColumn5920
        '
        Me.DataColumn5920.ColumnName = "Offset"
        Me.DataColumn5920.DataType = GetType(UInteger)
        '
        'DataColumn5921
        '
        Me.DataColumn5921.ColumnName = "Lenght"
        Me.DataColumn5921.DataType = GetType(UInteger)
        '
        'Table_Leagues_Structure_2014
        '
        Me.Table_Leagues_Structure_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5922, Me.DataColumn5923})
        Me.Table_Leagues_Structure_2014.TableName = "Table_Leagues_Structure_2014"
        '
        'DataColumn5922
        '
        Me.DataColumn5922.ColumnName = "ID"
        Me.DataColumn5922.DataType = GetType(Short)
        '
        'DataColumn5923
        '
        Me.DataColumn5923.ColumnName = "Name"

    End Sub

End Class
