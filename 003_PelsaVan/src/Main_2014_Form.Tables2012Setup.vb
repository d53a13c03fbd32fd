Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        '
        'DataColumn1864
        '
        Me.DataColumn1864.ColumnName = "TeamName_French"
        '
        'DataColumn1865
        '
        Me.DataColumn1865.ColumnName = "TeamName_German"
        '
        'DataColumn1866
        '
        Me.DataColumn1866.ColumnName = "TeamName_Italian"
        '
        'DataColumn1867
        '
        Me.DataColumn1867.ColumnName = "TeamName_Spanish"
        '
        'DataColumn1868
        '
        Me.DataColumn1868.ColumnName = "TeamName_Portugues"
        '
        'DataColumn1869
        '
        Me.DataColumn1869.ColumnName = "TeamName_Japanese"
        '
        'DataColumn1870
        '
        Me.DataColumn1870.ColumnName = "TeamName_Korean"
        '
        'DataColumn1871
        '
        Me.DataColumn1871.ColumnName = "TeamName_Chinese"
        '
        'DataColumn1872
        '
        Me.DataColumn1872.ColumnName = "TeamName_USA"
        '
        'DataColumn1873
        '
        Me.DataColumn1873.ColumnName = "TeamName_Polish"
        '
        'DataColumn1874
        '
        Me.DataColumn1874.ColumnName = "TeamName_Mexican"
        '
        'DataColumn1875
        '
        Me.DataColumn1875.ColumnName = "TeamName_Russian"
        '
        'DataColumn1876
        '
        Me.DataColumn1876.ColumnName = "TeamName_Greek"
        '
        'DataColumn1877
        '
        Me.DataColumn1877.ColumnName = "TeamName_Swedish"
        '
        'DataColumn1878
        '
        Me.DataColumn1878.ColumnName = "TeamName_Dutch"
        '
        'DataColumn1879
        '
        Me.DataColumn1879.ColumnName = "Red_1"
        Me.DataColumn1879.DataType = GetType(Short)
        '
        'DataColumn1880
        '
        Me.DataColumn1880.ColumnName = "Green_1"
        Me.DataColumn1880.DataType = GetType(Short)
        '
        'DataColumn1881
        '
        Me.DataColumn1881.ColumnName = "Blue_1"
        Me.DataColumn1881.DataType = GetType(Short)
        '
        'DataColumn1882
        '
        Me.DataColumn1882.ColumnName = "Offset_Banner"
        Me.DataColumn1882.DataType = GetType(Short)
        '
        'DataColumn1883
        '
        Me.DataColumn1883.ColumnName = "GKHomeBack_Num_Pos_LR"
        Me.DataColumn1883.DataType = GetType(Short)
        '
        'DataColumn1884
        '
        Me.DataColumn1884.ColumnName = "GKHomeBack_Num_Size"
        Me.DataColumn1884.DataType = GetType(Short)
        '
        'DataColumn1885
        '
        Me.DataColumn1885.ColumnName = "GKHomeFront_Num_Pos_UD"
        Me.DataColumn1885.DataType = GetType(Short)
        '
        'DataColumn1886
        '
        Me.DataColumn1886.ColumnName = "GKHomeFront_Num_Pos_LR"
        Me.DataColumn1886.DataType = GetType(Short)
        '
        'DataColumn1887
        '
        Me.DataColumn1887.ColumnName = "GKHomeShort_Num_Size"
        Me.DataColumn1887.DataType = GetType(Short)
        '
        'DataColumn1888
        '
        Me.DataColumn1888.ColumnName = "GKHomeShort_Num_Pos_LR"
        Me.DataColumn1888.DataType = GetType(Short)
        '
        'DataColumn1889
        '
        Me.DataColumn1889.ColumnName = "GKHomeShort_Num_Pos_UD"
        Me.DataColumn1889.DataType = GetType(Short)
        '
        'DataColumn1890
        '
        Me.DataColumn1890.ColumnName = "GKHome_Font_Pos"
        Me.DataColumn1890.DataType = GetType(Short)
        '
        'DataColumn1891
        '
        Me.DataColumn1891.ColumnName = "GKHome_Font_Size"
        Me.DataColumn1891.DataType = GetType(Short)
        '
        'DataColumn1892
        '
        Me.DataColumn1892.ColumnName = "GKHome_Tecfit"
        Me.DataColumn1892.DataType = GetType(Short)
        '
        'DataColumn1893
        '
        Me.DataColumn1893.ColumnName = "PlHomeBack_Num_Pos_LR"
        Me.DataColumn1893.DataType = GetType(Short)
        '
        'DataColumn1894
        '
        Me.DataColumn1894.ColumnName = "PlHomeBack_Num_Size"
        Me.DataColumn1894.DataType = GetType(Short)
        '
        'DataColumn1895
        '
        Me.DataColumn1895.ColumnName = "PlHomeFront_Num_Pos_UD"
        Me.DataColumn1895.DataType = GetType(Short)
        '
        'DataColumn1896
        '
        Me.DataColumn1896.ColumnName = "PlHomeFront_Num_Pos_LR"
        Me.DataColumn1896.DataType = GetType(Short)
        '
        'DataColumn1897
        '
        Me.DataColumn1897.ColumnName = "PlHomeShort_Num_Size"
        Me.DataColumn1897.DataType = GetType(Short)
        '
        'DataColumn1898
        '
        Me.DataColumn1898.ColumnName = "PlHomeShort_Num_Pos_LR"
        Me.DataColumn1898.DataType = GetType(Short)
        '
        'DataColumn1899
        '
        Me.DataColumn1899.ColumnName = "PlHomeShort_Num_Pos_UD"
        Me.DataColumn1899.DataType = GetType(Short)
        '
        'DataColumn1900
        '
        Me.DataColumn1900.ColumnName = "PlHome_Font_Pos"
        Me.DataColumn1900.DataType = GetType(Short)
        '
        'DataColumn1901
        '
        Me.DataColumn1901.ColumnName = "PlHome_Font_Size"
        Me.DataColumn1901.DataType = GetType(Short)
        '
        'DataColumn1902
        '
        Me.DataColumn1902.ColumnName = "PlHome_Tecfit"
        Me.DataColumn1902.DataType = GetType(Short)
        '
        'DataColumn1903
        '
        Me.DataColumn1903.ColumnName = "GKAwayBack_Num_Pos_LR"
        Me.DataColumn1903.DataType = GetType(Short)
        '
        'DataColumn1904
        '
        Me.DataColumn1904.ColumnName = "GKAwayBack_Num_Size"
        Me.DataColumn1904.DataType = GetType(Short)
        '
        'DataColumn1905
        '
        Me.DataColumn1905.ColumnName = "GKAwayFront_Num_Pos_UD"
        Me.DataColumn1905.DataType = GetType(Short)
        '
        'DataColumn1906
        '
        Me.DataColumn1906.ColumnName = "GKAwayFront_Num_Pos_LR"
        Me.DataColumn1906.DataType = GetType(Short)
        '
        'DataColumn1907
        '
        Me.DataColumn1907.ColumnName = "GKAwayShort_Num_Size"
        Me.DataColumn1907.DataType = GetType(Short)
        '
        'DataColumn1908
        '
        Me.DataColumn1908.ColumnName = "GKAwayShort_Num_Pos_LR"
        Me.DataColumn1908.DataType = GetType(Short)
        '
        'DataColumn1909
        '
        Me.DataColumn1909.ColumnName = "GKAwayShort_Num_Pos_UD"
        Me.DataColumn1909.DataType = GetType(Short)
        '
        'DataColumn1910
        '
        Me.DataColumn1910.ColumnName = "GKAway_Font_Pos"
        Me.DataColumn1910.DataType = GetType(Short)
        '
        'DataColumn1911
        '
        Me.DataColumn1911.ColumnName = "GKAway_Font_Size"
        Me.DataColumn1911.DataType = GetType(Short)
        '
        'DataColumn1912
        '
        Me.DataColumn1912.ColumnName = "GKAway_Tecfit"
        Me.DataColumn1912.DataType = GetType(Short)
        '
        'DataColumn1913
        '
        Me.DataColumn1913.ColumnName = "PlAwayBack_Num_Pos_LR"
        Me.DataColumn1913.DataType = GetType(Short)
        '
        'DataColumn1914
        '
        Me.DataColumn1914.ColumnName = "PlAwayBack_Num_Size"
        Me.DataColumn1914.DataType = GetType(Short)
        '
        'DataColumn1915
        '
        Me.DataColumn1915.ColumnName = "PlAwayFront_Num_Pos_UD"
        Me.DataColumn1915.DataType = GetType(Short)
        '
        'DataColumn1916
        '
        Me.DataColumn1916.ColumnName = "PlAwayFront_Num_Pos_LR"
        Me.DataColumn1916.DataType = GetType(Short)
        '
        'DataColumn1917
        '
        Me.DataColumn1917.ColumnName = "PlAwayShort_Num_Size"
        Me.DataColumn1917.DataType = GetType(Short)
        '
        'DataColumn1918
        '
        Me.DataColumn1918.ColumnName = "PlAwayShort_Num_Pos_LR"
        Me.DataColumn1918.DataType = GetType(Short)
        '
        'DataColumn1919
        '
        Me.DataColumn1919.ColumnName = "PlAwayShort_Num_Pos_UD"
        Me.DataColumn1919.DataType = GetType(Short)
        '
        'DataColumn1920
        '
        Me.DataColumn1920.ColumnName = "PlAway_Font_Pos"
        Me.DataColumn1920.DataType = GetType(Short)
        '
        'DataColumn1921
        '
        Me.DataColumn1921.ColumnName = "PlAway_Font_Size"
        Me.DataColumn1921.DataType = GetType(Short)
        '
        'DataColumn1922
        '
        Me.DataColumn1922.ColumnName = "PlAway_Tecfit"
        Me.DataColumn1922.DataType = GetType(Short)
        '
        'DataColumn1923
        '
        Me.DataColumn1923.ColumnName = "TeamName_Brasilian"
        '
        'DataColumn1924
        '
        Me.DataColumn1924.ColumnName = "TeamName_Turkish"
        '
        'DataColumn1925
        '
        Me.DataColumn1925.ColumnName = "TeamName_Unk"
        '
        'DataColumn1926
        '
        Me.DataColumn1926.ColumnName = "ID_Formation"
        Me.DataColumn1926.DataType = GetType(UInteger)
        '
        'DataTable7
        '
        Me.DataTable7.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1927, Me.DataColumn1928, Me.DataColumn1929, Me.DataColumn1930, Me.DataColumn1931, Me.DataColumn1932, Me.DataColumn1933, Me.DataColumn1934, Me.DataColumn1935, Me.DataColumn1936, Me.DataColumn1937, Me.DataColumn1938, Me.DataColumn1939, Me.DataColumn1940, Me.DataColumn1941, Me.DataColumn1942, Me.DataColumn1943, Me.DataColumn1944, Me.DataColumn1945, Me.DataColumn1946, Me.DataColumn1947, Me.DataColumn1948, Me.DataColumn1949, Me.DataColumn1950, Me.DataColumn1951, Me.DataColumn1952, Me.DataColumn1953, Me.DataColumn1954, Me.DataColumn1955, Me.DataColumn1956, Me.DataColumn1957, Me.DataColumn1958, Me.DataColumn1959, Me.DataColumn1960, Me.DataColumn1961, Me.DataColumn1962, Me.DataColumn1963, Me.DataColumn1964, Me.DataColumn1965, Me.DataColumn1966, Me.DataColumn1967, Me.DataColumn1968, Me.DataColumn1969, Me.DataColumn1970, Me.DataColumn1971, Me.DataColumn1972, Me.DataColumn1973, Me.DataColumn1974, Me.DataColumn1975, Me.DataColumn1976, Me.DataColumn1977, Me.DataColumn1978, Me.DataColumn1979, Me.DataColumn1980, Me.DataColumn1981, Me.DataColumn1982, Me.DataColumn1983, Me.DataColumn1984, Me.DataColumn1985, Me.DataColumn1986})
        Me.DataTable7.TableName = "TableFormationTmp1"
        '
        'DataColumn1927
        '
        Me.DataColumn1927.ColumnName = "Nom"
        '
        'DataColumn1928
        '
        Me.DataColumn1928.ColumnName = "N°"
        Me.DataColumn1928.DataType = GetType(Short)
        '
        'DataColumn1929
        '
        Me.DataColumn1929.ColumnName = "IDJoueur"
        Me.DataColumn1929.DataType = GetType(Integer)
        '
        'DataColumn1930
        '
        Me.DataColumn1930.ColumnName = "Index"
        Me.DataColumn1930.DataType = GetType(Short)
        '
        'DataColumn1931
        '
        Me.DataColumn1931.ColumnName = "IDLigne"
        Me.DataColumn1931.DataType = GetType(Short)
        '
        'DataColumn1932
        '
        Me.DataColumn1932.ColumnName = "PositionEnre"
        '
        'DataColumn1933
        '
        Me.DataColumn1933.ColumnName = "PlayerPositionX"
        Me.DataColumn1933.DataType = GetType(Short)
        '
        'DataColumn1934
        '
        Me.DataColumn1934.ColumnName = "PlayerPositionY"
        Me.DataColumn1934.DataType = GetType(Short)
        '
        'DataColumn1935
        '
        Me.DataColumn1935.ColumnName = "PlayerPosition"
        Me.DataColumn1935.DataType = GetType(Short)
        '
        'DataColumn1936
        '
        Me.DataColumn1936.ColumnName = "AttackArrow"
        Me.DataColumn1936.DataType = GetType(Short)
        '
        'DataColumn1937
        '
        Me.DataColumn1937.ColumnName = "Defence"
        Me.DataColumn1937.DataType = GetType(Short)
        '
        'DataColumn1938
        '
        Me.DataColumn1938.ColumnName = "Marking"
        Me.DataColumn1938.DataType = GetType(Short)
        '
        'DataColumn1939
        '
        Me.DataColumn1939.ColumnName = "PlayerPositionXPA"
        Me.DataColumn1939.DataType = GetType(Short)
        '
        'DataColumn1940
        '
        Me.DataColumn1940.ColumnName = "PlayerPositionYPA"
        Me.DataColumn1940.DataType = GetType(Short)
        '
        'DataColumn1941
        '
        Me.DataColumn1941.ColumnName = "PlayerPositionPA"
        Me.DataColumn1941.DataType = GetType(Short)
        '
        'DataColumn1942
        '
        Me.DataColumn1942.ColumnName = "AttackArrowPA"
        Me.DataColumn1942.DataType = GetType(Short)
        '
        'DataColumn1943
        '
        Me.DataColumn1943.ColumnName = "DefencePA"
        Me.DataColumn1943.DataType = GetType(Short)
        '
        'DataColumn1944
        '
        Me.DataColumn1944.ColumnName = "MarkingPA"
        Me.DataColumn1944.DataType = GetType(Short)
        '
        'DataColumn1945
        '
        Me.DataColumn1945.ColumnName = "PlayerPositionXPB"
        Me.DataColumn1945.DataType = GetType(Short)
        '
        'DataColumn1946
        '
        Me.DataColumn1946.ColumnName = "PlayerPositionYPB"
        Me.DataColumn1946.DataType = GetType(Short)
        '
        'DataColumn1947
        '
        Me.DataColumn1947.ColumnName = "PlayerPositionPB"
        Me.DataColumn1947.DataType = GetType(Short)
        '
        'DataColumn1948
        '
        Me.DataColumn1948.ColumnName = "AttackArrowPB"
        Me.DataColumn1948.DataType = GetType(Short)
        '
        'DataColumn1949
        '
        Me.DataColumn1949.ColumnName = "DefencePB"
        Me.DataColumn1949.DataType = GetType(Short)
        '
        'DataColumn1950
        '
        Me.DataColumn1950.ColumnName = "MarkingPB"
        Me.DataColumn1950.DataType = GetType(Short)
        '
        'DataColumn1951
        '
        Me.DataColumn1951.ColumnName = "FKL"
        Me.DataColumn1951.DataType = GetType(Short)
        '
        'DataColumn1952
        '
        Me.DataColumn1952.ColumnName = "FKS"
        Me.DataColumn1952.DataType = GetType(Short)
        '
        'DataColumn1953
        '
        Me.DataColumn1953.ColumnName = "FK2"
        Me.DataColumn1953.DataType = GetType(Short)
        '
        'DataColumn1954
        '
        Me.DataColumn1954.ColumnName = "CKL"
        Me.DataColumn1954.DataType = GetType(Short)
        '
        'DataColumn1955
        '
        Me.DataColumn1955.ColumnName = "CKR"
        Me.DataColumn1955.DataType = GetType(Short)
        '
        'DataColumn1956
        '
        Me.DataColumn1956.ColumnName = "Pen"
        Me.DataColumn1956.DataType = GetType(Short)
        '
        'DataColumn1957
        '
        Me.DataColumn1957.ColumnName = "Cap"
        Me.DataColumn1957.DataType = GetType(Short)
        '
        'DataColumn1958
        '
        Me.DataColumn1958.ColumnName = "GamePlanB"
        Me.DataColumn1958.DataType = GetType(Short)
        '
        'DataColumn1959
        '
        Me.DataColumn1959.ColumnName = "GamePlanA"
        Me.DataColumn1959.DataType = GetType(Short)
        '
        'DataColumn1960
        '
        Me.DataColumn1960.ColumnName = "GamePlanX"
        Me.DataColumn1960.DataType = GetType(Short)
        '
        'DataColumn1961
        '
        Me.DataColumn1961.ColumnName = "GamePlanY"
        Me.DataColumn1961.DataType = GetType(Short)
        '
        'DataColumn1962
        '
        Me.DataColumn1962.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn1962.DataType = GetType(Short)
        '
        'DataColumn1963
        '
        Me.DataColumn1963.ColumnName = "ModifierPlanJeu"
        Me.DataColumn1963.DataType = GetType(Short)
        '
        'DataColumn1964
        '
        Me.DataColumn1964.ColumnName = "ChgtAD"
        Me.DataColumn1964.DataType = GetType(Short)
        '
        'DataColumn1965
        '
        Me.DataColumn1965.ColumnName = "LigneArriereN"
        Me.DataColumn1965.DataType = GetType(Short)
        '
        'DataColumn1966
        '
        Me.DataColumn1966.ColumnName = "HorsJeuN"
        Me.DataColumn1966.DataType = GetType(Short)
        '
        'DataColumn1967
        '
        Me.DataColumn1967.ColumnName = "LigneArriereA"
        Me.DataColumn1967.DataType = GetType(Short)
        '
        'DataColumn1968
        '
        Me.DataColumn1968.ColumnName = "HorsJeuA"
        Me.DataColumn1968.DataType = GetType(Short)
        '
        'DataColumn1969
        '
        Me.DataColumn1969.ColumnName = "LigneArriereB"
        Me.DataColumn1969.DataType = GetType(Short)
        '
        'DataColumn1970
        '
        Me.DataColumn1970.ColumnName = "HorsJeuB"
        Me.DataColumn1970.DataType = GetType(Short)
        '
        'DataColumn1971
        '
        Me.DataColumn1971.ColumnName = "OverlapCB"
        Me.DataColumn1971.DataType = GetType(Short)
        '
        'DataColumn1972
        '
        Me.DataColumn1972.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn1972.DataType = GetType(Short)
        '
        'DataColumn1973
        '
        Me.DataColumn1973.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn1973.DataType = GetType(Short)
        '
        'DataColumn1974
        '
        Me.DataColumn1974.ColumnName = "GK"
        '
        'DataColumn1975
        '
        Me.DataColumn1975.ColumnName = "SWP"
        '
        'DataColumn1976
        '
        Me.DataColumn1976.ColumnName = "CB"
        '
        'DataColumn1977
        '
        Me.DataColumn1977.ColumnName = "SB"
        '
        'DataColumn1978
        '
        Me.DataColumn1978.ColumnName = "DMF"
        '
        'DataColumn1979
        '
        Me.DataColumn1979.ColumnName = "WB"
        '
        'DataColumn1980
        '
        Me.DataColumn1980.ColumnName = "CMF"
        '
        'DataColumn1981
        '
        Me.DataColumn1981.ColumnName = "SMF"
        '
        'DataColumn1982
        '
        Me.DataColumn1982.ColumnName = "AMF"
        '
        'DataColumn1983
        '
        Me.DataColumn1983.ColumnName = "WF"
        '
        'DataColumn1984
        '
        Me.DataColumn1984.ColumnName = "SS"
        '
        'DataColumn1985
        '
        Me.DataColumn1985.ColumnName = "CF"
        '
        'DataColumn1986
        '
        Me.DataColumn1986.ColumnName = "PlayerOrder"
        Me.DataColumn1986.DataType = GetType(Short)
        '
        'DataTable9
        '
        Me.DataTable9.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1987, Me.DataColumn1988, Me.DataColumn1989, Me.DataColumn1990, Me.DataColumn1991, Me.DataColumn1992, Me.DataColumn1993, Me.DataColumn1994, Me.DataColumn1995, Me.DataColumn1996, Me.DataColumn1997, Me.DataColumn1998, Me.DataColumn1999, Me.DataColumn2000, Me.DataColumn2001, Me.DataColumn2002, Me.DataColumn2003, Me.DataColumn2004, Me.DataColumn2005, Me.DataColumn2006, Me.DataColumn2007, Me.DataColumn2008, Me.DataColumn2009, Me.DataColumn2010, Me.DataColumn2011, Me.DataColumn2012, Me.DataColumn2013, Me.DataColumn2014, Me.DataColumn2015, Me.DataColumn2016, Me.DataColumn2017, Me.DataColumn2018, Me.DataColumn2019, Me.DataColumn2020, Me.DataColumn2021, Me.DataColumn2022, Me.DataColumn2023, Me.DataColumn2024, Me.DataColumn2025, Me.DataColumn2026, Me.DataColumn2027, Me.DataColumn2028, Me.DataColumn2029, Me.DataColumn2030, Me.DataColumn2031, Me.DataColumn2032, Me.DataColumn2033, Me.DataColumn2034, Me.DataColumn2035, Me.DataColumn2036, Me.DataColumn2037, Me.DataColumn2038, Me.DataColumn2039, Me.DataColumn2040, Me.DataColumn2041, Me.DataColumn2042, Me.DataColumn2043, Me.DataColumn2044, Me.DataColumn2045, Me.DataColumn2046})
        Me.DataTable9.TableName = "TableFormationTmp2"
        '
        'DataColumn1987
        '
        Me.DataColumn1987.ColumnName = "Nom"
        '
        'DataColumn1988
        '
        Me.DataColumn1988.ColumnName = "N°"
        Me.DataColumn1988.DataType = GetType(Short)
        '
        'DataColumn1989
        '
        Me.DataColumn1989.ColumnName = "IDJoueur"
        Me.DataColumn1989.DataType = GetType(Integer)
        '
        'DataColumn1990
        '
        Me.DataColumn1990.ColumnName = "Index"
        Me.DataColumn1990.DataType = GetType(Short)
        '
        'DataColumn1991
        '
        Me.DataColumn1991.ColumnName = "IDLigne"
        Me.DataColumn1991.DataType = GetType(Short)
        '
        'DataColumn1992
        '
        Me.DataColumn1992.ColumnName = "PositionEnre"
        '
        'DataColumn1993
        '
        Me.DataColumn1993.ColumnName = "PlayerPositionX"
        Me.DataColumn1993.DataType = GetType(Short)
        '
        'DataColumn1994
        '
        Me.DataColumn1994.ColumnName = "PlayerPositionY"
        Me.DataColumn1994.DataType = GetType(Short)
        '
        'DataColumn1995
        '
        Me.DataColumn1995.ColumnName = "PlayerPosition"
        Me.DataColumn1995.DataType = GetType(Short)
        '
        'DataColumn1996
        '
        Me.DataColumn1996.ColumnName = "AttackArrow"
        Me.DataColumn1996.DataType = GetType(Short)
        '
        'DataColumn1997
        '
        Me.DataColumn1997.ColumnName = "Defence"
        Me.DataColumn1997.DataType = GetType(Short)
        '
        'DataColumn1998
        '
        Me.DataColumn1998.ColumnName = "Marking"
        Me.DataColumn1998.DataType = GetType(Short)
        '
        'DataColumn1999
        '
        Me.DataColumn1999.ColumnName = "PlayerPositionXPA"
        Me.DataColumn1999.DataType = GetType(Short)
        '
        'DataColumn2000
        '
        Me.DataColumn2000.ColumnName = "PlayerPositionYPA"
        Me.DataColumn2000.DataType = GetType(Short)
        '
        'DataColumn2001
        '
        Me.DataColumn2001.ColumnName = "PlayerPositionPA"
        Me.DataColumn2001.DataType = GetType(Short)
        '
        'DataColumn2002
        '
        Me.DataColumn2002.ColumnName = "AttackArrowPA"
        Me.DataColumn2002.DataType = GetType(Short)
        '
        'DataColumn2003
        '
        Me.DataColumn2003.ColumnName = "DefencePA"
        Me.DataColumn2003.DataType = GetType(Short)
        '
        'DataColumn2004
        '
        Me.DataColumn2004.ColumnName = "MarkingPA"
        Me.DataColumn2004.DataType = GetType(Short)
        '
        'DataColumn2005
        '
        Me.DataColumn2005.ColumnName = "PlayerPositionXPB"
        Me.DataColumn2005.DataType = GetType(Short)
        '
        'DataColumn2006
        '
        Me.DataColumn2006.ColumnName = "PlayerPositionYPB"
        Me.DataColumn2006.DataType = GetType(Short)
        '
        'DataColumn2007
        '
        Me.DataColumn2007.ColumnName = "PlayerPositionPB"
        Me.DataColumn2007.DataType = GetType(Short)
        '
        'DataColumn2008
        '
        Me.DataColumn2008.ColumnName = "AttackArrowPB"
        Me.DataColumn2008.DataType = GetType(Short)
        '
        'DataColumn2009
        '
        Me.DataColumn2009.ColumnName = "DefencePB"
        Me.DataColumn2009.DataType = GetType(Short)
        '
        'DataColumn2010
        '
        Me.DataColumn2010.ColumnName = "MarkingPB"
        Me.DataColumn2010.DataType = GetType(Short)
        '
        'DataColumn2011
        '
        Me.DataColumn2011.ColumnName = "FKL"
        Me.DataColumn2011.DataType = GetType(Short)
        '
        'DataColumn2012
        '
        Me.DataColumn2012.ColumnName = "FKS"
        Me.DataColumn2012.DataType = GetType(Short)
        '
        'DataColumn2013
        '
        Me.DataColumn2013.ColumnName = "FK2"
        Me.DataColumn2013.DataType = GetType(Short)
        '
        'DataColumn2014
        '
        Me.DataColumn2014.ColumnName = "CKL"
        Me.DataColumn2014.DataType = GetType(Short)
        '
        'DataColumn2015
        '
        Me.DataColumn2015.ColumnName = "CKR"
        Me.DataColumn2015.DataType = GetType(Short)
        '
        'DataColumn2016
        '
        Me.DataColumn2016.ColumnName = "Pen"
        Me.DataColumn2016.DataType = GetType(Short)
        '
        'DataColumn2017
        '
        Me.DataColumn2017.ColumnName = "Cap"
        Me.DataColumn2017.DataType = GetType(Short)
        '
        'DataColumn2018
        '
        Me.DataColumn2018.ColumnName = "GamePlanB"
        Me.DataColumn2018.DataType = GetType(Short)
        '
        'DataColumn2019
        '
        Me.DataColumn2019.ColumnName = "GamePlanA"
        Me.DataColumn2019.DataType = GetType(Short)
        '
        'DataColumn2020
        '
        Me.DataColumn2020.ColumnName = "GamePlanX"
        Me.DataColumn2020.DataType = GetType(Short)
        '
        'DataColumn2021
        '
        Me.DataColumn2021.ColumnName = "GamePlanY"
        Me.DataColumn2021.DataType = GetType(Short)
        '
        'DataColumn2022
        '
        Me.DataColumn2022.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn2022.DataType = GetType(Short)
        '
        'DataColumn2023
        '
        Me.DataColumn2023.ColumnName = "ModifierPlanJeu"
        Me.DataColumn2023.DataType = GetType(Short)
        '
        'DataColumn2024
        '
        Me.DataColumn2024.ColumnName = "ChgtAD"
        Me.DataColumn2024.DataType = GetType(Short)
        '
        'DataColumn2025
        '
        Me.DataColumn2025.ColumnName = "LigneArriereN"
        Me.DataColumn2025.DataType = GetType(Short)
        '
        'DataColumn2026
        '
        Me.DataColumn2026.ColumnName = "HorsJeuN"
        Me.DataColumn2026.DataType = GetType(Short)
        '
        'DataColumn2027
        '
        Me.DataColumn2027.ColumnName = "LigneArriereA"
        Me.DataColumn2027.DataType = GetType(Short)
        '
        'DataColumn2028
        '
        Me.DataColumn2028.ColumnName = "HorsJeuA"
        Me.DataColumn2028.DataType = GetType(Short)
        '
        'DataColumn2029
        '
        Me.DataColumn2029.ColumnName = "LigneArriereB"
        Me.DataColumn2029.DataType = GetType(Short)
        '
        'DataColumn2030
        '
        Me.DataColumn2030.ColumnName = "HorsJeuB"
        Me.DataColumn2030.DataType = GetType(Short)
        '
        'DataColumn2031
        '
        Me.DataColumn2031.ColumnName = "OverlapCB"
        Me.DataColumn2031.DataType = GetType(Short)
        '
        'DataColumn2032
        '
        Me.DataColumn2032.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn2032.DataType = GetType(Short)
        '
        'DataColumn2033
        '
        Me.DataColumn2033.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn2033.DataType = GetType(Short)
        '
        'DataColumn2034
        '
        Me.DataColumn2034.ColumnName = "GK"
        '
        'DataColumn2035
        '
        Me.DataColumn2035.ColumnName = "SWP"
        '
        'DataColumn2036
        '
        Me.DataColumn2036.ColumnName = "CB"
        '
        'DataColumn2037
        '
        Me.DataColumn2037.ColumnName = "SB"
        '
        'DataColumn2038
        '
        Me.DataColumn2038.ColumnName = "DMF"
        '
        'DataColumn2039
        '
        Me.DataColumn2039.ColumnName = "WB"
        '
        'DataColumn2040
        '
        Me.DataColumn2040.ColumnName = "CMF"
        '
        'DataColumn2041
        '
        Me.DataColumn2041.ColumnName = "SMF"
        '
        'DataColumn2042
        '
        Me.DataColumn2042.ColumnName = "AMF"
        '
        'DataColumn2043
        '
        Me.DataColumn2043.ColumnName = "WF"
        '
        'DataColumn2044
        '
        Me.DataColumn2044.ColumnName = "SS"
        '
        'DataColumn2045
        '
        Me.DataColumn2045.ColumnName = "CF"
        '
        'DataColumn2046
        '
        Me.DataColumn2046.ColumnName = "PlayerOrder"
        Me.DataColumn2046.DataType = GetType(Short)
        '
        'DataTable10
        '
        Me.DataTable10.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2047, Me.DataColumn2048, Me.DataColumn2049, Me.DataColumn2050})
        Me.DataTable10.TableName = "TableFormationListPlayer"
        '
        'DataColumn2047
        '
        Me.DataColumn2047.ColumnName = "IDJoueur"
        '
        'DataColumn2048
        '
        Me.DataColumn2048.ColumnName = "Index"
        '
        'DataColumn2049
        '
        Me.DataColumn2049.ColumnName = "IDLigne"
        Me.DataColumn2049.DataType = GetType(Short)
        '
        'DataColumn2050
        '
        Me.DataColumn2050.ColumnName = "N°"
        '
        'DataTable12
        '
        Me.DataTable12.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2051, Me.DataColumn2052, Me.DataColumn2053})
        Me.DataTable12.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"ID"}, True)})
        Me.DataTable12.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn2051}
        Me.DataTable12.TableName = "TableNationalite"
        '
        'DataColumn2051
        '
        Me.DataColumn2051.AllowDBNull = False
        Me.DataColumn2051.ColumnName = "ID"
        Me.DataColumn2051.DataType = GetType(UShort)
        '
        'DataColumn2052
        '
        Me.DataColumn2052.ColumnName = "Nationalite"
        '
        'DataColumn2053
        '
        Me.DataColumn2053.ColumnName = "ID2"
        Me.DataColumn2053.DataType = GetType(UShort)
        '
        'DataTable13
        '
        Me.DataTable13.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2054, Me.DataColumn2055, Me.DataColumn2056, Me.DataColumn2057, Me.DataColumn2058})
        Me.DataTable13.TableName = "TableChants"
        '
        'DataColumn2054
        '
        Me.DataColumn2054.ColumnName = "ID"
        '
        'DataColumn2055
        '
        Me.DataColumn2055.ColumnName = "Slot"
        '
        'DataColumn2056
        '
        Me.DataColumn2056.ColumnName = "DefaultTeam"
        '
        'DataColumn2057
        '
        Me.DataColumn2057.ColumnName = "Pattern_Slot"
        '
        'DataColumn2058
        '
        Me.DataColumn2058.ColumnName = "Pattern_Teams"
        '
        'DataTable14
        '
        Me.DataTable14.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2059, Me.DataColumn2060})
        Me.DataTable14.TableName = "TableLogos"
        '
        'DataColumn2059
        '
        Me.DataColumn2059.ColumnName = "ID"
        Me.DataColumn2059.DataType = GetType(Integer)
        '
        'DataColumn2060
        '
        Me.DataColumn2060.ColumnName = "Slot"
        Me.DataColumn2060.DataType = GetType(Short)
        '
        'DataTable16
        '
        Me.DataTable16.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2061, Me.DataColumn2062, Me.DataColumn2063, Me.DataColumn2064, Me.DataColumn2065})
        Me.DataTable16.TableName = "TableIDPlayers"
        '
        'DataColumn2061
        '
        Me.DataColumn2061.ColumnName = "ID"
        Me.DataColumn2061.DataType = GetType(Integer)
        '
        'DataColumn2062
        '
        Me.DataColumn2062.ColumnName = "Name"
        '
        'DataColumn2063
        '
        Me.DataColumn2063.ColumnName = "Index"
        Me.DataColumn2063.DataType = GetType(Integer)
        '
        'DataColumn2064
        '
        Me.DataColumn2064.ColumnName = "Real_Name"
        '
        'DataColumn2065
        '
        Me.DataColumn2065.ColumnName = "Team"
        '
        'DataTable30
        '
        Me.DataTable30.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2066, Me.DataColumn2067})
        Me.DataTable30.TableName = "TableIDTeams"
        '
        'DataColumn2066
        '
        Me.DataColumn2066.ColumnName = "ID"
        Me.DataColumn2066.DataType = GetType(Integer)
        '
        'DataColumn2067
        '
        Me.DataColumn2067.ColumnName = "Name"
        '
        'DataTable31
        '
        Me.DataTable31.TableName = "TableXls"
        '
        'DataTable32
        '
        Me.DataTable32.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2068, Me.DataColumn2069, Me.DataColumn2070, Me.DataColumn2071, Me.DataColumn2072, Me.DataColumn2073, Me.DataColumn2074, Me.DataColumn2075, Me.DataColumn2076})
        Me.DataTable32.TableName = "TableCallnames"
        '
        'DataColumn2068
        '
        Me.DataColumn2068.ColumnName = "Value"
        Me.DataColumn2068.DataType = GetType(UInteger)
        '
        'DataColumn2069
        '
        Me.DataColumn2069.ColumnName = "Callname"
        '
        'DataColumn2070
        '
        Me.DataColumn2070.ColumnName = "Slot1"
        Me.DataColumn2070.DataType = GetType(UInteger)
        '
        'DataColumn2071
        '
        Me.DataColumn2071.ColumnName = "Slot2"
        Me.DataColumn2071.DataType = GetType(UInteger)
        '
        'DataColumn2072
        '
        Me.DataColumn2072.ColumnName = "Slot3"
        Me.DataColumn2072.DataType = GetType(UInteger)
        '
        'DataColumn2073
        '
        Me.DataColumn2073.ColumnName = "Slot4"
        Me.DataColumn2073.DataType = GetType(UInteger)
        '
        'DataColumn2074
        '
        Me.DataColumn2074.ColumnName = "Slot5"
        Me.DataColumn2074.DataType = GetType(UInteger)
        '
        'DataColumn2075
        '
        Me.DataColumn2075.ColumnName = "Slot6"
        Me.DataColumn2075.DataType = GetType(UInteger)
        '
        'DataColumn2076
        '
        Me.DataColumn2076.ColumnName = "ID"
        Me.DataColumn2076.DataType = GetType(UInteger)
        '
        'DataTable33
        '
        Me.DataTable33.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2077, Me.DataColumn2078, Me.DataColumn2079, Me.DataColumn2080, Me.DataColumn2081, Me.DataColumn2082, Me.DataColumn2083, Me.DataColumn2084, Me.DataColumn2085, Me.DataColumn2086, Me.DataColumn2087, Me.DataColumn2088, Me.DataColumn2089, Me.DataColumn2090, Me.DataColumn2091, Me.DataColumn2092, Me.DataColumn2093, Me.DataColumn2094, Me.DataColumn2095, Me.DataColumn2096, Me.DataColumn2097, Me.DataColumn2098})
        Me.DataTable33.TableName = "tableFMtoPES"
        '
        'DataColumn2077
        '
        Me.DataColumn2077.ColumnName = "Column1"
        '
        'DataColumn2078
        '
        Me.DataColumn2078.ColumnName = "Column2"
        '
        'DataColumn2079
        '
        Me.DataColumn2079.ColumnName = "Column3"
        '
        'DataColumn2080
        '
        Me.DataColumn2080.ColumnName = "Column4"
        '
        'DataColumn2081
        '
        Me.DataColumn2081.ColumnName = "Column5"
        '
        'DataColumn2082
        '
        Me.DataColumn2082.ColumnName = "Column6"
        '
        'DataColumn2083
        '
        Me.DataColumn2083.ColumnName = "Column7"
        '
        'DataColumn2084
        '
        Me.DataColumn2084.ColumnName = "Column8"
        '
        'DataColumn2085
        '
        Me.DataColumn2085.ColumnName = "Column9"
        '
        'DataColumn2086
        '
        Me.DataColumn2086.ColumnName = "Column10"
        '
        'DataColumn2087
        '
        Me.DataColumn2087.ColumnName = "Column11"
        '
        'DataColumn2088
        '
        Me.DataColumn2088.ColumnName = "Column12"
        '
        'DataColumn2089
        '
        Me.DataColumn2089.ColumnName = "Column13"
        '
        'DataColumn2090
        '
        Me.DataColumn2090.ColumnName = "Column14"
        '
        'DataColumn2091
        '
        Me.DataColumn2091.ColumnName = "Column15"
        '
        'DataColumn2092
        '
        Me.DataColumn2092.ColumnName = "Column16"
        '
        'DataColumn2093
        '
        Me.DataColumn2093.ColumnName = "Column17"
        '
        'DataColumn2094
        '
        Me.DataColumn2094.ColumnName = "Column18"
        '
        'DataColumn2095
        '
        Me.DataColumn2095.ColumnName = "Column19"
        '
        'DataColumn2096
        '
        Me.DataColumn2096.ColumnName = "Column20"
        '
        'DataColumn2097
        '
        Me.DataColumn2097.ColumnName = "Column21"
        '
        'DataColumn2098
        '
        Me.DataColumn2098.ColumnName = "Column22"
        '
        'DataTable34
        '
        Me.DataTable34.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2099, Me.DataColumn2100, Me.DataColumn2101, Me.DataColumn2102, Me.DataColumn2103, Me.DataColumn2104, Me.DataColumn2105, Me.DataColumn2106, Me.DataColumn2107, Me.DataColumn2108, Me.DataColumn2109, Me.DataColumn2110, Me.DataColumn2111})
        Me.DataTable34.TableName = "TableBoots"
        '
        'DataColumn2099
        '
        Me.DataColumn2099.ColumnName = "ID"
        '
        'DataColumn2100
        '
        Me.DataColumn2100.ColumnName = "Nom"
        '
        'DataColumn2101
        '
        Me.DataColumn2101.ColumnName = "Shot_Power"
        Me.DataColumn2101.DataType = GetType(Short)
        '
        'DataColumn2102
        '
        Me.DataColumn2102.ColumnName = "Shot_Accuracy"
        Me.DataColumn2102.DataType = GetType(Short)
        '
        'DataColumn2103
        '
        Me.DataColumn2103.ColumnName = "Acceleration"
        Me.DataColumn2103.DataType = GetType(Short)
        '
        'DataColumn2104
        '
        Me.DataColumn2104.ColumnName = "Top_Speed"
        Me.DataColumn2104.DataType = GetType(Short)
        '
        'DataColumn2105
        '
        Me.DataColumn2105.ColumnName = "Swerve"
        Me.DataColumn2105.DataType = GetType(Short)
        '
        'DataColumn2106
        '
        Me.DataColumn2106.ColumnName = "Material"
        '
        'DataColumn2107
        '
        Me.DataColumn2107.ColumnName = "Color"
        '
        'DataColumn2108
        '
        Me.DataColumn2108.ColumnName = "Order"
        Me.DataColumn2108.DataType = GetType(UShort)
        '
        'DataColumn2109
        '
        Me.DataColumn2109.ColumnName = "Index"
        Me.DataColumn2109.DataType = GetType(Short)
        '
        'DataColumn2110
        '
        Me.DataColumn2110.ColumnName = "Brand"
        '
        'DataColumn2111
        '
        Me.DataColumn2111.ColumnName = "Location"
        Me.DataColumn2111.DataType = GetType(UShort)
        '
        'DataTable35
        '
        Me.DataTable35.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2112, Me.DataColumn2113, Me.DataColumn2114, Me.DataColumn2115, Me.DataColumn2116})
        Me.DataTable35.TableName = "TableBalls"
        '
        'DataColumn2112
        '
        Me.DataColumn2112.ColumnName = "ID"
        Me.DataColumn2112.DataType = GetType(UShort)
        '
        'DataColumn2113
        '
        Me.DataColumn2113.ColumnName = "Nom"
        '
        'DataColumn2114
        '
        Me.DataColumn2114.ColumnName = "ID2"
        Me.DataColumn2114.DataType = GetType(UShort)
        '
        'DataColumn2115
        '
        Me.DataColumn2115.ColumnName = "ID3"
        Me.DataColumn2115.DataType = GetType(UShort)
        '
        'DataColumn2116
        '
        Me.DataColumn2116.ColumnName = "Index"
        Me.DataColumn2116.DataType = GetType(Short)
        '
        'DataTable36
        '
        Me.DataTable36.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2117, Me.DataColumn2118, Me.DataColumn2119})
        Me.DataTable36.TableName = "TableKits"
        '
        'DataColumn2117
        '
        Me.DataColumn2117.ColumnName = "ID"
        Me.DataColumn2117.DataType = GetType(Short)
        '
        'DataColumn2118
        '
        Me.DataColumn2118.ColumnName = "Slot"
        '
        'DataColumn2119
        '
        Me.DataColumn2119.ColumnName = "Team"
        '
        'DataTable37
        '
        Me.DataTable37.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2120, Me.DataColumn2121, Me.DataColumn2122, Me.DataColumn2123})
        Me.DataTable37.TableName = "TableLockedPlayers"
        '
        'DataColumn2120
        '
        Me.DataColumn2120.ColumnName = "Index"
        Me.DataColumn2120.DataType = GetType(Short)
        '
        'DataColumn2121
        '
        Me.DataColumn2121.ColumnName = "Offset"
        Me.DataColumn2121.DataType = GetType(UInteger)
        '
        'DataColumn2122
        '
        Me.DataColumn2122.ColumnName = "Lenght"
        Me.DataColumn2122.DataType = GetType(UInteger)
        '
        'DataColumn2123
        '
        Me.DataColumn2123.ColumnName = "Offset?"
        '
        'DataTable38
        '
        Me.DataTable38.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2124, Me.DataColumn2125, Me.DataColumn2126, Me.DataColumn2127})
        Me.DataTable38.TableName = "TableLeagues"
        '
        'DataColumn2124
        '
        Me.DataColumn2124.ColumnName = "Index"
        Me.DataColumn2124.DataType = GetType(Short)
        '
        'DataColumn2125
        '
        Me.DataColumn2125.ColumnName = "Offset"
        Me.DataColumn2125.DataType = GetType(UInteger)
        '
        'DataColumn2126
        '
        Me.DataColumn2126.ColumnName = "Lenght"
        Me.DataColumn2126.DataType = GetType(UInteger)
        '
        'DataColumn2127
        '
        Me.DataColumn2127.ColumnName = "Offset?"
        '
        'DataTable39
        '
        Me.DataTable39.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2128, Me.DataColumn2129, Me.DataColumn2130, Me.DataColumn2131, Me.DataColumn2132, Me.DataColumn2133, Me.DataColumn2134})
        Me.DataTable39.TableName = "Table_Teams_Manager"
        '
        'DataColumn2128
        '
        Me.DataColumn2128.ColumnName = "ID"
        Me.DataColumn2128.DataType = GetType(UShort)
        '
        'DataColumn2129
        '
        Me.DataColumn2129.ColumnName = "Team"
        '
        'DataColumn2130
        '
        Me.DataColumn2130.ColumnName = "Country"
        Me.DataColumn2130.DataType = GetType(UInteger)
        '
        'DataColumn2131
        '
        Me.DataColumn2131.ColumnName = "Continent"
        Me.DataColumn2131.DataType = GetType(UShort)
        '
        'DataColumn2132
        '
        Me.DataColumn2132.ColumnName = "License"
        Me.DataColumn2132.DataType = GetType(UShort)
        '
        'DataColumn2133
        '
        Me.DataColumn2133.ColumnName = "Rank"
        Me.DataColumn2133.DataType = GetType(UShort)
        '
        'DataColumn2134
        '
        Me.DataColumn2134.ColumnName = "Index"
        Me.DataColumn2134.DataType = GetType(UInteger)
        '
        'DataTable40
        '
        Me.DataTable40.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2135, Me.DataColumn2136, Me.DataColumn2137, Me.DataColumn2138, Me.DataColumn2139})
        Me.DataTable40.TableName = "Table_Logos_128"
        '
        'DataColumn2135
        '
        Me.DataColumn2135.ColumnName = "Index"
        Me.DataColumn2135.DataType = GetType(Short)
        '
        'DataColumn2136
        '
        Me.DataColumn2136.ColumnName = "Offset"
        Me.DataColumn2136.DataType = GetType(UInteger)
        '
        'DataColumn2137
        '
        Me.DataColumn2137.ColumnName = "Lenght"
        Me.DataColumn2137.DataType = GetType(UInteger)
        '
        'DataColumn2138
        '
        Me.DataColumn2138.ColumnName = "Offset_Text"
        Me.DataColumn2138.DataType = GetType(UInteger)
        '
        'DataColumn2139
        '
        Me.DataColumn2139.ColumnName = "Text"
        '
        'DataTable41
        '
        Me.DataTable41.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2140, Me.DataColumn2141, Me.DataColumn2142, Me.DataColumn2143})
        Me.DataTable41.TableName = "Table_Nationality_Manager"
        '
        'DataColumn2140
        '
        Me.DataColumn2140.ColumnName = "Index"
        Me.DataColumn2140.DataType = GetType(Short)
        '
        'DataColumn2141
        '
        Me.DataColumn2141.ColumnName = "Offset"
        Me.DataColumn2141.DataType = GetType(UInteger)
        '
        'DataColumn2142
        '
        Me.DataColumn2142.ColumnName = "Lenght"
        Me.DataColumn2142.DataType = GetType(UInteger)
        '
        'DataColumn2143
        '
        Me.DataColumn2143.ColumnName = "Offset?"
        '
        'DataTable42
        '
        Me.DataTable42.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2144, Me.DataColumn2145, Me.DataColumn2146, Me.DataColumn2147, Me.DataColumn2148, Me.DataColumn2149, Me.DataColumn2150})
        Me.DataTable42.TableName = "Table_Teams_Location"
        '
        'DataColumn2144
        '
        Me.DataColumn2144.ColumnName = "ID_Team"
        Me.DataColumn2144.DataType = GetType(UShort)
        '
        'DataColumn2145
        '
        Me.DataColumn2145.ColumnName = "Map_Texture"
        Me.DataColumn2145.DataType = GetType(Short)
        '
        'DataColumn2146
        '
        Me.DataColumn2146.ColumnName = "Position_X"
        Me.DataColumn2146.DataType = GetType(UShort)
        '
        'DataColumn2147
        '
        Me.DataColumn2147.ColumnName = "Position_Y"
        Me.DataColumn2147.DataType = GetType(UShort)
        '
        'DataColumn2148
        '
        Me.DataColumn2148.ColumnName = "Position_X_After"
        Me.DataColumn2148.DataType = GetType(UShort)
        '
        'DataColumn2149
        '
        Me.DataColumn2149.ColumnName = "Position_Y_After"
        Me.DataColumn2149.DataType = GetType(UShort)
        '
        'DataColumn2150
        '
        Me.DataColumn2150.ColumnName = "Index"
        Me.DataColumn2150.DataType = GetType(Short)
        '
        'DataTable43
        '
        Me.DataTable43.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2151, Me.DataColumn2152, Me.DataColumn2153})
        Me.DataTable43.TableName = "Table_Teams_DB_Datas"
        '
        'DataColumn2151
        '
        Me.DataColumn2151.ColumnName = "Block"
        Me.DataColumn2151.DataType = GetType(Short)
        '
        'DataColumn2152
        '
        Me.DataColumn2152.ColumnName = "Offset"
        Me.DataColumn2152.DataType = GetType(UInteger)
        '
        'DataColumn2153
        '
        Me.DataColumn2153.ColumnName = "Lenght"
        Me.DataColumn2153.DataType = GetType(UInteger)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DataSet_OF_2012
        '
        Me.DataSet_OF_2012.DataSetName = "NewDataset"
        Me.DataSet_OF_2012.Tables.AddRange(New System.Data.DataTable() {Me.TableFormationTmpImport_OF2_2012, Me.Table_Stadiums_2012_OF2, Me.Table_Leagues_2012, Me.Table_Players_2012, Me.Table_Teams_2012, Me.TableFormationTmpOF1_2012, Me.TableFormationTmp_OF2_2012, Me.TableFormationListPlayer_2012_OF2, Me.Table_Nationalites_2012_OF2, Me.Table_Chants_2012_OF2, Me.Table_Logos_2012_OF2, Me.Table_ID_Teams_2012_OF2, Me.Table_Callnames_2012_OF2, Me.Table_Kits_2012, Me.Table_Teams_Manager_2012, Me.Table_Teams_Location_2012_OF2, Me.Table_Teams_DB_Datas_2012, Me.Table_Leagues_Structure_2012_OF2, Me.Table_Formations_2012_OF2, Me.Table_Rosters_2012})
        '
        'TableFormationTmpImport_OF2_2012
        '
        Me.TableFormationTmpImport_OF2_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1164, Me.DataColumn1165, Me.DataColumn1166, Me.DataColumn1167, Me.DataColumn1168, Me.DataColumn1169, Me.DataColumn1724, Me.DataColumn1725, Me.DataColumn1726, Me.DataColumn1727, Me.DataColumn1728, Me.DataColumn1729, Me.DataColumn1730, Me.DataColumn1731, Me.DataColumn1732, Me.DataColumn2200, Me.DataColumn2201, Me.DataColumn2202, Me.DataColumn2203, Me.DataColumn2204, Me.DataColumn2205, Me.DataColumn2206, Me.DataColumn2207, Me.DataColumn2208, Me.DataColumn2209, Me.DataColumn2210, Me.DataColumn2211, Me.DataColumn2212, Me.DataColumn2213, Me.DataColumn2214, Me.DataColumn2215, Me.DataColumn2216, Me.DataColumn2217, Me.DataColumn2218, Me.DataColumn2219, Me.DataColumn2220, Me.DataColumn2221, Me.DataColumn2222, Me.DataColumn2223, Me.DataColumn2224, Me.DataColumn2225, Me.DataColumn2226, Me.DataColumn2227, Me.DataColumn2228, Me.DataColumn2229, Me.DataColumn2230, Me.DataColumn2231, Me.DataColumn2232, Me.DataColumn2233, Me.DataColumn2234, Me.DataColumn2235, Me.DataColumn2236, Me.DataColumn2237, Me.DataColumn2238, Me.DataColumn2239, Me.DataColumn2240, Me.DataColumn2241, Me.DataColumn2242, Me.DataColumn2243, Me.DataColumn2244, Me.DataColumn2245, Me.DataColumn2246, Me.DataColumn2247, Me.DataColumn2248, Me.DataColumn2249})
        Me.TableFormationTmpImport_OF2_2012.TableName = "TableFormationTmpImport_OF2_2012"
        '
        'DataColumn1164
        '
        Me.DataColumn1164.ColumnName = "Nom"
        '
        'DataColumn1165
        '
        Me.DataColumn1165.ColumnName = "N°"
        Me.DataColumn1165.DataType = GetType(Short)
        '
        'DataColumn1166
        '
        Me.DataColumn1166.ColumnName = "IDJoueur"
        Me.DataColumn1166.DataType = GetType(UInteger)
        '
        'DataColumn1167
        '
        Me.DataColumn1167.ColumnName = "Index"
        Me.DataColumn1167.DataType = GetType(Short)
        '
        'DataColumn1168
        '
        Me.DataColumn1168.ColumnName = "IDLigne"
        Me.DataColumn1168.DataType = GetType(Short)
        '
        'DataColumn1169
        '
        Me.DataColumn1169.ColumnName = "PositionEnre"
        '
        'DataColumn1724
        '
        Me.DataColumn1724.ColumnName = "PlayerPositionX"
        Me.DataColumn1724.DataType = GetType(Short)
        '
        'DataColumn1725
        '
        Me.DataColumn1725.ColumnName = "PlayerPositionY"
        Me.DataColumn1725.DataType = GetType(Short)
        '
        'DataColumn1726
        '
        Me.DataColumn1726.ColumnName = "PlayerPosition"
        Me.DataColumn1726.DataType = GetType(Short)
        '
        'DataColumn1727
        '
        Me.DataColumn1727.ColumnName = "PlayerPositionXPA"
        Me.DataColumn1727.DataType = GetType(Short)
        '
        'DataColumn1728
        '
        Me.DataColumn1728.ColumnName = "PlayerPositionYPA"
        Me.DataColumn1728.DataType = GetType(Short)
        '
        'DataColumn1729
        '
        Me.DataColumn1729.ColumnName = "PlayerPositionPA"
        Me.DataColumn1729.DataType = GetType(Short)
        '
        'DataColumn1730
        '
        Me.DataColumn1730.ColumnName = "PlayerPositionXPB"
        Me.DataColumn1730.DataType = GetType(Short)
        '
        'DataColumn1731
        '
        Me.DataColumn1731.ColumnName = "PlayerPositionYPB"
        Me.DataColumn1731.DataType = GetType(Short)
        '
        'DataColumn1732
        '
        Me.DataColumn1732.ColumnName = "PlayerPositionPB"
        Me.DataColumn1732.DataType = GetType(Short)
        '
        'DataColumn2200
        '
        Me.DataColumn2200.ColumnName = "FKL"
        Me.DataColumn2200.DataType = GetType(Short)
        '
        'DataColumn2201
        '
        Me.DataColumn2201.ColumnName = "FKS"
        Me.DataColumn2201.DataType = GetType(Short)
        '
        'DataColumn2202
        '
        Me.DataColumn2202.ColumnName = "FK2"
        Me.DataColumn2202.DataType = GetType(Short)
        '
        'DataColumn2203
        '
        Me.DataColumn2203.ColumnName = "CKL"
        Me.DataColumn2203.DataType = GetType(Short)
        '
        'DataColumn2204
        '
        Me.DataColumn2204.ColumnName = "CKR"
        Me.DataColumn2204.DataType = GetType(Short)
        '
        'DataColumn2205
        '
        Me.DataColumn2205.ColumnName = "Pen"
        Me.DataColumn2205.DataType = GetType(Short)
        '
        'DataColumn2206
        '
        Me.DataColumn2206.ColumnName = "Cap"
        Me.DataColumn2206.DataType = GetType(Short)
        '
        'DataColumn2207
        '
        Me.DataColumn2207.ColumnName = "GamePlanA"
        Me.DataColumn2207.DataType = GetType(Short)
        '
        'DataColumn2208
        '
        Me.DataColumn2208.ColumnName = "GamePlanB"
        Me.DataColumn2208.DataType = GetType(Short)
        '
        'DataColumn2209
        '
        Me.DataColumn2209.ColumnName = "GamePlanY"
        Me.DataColumn2209.DataType = GetType(Short)
        '
        'DataColumn2210
        '
        Me.DataColumn2210.ColumnName = "GamePlanX"
        Me.DataColumn2210.DataType = GetType(Short)
        '
        'DataColumn2211
        '
        Me.DataColumn2211.ColumnName = "JoueurMontantAttaque"
        Me.DataColumn2211.DataType = GetType(Short)
        '
        'DataColumn2212
        '
        Me.DataColumn2212.ColumnName = "ModifierPlanJeu"
        Me.DataColumn2212.DataType = GetType(Short)
        '
        'DataColumn2213
        '
        Me.DataColumn2213.ColumnName = "ChgtAD"
        Me.DataColumn2213.DataType = GetType(Short)
        '
        'DataColumn2214
        '
        Me.DataColumn2214.ColumnName = "LigneArriereN"
        Me.DataColumn2214.DataType = GetType(Short)
        '
        'DataColumn2215
        '
        Me.DataColumn2215.ColumnName = "HorsJeuN"
        Me.DataColumn2215.DataType = GetType(Short)
        '
        'DataColumn2216
        '
        Me.DataColumn2216.ColumnName = "LigneArriereA"
        Me.DataColumn2216.DataType = GetType(Short)
        '
        'DataColumn2217
        '
        Me.DataColumn2217.ColumnName = "HorsJeuA"
        Me.DataColumn2217.DataType = GetType(Short)
        '
        'DataColumn2218
        '
        Me.DataColumn2218.ColumnName = "LigneArriereB"
        Me.DataColumn2218.DataType = GetType(Short)
        '
        'DataColumn2219
        '
        Me.DataColumn2219.ColumnName = "HorsJeuB"
        Me.DataColumn2219.DataType = GetType(Short)
        '
        'DataColumn2220
        '
        Me.DataColumn2220.ColumnName = "OverlapCB"
        Me.DataColumn2220.DataType = GetType(Short)
        '
        'DataColumn2221
        '
        Me.DataColumn2221.ColumnName = "PlayerOrder"
        Me.DataColumn2221.DataType = GetType(Short)
        '
        'DataColumn2222
        '
        Me.DataColumn2222.ColumnName = "JoueurMontantAttaque2"
        Me.DataColumn2222.DataType = GetType(Short)
        '
        'DataColumn2223
        '
        Me.DataColumn2223.ColumnName = "JoueurMontantAttaque3"
        Me.DataColumn2223.DataType = GetType(Short)
        '
        'DataColumn2224
        '
        Me.DataColumn2224.ColumnName = "RelinkID"
        '
        'DataColumn2225
        '
        Me.DataColumn2225.ColumnName = "ActivCL"
        '
        'DataColumn2226
        '
        Me.DataColumn2226.ColumnName = "PlayerSupport"
        Me.DataColumn2226.DataType = GetType(Short)
        '
        'DataColumn2227
        '
        Me.DataColumn2227.ColumnName = "SupportRange"
        Me.DataColumn2227.DataType = GetType(Short)
        '
        'DataColumn2228
        '
        Me.DataColumn2228.ColumnName = "PositionSwitch"
        Me.DataColumn2228.DataType = GetType(Short)
        '
        'DataColumn2229
        '
        Me.DataColumn2229.ColumnName = "AttackingStyle"
        Me.DataColumn2229.DataType = GetType(Short)
        '
        'DataColumn2230
        '
        Me.DataColumn2230.ColumnName = "Pressing"
        Me.DataColumn2230.DataType = GetType(Short)
        '
        'DataColumn2231
        '
        Me.DataColumn2231.ColumnName = "DefensiveLine"
        Me.DataColumn2231.DataType = GetType(Short)
        '
        'DataColumn2232
        '
        Me.DataColumn2232.ColumnName = "Compactness"
        Me.DataColumn2232.DataType = GetType(Short)
        '
        'DataColumn2233
        '
        Me.DataColumn2233.ColumnName = "DefensiveStrategy"
        Me.DataColumn2233.DataType = GetType(Short)
        '
        'DataColumn2234
        '
        Me.DataColumn2234.ColumnName = "PlayerSupportPA"
        Me.DataColumn2234.DataType = GetType(Short)
        '
        'DataColumn2235
        '
        Me.DataColumn2235.ColumnName = "SupportRangePA"
        Me.DataColumn2235.DataType = GetType(Short)
        '
        'DataColumn2236
        '
        Me.DataColumn2236.ColumnName = "PositionSwitchPA"
        Me.DataColumn2236.DataType = GetType(Short)
        '
        'DataColumn2237
        '
        Me.DataColumn2237.ColumnName = "AttackingStylePA"
        Me.DataColumn2237.DataType = GetType(Short)
        '
        'DataColumn2238
        '
        Me.DataColumn2238.ColumnName = "PressingPA"
        Me.DataColumn2238.DataType = GetType(Short)
        '
        'DataColumn2239
        '
        Me.DataColumn2239.ColumnName = "DefensiveLinePA"
        Me.DataColumn2239.DataType = GetType(Short)
        '
        'DataColumn2240
        '
        Me.DataColumn2240.ColumnName = "CompactnessPA"
        Me.DataColumn2240.DataType = GetType(Short)
        '
        'DataColumn2241
        '
        Me.DataColumn2241.ColumnName = "DefensiveStrategyPA"
        Me.DataColumn2241.DataType = GetType(Short)
        '
        'DataColumn2242
        '
        Me.DataColumn2242.ColumnName = "PlayerSupportPB"
        Me.DataColumn2242.DataType = GetType(Short)
        '
        'DataColumn2243
        '
        Me.DataColumn2243.ColumnName = "SupportRangePB"
        Me.DataColumn2243.DataType = GetType(Short)
        '
        'DataColumn2244
        '
        Me.DataColumn2244.ColumnName = "PositionSwitchPB"
        Me.DataColumn2244.DataType = GetType(Short)
        '
        'DataColumn2245
        '
        Me.DataColumn2245.ColumnName = "AttackingStylePB"
        Me.DataColumn2245.DataType = GetType(Short)
        '
        'DataColumn2246
        '
        Me.DataColumn2246.ColumnName = "PressingPB"
        Me.DataColumn2246.DataType = GetType(Short)
        '
        'DataColumn2247
        '
        Me.DataColumn2247.ColumnName = "DefensiveLinePB"
        Me.DataColumn2247.DataType = GetType(Short)
        '
        'DataColumn2248
        '
        Me.DataColumn2248.ColumnName = "CompactnessPB"
        Me.DataColumn2248.DataType = GetType(Short)
        '
        'DataColumn2249
        '
        Me.DataColumn2249.ColumnName = "DefensiveStrategyPB"
        Me.DataColumn2249.DataType = GetType(Short)
        '
        'Table_Stadiums_2012_OF2
        '
        Me.Table_Stadiums_2012_OF2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2250, Me.DataColumn2251, Me.DataColumn2252, Me.DataColumn2253, Me.DataColumn2254, Me.DataColumn2255, Me.DataColumn3054, Me.DataColumn3055, Me.DataColumn3056, Me.DataColumn3057, Me.DataColumn3058, Me.DataColumn3059, Me.DataColumn3060, Me.DataColumn3061, Me.DataColumn3062})
        Me.Table_Stadiums_2012_OF2.TableName = "Table_Stadiums_2012_OF2"
        '
        'DataColumn2250
        '
        Me.DataColumn2250.ColumnName = "Nom"
        '
        'DataColumn2251
        '
        Me.DataColumn2251.ColumnName = "ID"
        Me.DataColumn2251.DataType = GetType(Short)
        '
        'DataColumn2252
        '
        Me.DataColumn2252.ColumnName = "Construction"
        Me.DataColumn2252.DataType = GetType(UInteger)
        '
        'DataColumn2253
        '
        Me.DataColumn2253.ColumnName = "Seats"
        Me.DataColumn2253.DataType = GetType(UInteger)
        '
        'DataColumn2254
        '
        Me.DataColumn2254.ColumnName = "Order"
        '
        'DataColumn2255
        '
        Me.DataColumn2255.ColumnName = "Default_Name"
        '
        'DataColumn3054
        '
        Me.DataColumn3054.ColumnName = "Byte_01"
        Me.DataColumn3054.DataType = GetType(Short)
        '
        'DataColumn3055
        '
        Me.DataColumn3055.ColumnName = "Byte_02"
        Me.DataColumn3055.DataType = GetType(Short)
        '
        'DataColumn3056
        '
        Me.DataColumn3056.ColumnName = "Byte_03"
        Me.DataColumn3056.DataType = GetType(Short)
        '
        'DataColumn3057
        '
        Me.DataColumn3057.ColumnName = "Byte_04"
        Me.DataColumn3057.DataType = GetType(Short)
        '
        'DataColumn3058
        '
        Me.DataColumn3058.ColumnName = "Index"
        Me.DataColumn3058.DataType = GetType(Short)
        '
        'DataColumn3059
        '
        Me.DataColumn3059.ColumnName = "Fake"
        Me.DataColumn3059.DataType = GetType(Boolean)
        '
        'DataColumn3060
        '
        Me.DataColumn3060.ColumnName = "Continent"
        '
        'DataColumn3061
        '
        Me.DataColumn3061.ColumnName = "Country"
        '
        'DataColumn3062
        '
        Me.DataColumn3062.ColumnName = "City"
        '
        'Table_Leagues_2012
        '
        Me.Table_Leagues_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2256, Me.DataColumn2257, Me.DataColumn2258, Me.DataColumn2259, Me.DataColumn2260, Me.DataColumn2261, Me.DataColumn2262, Me.DataColumn2263, Me.DataColumn2264, Me.DataColumn2265, Me.DataColumn2266, Me.DataColumn4041, Me.DataColumn4042, Me.DataColumn4043, Me.DataColumn4044})
        Me.Table_Leagues_2012.TableName = "Table_Leagues_2012"
        '
        'DataColumn2256
        '
        Me.DataColumn2256.ColumnName = "Nom"
        '
        'DataColumn2257
        '
        Me.DataColumn2257.ColumnName = "Activation"
        Me.DataColumn2257.DataType = GetType(Boolean)
        '
        'DataColumn2258
        '
        Me.DataColumn2258.ColumnName = "ID_Logo"
        Me.DataColumn2258.DataType = GetType(Short)
        '
        'DataColumn2259
        '
        Me.DataColumn2259.ColumnName = "Activ_Logo"
        Me.DataColumn2259.DataType = GetType(Short)
        '
        'DataColumn2260
        '
        Me.DataColumn2260.ColumnName = "Badge"
        Me.DataColumn2260.DataType = GetType(Short)
        '
        'DataColumn2261
        '
        Me.DataColumn2261.ColumnName = "Standing_Ranking"
        Me.DataColumn2261.DataType = GetType(Short)
        '
        'DataColumn2262
        '
        Me.DataColumn2262.ColumnName = "Cards_Collected"
        Me.DataColumn2262.DataType = GetType(Short)
        '
        'DataColumn2263
        '
        Me.DataColumn2263.ColumnName = "Ball_Type"
        Me.DataColumn2263.DataType = GetType(Short)
        '
        'DataColumn2264
        '
        Me.DataColumn2264.ColumnName = "Cup_Match"
        Me.DataColumn2264.DataType = GetType(Boolean)
        '
        'DataColumn2265
        '
        Me.DataColumn2265.ColumnName = "Group_Name"
        Me.DataColumn2265.DataType = GetType(Short)
        '
        'DataColumn2266
        '
        Me.DataColumn2266.ColumnName = "Name1"
        '
        'DataColumn4041
        '
        Me.DataColumn4041.ColumnName = "Index"
        Me.DataColumn4041.DataType = GetType(Short)
        '
        'DataColumn4042
        '
        Me.DataColumn4042.ColumnName = "ID"
        Me.DataColumn4042.DataType = GetType(Short)
        '
        'DataColumn4043
        '
        Me.DataColumn4043.ColumnName = "Default_Name"
        '
        'DataColumn4044
        '
        Me.DataColumn4044.ColumnName = "Real_Name"
        '
        'Table_Players_2012
        '
        Me.Table_Players_2012.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2267, Me.DataColumn2268, Me.DataColumn2269, Me.DataColumn2270, Me.DataColumn2271, Me.DataColumn2272, Me.DataColumn2273, Me.DataColumn2274, Me.DataColumn2275, Me.DataColumn2276, Me.DataColumn2277, Me.DataColumn2278, Me.DataColumn2279, Me.DataColumn2280, Me.DataColumn2281, Me.DataColumn2282, Me.DataColumn2283, Me.DataColumn2284, Me.DataColumn2285, Me.DataColumn2286, Me.DataColumn2287, Me.DataColumn2288, Me.DataColumn2289, Me.DataColumn2290, Me.DataColumn2291, Me.DataColumn2292, Me.DataColumn2293, Me.DataColumn2297, Me.DataColumn2298, Me.DataColumn2299, Me.DataColumn2387, Me.DataColumn2427, Me.DataColumn2428, Me.DataColumn2429, Me.DataColumn2430, Me.DataColumn2431, Me.DataColumn2432, Me.DataColumn2433, Me.DataColumn2434, Me.DataColumn2435, Me.DataColumn2436, Me.DataColumn2437, Me.DataColumn2438, Me.DataColumn2439, Me.DataColumn2440, Me.DataColumn2441, Me.DataColumn2442, Me.DataColumn2443, Me.DataColumn2444, Me.DataColumn2445, Me.DataColumn2446, Me.DataColumn2447, Me.DataColumn2448, Me.DataColumn2449, Me.DataColumn2450, Me.DataColumn2451, Me.DataColumn2452, Me.DataColumn2453, Me.DataColumn2454, Me.DataColumn2455, Me.DataColumn2456, Me.DataColumn2457, Me.DataColumn2458, Me.DataColumn2459, Me.DataColumn2460, Me.DataColumn2461, Me.DataColumn2462, Me.DataColumn2463, Me.DataColumn2464, Me.DataColumn2465, Me.DataColumn2466, Me.DataColumn2467, Me.DataColumn2468, Me.DataColumn2469, Me.DataColumn2470, Me.DataColumn2471, Me.DataColumn2472, Me.DataColumn2473, Me.DataColumn2474, Me.DataColumn2475, Me.DataColumn2476, Me.DataColumn2477, Me.DataColumn2478, Me.DataColumn2479, Me.DataColumn2480, Me.DataColumn2481, Me.DataColumn2482, Me.DataColumn2483, Me.DataColumn2484, Me.DataColumn2485, Me.DataColumn2486, Me.DataColumn2487, Me.DataColumn2488, Me.DataColumn2489, Me.DataColumn2490, Me.DataColumn2491, Me.DataColumn2492, Me.DataColumn2493, Me.DataColumn2494, Me.DataColumn2495, Me.DataColumn2496, Me.DataColumn2497, Me.DataColumn2498, Me.DataColumn2499, Me.DataColumn2500, Me.DataColumn2501, Me.DataColumn2502, Me.DataColumn2503, Me.DataColumn2504, Me.DataColumn2505, Me.DataColumn2506, Me.DataColumn2507, Me.DataColumn2508, Me.DataColumn2509, Me.DataColumn2510, Me.DataColumn2511, Me.DataColumn2512, Me.DataColumn2513, Me.DataColumn2514, Me.DataColumn2515, Me.DataColumn2516, Me.DataColumn2517, Me.DataColumn2518, Me.DataColumn2519, Me.DataColumn2520, Me.DataColumn2521, Me.DataColumn2522, Me.DataColumn2523, Me.DataColumn2524, Me.DataColumn2525, Me.DataColumn2526, Me.DataColumn2527, Me.DataColumn2528, Me.DataColumn2529, Me.DataColumn2530, Me.DataColumn2531, Me.DataColumn2532, Me.DataColumn2533, Me.DataColumn2534, Me.DataColumn2535, Me.DataColumn2536, Me.DataColumn2537, Me.DataColumn2538, Me.DataColumn2539, Me.DataColumn2540, Me.DataColumn2541, Me.DataColumn2542, Me.DataColumn2543, Me.DataColumn2544, Me.DataColumn2545, Me.DataColumn2546, Me.DataColumn2547, Me.DataColumn2548, Me.DataColumn2549, Me.DataColumn2550, Me.DataColumn2551, Me.DataColumn2552, Me.DataColumn2553, Me.DataColumn2554, Me.DataColumn2555, Me.DataColumn2556, Me.DataColumn2557, Me.DataColumn2558, Me.DataColumn2559, Me.DataColumn2560, Me.DataColumn2561, Me.DataColumn2562, Me.DataColumn2563, Me.DataColumn2564, Me.DataColumn2565, Me.DataColumn2566, Me.DataColumn2567, Me.DataColumn2568, Me.DataColumn2569, Me.DataColumn2570, Me.DataColumn2571, Me.DataColumn2572, Me.DataColumn2573, Me.DataColumn2574, Me.DataColumn2575, Me.DataColumn2576, Me.DataColumn2577, Me.DataColumn2578, Me.DataColumn2579, Me.DataColumn2580, Me.DataColumn2581, Me.DataColumn2582, Me.DataColumn2583, Me.DataColumn2584, Me.DataColumn2585, Me.DataColumn2586, Me.DataColumn2587, Me.DataColumn2588, Me.DataColumn2589, Me.DataColumn2590, Me.DataColumn2591, Me.DataColumn2592, Me.DataColumn2593, Me.DataColumn2594, Me.DataColumn2595, Me.DataColumn2596, Me.DataColumn2597, Me.DataColumn2598, Me.DataColumn2599, Me.DataColumn2600, Me.DataColumn2601, Me.DataColumn2602, Me.DataColumn2603, Me.DataColumn2604, Me.DataColumn2605, Me.DataColumn2606, Me.DataColumn2607, Me.DataColumn2608, Me.DataColumn2609, Me.DataColumn2610, Me.DataColumn2611, Me.DataColumn2612, Me.DataColumn2613, Me.DataColumn2614, Me.DataColumn2615, Me.DataColumn2616, Me.DataColumn2617, Me.DataColumn2618, Me.DataColumn2619, Me.DataColumn2620, Me.DataColumn2621, Me.DataColumn2622, Me.DataColumn2623, Me.DataColumn2624, Me.DataColumn2625, Me.DataColumn2626, Me.DataColumn2627, Me.DataColumn2628, Me.DataColumn2629, Me.DataColumn2630, Me.DataColumn2631, Me.DataColumn2632, Me.DataColumn2633, Me.DataColumn2634, Me.DataColumn2635, Me.DataColumn2636, Me.DataColumn2637, Me.DataColumn2638, Me.DataColumn2639, Me.DataColumn2640, Me.DataColumn2641, Me.DataColumn2642, Me.DataColumn2643, Me.DataColumn2644, Me.DataColumn2645, Me.DataColumn2646, Me.DataColumn2647, Me.DataColumn2648, Me.DataColumn2649, Me.DataColumn2650, Me.DataColumn3052, Me.DataColumn3053, Me.DataColumn3070, Me.DataColumn3071, Me.DataColumn3072, Me.DataColumn3073, Me.DataColumn3074, Me.DataColumn3075, Me.DataColumn3076, Me.DataColumn3077, Me.DataColumn3078, Me.DataColumn3079, Me.DataColumn3080, Me.DataColumn3081, Me.DataColumn3082, Me.DataColumn3083, Me.DataColumn3084, Me.DataColumn3085, Me.DataColumn2963, Me.DataColumn2956})
        Me.Table_Players_2012.TableName = "Table_Players_2012"
        '
        'DataColumn2267
        '
        Me.DataColumn2267.ColumnName = "Index"
        Me.DataColumn2267.DataType = GetType(Integer)
        '
        'DataColumn2268
        '
        Me.DataColumn2268.ColumnName = "PlayerID"
        Me.DataColumn2268.DataType = GetType(UInteger)
        '
        'DataColumn2269
        '
        Me.DataColumn2269.ColumnName = "Nom"
        '
        'DataColumn2270
        '
        Me.DataColumn2270.ColumnName = "NomDos"
        '
        'DataColumn2271
        '
        Me.DataColumn2271.ColumnName = "Commentaire"
        Me.DataColumn2271.DataType = GetType(UInteger)
        '
        'DataColumn2272
        '
        Me.DataColumn2272.ColumnName = "EspacementLettre"
        Me.DataColumn2272.DataType = GetType(Integer)
        '
        'DataColumn2273
        '
        Me.DataColumn2273.ColumnName = "Nationalite"
        Me.DataColumn2273.DataType = GetType(UShort)
        '
        'DataColumn2274
        '
        Me.DataColumn2274.ColumnName = "Age"
        Me.DataColumn2274.DataType = GetType(Integer)
        '
        'DataColumn2275
        '
        Me.DataColumn2275.ColumnName = "PiedFort"
        '
        'DataColumn2276
        '
        Me.DataColumn2276.ColumnName = "Taille"
        Me.DataColumn2276.DataType = GetType(Integer)
        '
        'DataColumn2277
        '
        Me.DataColumn2277.ColumnName = "Poids"
        Me.DataColumn2277.DataType = GetType(Integer)
        '
        'DataColumn2278
        '
        Me.DataColumn2278.ColumnName = "Typedeprogression"
        Me.DataColumn2278.DataType = GetType(Integer)
        '
        'DataColumn2279
        '
        Me.DataColumn2279.ColumnName = "MouvDribble"
        Me.DataColumn2279.DataType = GetType(Short)
        '
        'DataColumn2280
        '
        Me.DataColumn2280.ColumnName = "CoupFranc"
        Me.DataColumn2280.DataType = GetType(Short)
        '
        'DataColumn2281
        '
        Me.DataColumn2281.ColumnName = "Degagement"
        Me.DataColumn2281.DataType = GetType(Short)
        '
        'DataColumn2282
        '
        Me.DataColumn2282.ColumnName = "TirauBut"
        Me.DataColumn2282.DataType = GetType(Short)
        '
        'DataColumn2283
        '
        Me.DataColumn2283.ColumnName = "DanseapresBut1"
        Me.DataColumn2283.DataType = GetType(Short)
        '
        'DataColumn2284
        '
        Me.DataColumn2284.ColumnName = "DanseapresBut2"
        Me.DataColumn2284.DataType = GetType(Short)
        '
        'DataColumn2285
        '
        Me.DataColumn2285.ColumnName = "Coteprefere"
        '
        'DataColumn2286
        '
        Me.DataColumn2286.ColumnName = "Positionenregistree"
        '
        'DataColumn2287
        '
        Me.DataColumn2287.ColumnName = "SS"
        Me.DataColumn2287.DataType = GetType(Boolean)
        '
        'DataColumn2288
        '
        Me.DataColumn2288.ColumnName = "RWF"
        Me.DataColumn2288.DataType = GetType(Boolean)
        '
        'DataColumn2289
        '
        Me.DataColumn2289.ColumnName = "LMF"
        Me.DataColumn2289.DataType = GetType(Boolean)
        '
        'DataColumn2290
        '
        Me.DataColumn2290.ColumnName = "DMF"
        Me.DataColumn2290.DataType = GetType(Boolean)
        '
        'DataColumn2291
        '
        Me.DataColumn2291.ColumnName = "CMF"
        Me.DataColumn2291.DataType = GetType(Boolean)
        '
        'DataColumn2292
        '
        Me.DataColumn2292.ColumnName = "AMF"
        Me.DataColumn2292.DataType = GetType(Boolean)
        '
        'DataColumn2293
        '
        Me.DataColumn2293.ColumnName = "RMF"
        Me.DataColumn2293.DataType = GetType(Boolean)
        '
        'DataColumn2297
        '
        Me.DataColumn2297.ColumnName = "LB"
        Me.DataColumn2297.DataType = GetType(Boolean)
        '
        'DataColumn2298
        '
        Me.DataColumn2298.ColumnName = "SW"
        Me.DataColumn2298.DataType = GetType(Boolean)
        '
        'DataColumn2299
        '
        Me.DataColumn2299.ColumnName = "CB"
        Me.DataColumn2299.DataType = GetType(Boolean)
        '
        'DataColumn2387
        '
        Me.DataColumn2387.ColumnName = "RB"
        Me.DataColumn2387.DataType = GetType(Boolean)
        '
        'DataColumn2427
        '
        Me.DataColumn2427.ColumnName = "GK"
        Me.DataColumn2427.DataType = GetType(Boolean)
        '
        'DataColumn2428
        '
        Me.DataColumn2428.ColumnName = "Attaque"
        Me.DataColumn2428.DataType = GetType(Integer)
        '
        'DataColumn2429
        '
        Me.DataColumn2429.ColumnName = "Defense"
        Me.DataColumn2429.DataType = GetType(Integer)
        '
        'DataColumn2430
        '
        Me.DataColumn2430.ColumnName = "Equilibre"
        Me.DataColumn2430.DataType = GetType(Integer)
        '
        'DataColumn2431
        '
        Me.DataColumn2431.ColumnName = "ConditionPhysique"
        Me.DataColumn2431.DataType = GetType(Integer)
        '
        'DataColumn2432
        '
        Me.DataColumn2432.ColumnName = "Vitessemaximum"
        Me.DataColumn2432.DataType = GetType(Integer)
        '
        'DataColumn2433
        '
        Me.DataColumn2433.ColumnName = "Acceleration"
        Me.DataColumn2433.DataType = GetType(Integer)
        '
        'DataColumn2434
        '
        Me.DataColumn2434.ColumnName = "Reaction"
        Me.DataColumn2434.DataType = GetType(Integer)
    End Sub

End Class
