' Writes the controller's configuration to a text listing, then opens page setup and print preview
' for it. The handler first builds one "name=value" line for each configuration index from
' IndataConfig. It turns coded values into words from per-language tables, chosen by InitValue(1):
' 0 gives Chinese text and anything else gives English. These lines go to PrintConfigTemp.hgm in
' the startup folder, together with a header. Only after that file is closed does it set up a
' PrintDocument wired to pd_PrintPage and show the dialogs. A failure while writing the file ends
' the handler before any dialog appears.
Option Strict Off
Option Explicit On
Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

	Private Sub printButton_Click()
		Dim ff As Integer 'ff标识符，打开文件时用
		Dim txt As String = ""
		Dim i As Integer
		' Slots run from 0 to 1850. The loop bound ALC700_PY1 must not exceed 1851, because the
		' store into this array sits outside the inner Try, and an out-of-range index would reach
		' the outer handler and abort the listing.
		Dim ItemsTxt(1850) As String
		i = 0
		Try
			' FreeFile hands out an unused file number. The same number is closed on both the
			' normal path and the error path below.
			ff = FreeFile()
            ' OpenMode.Output truncates any earlier listing, so each run starts the file from
            ' empty.
            FileOpen(ff, Application.StartupPath & "\PrintConfigTemp.hgm", OpenMode.Output)
			Define.ReadWriteFlag = 2
            
            fr.Enabled = False
            fr.Enabled = True
			'写第一行注释'
			If InitValue(1) = 0 Then
                ' The header is written before any entry, so it is always the first line of the
                ' file. This holds even when the controller type matches neither of the two
                ' handled below.
                Print(ff, "控制器型号=" + InitValue(0) + vbCrLf)
			Else
                Print(ff, "Controller Type=" + InitValue(0) + vbCrLf)
			End If
			' Only ALC704 and ALC708 produce entries. Any other type leaves every slot of ItemsTxt
			' as Nothing, so the file holds just the header, but the dialogs further down still
			' run.
			If InitValue(0) = "ALC704" Or InitValue(0) = "ALC708" Then
				i = 0
			
			' Each pass assigns ItemsTxt(i), so every slot below ALC700_PY1 ends up non-Nothing.
			' Slots from that bound up to 1850 stay Nothing and are skipped when writing.
			Do While i <= ALC700_PY1 - 1
				
				' Values from 32768 up go through Cint16 and print as negative numbers.
				If IndataConfig(i) >= 32768 Then
					txt = GetName(i) & "=" & Cint16(IndataConfig(i))
				Else
					txt = GetName(i) & "=" & IndataConfig(i)
				End If
				Try
				' The offset means Case k handles index i = k + 15: Case 0 is i = 15 and Case 8 is
				' i = 23. VB runs only the first matching Case and never falls through to the next
				' one.
				Select Case i - 15
					' Indexes in this group are two-state flags. Only 0 and 1 are turned into
					' words; any other stored value keeps the numeric text built above.
					Case 0, 42, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 67, 70, 73, 77, 102, 105, 108, 112, 137, 140, 143, 147, 172, 175, 178, 182, 207, 210, 213, 217, 242, 245, 248, 252, 277, 280, 283, 287, 312, 315, 318, 322, 553, 556, 559, 563, 588, 591, 594, 598, 623, 626, 629, 633, 658, 661, 664, 668, 693, 696, 699, 703, 728, 731, 734, 738, 763, 766, 769, 773, 798, 801, 804, 808, 833, 836, 839, 843, 868, 871, 874, 878, 903, 906, 909, 913, 938, 941, 944, 948, 973, 976, 979, 983, 1008, 1011, 1014, 1018, 1043, 1046, 1049, 1053, 1078, 1081, 1084, 1088, 1433, 1436, 1439, 1443, 1468, 1471, 1474, 1478, 1503, 1506, 1509, 1513, 1538, 1541, 1544, 1548, 1573, 1576, 1579, 1583, 1608, 1611, 1614, 1618, 1643, 1646, 1649, 1653, 1678, 1681, 1684, 1688, 1713, 1716, 1719, 1723, 1748, 1751, 1754, 1758, 1783, 1786, 1789, 1793, 1818, 1821, 1824, 1828, 1853, 1856, 1859, 1863, 1888, 1891, 1894, 1898, 1923, 1926, 1929, 1933, 1958, 1961, 1964, 1968
						
						If InitValue(1) = 0 Then
							If IndataConfig(i) = 0 Then
                                txt = GetName(i) + "=不使能"
                            ElseIf IndataConfig(i) = 1 Then
                                txt = GetName(i) + "=使能"
							End If
						Else
							If IndataConfig(i) = 0 Then
								txt = GetName(i) & "=UnEnable"
							ElseIf IndataConfig(i) = 1 Then 
								txt = GetName(i) & "=Enable"
							End If
						End If
						
					Case 8
						'选择启动方式'
						If InitValue(1) = 0 Then
							' Values 0, 1 and 2 name the three start conditions. Any other value
							' matches no Case and keeps the numeric text.
							Select Case Val(IndataConfig(i))
								Case 0
                                    txt = GetName(i) + "=转速"
								Case 1
                                    txt = GetName(i) + "=机油压力"
								Case 2
                                    txt = GetName(i) + "=转速+机油压力"
							End Select
						Else
							Select Case Val(IndataConfig(i))
								Case 0
									txt = GetName(i) & "=Speed"
								Case 1
									txt = GetName(i) & "=Oil Pressure"
								Case 2
									txt = GetName(i) & "=Speed + Oil Pressure"
							End Select
						End If
						
					' Case 11 (i = 26) and Case 39 (i = 54) contain no statements, and VB does not
					' fall through into the next Case. Those indexes therefore print their plain
					' numeric value.
					Case 11
					Case 30
						'选择调速方式
						If InitValue(1) = 0 Then
							' Values 0 and 1 pick the governor output or the relay output. Other
							' values stay numeric.
							If IndataConfig(i) = 0 Then
                                txt = GetName(i) & "=GOV调速"
                            ElseIf IndataConfig(i) = 1 Then
                                txt = GetName(i) & "=继电器调速"
							End If
						Else
							If IndataConfig(i) = 0 Then
								txt = GetName(i) & "=GOV Output"
							ElseIf IndataConfig(i) = 1 Then 
								txt = GetName(i) & "=Relay Output"
							End If
						End If
					Case 39
					Case 46
                        If InitValue(1) = 0 Then
                            ' The stored value is used directly as an index into the table. A
                            ' value past the end raises IndexOutOfRangeException, which the inner
                            ' Catch absorbs.
                            txt = GetName(i) & "=" + Language_C(IndataConfig(i))
                        Else
                            txt = GetName(i) & "=" + Language_E(IndataConfig(i))
                        End If
					Case 48
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + ShangDianModule_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + ShangDianModule_E(IndataConfig(i))
						End If
					Case 49
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + JianShiModule_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + JianShiModule_E(IndataConfig(i))
						End If
					Case 50
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + Com_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + Com_C(IndataConfig(i))
						End If
					' Sensor-type entries repeat every 35 indexes, at 62, 97, 132 and 167 and then
					' 202 to 307. The entry right after each one reads this value to choose its
					' unit table.
					Case 62, 97, 132, 167
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + SensorType_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + SensorType_E(IndataConfig(i))
						End If
					Case 202, 237, 272, 307
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + SensorType_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + SensorType_E(IndataConfig(i))
						End If
					Case 63, 98, 133, 168
						'选择温度压力或者百分比'
						If InitValue(1) = 0 Then
                            ' The preceding entry decides the table. A stored 1 gives 0 and
                            ' selects pressure, 2 selects temperature and 3 selects percentage.
                            ' For example, a previous value of 2 gives 2 - 1 = 1, so the output is
                            ' Temperature_C(IndataConfig(i)). Any other value, including 0, prints
                            ' Temperature_C(0) whatever this entry holds.
                            Select Case (IndataConfig(i - 1) - 1)
                                Case 0
                                    txt = GetName(i) & "=" + Pressure_C(IndataConfig(i))
									
                                Case 1
                                    txt = GetName(i) & "=" + Temperature_C(IndataConfig(i))
									
                                Case 2
                                    txt = GetName(i) & "=" + Percentage_C(IndataConfig(i))
								Case Else
                                    txt = GetName(i) & "=" + Temperature_C(0) '默认情况】
							End Select
                        Else
                            ' Same mapping as the Chinese branch above, using the English tables.
                            Select Case (IndataConfig(i - 1) - 1)
                                Case 0
                                    txt = GetName(i) & "=" + Pressure_E(IndataConfig(i))
									
                                Case 1
                                    txt = GetName(i) & "=" + Temperature_E(IndataConfig(i))
									
                                Case 2
                                    txt = GetName(i) & "=" + Percentage_E(IndataConfig(i))
								Case Else
                                    txt = GetName(i) & "=" + Temperature_E(0) '默认情况】
							End Select
						End If
					Case 203, 238, 273, 308
						'选择温度压力或者百分比'
                        If InitValue(1) = 0 Then
                            ' In this group a preceding value of 2 selects percentage rather than
                            ' temperature. A value of 3 falls to the temperature default.
                            Select Case (IndataConfig(i - 1) - 1)
                                Case 0
                                    txt = GetName(i) & "=" + Pressure_C(IndataConfig(i))
                                Case 1
                                    txt = GetName(i) & "=" + Percentage_C(IndataConfig(i))
                                Case Else
                                    txt = GetName(i) & "=" + Temperature_C(0) '默认情况】
                            End Select
                        Else
                            Select Case (IndataConfig(i - 1) - 1)
                                Case 0
                                    txt = GetName(i) & "=" + Pressure_E(IndataConfig(i))
                                Case 1
                                    txt = GetName(i) & "=" + Percentage_E(IndataConfig(i))
                                Case Else
                                    txt = GetName(i) & "=" + Temperature_E(0) '默认情况】
                            End Select
                        End If
					Case 549, 584, 619, 654, 689, 724, 759, 794, 829, 864, 899, 934, 969, 1004, 1039, 1074, 1429, 1464, 1499, 1534, 1569, 1604, 1639, 1674, 1709, 1744, 1779, 1814, 1849, 1884, 1919, 1954
						'选择温度压力'
						If InitValue(1) = 0 Then
                            ' Here only pressure (preceding value 1) or temperature (preceding
                            ' value 2) is offered. Everything else prints the first temperature
                            ' label.
                            Select Case (IndataConfig(i - 1) - 1)
                                Case 0
                                    txt = GetName(i) & "=" + Pressure_C(IndataConfig(i))
                                Case 1
                                    txt = GetName(i) & "=" + Temperature_C(IndataConfig(i))
                                Case Else
                                    txt = GetName(i) & "=" + Temperature_C(0) '默认情况】
                            End Select
                        Else
                            Select Case (IndataConfig(i - 1) - 1)
                                Case 0
                                    txt = GetName(i) & "=" + Pressure_E(IndataConfig(i))
                                Case 1
                                    txt = GetName(i) & "=" + Temperature_E(IndataConfig(i))
                                Case Else
                                    txt = GetName(i) & "=" + Temperature_E(0) '默认情况】
                            End Select
                        End If
                    ' This is the alarm action: 0 means no action and 1 means a warning. Other
                    ' values stay numeric.
                    Case 66, 101, 136, 171, 206, 241, 276, 311, 552, 587, 622, 657, 692, 727, 762, 797, 832, 867, 902, 937, 972, 1007, 1042, 1077, 1432, 1467, 1502, 1537, 1572, 1607, 1642, 1677, 1712, 1747, 1782, 1817, 1852, 1887, 1922, 1957 ' 需进行报警类型还是保护类型判断'
                        If InitValue(1) = 0 Then
                            If IndataConfig(i) = 0 Then
                                txt = GetName(i) & "=无动作"
                            ElseIf IndataConfig(i) = 1 Then
                                txt = GetName(i) & "=警告"
                            End If
                        Else
                            If IndataConfig(i) = 0 Then
                                txt = GetName(i) & "=None"
                            ElseIf IndataConfig(i) = 1 Then
                                txt = GetName(i) & "=Warn"
                            End If
                        End If
					' Input settings come in runs of six consecutive indexes, such as 342 to 347.
					' Each run holds the input kind, alarm type, sampling range and action at +0
					' to +3, a tenths multiplier at +4 and a detect flag at +5. The Case lists
					' below follow that pattern.
					Case 342, 348, 354, 360, 366, 372, 378, 384, 390, 396, 402, 408, 414, 420, 426, 432, 438, 444, 1108, 1114, 1120, 1126, 1132, 1138, 1144, 1150, 1156, 1162, 1168, 1174, 1180, 1186, 1192, 1198, 1988, 1994, 2000, 2006, 2012, 2018, 2024, 2030, 2036, 2042, 2048, 2054, 2060, 2066, 2072, 2078
						'选择模拟量输入'
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + Input_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + Input_E(IndataConfig(i))
						End If
					Case 343, 349, 355, 361, 367, 373, 379, 385, 391, 397, 403, 409, 415, 421, 427, 433, 439, 445, 1109, 1115, 1121, 1127, 1133, 1139, 1145, 1151, 1157, 1163, 1169, 1175, 1181, 1187, 1193, 1199, 1989, 1995, 2001, 2007, 2013, 2019, 2025, 2031, 2037, 2043, 2049, 2055, 2061, 2067, 2073, 2079
						'选择告警类型'
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + InputAv_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + InputAv_E(IndataConfig(i))
						End If
					Case 344, 350, 356, 362, 368, 374, 380, 386, 392, 398, 404, 410, 416, 422, 428, 434, 440, 446, 1110, 1116, 1122, 1128, 1134, 1140, 1146, 1152, 1158, 1164, 1170, 1176, 1182, 1188, 1194, 1200, 1990, 1996, 2002, 2008, 2014, 2020, 2026, 2032, 2038, 2044, 2050, 2056, 2062, 2068, 2074, 2080
						'选择取样'
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + InputRange_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + InputRange_E(IndataConfig(i))
						End If
                    Case 345, 351, 357, 363, 369, 375, 381, 387, 393, 399, 405, 411, 417, 423, 429, 435, 441, 447, 1111, 1117, 1123, 1129, 1135, 1141, 1147, 1153, 1159, 1165, 1171, 1177, 1183, 1189, 1195, 1201, 1991, 1997, 2003, 2009, 2015, 2021, 2027, 2033, 2039, 2045, 2051, 2057, 2063, 2069, 2075, 2081
						'选择动作类型'
						If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + Action_C(IndataConfig(i))
						Else
                            txt = GetName(i) & "=" + Action_E(IndataConfig(i))
						End If
                    ' This list holds the detect flag of each six-step input run (347, 353, ...).
                    ' It also holds the last slot of each seven-step output run (456, 463, ...).
                    Case 347, 353, 359, 365, 371, 377, 383, 389, 395, 401, 407, 413, 419, 425, 431, 437, 443, 449, 456, 463, 470, 477, 484, 491, 498, 505, 512, 519, 526, 533, 540, 547, 1113, 1119, 1125, 1131, 1137, 1143, 1149, 1155, 1161, 1167, 1173, 1179, 1185, 1191, 1197, 1203, 1210, 1217, 1224, 1231, 1238, 1245, 1252, 1259, 1266, 1273, 1280, 1287, 1294, 1301, 1308, 1315, 1993, 1999, 2005, 2011, 2017, 2023, 2029, 2035, 2041, 2047, 2053, 2059, 2065, 2071, 2077, 2083, 2090, 2097, 2104, 2111, 2118, 2125, 2132, 2139, 2146, 2153, 2160, 2167, 2174, 2181, 2188, 2195
                        '选择使能不检测'
                        If InitValue(1) = 0 Then
                            If IndataConfig(i) = 0 Then
                                txt = GetName(i) + "=不检测"
                            ElseIf IndataConfig(i) = 1 Then
                                txt = GetName(i) + "=检测"
                            End If
                        Else
                            If IndataConfig(i) = 0 Then
                                txt = GetName(i) + "=UnEnable"
                            ElseIf IndataConfig(i) = 1 Then
                                txt = GetName(i) + "=Enable"
                            End If
                        End If
                    ' Output settings come in runs of seven, starting at 450. Each run holds the
                    ' output kind, analog output type, key output and engine state at +0 to +3, a
                    ' tenths multiplier at +4 and a flag at +6. Offset +5 (e.g. 455) appears in no
                    ' Case and stays numeric.
                    Case 450, 457, 464, 471, 478, 485, 492, 499, 506, 513, 520, 527, 534, 541, 1204, 1211, 1218, 1225, 1232, 1239, 1246, 1253, 1260, 1267, 1274, 1281, 1288, 1295, 1302, 1309, 1316, 1323, 1330, 1337, 1344, 1351, 1358, 1365, 1372, 1379, 1386, 1393, 1400, 1407, 1414, 1421, 2084, 2091, 2098, 2105, 2112, 2119, 2126, 2133, 2140, 2147, 2154, 2161, 2168, 2175, 2182, 2189, 2196, 2203, 2210, 2217, 2224, 2231, 2238, 2245, 2252, 2259, 2266, 2273, 2280, 2287, 2294, 2301
                        '选择输出类型'
                        If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + Output_C(IndataConfig(i))
                        Else
                            txt = GetName(i) & "=" + Output_E(IndataConfig(i))
                        End If
                    Case 451, 458, 465, 472, 479, 486, 493, 500, 507, 514, 521, 528, 535, 542, 1205, 1212, 1219, 1226, 1233, 1240, 1247, 1254, 1261, 1268, 1275, 1282, 1289, 1296, 1303, 1310, 1317, 1324, 1331, 1338, 1345, 1352, 1359, 1366, 1373, 1380, 1387, 1394, 1401, 1408, 1415, 1422, 2085, 2092, 2099, 2106, 2113, 2120, 2127, 2134, 2141, 2148, 2155, 2162, 2169, 2176, 2183, 2190, 2197, 2204, 2211, 2218, 2225, 2232, 2239, 2246, 2253, 2260, 2267, 2274, 2281, 2288, 2295, 2302
                        '选择模拟量输出类型'
                        If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + OutputAv_C(IndataConfig(i))
                        Else
                            txt = GetName(i) & "=" + OutputAv_E(IndataConfig(i))
                        End If
                    Case 452, 459, 466, 473, 480, 487, 494, 501, 508, 515, 522, 529, 536, 543, 1206, 1213, 1220, 1227, 1234, 1241, 1248, 1255, 1262, 1269, 1276, 1283, 1290, 1297, 1304, 1311, 1318, 1325, 1332, 1339, 1346, 1353, 1360, 1367, 1374, 1381, 1388, 1395, 1402, 1409, 1416, 1423, 2086, 2093, 2100, 2107, 2114, 2121, 2128, 2135, 2142, 2149, 2156, 2163, 2170, 2177, 2184, 2191, 2198, 2205, 2212, 2219, 2226, 2233, 2240, 2247, 2254, 2261, 2268, 2275, 2282, 2289, 2296, 2303
                        '选择键输出'
                        If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + Key_Output_C(IndataConfig(i))
                        Else
                            txt = GetName(i) & "=" + Key_Output_E(IndataConfig(i))
                        End If
                    Case 453, 460, 467, 474, 481, 488, 495, 502, 509, 516, 523, 530, 537, 544, 1207, 1214, 1221, 1228, 1235, 1242, 1249, 1256, 1263, 1270, 1277, 1284, 1291, 1298, 1305, 1312, 1319, 1326, 1333, 1340, 1347, 1354, 1361, 1368, 1375, 1382, 1389, 1396, 1403, 1410, 1417, 1424, 2087, 2094, 2101, 2108, 2115, 2122, 2129, 2136, 2143, 2150, 2157, 2164, 2171, 2178, 2185, 2192, 2199, 2206, 2213, 2220, 2227, 2234, 2241, 2248, 2255, 2262, 2269, 2276, 2283, 2290, 2297, 2304
                        '选择发动机状态'
                        If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + EngState_C(IndataConfig(i))
                        Else
                            txt = GetName(i) & "=" + EngState_E(IndataConfig(i))
                        End If
                    ' From 1316 onward, the +6 slot of each output run holds an LED setting (1322
                    ' = 1316 + 6) instead of the detect flag.
                    Case 1322, 1329, 1336, 1343, 1350, 1357, 1364, 1371, 1378, 1385, 1392, 1399, 1406, 1413, 1420, 1427, 2202, 2209, 2216, 2223, 2230, 2237, 2244, 2251, 2258, 2265, 2272, 2279, 2286, 2293, 2300, 2307
                        '选择告警类型'
                        If InitValue(1) = 0 Then
                            txt = GetName(i) & "=" + LED_C(IndataConfig(i))
                        Else
                            txt = GetName(i) & "=" + LED_E(IndataConfig(i))
                        End If
                    ' These values are stored in tenths and printed with one decimal place. For
                    ' example, 15 prints "1.5" and 100 prints "10.0".
                    Case 23, 34, 35, 346, 352, 358, 364, 370, 376, 382, 388, 394, 400, 406, 412, 418, 424, 430, 436, 442, 448, 454, 461, 468, 475, 482, 489, 496, 503, 510, 517, 524, 531, 538, 545, 1112, 1118, 1124, 1130, 1136, 1142, 1148, 1154, 1160, 1166, 1172, 1178, 1184, 1190, 1196, 1202, 1208, 1215, 1222, 1229, 1236, 1243, 1250, 1257, 1264, 1271, 1278, 1285, 1292, 1299, 1306, 1313, 1320, 1327, 1334, 1341, 1348, 1355, 1362, 1369, 1376, 1383, 1390, 1397, 1404, 1411, 1418, 1425, 1992, 1998, 2004, 2010, 2016, 2022, 2028, 2034, 2040, 2046, 2052, 2058, 2064, 2070, 2076, 2082, 2088, 2095, 2102, 2109, 2116, 2123, 2130, 2137, 2144, 2151, 2158, 2165, 2172, 2179, 2186, 2193, 2200, 2207, 2214, 2221, 2228, 2235, 2242, 2249, 2256, 2263, 2270, 2277, 2284, 2291, 2298, 2305
                        '倍数设置
                        txt = GetName(i) & "=" + Format(IndataConfig(i) / 10, "0.0")
                End Select
				Catch ex As IndexOutOfRangeException
					' A value beyond its name table keeps the plain "name=value" text built above.
				End Try
                ' The store sits outside the inner Try, so an entry whose table lookup failed
                ' still gets the fallback text.
                ItemsTxt(i) = txt
                i = i + 1
            Loop
			End If
			' The whole array is scanned, not just the loop's range. Nothing slots are skipped, so
			' only entries actually built reach the file.
			For i = 0 To ItemsTxt.GetUpperBound(0)
				If ItemsTxt(i) Is Nothing Then
				Else
					
					' Every written entry gets a CRLF except slot 1850. The file therefore ends
					' with a line break unless that final slot was filled.
					If i = ItemsTxt.GetUpperBound(0) Then
                        Print(ff, ItemsTxt(i))
					Else
                        Print(ff, ItemsTxt(i) + vbCrLf)
					End If
				End If
			Next 
			FileClose(ff)
		Catch ex As Exception
			' The file number is released before the message box appears. The Return that follows
			' means no preview is shown after a write failure.
			FileClose(ff)
			MsgBox(Common.Info(Info_Text.打印发生错误))
			Return
		End Try
		
		Try
            ' The printFont field is set before any page can be rendered during preview.
            printFont = New Font("Arial", 10)
            Dim pd As New System.Drawing.Printing.PrintDocument
            AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage '将Document的打印页面事件指派给下面要定义的方法。
            ' PageNum is reset to 0 before the dialogs. The Catch below uses it to decide whether
            ' streamToPrint needs closing.
            PageNum = 0
            ' Only the two handled controller types get a document name. Any other type keeps the
            ' PrintDocument default.
            If InitValue(0) = "ALC708" Then
                If InitValue(1) = 0 Then
                    pd.DocumentName = "ALC708模块配置清单"
                Else
                    pd.DocumentName = "ALC708 Configuration"
                End If
            ElseIf InitValue(0) = "ALC704" Then
                If InitValue(1) = 0 Then
                    pd.DocumentName = "ALC704模块配置清单"
                Else
                    pd.DocumentName = "ALC704 Configuration"
                End If
            End If
            Dim dlg As New PageSetupDialog
            dlg.Document = pd
            ' Margins are in hundredths of an inch, so 150 is 1.5 inches. The value is set before
            ' ShowDialog, so the dialog opens with it filled in.
            dlg.PageSettings.Margins.Top = 150
            ' Cancelling page setup returns at once, skipping the streamToPrint.Close below.
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ppv As New PrintPreviewDialog
                ppv.Document = pd
                ppv.ShowDialog()
                '不管这个对话框的ShowDialog返回是"OK"还是"Cancel"，都不影响
            Else
                Return
            End If
            ' Runs after the preview window has been dismissed, whichever way it was closed.
            streamToPrint.Close()
        Catch ex As Exception
            ' The stream is closed on error only when PageNum has moved off the 0 set before the
            ' dialogs.
            If PageNum <> 0 Then
                streamToPrint.Close()
            End If
            MsgBox(Common.Info(Info_Text.打印发生错误))
        End Try

    End Sub
	
End Class
