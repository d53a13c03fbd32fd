Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart28()
	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_2014_Form))
	'
	'Table_Formations_2014
	'
	Table_Formations_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5924, Me.DataColumn5925, Me.DataColumn5926, Me.DataColumn5927, Me.DataColumn5928, Me.DataColumn5929, Me.DataColumn5930, Me.DataColumn5931, Me.DataColumn5932, Me.DataColumn5933, Me.DataColumn5934, Me.DataColumn5935, Me.DataColumn5936, Me.DataColumn5937, Me.DataColumn5938, Me.DataColumn5939, Me.DataColumn5940, Me.DataColumn5941, Me.DataColumn5942, Me.DataColumn5943, Me.DataColumn5944, Me.DataColumn5945, Me.DataColumn5946, Me.DataColumn5947, Me.DataColumn5948, Me.DataColumn5949, Me.DataColumn5950, Me.DataColumn5951, Me.DataColumn5952, Me.DataColumn5953, Me.DataColumn5954, Me.DataColumn5955, Me.DataColumn5956, Me.DataColumn5957, Me.DataColumn5958, Me.DataColumn5959, Me.DataColumn5960, Me.DataColumn5961, Me.DataColumn5962, Me.DataColumn5963, Me.DataColumn5964, Me.DataColumn5966, Me.DataColumn5967, Me.DataColumn5968, Me.DataColumn5970, Me.DataColumn5971, Me.DataColumn5972, Me.DataColumn5974, Me.DataColumn5975, Me.DataColumn5976, Me.DataColumn5977, Me.DataColumn5978, Me.DataColumn5979, Me.DataColumn5980, Me.DataColumn5981, Me.DataColumn5982, Me.DataColumn5983, Me.DataColumn5984, Me.DataColumn5985, Me.DataColumn5986, Me.DataColumn5987, Me.DataColumn5988, Me.DataColumn5990, Me.DataColumn5991, Me.DataColumn5992})
	Table_Formations_2014.TableName = "Table_Formations_2014"
	Me.DataColumn5924.ColumnName = "Index"
	Me.DataColumn5924.DataType = GetType(Integer)
	Me.DataColumn5925.ColumnName = "ID"
	Me.DataColumn5925.DataType = GetType(UInteger)
	Me.DataColumn5926.ColumnName = "TeamName1"
	Me.DataColumn5927.ColumnName = "TeamName_French"
	Me.DataColumn5928.ColumnName = "TeamName_German"
	Me.DataColumn5929.ColumnName = "TeamName_Italian"
	Me.DataColumn5930.ColumnName = "TeamName_Spanish"
	Me.DataColumn5931.ColumnName = "TeamName_Japanese"
	Me.DataColumn5932.ColumnName = "TeamName_Korean"
	Me.DataColumn5933.ColumnName = "TeamName_Chinese"
	Me.DataColumn5934.ColumnName = "TeamName_USA"
	Me.DataColumn5935.ColumnName = "TeamName_Polish"
	Me.DataColumn5936.ColumnName = "TeamName_Portugues"
	Me.DataColumn5937.ColumnName = "TeamName_Mexican"
	Me.DataColumn5938.ColumnName = "TeamName_Russian"
	Me.DataColumn5939.ColumnName = "TeamName_Greek"
	Me.DataColumn5940.ColumnName = "TeamName_Swedish"
	Me.DataColumn5941.ColumnName = "TeamName_Dutch"
	Me.DataColumn5942.ColumnName = "TeamName_Brasilian"
	Me.DataColumn5943.ColumnName = "TeamName_Turkish"
	Me.DataColumn5944.ColumnName = "TeamName_Unk"
	Me.DataColumn5945.ColumnName = "TeamName_Arabic"
	Me.DataColumn5946.ColumnName = "TeamAbrev"
	Me.DataColumn5947.ColumnName = "FKL"
	Me.DataColumn5947.DataType = GetType(Short)
	Me.DataColumn5948.ColumnName = "FKS"
	Me.DataColumn5948.DataType = GetType(Short)
	Me.DataColumn5949.ColumnName = "FK2"
	Me.DataColumn5949.DataType = GetType(Short)
	Me.DataColumn5950.ColumnName = "CKL"
	Me.DataColumn5950.DataType = GetType(Short)
	Me.DataColumn5951.ColumnName = "CKR"
	Me.DataColumn5951.DataType = GetType(Short)
	Me.DataColumn5952.ColumnName = "Pen"
	Me.DataColumn5952.DataType = GetType(Short)
	Me.DataColumn5953.ColumnName = "Cap"
	Me.DataColumn5953.DataType = GetType(Short)
	Me.DataColumn5954.ColumnName = "Tactical_Assistance_Offside_Trap"
	Me.DataColumn5954.DataType = GetType(Short)
	Me.DataColumn5955.Caption = "Tactical_Assistance_Substitutions"
	Me.DataColumn5955.ColumnName = "Tactical_Assistance_Substitutions"
	Me.DataColumn5955.DataType = GetType(Short)
	Me.DataColumn5956.ColumnName = "Tactical_Assistance_Change_Preset_Tactics"
	Me.DataColumn5956.DataType = GetType(Short)
	Me.DataColumn5957.ColumnName = "Tactical_Assistance_Change_Combination_Play"
	Me.DataColumn5957.DataType = GetType(Short)
	Me.DataColumn5958.ColumnName = "Preset_Tactics_1_Strategy"
	Me.DataColumn5958.DataType = GetType(Short)
	Me.DataColumn5959.ColumnName = "Preset_Tactics_2_Strategy"
	Me.DataColumn5959.DataType = GetType(Short)
	Me.DataColumn5960.ColumnName = "Preset_Tactics_3_Strategy"
	Me.DataColumn5960.DataType = GetType(Short)
	Me.DataColumn5961.ColumnName = "CB_Overlap"
	Me.DataColumn5961.DataType = GetType(Short)
	Me.DataColumn5962.ColumnName = "Player_Support_PT1"
	Me.DataColumn5962.DataType = GetType(Short)
	Me.DataColumn5963.ColumnName = "Player_Support_PT2"
	Me.DataColumn5963.DataType = GetType(Short)
	Me.DataColumn5964.ColumnName = "Player_Support_PT3"
	Me.DataColumn5964.DataType = GetType(Short)
	Me.DataColumn5966.ColumnName = "Support_Range_PT1"
	Me.DataColumn5966.DataType = GetType(Short)
	Me.DataColumn5967.ColumnName = "Support_Range_PT2"
	Me.DataColumn5967.DataType = GetType(Short)
	Me.DataColumn5968.ColumnName = "Support_Range_PT3"
	Me.DataColumn5968.DataType = GetType(Short)
	Me.DataColumn5970.ColumnName = "Position_Switch_PT1"
	Me.DataColumn5970.DataType = GetType(Short)
	Me.DataColumn5971.ColumnName = "Position_Switch_PT2"
	Me.DataColumn5971.DataType = GetType(Short)
	Me.DataColumn5972.ColumnName = "Position_Switch_PT3"
	Me.DataColumn5972.DataType = GetType(Short)
	Me.DataColumn5974.ColumnName = "Front_Line_Pressure_PT1"
	Me.DataColumn5974.DataType = GetType(Short)
	Me.DataColumn5975.ColumnName = "Front_Line_Pressure_PT2"
	Me.DataColumn5975.DataType = GetType(Short)
	Me.DataColumn5976.ColumnName = "Front_Line_Pressure_PT3"
	Me.DataColumn5976.DataType = GetType(Short)
	Me.DataColumn5977.ColumnName = "Defensive_Line_PT1"
	Me.DataColumn5977.DataType = GetType(Short)
	Me.DataColumn5978.ColumnName = "Defensive_Line_PT2"
	Me.DataColumn5978.DataType = GetType(Short)
	Me.DataColumn5979.ColumnName = "Defensive_Line_PT3"
	Me.DataColumn5979.DataType = GetType(Short)
	Me.DataColumn5980.ColumnName = "Defensive_Compactness_PT1"
	Me.DataColumn5980.DataType = GetType(Short)
	Me.DataColumn5981.ColumnName = "Defensive_Compactness_PT2"
	Me.DataColumn5981.DataType = GetType(Short)
	Me.DataColumn5982.ColumnName = "Defensive_Compactness_PT3"
	Me.DataColumn5982.DataType = GetType(Short)
	Me.DataColumn5983.ColumnName = "Shifting_To_Attack_PT1"
	Me.DataColumn5983.DataType = GetType(Short)
	Me.DataColumn5984.ColumnName = "Shifting_To_Attack_PT2"
	Me.DataColumn5984.DataType = GetType(Short)
	Me.DataColumn5985.ColumnName = "Shifting_To_Attack_PT3"
	Me.DataColumn5985.DataType = GetType(Short)
	Me.DataColumn5986.ColumnName = "Attack_Defence_Level_PT1"
	Me.DataColumn5986.DataType = GetType(Short)
	Me.DataColumn5987.ColumnName = "Attack_Defence_Level_PT2"
	Me.DataColumn5987.DataType = GetType(Short)
	Me.DataColumn5988.ColumnName = "Attack_Defence_Level_PT3"
	Me.DataColumn5988.DataType = GetType(Short)
	Me.DataColumn5990.ColumnName = "Player_Join_Attack_1"
	Me.DataColumn5990.DataType = GetType(Short)
	Me.DataColumn5991.ColumnName = "Player_Join_Attack_2"
	Me.DataColumn5991.DataType = GetType(Short)
	Me.DataColumn5992.ColumnName = "Player_Join_Attack_3"
	Me.DataColumn5992.DataType = GetType(Short)
	'
	'Table_Rosters_2014
	'
	Table_Rosters_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5993, Me.DataColumn5994})
	Table_Rosters_2014.TableName = "Table_Rosters_2014"
	Me.DataColumn5993.ColumnName = "Index"
	Me.DataColumn5993.DataType = GetType(Integer)
	Me.DataColumn5994.ColumnName = "ID"
	Me.DataColumn5994.DataType = GetType(UInteger)
	'
	'Table_CL_Kits_2014
	'
	Table_CL_Kits_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5995, Me.DataColumn5996, Me.DataColumn5997, Me.DataColumn5998, Me.DataColumn5999, Me.DataColumn6000, Me.DataColumn6001, Me.DataColumn6002, Me.DataColumn6003, Me.DataColumn6004, Me.DataColumn6005, Me.DataColumn6006, Me.DataColumn6007, Me.DataColumn6008, Me.DataColumn6009, Me.DataColumn6010, Me.DataColumn6011, Me.DataColumn6012, Me.DataColumn6013, Me.DataColumn6014, Me.DataColumn6015, Me.DataColumn6016, Me.DataColumn6017, Me.DataColumn6018, Me.DataColumn6019, Me.DataColumn6020, Me.DataColumn6021, Me.DataColumn6022, Me.DataColumn6023, Me.DataColumn6024, Me.DataColumn6025, Me.DataColumn6026, Me.DataColumn6027, Me.DataColumn6028, Me.DataColumn6029, Me.DataColumn6030, Me.DataColumn6031, Me.DataColumn6032, Me.DataColumn6033, Me.DataColumn6034, Me.DataColumn6035, Me.DataColumn6036, Me.DataColumn6037, Me.DataColumn6038, Me.DataColumn6039, Me.DataColumn6040, Me.DataColumn6041, Me.DataColumn6042, Me.DataColumn6043, Me.DataColumn6044, Me.DataColumn6045, Me.DataColumn6046, Me.DataColumn6047, Me.DataColumn6048, Me.DataColumn6049, Me.DataColumn6050, Me.DataColumn6051, Me.DataColumn6052, Me.DataColumn6053, Me.DataColumn6054, Me.DataColumn6055, Me.DataColumn6056, Me.DataColumn6057, Me.DataColumn6058, Me.DataColumn6059, Me.DataColumn6060, Me.DataColumn6061, Me.DataColumn6062, Me.DataColumn6063, Me.DataColumn6064, Me.DataColumn6065, Me.DataColumn6066, Me.DataColumn6067, Me.DataColumn6068, Me.DataColumn6069, Me.DataColumn6070, Me.DataColumn6071, Me.DataColumn6072, Me.DataColumn6073, Me.DataColumn6074, Me.DataColumn6075, Me.DataColumn6076, Me.DataColumn6077, Me.DataColumn6078, Me.DataColumn6079, Me.DataColumn6080, Me.DataColumn6081, Me.DataColumn6082})
	Table_CL_Kits_2014.TableName = "Table_CL_Kits_2014"
	Me.DataColumn5995.ColumnName = "ID"
	Me.DataColumn5995.DataType = GetType(Short)
	Me.DataColumn5996.ColumnName = "PlHomeLoc"
	Me.DataColumn5996.DataType = GetType(Short)
	Me.DataColumn5997.ColumnName = "ActivPlHome"
	Me.DataColumn5997.DataType = GetType(Short)
	Me.DataColumn5998.ColumnName = "GKHome3DModel"
	Me.DataColumn5998.DataType = GetType(UShort)
	Me.DataColumn5999.ColumnName = "GKHomeCollar"
	Me.DataColumn5999.DataType = GetType(Short)
	Me.DataColumn6000.ColumnName = "GKHomeFlag"
	Me.DataColumn6000.DataType = GetType(Boolean)
	Me.DataColumn6001.ColumnName = "GKHomeBackNameLoc"
	Me.DataColumn6001.DataType = GetType(Short)
	Me.DataColumn6002.ColumnName = "GKHomeNameShape"
	Me.DataColumn6002.DataType = GetType(Short)
	Me.DataColumn6003.ColumnName = "GKHomeShortNumPos"
	Me.DataColumn6003.DataType = GetType(Short)
	Me.DataColumn6004.ColumnName = "GKHomeFrontNumPos"
	Me.DataColumn6004.DataType = GetType(Short)
	Me.DataColumn6005.ColumnName = "GKHomeShirtColor"
	Me.DataColumn6006.ColumnName = "GKHomeShortColor"
	Me.DataColumn6007.ColumnName = "GKHomeSocksColor"
	Me.DataColumn6008.ColumnName = "GKHomeSecondShirtColor"
	Me.DataColumn6009.ColumnName = "GKHomeSleeve"
	Me.DataColumn6009.DataType = GetType(Short)
	Me.DataColumn6010.ColumnName = "GKHomeBack_Num_Pos_LR"
	Me.DataColumn6010.DataType = GetType(Short)
	Me.DataColumn6011.ColumnName = "GKHomeBack_Num_Size"
	Me.DataColumn6011.DataType = GetType(Short)
	Me.DataColumn6012.ColumnName = "GKHomeFront_Num_Size"
	Me.DataColumn6012.DataType = GetType(Short)
	Me.DataColumn6013.ColumnName = "GKHomeFront_Num_Pos_UD"
	Me.DataColumn6013.DataType = GetType(Short)
	Me.DataColumn6014.ColumnName = "GKHomeFront_Num_Pos_LR"
	Me.DataColumn6014.DataType = GetType(Short)
	Me.DataColumn6015.ColumnName = "GKHomeShort_Num_Size"
	Me.DataColumn6015.DataType = GetType(Short)
	Me.DataColumn6016.ColumnName = "GKHomeShort_Num_Pos_LR"
	Me.DataColumn6016.DataType = GetType(Short)
	Me.DataColumn6017.ColumnName = "GKHomeShort_Num_Pos_UD"
	Me.DataColumn6017.DataType = GetType(Short)
	Me.DataColumn6018.ColumnName = "GKHome_Font_Pos"
	Me.DataColumn6018.DataType = GetType(Short)
	Me.DataColumn6019.ColumnName = "GKHome_Font_Size"
	Me.DataColumn6019.DataType = GetType(Short)
	Me.DataColumn6020.ColumnName = "GKHome_Tecfit"
	Me.DataColumn6020.DataType = GetType(Short)
	Me.DataColumn6021.ColumnName = "GKHome_Icon_Form"
	Me.DataColumn6021.DataType = GetType(Short)
	Me.DataColumn6022.ColumnName = "GKHome_Long_Sleeve_Badge_Left_Pos"
	Me.DataColumn6022.DataType = GetType(Short)
	Me.DataColumn6023.ColumnName = "GKHome_Short_Sleeve_Badge_Left_Pos"
	Me.DataColumn6023.DataType = GetType(Short)
	Me.DataColumn6024.ColumnName = "GKHome_Long_Sleeve_Badge_Right_Pos"
	Me.DataColumn6024.DataType = GetType(Short)
	Me.DataColumn6025.ColumnName = "GKHome_Short_Sleeve_Badge_Right_Pos"
	Me.DataColumn6025.DataType = GetType(Short)
	Me.DataColumn6026.ColumnName = "PlHome3DModel"
	Me.DataColumn6026.DataType = GetType(UShort)
	Me.DataColumn6027.ColumnName = "PlHomeCollar"
	Me.DataColumn6027.DataType = GetType(Short)
	Me.DataColumn6028.ColumnName = "PlHomeFlag"
	Me.DataColumn6028.DataType = GetType(Boolean)
	Me.DataColumn6029.ColumnName = "PlHomeBackNameLoc"
	Me.DataColumn6029.DataType = GetType(Short)
	Me.DataColumn6030.ColumnName = "PlHomeNameShape"
	Me.DataColumn6030.DataType = GetType(Short)
	Me.DataColumn6031.ColumnName = "PlHomeShortNumPos"
	Me.DataColumn6031.DataType = GetType(Short)
	Me.DataColumn6032.ColumnName = "PlHomeFrontNumPos"
	Me.DataColumn6032.DataType = GetType(Short)
	Me.DataColumn6033.ColumnName = "PlHomeShirtColor"
	Me.DataColumn6034.ColumnName = "PlHomeShortColor"
	Me.DataColumn6035.ColumnName = "PlHomeSocksColor"
	Me.DataColumn6036.ColumnName = "PlHomeSecondShirtColor"
	Me.DataColumn6037.ColumnName = "PlHomeSleeve"
	Me.DataColumn6037.DataType = GetType(Short)
	Me.DataColumn6038.ColumnName = "PlHomeBack_Num_Pos_LR"
	Me.DataColumn6038.DataType = GetType(Short)
	Me.DataColumn6039.ColumnName = "PlHomeBack_Num_Size"
	Me.DataColumn6039.DataType = GetType(Short)
	Me.DataColumn6040.ColumnName = "PlHomeFront_Num_Size"
	Me.DataColumn6040.DataType = GetType(Short)
	Me.DataColumn6041.ColumnName = "PlHomeFront_Num_Pos_UD"
	Me.DataColumn6041.DataType = GetType(Short)
	Me.DataColumn6042.ColumnName = "PlHomeFront_Num_Pos_LR"
	Me.DataColumn6042.DataType = GetType(Short)
	Me.DataColumn6043.ColumnName = "PlHomeShort_Num_Size"
	Me.DataColumn6043.DataType = GetType(Short)
	Me.DataColumn6044.ColumnName = "PlHomeShort_Num_Pos_LR"
	Me.DataColumn6044.DataType = GetType(Short)
	Me.DataColumn6045.ColumnName = "PlHomeShort_Num_Pos_UD"
	Me.DataColumn6045.DataType = GetType(Short)
	Me.DataColumn6046.ColumnName = "PlHome_Font_Pos"
	Me.DataColumn6046.DataType = GetType(Short)
	Me.DataColumn6047.ColumnName = "PlHome_Font_Size"
	Me.DataColumn6047.DataType = GetType(Short)
	Me.DataColumn6048.ColumnName = "PlHome_Tecfit"
	Me.DataColumn6048.DataType = GetType(Short)
	Me.DataColumn6049.ColumnName = "PlHome_Icon_Form"
	Me.DataColumn6049.DataType = GetType(Short)
	Me.DataColumn6050.ColumnName = "PlHome_Long_Sleeve_Badge_Left_Pos"
	Me.DataColumn6050.DataType = GetType(Short)
	Me.DataColumn6051.ColumnName = "PlHome_Short_Sleeve_Badge_Left_Pos"
	Me.DataColumn6051.DataType = GetType(Short)
	Me.DataColumn6052.ColumnName = "PlHome_Long_Sleeve_Badge_Right_Pos"
	Me.DataColumn6052.DataType = GetType(Short)
	Me.DataColumn6053.ColumnName = "PlHome_Short_Sleeve_Badge_Right_Pos"
	Me.DataColumn6053.DataType = GetType(Short)
	Me.DataColumn6054.ColumnName = "PlAway3DModel"
	Me.DataColumn6054.DataType = GetType(UShort)
	Me.DataColumn6055.ColumnName = "PlAwayCollar"
	Me.DataColumn6055.DataType = GetType(Short)
	Me.DataColumn6056.ColumnName = "PlAwayFlag"
	Me.DataColumn6056.DataType = GetType(Boolean)
	Me.DataColumn6057.ColumnName = "PlAwayBackNameLoc"
	Me.DataColumn6057.DataType = GetType(Short)
	Me.DataColumn6058.ColumnName = "PlAwayNameShape"
	Me.DataColumn6058.DataType = GetType(Short)
	Me.DataColumn6059.ColumnName = "PlAwayShortNumPos"
	Me.DataColumn6059.DataType = GetType(Short)
	Me.DataColumn6060.ColumnName = "PlAwayFrontNumPos"
	Me.DataColumn6060.DataType = GetType(Short)
	Me.DataColumn6061.ColumnName = "PlAwayShirtColor"
	Me.DataColumn6062.ColumnName = "PlAwayShortColor"
	Me.DataColumn6063.ColumnName = "PlAwaySocksColor"
	Me.DataColumn6064.ColumnName = "PlAwaySecondShirtColor"
	Me.DataColumn6065.ColumnName = "PlAwaySleeve"
	Me.DataColumn6065.DataType = GetType(Short)
	Me.DataColumn6066.ColumnName = "PlAwayBack_Num_Pos_LR"
	Me.DataColumn6066.DataType = GetType(Short)
	Me.DataColumn6067.ColumnName = "PlAwayBack_Num_Size"
	Me.DataColumn6067.DataType = GetType(Short)
	Me.DataColumn6068.ColumnName = "PlAwayFront_Num_Size"
	Me.DataColumn6068.DataType = GetType(Short)
	Me.DataColumn6069.ColumnName = "PlAwayFront_Num_Pos_UD"
	Me.DataColumn6069.DataType = GetType(Short)
	Me.DataColumn6070.ColumnName = "PlAwayFront_Num_Pos_LR"
	Me.DataColumn6070.DataType = GetType(Short)
	Me.DataColumn6071.ColumnName = "PlAwayShort_Num_Size"
	Me.DataColumn6071.DataType = GetType(Short)
	Me.DataColumn6072.ColumnName = "PlAwayShort_Num_Pos_LR"
	Me.DataColumn6072.DataType = GetType(Short)
	Me.DataColumn6073.ColumnName = "PlAwayShort_Num_Pos_UD"
	Me.DataColumn6073.DataType = GetType(Short)
	Me.DataColumn6074.ColumnName = "PlAway_Font_Pos"
	Me.DataColumn6074.DataType = GetType(Short)
	Me.DataColumn6075.ColumnName = "PlAway_Font_Size"
	Me.DataColumn6075.DataType = GetType(Short)
	Me.DataColumn6076.ColumnName = "PlAway_Tecfit"
	Me.DataColumn6076.DataType = GetType(Short)
	Me.DataColumn6077.ColumnName = "PlAway_Icon_Form"
	Me.DataColumn6077.DataType = GetType(Short)
	Me.DataColumn6078.ColumnName = "PlAway_Long_Sleeve_Badge_Left_Pos"
	Me.DataColumn6078.DataType = GetType(Short)
	Me.DataColumn6079.ColumnName = "PlAway_Short_Sleeve_Badge_Left_Pos"
	Me.DataColumn6079.DataType = GetType(Short)
	Me.DataColumn6080.ColumnName = "PlAway_Long_Sleeve_Badge_Right_Pos"
	Me.DataColumn6080.DataType = GetType(Short)
	Me.DataColumn6081.ColumnName = "PlAway_Short_Sleeve_Badge_Right_Pos"
	Me.DataColumn6081.DataType = GetType(Short)
	Me.DataColumn6082.ColumnName = "Index"
	Me.DataColumn6082.DataType = GetType(Short)
	'
	'Table_PES_Teams_Database_2014
	'
	Table_PES_Teams_Database_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn6083, Me.DataColumn6084, Me.DataColumn6085, Me.DataColumn6086, Me.DataColumn6087, Me.DataColumn6088, Me.DataColumn6089, Me.DataColumn6090, Me.DataColumn6091, Me.DataColumn6092, Me.DataColumn6093, Me.DataColumn6094, Me.DataColumn6095, Me.DataColumn6096, Me.DataColumn6097, Me.DataColumn6098, Me.DataColumn3703, Me.DataColumn3704})
	Table_PES_Teams_Database_2014.TableName = "Table_PES_Teams_Database_2014"
	Me.DataColumn6083.ColumnName = "Index"
	Me.DataColumn6083.DataType = GetType(Integer)
	Me.DataColumn6084.ColumnName = "ID"
	Me.DataColumn6084.DataType = GetType(Integer)
	Me.DataColumn6085.ColumnName = "Name"
	Me.DataColumn6086.ColumnName = "Fake_Name"
	Me.DataColumn6087.ColumnName = "Abrev"
	Me.DataColumn6088.ColumnName = "Update"
	Me.DataColumn6088.DataType = GetType(Short)
	Me.DataColumn6089.ColumnName = "Fake"
	Me.DataColumn6089.DataType = GetType(Boolean)
	Me.DataColumn6090.ColumnName = "Country"
	Me.DataColumn6091.ColumnName = "PES2008_1.0"
	Me.DataColumn6091.DataType = GetType(Boolean)
	Me.DataColumn6092.ColumnName = "PES2009_1.0"
	Me.DataColumn6092.DataType = GetType(Boolean)
	Me.DataColumn6093.ColumnName = "PES2010_1.00"
	Me.DataColumn6093.DataType = GetType(Boolean)
	Me.DataColumn6094.ColumnName = "PES2011_0.00"
	Me.DataColumn6094.DataType = GetType(Boolean)
	Me.DataColumn6095.ColumnName = "PES2012_0.00"
	Me.DataColumn6095.DataType = GetType(Boolean)
	Me.DataColumn6096.ColumnName = "PES2012_4.00"
	Me.DataColumn6096.DataType = GetType(Boolean)
	Me.DataColumn6097.ColumnName = "PES2013_0.00"
	Me.DataColumn6097.DataType = GetType(Boolean)
	Me.DataColumn6098.ColumnName = "PES2013_6.00"
	Me.DataColumn6098.DataType = GetType(Boolean)
	Me.DataColumn3703.ColumnName = "PES2014_0.00"
	Me.DataColumn3703.DataType = GetType(Boolean)
	Me.DataColumn3704.ColumnName = "Real_ID"
	'
	'Table_Players_Appearance_2014
	'
	Table_Players_Appearance_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3708, Me.DataColumn3709})
	Table_Players_Appearance_2014.TableName = "Table_Players_Appearance_2014"
	Me.DataColumn3708.ColumnName = "Index"
	Me.DataColumn3708.DataType = GetType(Short)
	Me.DataColumn3709.ColumnName = "ID"
	Me.DataColumn3709.DataType = GetType(UInteger)
	'
	'Table_Real_Faces_2014
	'
	Table_Real_Faces_2014.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3710, Me.DataColumn3711, Me.DataColumn3712})
	Table_Real_Faces_2014.TableName = "Table_Real_Faces_2014"
	Me.DataColumn3710.ColumnName = "Index"
	Me.DataColumn3710.DataType = GetType(UShort)
	Me.DataColumn3711.ColumnName = "ID"
	Me.DataColumn3711.DataType = GetType(UInteger)
	Me.DataColumn3712.ColumnName = "Name"
	'
	'Main_2014_Form
	'
	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
	Me.BackColor = System.Drawing.SystemColors.Control
	Me.BackgroundImage = My.Resources.Resources.mainback
	Me.ClientSize = New System.Drawing.Size(1015, 859)
	Me.Controls.Add(Me.ToolStrip1)
	Me.Controls.Add(Me.StatusStrip)
	Me.Controls.Add(Me.MenuStrip)
	Me.Controls.Add(Me.Label3)
	Me.DoubleBuffered = True
	Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
	Me.HelpButton = True
	Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
	Me.IsMdiContainer = True
	Me.MainMenuStrip = Me.MenuStrip
	Me.Name = "Main_2014_Form"
	Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
	Me.Text = "PRO-EVO Editing Studio 2014"
	Me.MenuStrip.ResumeLayout(false)
	Me.MenuStrip.PerformLayout
	Me.StatusStrip.ResumeLayout(false)
	Me.StatusStrip.PerformLayout
	Me.GroupBox57.ResumeLayout(false)
	Me.GroupBox57.PerformLayout
	CType(Me.NumericUpDown80,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage13.ResumeLayout(false)
	Me.TabControl5.ResumeLayout(false)
	Me.TabPage14.ResumeLayout(false)
	Me.TabPage14.PerformLayout
	Me.GroupBox14.ResumeLayout(false)
	Me.GroupBox19.ResumeLayout(false)
	Me.GroupBox19.PerformLayout
	Me.GroupBox20.ResumeLayout(false)
	Me.GroupBox20.PerformLayout
	CType(Me.NumericUpDown2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown3,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown4,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown5,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown6,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown7,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox21.ResumeLayout(false)
	Me.GroupBox21.PerformLayout
	Me.GroupBox22.ResumeLayout(false)
	Me.GroupBox22.PerformLayout
	Me.GroupBox23.ResumeLayout(false)
	Me.GroupBox23.PerformLayout
	Me.GroupBox24.ResumeLayout(false)
	Me.GroupBox24.PerformLayout
	Me.GroupBox25.ResumeLayout(false)
	Me.GroupBox25.PerformLayout
	Me.GroupBox26.ResumeLayout(false)
	Me.GroupBox26.PerformLayout
	CType(Me.NumericUpDown8,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown9,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown10,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown11,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage15.ResumeLayout(false)
	CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox27.ResumeLayout(false)
	Me.GroupBox27.PerformLayout
	Me.GroupBox28.ResumeLayout(false)
	Me.GroupBox28.PerformLayout
	CType(Me.NumericUpDown12,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown13,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown14,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown15,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown16,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown17,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown18,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown19,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown20,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown21,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown22,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown23,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown24,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown25,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown26,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown27,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown28,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown29,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown30,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown31,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown32,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown33,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown34,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown35,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown36,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown37,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown38,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown39,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown40,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage17.ResumeLayout(false)
	CType(Me.DataGridView3,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataGridView4,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataGridView5,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage18.ResumeLayout(false)
	Me.TabControl6.ResumeLayout(false)
	Me.TabPage19.ResumeLayout(false)
	Me.GroupBox29.ResumeLayout(false)
	Me.GroupBox29.PerformLayout
	Me.GroupBox30.ResumeLayout(false)
	Me.TabPage20.ResumeLayout(false)
	CType(Me.DataGridView6,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataGridView7,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage22.ResumeLayout(false)
	Me.TabPage22.PerformLayout
	CType(Me.DataGridView8,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataGridView9,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage23.ResumeLayout(false)
	Me.GroupBox31.ResumeLayout(false)
	CType(Me.NumericUpDown41,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox32.ResumeLayout(false)
	Me.GroupBox32.PerformLayout
	Me.GroupBox33.ResumeLayout(false)
	Me.GroupBox33.PerformLayout
	Me.GroupBox34.ResumeLayout(false)
	Me.GroupBox34.PerformLayout
	Me.TabPage3.ResumeLayout(false)
	Me.TabControl7.ResumeLayout(false)
	Me.TabPage9.ResumeLayout(false)
	Me.TabPage9.PerformLayout
	Me.GroupBox45.ResumeLayout(false)
	Me.GroupBox46.ResumeLayout(false)
	Me.GroupBox47.ResumeLayout(false)
	Me.GroupBox47.PerformLayout
	Me.GroupBox48.ResumeLayout(false)
	Me.GroupBox48.PerformLayout
	CType(Me.NumericUpDown1,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown42,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown43,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown44,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown45,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown46,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox49.ResumeLayout(false)
	Me.GroupBox49.PerformLayout
	Me.GroupBox50.ResumeLayout(false)
	Me.GroupBox50.PerformLayout
	Me.GroupBox51.ResumeLayout(false)
	Me.GroupBox51.PerformLayout
	Me.GroupBox52.ResumeLayout(false)
	Me.GroupBox52.PerformLayout
	Me.GroupBox53.ResumeLayout(false)
	Me.GroupBox53.PerformLayout
	Me.GroupBox54.ResumeLayout(false)
	Me.GroupBox54.PerformLayout
	CType(Me.NumericUpDown47,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown48,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown49,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown50,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage25.ResumeLayout(false)
	CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox55.ResumeLayout(false)
	Me.GroupBox55.PerformLayout
	Me.GroupBox56.ResumeLayout(false)
	Me.GroupBox56.PerformLayout
	CType(Me.NumericUpDown51,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown52,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown53,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown54,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown55,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown56,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown57,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown58,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown59,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown60,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown61,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown62,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown63,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown64,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown65,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown66,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown67,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown68,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown69,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown70,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown71,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown72,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown73,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown74,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown75,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown76,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown77,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown78,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown79,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage27.ResumeLayout(false)
	Me.TabControl8.ResumeLayout(false)
	Me.TabPage28.ResumeLayout(false)
	Me.GroupBox58.ResumeLayout(false)
	Me.GroupBox58.PerformLayout
	Me.GroupBox59.ResumeLayout(false)
	Me.TabPage29.ResumeLayout(false)
	Me.TabPage30.ResumeLayout(false)
	Me.TabPage30.PerformLayout
	Me.GroupBox60.ResumeLayout(false)
	Me.GroupBox60.PerformLayout
	Me.TabPage31.ResumeLayout(false)
	CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox61.ResumeLayout(false)
	Me.GroupBox62.ResumeLayout(false)
	Me.GroupBox63.ResumeLayout(false)
	Me.GroupBox64.ResumeLayout(false)
	Me.GroupBox65.ResumeLayout(false)
	Me.GroupBox68.ResumeLayout(false)
	Me.GroupBox68.PerformLayout
	Me.GroupBox69.ResumeLayout(false)
	Me.GroupBox69.PerformLayout
	Me.GroupBox70.ResumeLayout(false)
	CType(Me.PictureBox6,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox73.ResumeLayout(false)
	Me.GroupBox73.PerformLayout
	Me.GroupBox74.ResumeLayout(false)
	Me.GroupBox74.PerformLayout
	Me.ToolStrip1.ResumeLayout(false)
	Me.ToolStrip1.PerformLayout
	CType(Me.PictureBox12,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBox13,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBox14,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBox15,System.ComponentModel.ISupportInitialize).EndInit
	Me.TabPage48.ResumeLayout(false)
	Me.GroupBox129.ResumeLayout(false)
	Me.GroupBox129.PerformLayout
	Me.GroupBox130.ResumeLayout(false)
	Me.GroupBox130.PerformLayout
	Me.TabPage49.ResumeLayout(false)
	Me.GroupBox131.ResumeLayout(false)
	Me.GroupBox132.ResumeLayout(false)
	Me.GroupBox132.PerformLayout
	Me.GroupBox133.ResumeLayout(false)
	Me.GroupBox133.PerformLayout
	Me.GroupBox134.ResumeLayout(false)
	Me.GroupBox134.PerformLayout
	Me.TabPage50.ResumeLayout(false)
	Me.GroupBox135.ResumeLayout(false)
	Me.GroupBox135.PerformLayout
	Me.GroupBox136.ResumeLayout(false)
	Me.GroupBox136.PerformLayout
	CType(Me.DataSet_OF_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTMPImport_OF2_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DtStadiums,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DtLeagues,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpOF1_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_OF2_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableNationalite,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableChants,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableLogos,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableIDPlayers,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableIDTeams,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableXls,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableCallnames,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.tableFMtoPES,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableBoots,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableBalls,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableKits,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Manager_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Location,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_DB_Datas_2011,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_OF,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF_2009,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpImportOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DtstadiumsOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DtLeaguesOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2009,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2009,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpOF1,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayerOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableNationaliteOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableShowOF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet4,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable4,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NUDMLMoney,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBoxStadeML,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBoxLogo128ML,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBox29,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBoxLogo64ML,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBox27,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.PictureBox26,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NUDPrecDrib,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF_2010,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable8,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable11,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2010,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2010,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTMPImport_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable15,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable17,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable18,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable19,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable20,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable21,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable22,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable23,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable24,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable25,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable26,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable27,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable28,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable29,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Manager_2010,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_DB_Datas_2010,System.ComponentModel.ISupportInitialize).EndInit
	Me.GroupBox188.ResumeLayout(false)
	Me.GroupBox188.PerformLayout
	CType(Me.PictureBox34,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataGridView14,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.NumericUpDown97,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet1,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable1,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable3,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable5,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable6,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable7,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable9,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable10,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable12,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable13,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable14,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable16,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable30,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable31,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable32,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable33,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable34,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable35,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable36,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable37,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable38,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable39,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable40,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable41,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable42,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable43,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpImport_OF2_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Stadiums_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpOF1_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_OF2_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Nationalites_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Chants_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Logos_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_ID_Teams_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Callnames_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Kits_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Manager_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Location_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_DB_Datas_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_Structure_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Formations_2012_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Rosters_2012,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF_2008,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2008,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2008,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_2008,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_2008,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableNationalite_2008,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Stadiums_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp1_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp2_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Nationalites_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Chants_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Logos_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_PES_Players_Database_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_ID_Teams_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable61,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Callnames_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable63,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Boots_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Balls_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Kits_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Manager_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Location_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_DB_Datas_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_Structure_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Formations_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Rosters_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_CL_Kits_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_PES_Teams_Database_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_Divers,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Faces,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Open_IMG_File,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Open_IMG2_File,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_DB,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Nationalities_DB,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Logos_128,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Banners_Preview,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Locked_Players,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_GDB_Uni,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_PES2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF2_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTMPImport_OF2_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmpOF1_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_OF2_2013,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Kits_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Formations_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Rosters_2013_OF2,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataSet_OF_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Stadiums_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp1_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationTmp2_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.TableFormationListPlayer_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Nationalites_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable53,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Logos_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_PES_Players_Database_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_ID_Teams_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable57,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Callnames_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable59,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Boots_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Balls_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Kits_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_Manager_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.DataTable66,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Teams_DB_Datas_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Leagues_Structure_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Formations_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Rosters_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_CL_Kits_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_PES_Teams_Database_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Players_Appearance_2014,System.ComponentModel.ISupportInitialize).EndInit
	CType(Me.Table_Real_Faces_2014,System.ComponentModel.ISupportInitialize).EndInit
	Me.ResumeLayout(false)
	Me.PerformLayout

End Sub
End Class
