Option Explicit On

Imports System.Data
Imports System
Imports PES2014Lib.PES6
Imports PelsaVan.CheckSum
Imports System.Drawing.Point
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports VB = Microsoft.VisualBasic

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        '
        'DataColumn3039
        '
        Me.DataColumn3039.ColumnName = "Name_USA"
        '
        'DataColumn3040
        '
        Me.DataColumn3040.ColumnName = "Name_Polish"
        '
        'DataColumn3041
        '
        Me.DataColumn3041.ColumnName = "Name_Portugues"
        '
        'DataColumn3042
        '
        Me.DataColumn3042.ColumnName = "Name_Mexican"
        '
        'DataColumn3043
        '
        Me.DataColumn3043.ColumnName = "Name_Russian"
        '
        'DataColumn3044
        '
        Me.DataColumn3044.ColumnName = "Name_Greek"
        '
        'DataColumn3045
        '
        Me.DataColumn3045.ColumnName = "Name_Swedish"
        '
        'DataColumn3046
        '
        Me.DataColumn3046.ColumnName = "Name_Dutch"
        '
        'DataColumn3047
        '
        Me.DataColumn3047.ColumnName = "Name_Brasilian"
        '
        'DataColumn3048
        '
        Me.DataColumn3048.ColumnName = "Name_Turkish"
        '
        'DataColumn3049
        '
        Me.DataColumn3049.ColumnName = "Name_Unk"
        '
        'DataColumn3050
        '
        Me.DataColumn3050.ColumnName = "Name_Arabic"
        '
        'DataColumn3051
        '
        Me.DataColumn3051.ColumnName = "Name_German"
        '
        'Table_Chants_2012_OF2
        '
        Me.Table_Chants_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2949, Me.DataColumn2950, Me.DataColumn2951, Me.DataColumn2952, Me.DataColumn2953})
        Me.Table_Chants_2012_OF2.TableName = "Table_Chants_2012_OF2"
        '
        'DataColumn2949
        '
        Me.DataColumn2949.ColumnName = "ID"
        '
        'DataColumn2950
        '
        Me.DataColumn2950.ColumnName = "Slot"
        '
        'DataColumn2951
        '
        Me.DataColumn2951.ColumnName = "DefaultTeam"
        '
        'DataColumn2952
        '
        Me.DataColumn2952.ColumnName = "Pattern_Slot"
        '
        'DataColumn2953
        '
        Me.DataColumn2953.ColumnName = "Pattern_Teams"
        '
        'Table_Logos_2012_OF2
        '
        Me.Table_Logos_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2954, Me.DataColumn2955, Me.DataColumn3092})
        Me.Table_Logos_2012_OF2.TableName = "Table_Logos_2012_OF2"
        '
        'DataColumn2954
        '
        Me.DataColumn2954.ColumnName = "ID"
        Me.DataColumn2954.DataType = GetType(Integer)
        '
        'DataColumn2955
        '
        Me.DataColumn2955.ColumnName = "Slot"
        Me.DataColumn2955.DataType = GetType(Short)
        '
        'DataColumn3092
        '
        Me.DataColumn3092.ColumnName = "Index"
        Me.DataColumn3092.DataType = GetType(Integer)
        '
        'Table_ID_Teams_2012_OF2
        '
        Me.Table_ID_Teams_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2961, Me.DataColumn2962, Me.DataColumn3093, Me.DataColumn3094, Me.DataColumn3095})
        Me.Table_ID_Teams_2012_OF2.TableName = "Table_ID_Teams_2012_OF2"
        '
        'DataColumn2961
        '
        Me.DataColumn2961.ColumnName = "ID"
        Me.DataColumn2961.DataType = GetType(Integer)
        '
        'DataColumn2962
        '
        Me.DataColumn2962.ColumnName = "Name"
        '
        'DataColumn3093
        '
        Me.DataColumn3093.ColumnName = "Index_Team"
        Me.DataColumn3093.DataType = GetType(Integer)
        '
        'DataColumn3094
        '
        Me.DataColumn3094.ColumnName = "Real_Name"
        '
        'DataColumn3095
        '
        Me.DataColumn3095.ColumnName = "Index"
        Me.DataColumn3095.DataType = GetType(Integer)
        '
        'Table_Callnames_2012_OF2
        '
        Me.Table_Callnames_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2964, Me.DataColumn2965, Me.DataColumn2966, Me.DataColumn2967, Me.DataColumn2968, Me.DataColumn2969, Me.DataColumn2970, Me.DataColumn2971, Me.DataColumn3086})
        Me.Table_Callnames_2012_OF2.TableName = "Table_Callnames_2012_OF2"
        '
        'DataColumn2964
        '
        Me.DataColumn2964.ColumnName = "Callname"
        '
        'DataColumn2965
        '
        Me.DataColumn2965.ColumnName = "Slot1"
        Me.DataColumn2965.DataType = GetType(UInteger)
        '
        'DataColumn2966
        '
        Me.DataColumn2966.ColumnName = "Slot2"
        Me.DataColumn2966.DataType = GetType(UInteger)
        '
        'DataColumn2967
        '
        Me.DataColumn2967.ColumnName = "Slot3"
        Me.DataColumn2967.DataType = GetType(UInteger)
        '
        'DataColumn2968
        '
        Me.DataColumn2968.ColumnName = "Slot4"
        Me.DataColumn2968.DataType = GetType(UInteger)
        '
        'DataColumn2969
        '
        Me.DataColumn2969.ColumnName = "Slot5"
        Me.DataColumn2969.DataType = GetType(UInteger)
        '
        'DataColumn2970
        '
        Me.DataColumn2970.ColumnName = "Slot6"
        Me.DataColumn2970.DataType = GetType(UInteger)
        '
        'DataColumn2971
        '
        Me.DataColumn2971.ColumnName = "ID"
        Me.DataColumn2971.DataType = GetType(UInteger)
        '
        'DataColumn3086
        '
        Me.DataColumn3086.ColumnName = "Index"
        Me.DataColumn3086.DataType = GetType(Short)
        '
        'Table_Kits_2012
        '
        Me.Table_Kits_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3012, Me.DataColumn3013, Me.DataColumn3014, Me.DataColumn3091})
        Me.Table_Kits_2012.TableName = "Table_Kits_2012"
        '
        'DataColumn3012
        '
        Me.DataColumn3012.ColumnName = "ID"
        Me.DataColumn3012.DataType = GetType(UInteger)
        '
        'DataColumn3013
        '
        Me.DataColumn3013.ColumnName = "Slot"
        '
        'DataColumn3014
        '
        Me.DataColumn3014.ColumnName = "Team"
        '
        'DataColumn3091
        '
        Me.DataColumn3091.ColumnName = "Index"
        Me.DataColumn3091.DataType = GetType(Short)
        '
        'Table_Teams_Manager_2012
        '
        Me.Table_Teams_Manager_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3015, Me.DataColumn3016, Me.DataColumn3017, Me.DataColumn3018, Me.DataColumn3019, Me.DataColumn3020, Me.DataColumn3021})
        Me.Table_Teams_Manager_2012.TableName = "Table_Teams_Manager_2012"
        '
        'DataColumn3015
        '
        Me.DataColumn3015.ColumnName = "ID"
        Me.DataColumn3015.DataType = GetType(UShort)
        '
        'DataColumn3016
        '
        Me.DataColumn3016.ColumnName = "Team"
        '
        'DataColumn3017
        '
        Me.DataColumn3017.ColumnName = "Country"
        Me.DataColumn3017.DataType = GetType(UInteger)
        '
        'DataColumn3018
        '
        Me.DataColumn3018.ColumnName = "Continent"
        Me.DataColumn3018.DataType = GetType(UShort)
        '
        'DataColumn3019
        '
        Me.DataColumn3019.ColumnName = "License"
        Me.DataColumn3019.DataType = GetType(UShort)
        '
        'DataColumn3020
        '
        Me.DataColumn3020.ColumnName = "Rank"
        Me.DataColumn3020.DataType = GetType(UShort)
        '
        'DataColumn3021
        '
        Me.DataColumn3021.ColumnName = "Index"
        Me.DataColumn3021.DataType = GetType(UInteger)
        '
        'Table_Teams_Location_2012_OF2
        '
        Me.Table_Teams_Location_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3022, Me.DataColumn3023, Me.DataColumn3024, Me.DataColumn3025, Me.DataColumn3026, Me.DataColumn3027, Me.DataColumn3028})
        Me.Table_Teams_Location_2012_OF2.TableName = "Table_Teams_Location_2012_OF2"
        '
        'DataColumn3022
        '
        Me.DataColumn3022.ColumnName = "ID_Team"
        Me.DataColumn3022.DataType = GetType(UShort)
        '
        'DataColumn3023
        '
        Me.DataColumn3023.ColumnName = "Map_Texture"
        Me.DataColumn3023.DataType = GetType(Short)
        '
        'DataColumn3024
        '
        Me.DataColumn3024.ColumnName = "Position_X"
        Me.DataColumn3024.DataType = GetType(UShort)
        '
        'DataColumn3025
        '
        Me.DataColumn3025.ColumnName = "Position_Y"
        Me.DataColumn3025.DataType = GetType(UShort)
        '
        'DataColumn3026
        '
        Me.DataColumn3026.ColumnName = "Position_X_After"
        Me.DataColumn3026.DataType = GetType(UShort)
        '
        'DataColumn3027
        '
        Me.DataColumn3027.ColumnName = "Position_Y_After"
        Me.DataColumn3027.DataType = GetType(UShort)
        '
        'DataColumn3028
        '
        Me.DataColumn3028.ColumnName = "Index"
        Me.DataColumn3028.DataType = GetType(Short)
        '
        'Table_Teams_DB_Datas_2012
        '
        Me.Table_Teams_DB_Datas_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3029, Me.DataColumn3030, Me.DataColumn3031})
        Me.Table_Teams_DB_Datas_2012.TableName = "Table_Teams_DB_Datas_2012"
        '
        'DataColumn3029
        '
        Me.DataColumn3029.ColumnName = "Block"
        Me.DataColumn3029.DataType = GetType(Short)
        '
        'DataColumn3030
        '
        Me.DataColumn3030.ColumnName = "Offset"
        Me.DataColumn3030.DataType = GetType(UInteger)
        '
        'DataColumn3031
        '
        Me.DataColumn3031.ColumnName = "Lenght"
        Me.DataColumn3031.DataType = GetType(UInteger)
        '
        'Table_Leagues_Structure_2012_OF2
        '
        Me.Table_Leagues_Structure_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3032, Me.DataColumn3033})
        Me.Table_Leagues_Structure_2012_OF2.TableName = "Table_Leagues_Structure_2012_OF2"
        '
        'DataColumn3032
        '
        Me.DataColumn3032.ColumnName = "ID"
        Me.DataColumn3032.DataType = GetType(Short)
        '
        'DataColumn3033
        '
        Me.DataColumn3033.ColumnName = "Name"
        '
        'Table_Formations_2012_OF2
        '
        Me.Table_Formations_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3087, Me.DataColumn3088, Me.DataColumn3433, Me.DataColumn3434, Me.DataColumn3435, Me.DataColumn3436, Me.DataColumn3437, Me.DataColumn3438, Me.DataColumn3439, Me.DataColumn3440, Me.DataColumn3441, Me.DataColumn4012, Me.DataColumn4013, Me.DataColumn4014, Me.DataColumn4015, Me.DataColumn4016, Me.DataColumn4017, Me.DataColumn4018, Me.DataColumn4019, Me.DataColumn4020, Me.DataColumn4021, Me.DataColumn4022, Me.DataColumn4023})
        Me.Table_Formations_2012_OF2.TableName = "Table_Formations_2012_OF2"
        '
        'DataColumn3087
        '
        Me.DataColumn3087.ColumnName = "Index"
        Me.DataColumn3087.DataType = GetType(Integer)
        '
        'DataColumn3088
        '
        Me.DataColumn3088.ColumnName = "ID"
        Me.DataColumn3088.DataType = GetType(UInteger)
        '
        'DataColumn3433
        '
        Me.DataColumn3433.ColumnName = "TeamName1"
        '
        'DataColumn3434
        '
        Me.DataColumn3434.ColumnName = "TeamName_French"
        '
        'DataColumn3435
        '
        Me.DataColumn3435.ColumnName = "TeamName_German"
        '
        'DataColumn3436
        '
        Me.DataColumn3436.ColumnName = "TeamName_Italian"
        '
        'DataColumn3437
        '
        Me.DataColumn3437.ColumnName = "TeamName_Spanish"
        '
        'DataColumn3438
        '
        Me.DataColumn3438.ColumnName = "TeamName_Japanese"
        '
        'DataColumn3439
        '
        Me.DataColumn3439.ColumnName = "TeamName_Korean"
        '
        'DataColumn3440
        '
        Me.DataColumn3440.ColumnName = "TeamName_Chinese"
        '
        'DataColumn3441
        '
        Me.DataColumn3441.ColumnName = "TeamName_USA"
        '
        'DataColumn4012
        '
        Me.DataColumn4012.ColumnName = "TeamName_Polish"
        '
        'DataColumn4013
        '
        Me.DataColumn4013.ColumnName = "TeamName_Portugues"
        '
        'DataColumn4014
        '
        Me.DataColumn4014.ColumnName = "TeamName_Mexican"
        '
        'DataColumn4015
        '
        Me.DataColumn4015.ColumnName = "TeamName_Russian"
        '
        'DataColumn4016
        '
        Me.DataColumn4016.ColumnName = "TeamName_Greek"
        '
        'DataColumn4017
        '
        Me.DataColumn4017.ColumnName = "TeamName_Swedish"
        '
        'DataColumn4018
        '
        Me.DataColumn4018.ColumnName = "TeamName_Dutch"
        '
        'DataColumn4019
        '
        Me.DataColumn4019.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn4020
        '
        Me.DataColumn4020.ColumnName = "TeamName_Turkish"
        '
        'DataColumn4021
        '
        Me.DataColumn4021.ColumnName = "TeamName_Unk"
        '
        'DataColumn4022
        '
        Me.DataColumn4022.ColumnName = "TeamName_Arabic"
        '
        'DataColumn4023
        '
        Me.DataColumn4023.ColumnName = "TeamAbrev"
        '
        'Table_Rosters_2012
        '
        Me.Table_Rosters_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3089, Me.DataColumn3090})
        Me.Table_Rosters_2012.TableName = "Table_Rosters_2012"
        '
        'DataColumn3089
        '
        Me.DataColumn3089.ColumnName = "Index"
        Me.DataColumn3089.DataType = GetType(Integer)
        '
        'DataColumn3090
        '
        Me.DataColumn3090.ColumnName = "ID"
        Me.DataColumn3090.DataType = GetType(UInteger)
        '
        'DataSet_OF_2008
        '
        Me.DataSet_OF_2008.DataSetName = "NewDataSet"
        Me.DataSet_OF_2008.Tables.AddRange(New System.Data.DataTable() {Me.Table_Players_2008, Me.Table_Teams_2008, Me.TableFormationTmp_2008, Me.TableFormationListPlayer_2008, Me.TableNationalite_2008})
        '
        'Table_Players_2008
        '
        Me.Table_Players_2008.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3113, Me.DataColumn3114, Me.DataColumn3115, Me.DataColumn3116, Me.DataColumn3117, Me.DataColumn3118, Me.DataColumn3119, Me.DataColumn3120, Me.DataColumn3121, Me.DataColumn3122, Me.DataColumn3123, Me.DataColumn3124, Me.DataColumn3125, Me.DataColumn3126, Me.DataColumn3127, Me.DataColumn3128, Me.DataColumn3129, Me.DataColumn3130, Me.DataColumn3131, Me.DataColumn3132, Me.DataColumn3133, Me.DataColumn3134, Me.DataColumn3135, Me.DataColumn3136, Me.DataColumn3137, Me.DataColumn3138, Me.DataColumn3139, Me.DataColumn3140, Me.DataColumn3141, Me.DataColumn3142, Me.DataColumn3143, Me.DataColumn3144, Me.DataColumn3145, Me.DataColumn3146, Me.DataColumn3147, Me.DataColumn3148, Me.DataColumn3149, Me.DataColumn3150, Me.DataColumn3151, Me.DataColumn3152, Me.DataColumn3153, Me.DataColumn3154, Me.DataColumn3155, Me.DataColumn3156, Me.DataColumn3157, Me.DataColumn3158, Me.DataColumn3159, Me.DataColumn3160, Me.DataColumn3161, Me.DataColumn3162, Me.DataColumn3163, Me.DataColumn3164, Me.DataColumn3165, Me.DataColumn3166, Me.DataColumn3167, Me.DataColumn3168, Me.DataColumn3169, Me.DataColumn3170, Me.DataColumn3171, Me.DataColumn3172, Me.DataColumn3173, Me.DataColumn3174, Me.DataColumn3175, Me.DataColumn3176, Me.DataColumn3177, Me.DataColumn3178, Me.DataColumn3179, Me.DataColumn3180, Me.DataColumn3181, Me.DataColumn3182, Me.DataColumn3183, Me.DataColumn3184, Me.DataColumn3185, Me.DataColumn3186, Me.DataColumn3187, Me.DataColumn3188, Me.DataColumn3189, Me.DataColumn3190, Me.DataColumn3191, Me.DataColumn3192, Me.DataColumn3193, Me.DataColumn3194, Me.DataColumn3195, Me.DataColumn3196, Me.DataColumn3197, Me.DataColumn3198, Me.DataColumn3199, Me.DataColumn3200, Me.DataColumn3201, Me.DataColumn3202, Me.DataColumn3203, Me.DataColumn3204, Me.DataColumn3205, Me.DataColumn3206, Me.DataColumn3207, Me.DataColumn3208, Me.DataColumn3209, Me.DataColumn3210, Me.DataColumn3211, Me.DataColumn3212, Me.DataColumn3213, Me.DataColumn3214, Me.DataColumn3215, Me.DataColumn3216, Me.DataColumn3217, Me.DataColumn3218, Me.DataColumn3219, Me.DataColumn3220, Me.DataColumn3221, Me.DataColumn3222, Me.DataColumn3223, Me.DataColumn3224, Me.DataColumn3225, Me.DataColumn3226, Me.DataColumn3227, Me.DataColumn3228, Me.DataColumn3229, Me.DataColumn3230, Me.DataColumn3231, Me.DataColumn3232, Me.DataColumn3233, Me.DataColumn3234, Me.DataColumn3235, Me.DataColumn3236, Me.DataColumn3237, Me.DataColumn3238, Me.DataColumn3239, Me.DataColumn3240, Me.DataColumn3241, Me.DataColumn3242, Me.DataColumn3243, Me.DataColumn3244, Me.DataColumn3245, Me.DataColumn3246, Me.DataColumn3247})
        Me.Table_Players_2008.TableName = "Table_Players_2008"
        '
        'DataColumn3113
        '
        Me.DataColumn3113.ColumnName = "Index"
        Me.DataColumn3113.DataType = GetType(Integer)
        '
        'DataColumn3114
        '
        Me.DataColumn3114.ColumnName = "PlayerID"
        Me.DataColumn3114.DataType = GetType(Integer)
        '
        'DataColumn3115
        '
        Me.DataColumn3115.ColumnName = "Nom"
        '
        'DataColumn3116
        '
        Me.DataColumn3116.ColumnName = "NomDos"
        '
        'DataColumn3117
        '
        Me.DataColumn3117.ColumnName = "Commentaire"
        '
        'DataColumn3118
        '
        Me.DataColumn3118.ColumnName = "EspacementLettre"
        Me.DataColumn3118.DataType = GetType(Integer)
        '
        'DataColumn3119
        '
        Me.DataColumn3119.ColumnName = "Nationalite"
        '
        'DataColumn3120
        '
        Me.DataColumn3120.ColumnName = "Age"
        Me.DataColumn3120.DataType = GetType(Integer)
        '
        'DataColumn3121
        '
        Me.DataColumn3121.ColumnName = "PiedFort"
        '
        'DataColumn3122
        '
        Me.DataColumn3122.ColumnName = "Taille"
        Me.DataColumn3122.DataType = GetType(Integer)
        '
        'DataColumn3123
        '
        Me.DataColumn3123.ColumnName = "Poids"
        Me.DataColumn3123.DataType = GetType(Integer)
        '
        'DataColumn3124
        '
        Me.DataColumn3124.ColumnName = "Typedeprogression"
        Me.DataColumn3124.DataType = GetType(Integer)
        '
        'DataColumn3125
        '
        Me.DataColumn3125.ColumnName = "MouvDribble"
        Me.DataColumn3125.DataType = GetType(Short)
        '
        'DataColumn3126
        '
        Me.DataColumn3126.ColumnName = "CoupFranc"
        Me.DataColumn3126.DataType = GetType(Short)
        '
        'DataColumn3127
        '
        Me.DataColumn3127.ColumnName = "Degagement"
        Me.DataColumn3127.DataType = GetType(Short)
        '
        'DataColumn3128
        '
        Me.DataColumn3128.ColumnName = "TirauBut"
        Me.DataColumn3128.DataType = GetType(Short)
        '
        'DataColumn3129
        '
        Me.DataColumn3129.ColumnName = "DanseapresBut1"
        Me.DataColumn3129.DataType = GetType(Short)
        '
        'DataColumn3130
        '
        Me.DataColumn3130.ColumnName = "DanseapresBut2"
        Me.DataColumn3130.DataType = GetType(Short)
        '
        'DataColumn3131
        '
        Me.DataColumn3131.ColumnName = "Coteprefere"
        '
        'DataColumn3132
        '
        Me.DataColumn3132.ColumnName = "Positionenregistree"
        '
        'DataColumn3133
        '
        Me.DataColumn3133.ColumnName = "AV"
        Me.DataColumn3133.DataType = GetType(Boolean)
        '
        'DataColumn3134
        '
        Me.DataColumn3134.ColumnName = "SA"
        Me.DataColumn3134.DataType = GetType(Boolean)
        '
        'DataColumn3135
        '
        Me.DataColumn3135.ColumnName = "AI"
        Me.DataColumn3135.DataType = GetType(Boolean)
        '
        'DataColumn3136
        '
        Me.DataColumn3136.ColumnName = "MO"
        Me.DataColumn3136.DataType = GetType(Boolean)
        '
        'DataColumn3137
        '
        Me.DataColumn3137.ColumnName = "ML"
        Me.DataColumn3137.DataType = GetType(Boolean)
        '
        'DataColumn3138
        '
        Me.DataColumn3138.ColumnName = "MC"
        Me.DataColumn3138.DataType = GetType(Boolean)
        '
        'DataColumn3139
        '
        Me.DataColumn3139.ColumnName = "AL"
        Me.DataColumn3139.DataType = GetType(Boolean)
        '
        'DataColumn3140
        '
        Me.DataColumn3140.ColumnName = "MdF"
        Me.DataColumn3140.DataType = GetType(Boolean)
        '
        'DataColumn3141
        '
        Me.DataColumn3141.ColumnName = "AR"
        Me.DataColumn3141.DataType = GetType(Boolean)
        '
        'DataColumn3142
        '
        Me.DataColumn3142.ColumnName = "SAC"
        Me.DataColumn3142.DataType = GetType(Boolean)
        '
        'DataColumn3143
        '
        Me.DataColumn3143.ColumnName = "LAC"
        Me.DataColumn3143.DataType = GetType(Boolean)
        '
        'DataColumn3144
        '
        Me.DataColumn3144.ColumnName = "GB"
        Me.DataColumn3144.DataType = GetType(Boolean)
        '
        'DataColumn3145
        '
        Me.DataColumn3145.ColumnName = "Attaque"
        Me.DataColumn3145.DataType = GetType(Integer)
        '
        'DataColumn3146
        '
        Me.DataColumn3146.ColumnName = "Defense"
        Me.DataColumn3146.DataType = GetType(Integer)
        '
        'DataColumn3147
        '
        Me.DataColumn3147.ColumnName = "Equilibre"
        Me.DataColumn3147.DataType = GetType(Integer)
        '
        'DataColumn3148
        '
        Me.DataColumn3148.ColumnName = "ConditionPhysique"
        Me.DataColumn3148.DataType = GetType(Integer)
        '
        'DataColumn3149
        '
        Me.DataColumn3149.ColumnName = "Vitessemaximum"
        Me.DataColumn3149.DataType = GetType(Integer)
        '
        'DataColumn3150
        '
        Me.DataColumn3150.ColumnName = "Acceleration"
        Me.DataColumn3150.DataType = GetType(Integer)
        '
        'DataColumn3151
        '
        Me.DataColumn3151.ColumnName = "Reaction"
        Me.DataColumn3151.DataType = GetType(Integer)
        '
        'DataColumn3152
        '
        Me.DataColumn3152.ColumnName = "Agilite"
        Me.DataColumn3152.DataType = GetType(Integer)
        '
        'DataColumn3153
        '
        Me.DataColumn3153.ColumnName = "PrDribble"
        Me.DataColumn3153.DataType = GetType(Integer)
        '
        'DataColumn3154
        '
        Me.DataColumn3154.ColumnName = "VtDribble"
        Me.DataColumn3154.DataType = GetType(Integer)
        '
        'DataColumn3155
        '
        Me.DataColumn3155.ColumnName = "PrPasseCourte"
        Me.DataColumn3155.DataType = GetType(Integer)
        '
        'DataColumn3156
        '
        Me.DataColumn3156.ColumnName = "VtPasseCourte"
        Me.DataColumn3156.DataType = GetType(Integer)
        '
        'DataColumn3157
        '
        Me.DataColumn3157.ColumnName = "PrPasseLongue"
        Me.DataColumn3157.DataType = GetType(Integer)
        '
        'DataColumn3158
        '
        Me.DataColumn3158.ColumnName = "VtPasseLongue"
        Me.DataColumn3158.DataType = GetType(Integer)
        '
        'DataColumn3159
        '
        Me.DataColumn3159.ColumnName = "PrecisionTir"
        Me.DataColumn3159.DataType = GetType(Integer)
        '
        'DataColumn3160
        '
        Me.DataColumn3160.ColumnName = "PuissanceTir"
        Me.DataColumn3160.DataType = GetType(Integer)
        '
        'DataColumn3161
        '
        Me.DataColumn3161.ColumnName = "TechniqueTir"
        Me.DataColumn3161.DataType = GetType(Integer)
        '
        'DataColumn3162
        '
        Me.DataColumn3162.ColumnName = "PrecisionCF"
        Me.DataColumn3162.DataType = GetType(Integer)
        '
        'DataColumn3163
        '
        Me.DataColumn3163.ColumnName = "Effet"
        Me.DataColumn3163.DataType = GetType(Integer)
        '
        'DataColumn3164
        '
        Me.DataColumn3164.ColumnName = "Tete"
        Me.DataColumn3164.DataType = GetType(Integer)
        '
        'DataColumn3165
        '
        Me.DataColumn3165.ColumnName = "Detente"
        Me.DataColumn3165.DataType = GetType(Integer)
        '
        'DataColumn3166
        '
        Me.DataColumn3166.ColumnName = "Technique"
        Me.DataColumn3166.DataType = GetType(Integer)
        '
        'DataColumn3167
        '
        Me.DataColumn3167.ColumnName = "Agressivite"
        Me.DataColumn3167.DataType = GetType(Integer)
        '
        'DataColumn3168
        '
        Me.DataColumn3168.ColumnName = "Mental"
        Me.DataColumn3168.DataType = GetType(Integer)
        '
        'DataColumn3169
        '
        Me.DataColumn3169.ColumnName = "TechniqueGardien"
        Me.DataColumn3169.DataType = GetType(Integer)
        '
        'DataColumn3170
        '
        Me.DataColumn3170.ColumnName = "Jeud'Equipe"
        Me.DataColumn3170.DataType = GetType(Integer)
        '
        'DataColumn3171
        '
        Me.DataColumn3171.ColumnName = "Endurance"
        Me.DataColumn3171.DataType = GetType(Integer)
        '
        'DataColumn3172
        '
        Me.DataColumn3172.ColumnName = "PrPiedFaible"
        Me.DataColumn3172.DataType = GetType(Integer)
        '
        'DataColumn3173
        '
        Me.DataColumn3173.ColumnName = "FrPiedFaible"
        Me.DataColumn3173.DataType = GetType(Integer)
        '
        'DataColumn3174
        '
        Me.DataColumn3174.ColumnName = "FrequenceBlessure"
        '
        'DataColumn3175
        '
        Me.DataColumn3175.ColumnName = "Dribble"
        Me.DataColumn3175.DataType = GetType(Boolean)
        '
        'DataColumn3176
        '
        Me.DataColumn3176.ColumnName = "Garderleballonendribble"
        Me.DataColumn3176.DataType = GetType(Boolean)
        '
        'DataColumn3177
        '
        Me.DataColumn3177.ColumnName = "Placement"
        Me.DataColumn3177.DataType = GetType(Boolean)
        '
        'DataColumn3178
        '
        Me.DataColumn3178.ColumnName = "Reflexe"
        Me.DataColumn3178.DataType = GetType(Boolean)
        '
        'DataColumn3179
        '
        Me.DataColumn3179.ColumnName = "Leader"
        Me.DataColumn3179.DataType = GetType(Boolean)
        '
        'DataColumn3180
        '
        Me.DataColumn3180.ColumnName = "Passeur"
        Me.DataColumn3180.DataType = GetType(Boolean)
        '
        'DataColumn3181
        '
        Me.DataColumn3181.ColumnName = "Buteur"
        Me.DataColumn3181.DataType = GetType(Boolean)
        '
        'DataColumn3182
        '
        Me.DataColumn3182.ColumnName = "Buteur1contre1"
        Me.DataColumn3182.DataType = GetType(Boolean)
        '
        'DataColumn3183
        '
        Me.DataColumn3183.ColumnName = "JoueurdePointe"
        Me.DataColumn3183.DataType = GetType(Boolean)
        '
        'DataColumn3184
        '
        Me.DataColumn3184.ColumnName = "Lignes"
        Me.DataColumn3184.DataType = GetType(Boolean)
        '
        'DataColumn3185
        '
        Me.DataColumn3185.ColumnName = "Tiraucentre"
        Me.DataColumn3185.DataType = GetType(Boolean)
        '
        'DataColumn3186
        '
        Me.DataColumn3186.ColumnName = "Cote"
        Me.DataColumn3186.DataType = GetType(Boolean)
        '
        'DataColumn3187
        '
        Me.DataColumn3187.ColumnName = "Centre"
        Me.DataColumn3187.DataType = GetType(Boolean)
        '
        'DataColumn3188
        '
        Me.DataColumn3188.ColumnName = "Penalty"
        Me.DataColumn3188.DataType = GetType(Boolean)
        '
        'DataColumn3189
        '
        Me.DataColumn3189.ColumnName = "PassesansControle"
        Me.DataColumn3189.DataType = GetType(Boolean)
        '
        'DataColumn3190
        '
        Me.DataColumn3190.ColumnName = "Exterieur"
        Me.DataColumn3190.DataType = GetType(Boolean)
        '
        'DataColumn3191
        '
        Me.DataColumn3191.ColumnName = "Marquage"
        Me.DataColumn3191.DataType = GetType(Boolean)
        '
        'DataColumn3192
        '
        Me.DataColumn3192.ColumnName = "TacleGlisse"
        Me.DataColumn3192.DataType = GetType(Boolean)
        '
        'DataColumn3193
        '
        Me.DataColumn3193.ColumnName = "Couverture"
        Me.DataColumn3193.DataType = GetType(Boolean)
        '
        'DataColumn3194
        '
        Me.DataColumn3194.ColumnName = "DefenseenLigne"
        Me.DataColumn3194.DataType = GetType(Boolean)
        '
        'DataColumn3195
        '
        Me.DataColumn3195.ColumnName = "GardiensurPenalty"
        Me.DataColumn3195.DataType = GetType(Boolean)
        '
        'DataColumn3196
        '
        Me.DataColumn3196.ColumnName = "Gardien1contre1"
        Me.DataColumn3196.DataType = GetType(Boolean)
        '
        'DataColumn3197
        '
        Me.DataColumn3197.ColumnName = "ToucheLongue"
        Me.DataColumn3197.DataType = GetType(Boolean)
        '
        'DataColumn3198
        '
        Me.DataColumn3198.ColumnName = "SelNat"
        Me.DataColumn3198.DataType = GetType(Integer)
        '
        'DataColumn3199
        '
        Me.DataColumn3199.ColumnName = "Team"
        Me.DataColumn3199.DataType = GetType(Integer)
        '
        'DataColumn3200
        '
        Me.DataColumn3200.ColumnName = "Other"
        Me.DataColumn3200.DataType = GetType(Integer)
        '
        'DataColumn3201
        '
        Me.DataColumn3201.ColumnName = "FreePlayers"
        Me.DataColumn3201.DataType = GetType(Short)
        '
        'DataColumn3202
        '
        Me.DataColumn3202.ColumnName = "NumeroSelNat"
        '
        'DataColumn3203
        '
        Me.DataColumn3203.ColumnName = "NumeroClub"
        '
        'DataColumn3204
        '
        Me.DataColumn3204.ColumnName = "Other2"
        Me.DataColumn3204.DataType = GetType(Integer)
        '
        'DataColumn3205
        '
        Me.DataColumn3205.ColumnName = "Boots"
        Me.DataColumn3205.DataType = GetType(Integer)
        '
        'DataColumn3206
        '
        Me.DataColumn3206.ColumnName = "Gloves"
        Me.DataColumn3206.DataType = GetType(Boolean)
        '
        'DataColumn3207
        '
        Me.DataColumn3207.ColumnName = "FaceSlot"
        Me.DataColumn3207.DataType = GetType(Integer)
        '
        'DataColumn3208
        '
        Me.DataColumn3208.ColumnName = "HairSlot"
        Me.DataColumn3208.DataType = GetType(Integer)
        '
        'DataColumn3209
        '
        Me.DataColumn3209.ColumnName = "Activation"
        '
        'DataColumn3210
        '
        Me.DataColumn3210.ColumnName = "LinkingFace"
        Me.DataColumn3210.DataType = GetType(Boolean)
        '
        'DataColumn3211
        '
        Me.DataColumn3211.ColumnName = "LinkingHair"
        Me.DataColumn3211.DataType = GetType(Boolean)
        '
        'DataColumn3212
        '
        Me.DataColumn3212.ColumnName = "FaceMode"
        '
        'DataColumn3213
        '
        Me.DataColumn3213.ColumnName = "CRonaldoDribble"
        Me.DataColumn3213.DataType = GetType(Boolean)
        '
        'DataColumn3214
        '
        Me.DataColumn3214.ColumnName = "FlipFlapDribble"
        Me.DataColumn3214.DataType = GetType(Boolean)
        '
        'DataColumn3215
        '
        Me.DataColumn3215.ColumnName = "PlayerType"
        '
        'DataColumn3216
        '
        Me.DataColumn3216.ColumnName = "FBR"
        Me.DataColumn3216.DataType = GetType(Boolean)
        '
        'DataColumn3217
        '
        Me.DataColumn3217.ColumnName = "CFBR"
        Me.DataColumn3217.DataType = GetType(Integer)
        '
        'DataColumn3218
        '
        Me.DataColumn3218.ColumnName = "FBL"
        Me.DataColumn3218.DataType = GetType(Boolean)
        '
        'DataColumn3219
        '
        Me.DataColumn3219.ColumnName = "CFBL"
        Me.DataColumn3219.DataType = GetType(Integer)
        '
        'DataColumn3220
        '
        Me.DataColumn3220.ColumnName = "WBR"
        Me.DataColumn3220.DataType = GetType(Boolean)
        '
        'DataColumn3221
        '
        Me.DataColumn3221.ColumnName = "CWBR"
        Me.DataColumn3221.DataType = GetType(Integer)
        '
        'DataColumn3222
        '
        Me.DataColumn3222.ColumnName = "WBL"
        Me.DataColumn3222.DataType = GetType(Boolean)
        '
        'DataColumn3223
        '
        Me.DataColumn3223.ColumnName = "CWBL"
        Me.DataColumn3223.DataType = GetType(Integer)
        '
        'DataColumn3224
        '
        Me.DataColumn3224.ColumnName = "UnderShort"
        Me.DataColumn3224.DataType = GetType(Boolean)
        '
        'DataColumn3225
        '
        Me.DataColumn3225.ColumnName = "ColorUnderShort"
        Me.DataColumn3225.DataType = GetType(Integer)
        '
        'DataColumn3226
        '
        Me.DataColumn3226.ColumnName = "Tape"
        Me.DataColumn3226.DataType = GetType(Boolean)
        '
        'DataColumn3227
        '
        Me.DataColumn3227.ColumnName = "UniformSocks"
        Me.DataColumn3227.DataType = GetType(Integer)
        '
        'DataColumn3228
        '
        Me.DataColumn3228.ColumnName = "UniformSleeves"
        Me.DataColumn3228.DataType = GetType(Integer)
        '
        'DataColumn3229
        '
        Me.DataColumn3229.ColumnName = "NeckLength"
        Me.DataColumn3229.DataType = GetType(Integer)
        '
        'DataColumn3230
        '
        Me.DataColumn3230.ColumnName = "NeckWidth"
        Me.DataColumn3230.DataType = GetType(Integer)
        '
        'DataColumn3231
        '
        Me.DataColumn3231.ColumnName = "ShoulderHeight"
        Me.DataColumn3231.DataType = GetType(Integer)
        '
        'DataColumn3232
        '
        Me.DataColumn3232.ColumnName = "ShoulderWidth"
        Me.DataColumn3232.DataType = GetType(Integer)
        '
        'DataColumn3233
        '
        Me.DataColumn3233.ColumnName = "Chest"
        Me.DataColumn3233.DataType = GetType(Integer)
        '
        'DataColumn3234
        '
        Me.DataColumn3234.ColumnName = "Waist"
        Me.DataColumn3234.DataType = GetType(Integer)
        '
        'DataColumn3235
        '
        Me.DataColumn3235.ColumnName = "Arm"
        Me.DataColumn3235.DataType = GetType(Integer)
        '
        'DataColumn3236
        '
        Me.DataColumn3236.ColumnName = "LegCirc"
        Me.DataColumn3236.DataType = GetType(Integer)
        '
        'DataColumn3237
        '
        Me.DataColumn3237.ColumnName = "Calf"
        Me.DataColumn3237.DataType = GetType(Integer)
        '
        'DataColumn3238
        '
        Me.DataColumn3238.ColumnName = "LegLength"
        Me.DataColumn3238.DataType = GetType(Integer)
        '
        'DataColumn3239
        '
        Me.DataColumn3239.ColumnName = "HeadLength"
        Me.DataColumn3239.DataType = GetType(Integer)
        '
        'DataColumn3240
        '
        Me.DataColumn3240.ColumnName = "HeadWidth"
        Me.DataColumn3240.DataType = GetType(Integer)
        '
        'DataColumn3241
        '
        Me.DataColumn3241.ColumnName = "HeadDepth"
        Me.DataColumn3241.DataType = GetType(Integer)
        '
        'DataColumn3242
        '
        Me.DataColumn3242.ColumnName = "SkinColor"
        Me.DataColumn3242.DataType = GetType(Integer)
        '
        'DataColumn3243
        '
        Me.DataColumn3243.ColumnName = "SkinTexture"
        Me.DataColumn3243.DataType = GetType(Integer)
        '
        'DataColumn3244
        '
        Me.DataColumn3244.ColumnName = "FaceKitserver"
        '
        'DataColumn3245
        '
        Me.DataColumn3245.ColumnName = "HairKitserver"
        '
        'DataColumn3246
        '
        Me.DataColumn3246.ColumnName = "BootKitserver"
        '
        'DataColumn3247
        '
        Me.DataColumn3247.ColumnName = "ActiveCallname"
        Me.DataColumn3247.DataType = GetType(Boolean)
        '
        'Table_Teams_2008
        '
        Me.Table_Teams_2008.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3248, Me.DataColumn3249, Me.DataColumn3250, Me.DataColumn3251, Me.DataColumn3252, Me.DataColumn3253, Me.DataColumn3254, Me.DataColumn3255, Me.DataColumn3256, Me.DataColumn3257, Me.DataColumn3258, Me.DataColumn3259, Me.DataColumn3260, Me.DataColumn3261, Me.DataColumn3262, Me.DataColumn3263, Me.DataColumn3264, Me.DataColumn3265, Me.DataColumn3266, Me.DataColumn3267, Me.DataColumn3268, Me.DataColumn3269, Me.DataColumn3270, Me.DataColumn3271, Me.DataColumn3272, Me.DataColumn3273, Me.DataColumn3530})
        Me.Table_Teams_2008.TableName = "Table_Teams_2008"
        '
        'DataColumn3248
        '
        Me.DataColumn3248.ColumnName = "IDTeam"
        Me.DataColumn3248.DataType = GetType(Integer)
        '
        'DataColumn3249
        '
        Me.DataColumn3249.ColumnName = "TeamName1"
        '
        'DataColumn3250
        '
        Me.DataColumn3250.ColumnName = "TeamName2"
        '
        'DataColumn3251
        '
        Me.DataColumn3251.ColumnName = "TeamAbrev"
        '
        'DataColumn3252
        '
        Me.DataColumn3252.ColumnName = "Stadium"
        Me.DataColumn3252.DataType = GetType(Integer)
        '
        'DataColumn3253
        '
        Me.DataColumn3253.ColumnName = "Chants"
        Me.DataColumn3253.DataType = GetType(Short)
        '
        'DataColumn3254
        '
        Me.DataColumn3254.ColumnName = "Flags"
        Me.DataColumn3254.DataType = GetType(Short)
        '
        'DataColumn3255
        '
        Me.DataColumn3255.ColumnName = "SlotFlag"
        Me.DataColumn3255.DataType = GetType(Short)
        '
        'DataColumn3256
        '
        Me.DataColumn3256.ColumnName = "ActivChant"
        Me.DataColumn3256.DataType = GetType(Boolean)
        '
        'DataColumn3257
        '
        Me.DataColumn3257.ColumnName = "Color1"
        '
        'DataColumn3258
        '
        Me.DataColumn3258.ColumnName = "Color2"
        '
        'DataColumn3259
        '
        Me.DataColumn3259.ColumnName = "Color3"
        '
        'DataColumn3260
        '
        Me.DataColumn3260.ColumnName = "ColorFlag"
        '
        'DataColumn3261
        '
        Me.DataColumn3261.ColumnName = "HomeStadium"
        '
        'DataColumn3262
        '
        Me.DataColumn3262.ColumnName = "Built"
        '
        'DataColumn3263
        '
        Me.DataColumn3263.ColumnName = "Capacity"
        '
        'DataColumn3264
        '
        Me.DataColumn3264.ColumnName = "City"
        '
        'DataColumn3265
        '
        Me.DataColumn3265.ColumnName = "HomeBall"
        '
        'DataColumn3266
        '
        Me.DataColumn3266.ColumnName = "GKHomeLoc"
        Me.DataColumn3266.DataType = GetType(Short)
        '
        'DataColumn3267
        '
        Me.DataColumn3267.ColumnName = "GKAwayLoc"
        Me.DataColumn3267.DataType = GetType(Short)
        '
        'DataColumn3268
        '
        Me.DataColumn3268.ColumnName = "PlHomeLoc"
        Me.DataColumn3268.DataType = GetType(Short)
        '
        'DataColumn3269
        '
        Me.DataColumn3269.ColumnName = "PlAwayLoc"
        Me.DataColumn3269.DataType = GetType(Short)
        '
        'DataColumn3270
        '
        Me.DataColumn3270.ColumnName = "ActivGKHome"
        Me.DataColumn3270.DataType = GetType(Boolean)
        '
        'DataColumn3271
        '
        Me.DataColumn3271.ColumnName = "ActivGKAway"
        Me.DataColumn3271.DataType = GetType(Boolean)
        '
        'DataColumn3272
        '
        Me.DataColumn3272.ColumnName = "ActivPlHOme"
        Me.DataColumn3272.DataType = GetType(Boolean)
        '
        'DataColumn3273
        '
        Me.DataColumn3273.ColumnName = "ActivPlAway"
        Me.DataColumn3273.DataType = GetType(Boolean)
        '
        'DataColumn3530
        '
        Me.DataColumn3530.ColumnName = "Index"
        Me.DataColumn3530.DataType = GetType(Integer)
        '
        'TableFormationTmp_2008
        '
        Me.TableFormationTmp_2008.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3274, Me.DataColumn3275, Me.DataColumn3276, Me.DataColumn3277, Me.DataColumn3278, Me.DataColumn3279, Me.DataColumn3280, Me.DataColumn3281, Me.DataColumn3282, Me.DataColumn3283, Me.DataColumn3284, Me.DataColumn3285, Me.DataColumn3286, Me.DataColumn3287, Me.DataColumn3288, Me.DataColumn3289, Me.DataColumn3290, Me.DataColumn3291, Me.DataColumn3292, Me.DataColumn3293, Me.DataColumn3294, Me.DataColumn3295, Me.DataColumn3296, Me.DataColumn3297, Me.DataColumn3298, Me.DataColumn3299, Me.DataColumn3300, Me.DataColumn3301, Me.DataColumn3302, Me.DataColumn3303, Me.DataColumn3304, Me.DataColumn3305, Me.DataColumn3306, Me.DataColumn3307, Me.DataColumn3308, Me.DataColumn3309, Me.DataColumn3310, Me.DataColumn3311, Me.DataColumn3312, Me.DataColumn3313, Me.DataColumn3314, Me.DataColumn3315, Me.DataColumn3316, Me.DataColumn3317, Me.DataColumn3318, Me.DataColumn3319, Me.DataColumn3320, Me.DataColumn3321, Me.DataColumn3322, Me.DataColumn3323, Me.DataColumn3324, Me.DataColumn3325, Me.DataColumn3326, Me.DataColumn3327, Me.DataColumn3328})
        Me.TableFormationTmp_2008.TableName = "TableFormationTmp_2008"
        '
        'DataColumn3274
        '
        Me.DataColumn3274.ColumnName = "Nom"
        '
        'DataColumn3275
        '
        Me.DataColumn3275.ColumnName = "N°"
        '
        'DataColumn3276
        '
        Me.DataColumn3276.ColumnName = "IDJoueur"
        '
        'DataColumn3277
        '
        Me.DataColumn3277.ColumnName = "Index"
        '
        'DataColumn3278
        '
        Me.DataColumn3278.ColumnName = "IDLigne"
        '
        'DataColumn3279
        '
        Me.DataColumn3279.ColumnName = "PositionEnre"
        '
        'DataColumn3280
        '
        Me.DataColumn3280.ColumnName = "PlayerPositionX"
        Me.DataColumn3280.DataType = GetType(Short)
        '
        'DataColumn3281
        '
        Me.DataColumn3281.ColumnName = "PlayerPositionY"
        Me.DataColumn3281.DataType = GetType(Short)
        '
        'DataColumn3282
        '
        Me.DataColumn3282.ColumnName = "PlayerPosition"
        Me.DataColumn3282.DataType = GetType(Short)
        '
        'DataColumn3283
        '
        Me.DataColumn3283.ColumnName = "AttackArrow"
        Me.DataColumn3283.DataType = GetType(Short)
        '
        'DataColumn3284
        '
        Me.DataColumn3284.ColumnName = "Defence"
        Me.DataColumn3284.DataType = GetType(Short)
        '
        'DataColumn3285
        '
        Me.DataColumn3285.ColumnName = "Marking"
        Me.DataColumn3285.DataType = GetType(Short)
        '
        'DataColumn3286
        '
        Me.DataColumn3286.ColumnName = "PlayerPositionXPA"
        Me.DataColumn3286.DataType = GetType(Short)
        '
        'DataColumn3287
        '
        Me.DataColumn3287.ColumnName = "PlayerPositionYPA"
        Me.DataColumn3287.DataType = GetType(Short)
        '
        'DataColumn3288
        '
        Me.DataColumn3288.ColumnName = "PlayerPositionPA"
        Me.DataColumn3288.DataType = GetType(Short)
        '
        'DataColumn3289
        '
        Me.DataColumn3289.ColumnName = "AttackArrowPA"
        Me.DataColumn3289.DataType = GetType(Short)
        '
        'DataColumn3290
        '
        Me.DataColumn3290.ColumnName = "DefencePA"
        Me.DataColumn3290.DataType = GetType(Short)
        '
        'DataColumn3291
        '
        Me.DataColumn3291.ColumnName = "MarkingPA"
        Me.DataColumn3291.DataType = GetType(Short)
        '
        'DataColumn3292
        '
        Me.DataColumn3292.ColumnName = "PlayerPositionXPB"
        Me.DataColumn3292.DataType = GetType(Short)
        '
        'DataColumn3293
        '
        Me.DataColumn3293.ColumnName = "PlayerPositionYPB"
        Me.DataColumn3293.DataType = GetType(Short)
        '
        'DataColumn3294
        '
        Me.DataColumn3294.ColumnName = "PlayerPositionPB"
        Me.DataColumn3294.DataType = GetType(Short)
        '
        'DataColumn3295
        '
        Me.DataColumn3295.ColumnName = "AttackArrowPB"
        Me.DataColumn3295.DataType = GetType(Short)
        '
        'DataColumn3296
        '
        Me.DataColumn3296.ColumnName = "DefencePB"
        Me.DataColumn3296.DataType = GetType(Short)
        '
        'DataColumn3297
        '
        Me.DataColumn3297.ColumnName = "MarkingPB"
        Me.DataColumn3297.DataType = GetType(Short)
        '
        'DataColumn3298
        '
        Me.DataColumn3298.ColumnName = "FKL"
        Me.DataColumn3298.DataType = GetType(Short)
        '
        'DataColumn3299
        '
        Me.DataColumn3299.ColumnName = "FKS"
        Me.DataColumn3299.DataType = GetType(Short)
        '
        'DataColumn3300
        '
        Me.DataColumn3300.ColumnName = "FK2"
        Me.DataColumn3300.DataType = GetType(Short)
        '
        'DataColumn3301
        '
        Me.DataColumn3301.ColumnName = "CKL"
        Me.DataColumn3301.DataType = GetType(Short)
        '
        'DataColumn3302
        '
        Me.DataColumn3302.ColumnName = "CKR"
        Me.DataColumn3302.DataType = GetType(Short)
        '
        'DataColumn3303
        '
        Me.DataColumn3303.ColumnName = "Pen"
        Me.DataColumn3303.DataType = GetType(Short)
        '
        'DataColumn3304
        '
        Me.DataColumn3304.ColumnName = "Cap"
        Me.DataColumn3304.DataType = GetType(Short)
        '
        'DataColumn3305
        '
        Me.DataColumn3305.ColumnName = "GamePlanB"
        Me.DataColumn3305.DataType = GetType(Short)
        '
        'DataColumn3306
        '
        Me.DataColumn3306.ColumnName = "GamePlanA"
        Me.DataColumn3306.DataType = GetType(Short)
        '
        'DataColumn3307
        '
        Me.DataColumn3307.ColumnName = "GamePlanX"
        Me.DataColumn3307.DataType = GetType(Short)
        '
        'DataColumn3308
        '
        Me.DataColumn3308.ColumnName = "GamePlanY"
        Me.DataColumn3308.DataType = GetType(Short)
        '
        'DataColumn3309
        '
        Me.DataColumn3309.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn3309.DataType = GetType(Short)
        '
        'DataColumn3310
        '
        Me.DataColumn3310.ColumnName = "ModifierPlanJeu"
        Me.DataColumn3310.DataType = GetType(Short)
        '
        'DataColumn3311
        '
        Me.DataColumn3311.ColumnName = "ChgtAD"
        Me.DataColumn3311.DataType = GetType(Short)
        '
        'DataColumn3312
        '
        Me.DataColumn3312.ColumnName = "LigneArriereN"
        Me.DataColumn3312.DataType = GetType(Short)
        '
        'DataColumn3313
        '
        Me.DataColumn3313.ColumnName = "HorsJeuN"
        Me.DataColumn3313.DataType = GetType(Short)
        '
        'DataColumn3314
        '
        Me.DataColumn3314.ColumnName = "LigneArriereA"
        Me.DataColumn3314.DataType = GetType(Short)
        '
        'DataColumn3315
        '
        Me.DataColumn3315.ColumnName = "HorsJeuA"
        Me.DataColumn3315.DataType = GetType(Short)
        '
        'DataColumn3316
        '
        Me.DataColumn3316.ColumnName = "LigneArriereB"
        Me.DataColumn3316.DataType = GetType(Short)
        '
        'DataColumn3317
        '
        Me.DataColumn3317.ColumnName = "HorsJeuB"
        Me.DataColumn3317.DataType = GetType(Short)
        '
        'DataColumn3318
        '
        Me.DataColumn3318.ColumnName = "OverlapCB"
        Me.DataColumn3318.DataType = GetType(Short)
        '
        'DataColumn3319
        '
        Me.DataColumn3319.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn3319.DataType = GetType(Short)
        '
        'DataColumn3320
        '
        Me.DataColumn3320.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn3320.DataType = GetType(Short)
        '
        'DataColumn3321
        '
        Me.DataColumn3321.ColumnName = "PlayerSupport"
        Me.DataColumn3321.DataType = GetType(Short)
        '
        'DataColumn3322
        '
        Me.DataColumn3322.ColumnName = "SupportRange"
        Me.DataColumn3322.DataType = GetType(Short)
        '
        'DataColumn3323
        '
        Me.DataColumn3323.ColumnName = "PositionSwitch"
        Me.DataColumn3323.DataType = GetType(Short)
        '
        'DataColumn3324
        '
        Me.DataColumn3324.ColumnName = "AttackingStyle"
        Me.DataColumn3324.DataType = GetType(Short)
        '
        'DataColumn3325
        '
        Me.DataColumn3325.ColumnName = "Pressing"
        Me.DataColumn3325.DataType = GetType(Short)
        '
        'DataColumn3326
        '
        Me.DataColumn3326.ColumnName = "DefensiveLine"
        Me.DataColumn3326.DataType = GetType(Short)
        '
        'DataColumn3327
        '
        Me.DataColumn3327.ColumnName = "Compactness"
        Me.DataColumn3327.DataType = GetType(Short)
        '
        'DataColumn3328
        '
        Me.DataColumn3328.ColumnName = "DefensiveStrategy"
        Me.DataColumn3328.DataType = GetType(Short)
        '
        'TableFormationListPlayer_2008
        '
        Me.TableFormationListPlayer_2008.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3376, Me.DataColumn3377, Me.DataColumn3378, Me.DataColumn3379})
        Me.TableFormationListPlayer_2008.TableName = "TableFormationListPlayer_2008"
        '
        'DataColumn3376
        '
        Me.DataColumn3376.ColumnName = "IDJoueur"
        '
        'DataColumn3377
        '
        Me.DataColumn3377.ColumnName = "Index"
        '
        'DataColumn3378
        '
        Me.DataColumn3378.ColumnName = "IDLigne"
        '
        'DataColumn3379
        '
        Me.DataColumn3379.ColumnName = "N°"
        '
        'TableNationalite_2008
        '
        Me.TableNationalite_2008.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3380, Me.DataColumn3381})
        Me.TableNationalite_2008.TableName = "TableNationalite_2008"
        '
        'DataColumn3380
        '
        Me.DataColumn3380.ColumnName = "ID"
        '
        'DataColumn3381
        '
        Me.DataColumn3381.ColumnName = "Nationalite"
        '
        'DataSet_OF_2013
        '
        Me.DataSet_OF_2013.DataSetName = "NewDataset"
        Me.DataSet_OF_2013.Tables.AddRange(New System.Data.DataTable() {Me.TableFormationTmp_2013, Me.Table_Stadiums_2013, Me.Table_Leagues_2013, Me.Table_Players_2013, Me.Table_Teams_2013, Me.TableFormationTmp1_2013, Me.TableFormationTmp2_2013, Me.TableFormationListPlayer_2013, Me.Table_Nationalites_2013, Me.Table_Chants_2013, Me.Table_Logos_2013, Me.Table_PES_Players_Database_2013, Me.Table_ID_Teams_2013, Me.DataTable61, Me.Table_Callnames_2013, Me.DataTable63, Me.Table_Boots_2013, Me.Table_Balls_2013, Me.Table_Kits_2013, Me.Table_Teams_Manager_2013, Me.Table_Teams_Location_2013, Me.Table_Teams_DB_Datas_2013, Me.Table_Leagues_Structure_2013, Me.Table_Formations_2013, Me.Table_Rosters_2013, Me.Table_CL_Kits_2013, Me.Table_PES_Teams_Database_2013})
        '
        'TableFormationTmp_2013
        '
        Me.TableFormationTmp_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4055, Me.DataColumn4056, Me.DataColumn4057, Me.DataColumn4058, Me.DataColumn4059, Me.DataColumn4060, Me.DataColumn4061, Me.DataColumn4062, Me.DataColumn4063, Me.DataColumn4064, Me.DataColumn4065, Me.DataColumn4066, Me.DataColumn4067, Me.DataColumn4068, Me.DataColumn4069, Me.DataColumn4096, Me.DataColumn4099, Me.DataColumn4100, Me.DataColumn4070, Me.DataColumn4071, Me.DataColumn4072})
        Me.TableFormationTmp_2013.TableName = "TableFormationTmp_2013"
        '
        'DataColumn4055
        '
        Me.DataColumn4055.ColumnName = "Nom"
        '
        'DataColumn4056
        '
        Me.DataColumn4056.ColumnName = "N°"
        Me.DataColumn4056.DataType = GetType(Short)
        '
        'DataColumn4057
        '
        Me.DataColumn4057.ColumnName = "IDJoueur"
        Me.DataColumn4057.DataType = GetType(UInteger)
        '
        'DataColumn4058
        '
        Me.DataColumn4058.ColumnName = "Index"
        Me.DataColumn4058.DataType = GetType(Short)
        '
        'DataColumn4059
        '
        Me.DataColumn4059.ColumnName = "IDLigne"
        Me.DataColumn4059.DataType = GetType(Short)
        '
        'DataColumn4060
        '
        Me.DataColumn4060.ColumnName = "PositionEnre"
        '
        'DataColumn4061
        '
        Me.DataColumn4061.ColumnName = "PlayerPositionX_PT1"
        Me.DataColumn4061.DataType = GetType(Short)
        '
        'DataColumn4062
        '
        Me.DataColumn4062.Caption = "PlayerPositionY_PT1"
        Me.DataColumn4062.ColumnName = "PlayerPositionY_PT1"
        Me.DataColumn4062.DataType = GetType(Short)
        '
        'DataColumn4063
        '
        Me.DataColumn4063.ColumnName = "PlayerPosition_PT1"
        Me.DataColumn4063.DataType = GetType(Short)
        '
        'DataColumn4064
        '
        Me.DataColumn4064.ColumnName = "PlayerPositionX_PT2"
        Me.DataColumn4064.DataType = GetType(Short)
        '
        'DataColumn4065
        '
        Me.DataColumn4065.ColumnName = "PlayerPositionY_PT2"
        Me.DataColumn4065.DataType = GetType(Short)
        '
        'DataColumn4066
        '
        Me.DataColumn4066.ColumnName = "PlayerPosition_PT2"
        Me.DataColumn4066.DataType = GetType(Short)
        '
        'DataColumn4067
        '
        Me.DataColumn4067.ColumnName = "PlayerPositionX_PT3"
        Me.DataColumn4067.DataType = GetType(Short)
        '
        'DataColumn4068
        '
        Me.DataColumn4068.ColumnName = "PlayerPositionY_PT3"
        Me.DataColumn4068.DataType = GetType(Short)
        '
        'DataColumn4069
        '
        Me.DataColumn4069.ColumnName = "PlayerPosition_PT3"
        Me.DataColumn4069.DataType = GetType(Short)
        '
        'DataColumn4096
        '
        Me.DataColumn4096.ColumnName = "PlayerOrder"
        Me.DataColumn4096.DataType = GetType(Short)
        '
        'DataColumn4099
        '
        Me.DataColumn4099.ColumnName = "RelinkID"
        '
        'DataColumn4100
        '
        Me.DataColumn4100.ColumnName = "ActivCL"
        '
        'DataColumn4070
        '
        Me.DataColumn4070.ColumnName = "PlayerPositionX_PT4"
        Me.DataColumn4070.DataType = GetType(Short)
        '
        'DataColumn4071
        '
        Me.DataColumn4071.ColumnName = "PlayerPositionY_PT4"
        Me.DataColumn4071.DataType = GetType(Short)
        '
        'DataColumn4072
        '
        Me.DataColumn4072.ColumnName = "PlayerPosition_PT4"
        Me.DataColumn4072.DataType = GetType(Short)
        '
        'Table_Stadiums_2013
        '
        Me.Table_Stadiums_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4125, Me.DataColumn4126, Me.DataColumn4127, Me.DataColumn4128, Me.DataColumn4129, Me.DataColumn4130, Me.DataColumn4131, Me.DataColumn4150, Me.DataColumn4151, Me.DataColumn4152, Me.DataColumn4159, Me.DataColumn4160, Me.DataColumn4161, Me.DataColumn4162, Me.DataColumn4163})
        Me.Table_Stadiums_2013.TableName = "Table_Stadiums_2013"
        '
        'DataColumn4125
        '
        Me.DataColumn4125.ColumnName = "Nom"
        '
        'DataColumn4126
        '
        Me.DataColumn4126.ColumnName = "ID"
        Me.DataColumn4126.DataType = GetType(Short)
        '
        'DataColumn4127
        '
        Me.DataColumn4127.ColumnName = "Construction"
        Me.DataColumn4127.DataType = GetType(UInteger)
        '
        'DataColumn4128
        '
        Me.DataColumn4128.ColumnName = "Seats"
        Me.DataColumn4128.DataType = GetType(UInteger)
        '
        'DataColumn4129
        '
        Me.DataColumn4129.ColumnName = "Order"
        '
        'DataColumn4130
        '
        Me.DataColumn4130.ColumnName = "Default_Name"
        '
        'DataColumn4131
        '
        Me.DataColumn4131.ColumnName = "Byte_01"
        Me.DataColumn4131.DataType = GetType(Short)
        '
        'DataColumn4150
        '
        Me.DataColumn4150.ColumnName = "Byte_02"
        Me.DataColumn4150.DataType = GetType(Short)
        '
        'DataColumn4151
        '
        Me.DataColumn4151.ColumnName = "Byte_03"
        Me.DataColumn4151.DataType = GetType(Short)
        '
        'DataColumn4152
        '
        Me.DataColumn4152.ColumnName = "Byte_04"
        Me.DataColumn4152.DataType = GetType(Short)
        '
        'DataColumn4159
        '
        Me.DataColumn4159.ColumnName = "Index"
        Me.DataColumn4159.DataType = GetType(Short)
        '
        'DataColumn4160
        '
        Me.DataColumn4160.ColumnName = "Fake"
        Me.DataColumn4160.DataType = GetType(Boolean)
        '
        'DataColumn4161
        '
        Me.DataColumn4161.ColumnName = "Continent"
        '
        'DataColumn4162
        '
        Me.DataColumn4162.ColumnName = "Country"
        '
        'DataColumn4163
        '
        Me.DataColumn4163.ColumnName = "City"
        '
        'Table_Leagues_2013
        '
        Me.Table_Leagues_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4164, Me.DataColumn4165, Me.DataColumn4166, Me.DataColumn4167, Me.DataColumn4168, Me.DataColumn4169, Me.DataColumn4170, Me.DataColumn4171, Me.DataColumn4172, Me.DataColumn4173, Me.DataColumn4174, Me.DataColumn4175, Me.DataColumn4176, Me.DataColumn4177, Me.DataColumn4178, Me.DataColumn4076})
        Me.Table_Leagues_2013.TableName = "Table_Leagues_2013"
        '
        'DataColumn4164
        '
        Me.DataColumn4164.ColumnName = "Nom"
        '
        'DataColumn4165
        '
        Me.DataColumn4165.ColumnName = "Activation"
        Me.DataColumn4165.DataType = GetType(Boolean)
        '
        'DataColumn4166
        '
        Me.DataColumn4166.ColumnName = "ID_Logo"
        Me.DataColumn4166.DataType = GetType(Short)
        '
        'DataColumn4167
        '
        Me.DataColumn4167.ColumnName = "Activ_Logo"
        Me.DataColumn4167.DataType = GetType(Short)
        '
        'DataColumn4168
        '
        Me.DataColumn4168.ColumnName = "Badge"
        Me.DataColumn4168.DataType = GetType(Short)
        '
        'DataColumn4169
        '
        Me.DataColumn4169.ColumnName = "Standing_Ranking"
        Me.DataColumn4169.DataType = GetType(Short)
        '
        'DataColumn4170
        '
        Me.DataColumn4170.ColumnName = "Cards_Collected"
        Me.DataColumn4170.DataType = GetType(Short)
        '
        'DataColumn4171
        '
        Me.DataColumn4171.ColumnName = "Ball_Type"
        Me.DataColumn4171.DataType = GetType(Short)
        '
        'DataColumn4172
        '
        Me.DataColumn4172.ColumnName = "Cup_Match"
        Me.DataColumn4172.DataType = GetType(Boolean)
        '
        'DataColumn4173
        '
        Me.DataColumn4173.ColumnName = "Group_Name"
        Me.DataColumn4173.DataType = GetType(Short)
        '
        'DataColumn4174
        '
        Me.DataColumn4174.ColumnName = "Name1"
        '
        'DataColumn4175
        '
        Me.DataColumn4175.ColumnName = "Index"
        Me.DataColumn4175.DataType = GetType(Short)
        '
        'DataColumn4176
        '
        Me.DataColumn4176.ColumnName = "ID"
        Me.DataColumn4176.DataType = GetType(Short)
        '
        'DataColumn4177
        '
        Me.DataColumn4177.ColumnName = "Default_Name"
        '
        'DataColumn4178
        '
        Me.DataColumn4178.ColumnName = "Real_Name"
        '
        'DataColumn4076
        '
        Me.DataColumn4076.ColumnName = "Emblems_Slots"
        Me.DataColumn4076.DataType = GetType(Short)
        '
        'Table_Players_2013
        '
        Me.Table_Players_2013.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4179, Me.DataColumn4180, Me.DataColumn4181, Me.DataColumn4182, Me.DataColumn4183, Me.DataColumn4184, Me.DataColumn4185, Me.DataColumn4186, Me.DataColumn4187, Me.DataColumn4188, Me.DataColumn4189, Me.DataColumn4190, Me.DataColumn4191, Me.DataColumn4192, Me.DataColumn4193, Me.DataColumn4194, Me.DataColumn4195, Me.DataColumn4196, Me.DataColumn4197, Me.DataColumn4198, Me.DataColumn4199, Me.DataColumn4200, Me.DataColumn4201, Me.DataColumn4202, Me.DataColumn4203, Me.DataColumn4204, Me.DataColumn4205, Me.DataColumn4206, Me.DataColumn4207, Me.DataColumn4208, Me.DataColumn4209, Me.DataColumn4210, Me.DataColumn4211, Me.DataColumn4212, Me.DataColumn4213, Me.DataColumn4214, Me.DataColumn4215, Me.DataColumn4216, Me.DataColumn4217, Me.DataColumn4218, Me.DataColumn4219, Me.DataColumn4220, Me.DataColumn4221, Me.DataColumn4222, Me.DataColumn4223, Me.DataColumn4224, Me.DataColumn4225, Me.DataColumn4226, Me.DataColumn4227, Me.DataColumn4228, Me.DataColumn4229, Me.DataColumn4230, Me.DataColumn4231, Me.DataColumn4232, Me.DataColumn4233, Me.DataColumn4234, Me.DataColumn4235, Me.DataColumn4236, Me.DataColumn4237, Me.DataColumn4238, Me.DataColumn4239, Me.DataColumn4240, Me.DataColumn4241, Me.DataColumn4242, Me.DataColumn4243, Me.DataColumn4244, Me.DataColumn4245, Me.DataColumn4246, Me.DataColumn4247, Me.DataColumn4248, Me.DataColumn4249, Me.DataColumn4250, Me.DataColumn4251, Me.DataColumn4252, Me.DataColumn4253, Me.DataColumn4254, Me.DataColumn4255, Me.DataColumn4256, Me.DataColumn4257, Me.DataColumn4258, Me.DataColumn4259, Me.DataColumn4260, Me.DataColumn4261, Me.DataColumn4262, Me.DataColumn4263, Me.DataColumn4264, Me.DataColumn4265, Me.DataColumn4266, Me.DataColumn4267, Me.DataColumn4268, Me.DataColumn4269, Me.DataColumn4270, Me.DataColumn4271, Me.DataColumn4272, Me.DataColumn4273, Me.DataColumn4274, Me.DataColumn4275, Me.DataColumn4276, Me.DataColumn4277, Me.DataColumn4278, Me.DataColumn4279, Me.DataColumn4280, Me.DataColumn4281, Me.DataColumn4282, Me.DataColumn4283, Me.DataColumn4284, Me.DataColumn4285, Me.DataColumn4286, Me.DataColumn4287, Me.DataColumn4288, Me.DataColumn4289, Me.DataColumn4290, Me.DataColumn4291, Me.DataColumn4292, Me.DataColumn4293, Me.DataColumn4294, Me.DataColumn4295, Me.DataColumn4296, Me.DataColumn4297, Me.DataColumn4298, Me.DataColumn4299, Me.DataColumn4300, Me.DataColumn4301, Me.DataColumn4302, Me.DataColumn4303, Me.DataColumn4304, Me.DataColumn4305, Me.DataColumn4306, Me.DataColumn4307, Me.DataColumn4308, Me.DataColumn4309, Me.DataColumn4310, Me.DataColumn4311, Me.DataColumn4312, Me.DataColumn4313, Me.DataColumn4314, Me.DataColumn4315, Me.DataColumn4316, Me.DataColumn4317, Me.DataColumn4318, Me.DataColumn4319, Me.DataColumn4320, Me.DataColumn4321, Me.DataColumn4322, Me.DataColumn4323, Me.DataColumn4324, Me.DataColumn4325, Me.DataColumn4326, Me.DataColumn4327, Me.DataColumn4328, Me.DataColumn4329, Me.DataColumn4330, Me.DataColumn4331, Me.DataColumn4332, Me.DataColumn4333, Me.DataColumn4334, Me.DataColumn4335, Me.DataColumn4336, Me.DataColumn4337, Me.DataColumn4338, Me.DataColumn4339, Me.DataColumn4340, Me.DataColumn4341, Me.DataColumn4342, Me.DataColumn4343, Me.DataColumn4344, Me.DataColumn4345, Me.DataColumn4346, Me.DataColumn4347, Me.DataColumn4348, Me.DataColumn4349, Me.DataColumn4350, Me.DataColumn4351, Me.DataColumn4352, Me.DataColumn4353, Me.DataColumn4354, Me.DataColumn4355, Me.DataColumn4356, Me.DataColumn4357, Me.DataColumn4358, Me.DataColumn4359, Me.DataColumn4360, Me.DataColumn4361, Me.DataColumn4362, Me.DataColumn4363, Me.DataColumn4364, Me.DataColumn4365, Me.DataColumn4366, Me.DataColumn4367, Me.DataColumn4368, Me.DataColumn4369, Me.DataColumn4370, Me.DataColumn4371, Me.DataColumn4372, Me.DataColumn4373, Me.DataColumn4374, Me.DataColumn4375, Me.DataColumn4376, Me.DataColumn4377, Me.DataColumn4378, Me.DataColumn4379, Me.DataColumn4380, Me.DataColumn4381, Me.DataColumn4382, Me.DataColumn4383, Me.DataColumn4384, Me.DataColumn4385, Me.DataColumn4386, Me.DataColumn4387, Me.DataColumn4388, Me.DataColumn4389, Me.DataColumn4390, Me.DataColumn4391, Me.DataColumn4392, Me.DataColumn4393, Me.DataColumn4394, Me.DataColumn4395, Me.DataColumn4396, Me.DataColumn4397, Me.DataColumn4398, Me.DataColumn4399, Me.DataColumn4400, Me.DataColumn4401, Me.DataColumn4402, Me.DataColumn4403, Me.DataColumn4404, Me.DataColumn4405, Me.DataColumn4406, Me.DataColumn4407, Me.DataColumn4408, Me.DataColumn4409, Me.DataColumn4410, Me.DataColumn4411, Me.DataColumn4412, Me.DataColumn4413, Me.DataColumn4414, Me.DataColumn4415, Me.DataColumn4416, Me.DataColumn4417, Me.DataColumn4418, Me.DataColumn4419, Me.DataColumn4420, Me.DataColumn4421, Me.DataColumn4422, Me.DataColumn4423, Me.DataColumn4424, Me.DataColumn4425, Me.DataColumn4426, Me.DataColumn4427, Me.DataColumn4428, Me.DataColumn4429, Me.DataColumn4430, Me.DataColumn4431, Me.DataColumn4432, Me.DataColumn4433, Me.DataColumn4434, Me.DataColumn4435, Me.DataColumn4436, Me.DataColumn4437, Me.DataColumn4438, Me.DataColumn4439, Me.DataColumn4440, Me.DataColumn4441, Me.DataColumn4442, Me.DataColumn4443, Me.DataColumn4444, Me.DataColumn4445, Me.DataColumn4446, Me.DataColumn4447, Me.DataColumn4448, Me.DataColumn4449, Me.DataColumn4450, Me.DataColumn4451, Me.DataColumn4452, Me.DataColumn4077, Me.DataColumn3542})
        Me.Table_Players_2013.TableName = "Table_Players_2013"
        '
        'DataColumn4179
        '
        Me.DataColumn4179.ColumnName = "Index"
        Me.DataColumn4179.DataType = GetType(Integer)
        '
        'DataColumn4180
        '
        Me.DataColumn4180.ColumnName = "PlayerID"
        Me.DataColumn4180.DataType = GetType(UInteger)
        '
        'DataColumn4181
        '
        Me.DataColumn4181.ColumnName = "Nom"
        '
        'DataColumn4182
        '
        Me.DataColumn4182.ColumnName = "NomDos"
        '
        'DataColumn4183
        '
        Me.DataColumn4183.ColumnName = "Commentaire"
        Me.DataColumn4183.DataType = GetType(UInteger)
        '
        'DataColumn4184
        '
        Me.DataColumn4184.ColumnName = "EspacementLettre"
        Me.DataColumn4184.DataType = GetType(Integer)
        '
        'DataColumn4185
        '
        Me.DataColumn4185.ColumnName = "Nationalite"
        Me.DataColumn4185.DataType = GetType(UShort)
        '
        'DataColumn4186
        '
        Me.DataColumn4186.ColumnName = "Age"
        Me.DataColumn4186.DataType = GetType(Integer)
        '
        'DataColumn4187
        '
        Me.DataColumn4187.ColumnName = "PiedFort"
        '
        'DataColumn4188
        '
        Me.DataColumn4188.ColumnName = "Taille"
        Me.DataColumn4188.DataType = GetType(Integer)
        '
        'DataColumn4189
        '
        Me.DataColumn4189.ColumnName = "Poids"
        Me.DataColumn4189.DataType = GetType(Integer)
        '
        'DataColumn4190
        '
        Me.DataColumn4190.ColumnName = "Typedeprogression"
        Me.DataColumn4190.DataType = GetType(Integer)
        '
        'DataColumn4191
        '
        Me.DataColumn4191.ColumnName = "MouvDribble"
        Me.DataColumn4191.DataType = GetType(Short)
        '
        'DataColumn4192
        '
        Me.DataColumn4192.ColumnName = "CoupFranc"
        Me.DataColumn4192.DataType = GetType(Short)
        '
        'DataColumn4193
        '
        Me.DataColumn4193.ColumnName = "Degagement"
        Me.DataColumn4193.DataType = GetType(Short)
        '
        'DataColumn4194
        '
        Me.DataColumn4194.ColumnName = "TirauBut"
        Me.DataColumn4194.DataType = GetType(Short)
        '
        'DataColumn4195
        '
        Me.DataColumn4195.ColumnName = "DanseapresBut1"
        Me.DataColumn4195.DataType = GetType(Short)
        '
        'DataColumn4196
        '
        Me.DataColumn4196.ColumnName = "DanseapresBut2"
        Me.DataColumn4196.DataType = GetType(Short)
        '
        'DataColumn4197
        '
        Me.DataColumn4197.ColumnName = "Coteprefere"
        '
        'DataColumn4198
        '
        Me.DataColumn4198.ColumnName = "Positionenregistree"
        '
        'DataColumn4199
        '
        Me.DataColumn4199.ColumnName = "SS"
        Me.DataColumn4199.DataType = GetType(Boolean)
        '
        'DataColumn4200
        '
        Me.DataColumn4200.ColumnName = "RWF"
        Me.DataColumn4200.DataType = GetType(Boolean)
        '
        'DataColumn4201
        '
        Me.DataColumn4201.ColumnName = "LMF"
        Me.DataColumn4201.DataType = GetType(Boolean)
        '
        'DataColumn4202
        '
        Me.DataColumn4202.ColumnName = "DMF"
        Me.DataColumn4202.DataType = GetType(Boolean)
        '
        'DataColumn4203
        '
        Me.DataColumn4203.ColumnName = "CMF"
        Me.DataColumn4203.DataType = GetType(Boolean)
        '
        'DataColumn4204
        '
        Me.DataColumn4204.ColumnName = "AMF"
        Me.DataColumn4204.DataType = GetType(Boolean)
        '
        'DataColumn4205
        '
        Me.DataColumn4205.ColumnName = "RMF"
        Me.DataColumn4205.DataType = GetType(Boolean)
        '
        'DataColumn4206
        '
        Me.DataColumn4206.ColumnName = "LB"
        Me.DataColumn4206.DataType = GetType(Boolean)
        '
        'DataColumn4207
        '
        Me.DataColumn4207.ColumnName = "SW"
        Me.DataColumn4207.DataType = GetType(Boolean)
        '
        'DataColumn4208
        '
        Me.DataColumn4208.ColumnName = "CB"
        Me.DataColumn4208.DataType = GetType(Boolean)
        '
        'DataColumn4209
        '
        Me.DataColumn4209.ColumnName = "RB"
        Me.DataColumn4209.DataType = GetType(Boolean)
        '
        'DataColumn4210
        '
        Me.DataColumn4210.ColumnName = "GK"
        Me.DataColumn4210.DataType = GetType(Boolean)
        '
        'DataColumn4211
        '
        Me.DataColumn4211.ColumnName = "Attaque"
        Me.DataColumn4211.DataType = GetType(Integer)
        '
        'DataColumn4212
        '
        Me.DataColumn4212.ColumnName = "Defense"
        Me.DataColumn4212.DataType = GetType(Integer)
        '
        'DataColumn4213
        '
        Me.DataColumn4213.ColumnName = "Equilibre"
        Me.DataColumn4213.DataType = GetType(Integer)
        '
        'DataColumn4214
        '
        Me.DataColumn4214.ColumnName = "ConditionPhysique"
        Me.DataColumn4214.DataType = GetType(Integer)
        '
        'DataColumn4215
        '
        Me.DataColumn4215.ColumnName = "Vitessemaximum"
        Me.DataColumn4215.DataType = GetType(Integer)
        '
        'DataColumn4216
        '
        Me.DataColumn4216.ColumnName = "Acceleration"
        Me.DataColumn4216.DataType = GetType(Integer)
        '
        'DataColumn4217
        '
        Me.DataColumn4217.ColumnName = "Reaction"
        Me.DataColumn4217.DataType = GetType(Integer)
        '
        'DataColumn4218
        '
        Me.DataColumn4218.ColumnName = "Agilite"
        Me.DataColumn4218.DataType = GetType(Integer)
        '
        'DataColumn4219
        '
        Me.DataColumn4219.ColumnName = "PrDribble"
        Me.DataColumn4219.DataType = GetType(Integer)
        '
        'DataColumn4220
        '
        Me.DataColumn4220.ColumnName = "VtDribble"
        Me.DataColumn4220.DataType = GetType(Integer)
        '
        'DataColumn4221
        '
        Me.DataColumn4221.ColumnName = "PrPasseCourte"
        Me.DataColumn4221.DataType = GetType(Integer)
        '
        'DataColumn4222
        '
        Me.DataColumn4222.ColumnName = "VtPasseCourte"
        Me.DataColumn4222.DataType = GetType(Integer)
        '
        'DataColumn4223
        '
        Me.DataColumn4223.ColumnName = "PrPasseLongue"
        Me.DataColumn4223.DataType = GetType(Integer)
        '
        'DataColumn4224
        '
        Me.DataColumn4224.ColumnName = "VtPasseLongue"
        Me.DataColumn4224.DataType = GetType(Integer)
        '
        'DataColumn4225
        '
        Me.DataColumn4225.ColumnName = "PrecisionTir"
        Me.DataColumn4225.DataType = GetType(Integer)
        '
        'DataColumn4226
        '
        Me.DataColumn4226.ColumnName = "PuissanceTir"
        Me.DataColumn4226.DataType = GetType(Integer)
        '
        'DataColumn4227
        '
        Me.DataColumn4227.ColumnName = "TechniqueTir"
        Me.DataColumn4227.DataType = GetType(Integer)
        '
        'DataColumn4228
        '
        Me.DataColumn4228.ColumnName = "PrecisionCF"
        Me.DataColumn4228.DataType = GetType(Integer)
        '
        'DataColumn4229
        '
        Me.DataColumn4229.ColumnName = "Effet"
        Me.DataColumn4229.DataType = GetType(Integer)
        '
        'DataColumn4230
        '
        Me.DataColumn4230.ColumnName = "Tete"
        Me.DataColumn4230.DataType = GetType(Integer)
        '
        'DataColumn4231
        '
        Me.DataColumn4231.ColumnName = "Detente"
        Me.DataColumn4231.DataType = GetType(Integer)
        '
        'DataColumn4232
        '
        Me.DataColumn4232.ColumnName = "Technique"
        Me.DataColumn4232.DataType = GetType(Integer)
        '
        'DataColumn4233
        '
        Me.DataColumn4233.ColumnName = "Agressivite"
        Me.DataColumn4233.DataType = GetType(Integer)
        '
        'DataColumn4234
        '
        Me.DataColumn4234.ColumnName = "Mental"
        Me.DataColumn4234.DataType = GetType(Integer)
        '
        'DataColumn4235
        '
        Me.DataColumn4235.ColumnName = "TechniqueGardien"
        Me.DataColumn4235.DataType = GetType(Integer)
        '
        'DataColumn4236
        '
        Me.DataColumn4236.ColumnName = "Jeud'Equipe"
        Me.DataColumn4236.DataType = GetType(Integer)
        '
        'DataColumn4237
        '
        Me.DataColumn4237.ColumnName = "Endurance"
        Me.DataColumn4237.DataType = GetType(Integer)
        '
        'DataColumn4238
        '
        Me.DataColumn4238.ColumnName = "PrPiedFaible"
        Me.DataColumn4238.DataType = GetType(Integer)
        '
        'DataColumn4239
        '
        Me.DataColumn4239.ColumnName = "FrPiedFaible"
    End Sub

End Class
