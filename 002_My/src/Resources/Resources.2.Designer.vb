Namespace Ita_2020.My.Resources

    Partial Module Resources

        Public ReadOnly Property String1263() As String
            Get
                Return ResourceManager.GetString("String1263", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1264() As String
            Get
                Return ResourceManager.GetString("String1264", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1265() As String
            Get
                Return ResourceManager.GetString("String1265", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1266() As String
            Get
                Return ResourceManager.GetString("String1266", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1268() As String
            Get
                Return ResourceManager.GetString("String1268", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1269() As String
            Get
                Return ResourceManager.GetString("String1269", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String127() As String
            Get
                Return ResourceManager.GetString("String127", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1270() As String
            Get
                Return ResourceManager.GetString("String1270", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1271() As String
            Get
                Return ResourceManager.GetString("String1271", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1272() As String
            Get
                Return ResourceManager.GetString("String1272", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1273() As String
            Get
                Return ResourceManager.GetString("String1273", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1274() As String
            Get
                Return ResourceManager.GetString("String1274", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1275() As String
            Get
                Return ResourceManager.GetString("String1275", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1276() As String
            Get
                Return ResourceManager.GetString("String1276", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1277() As String
            Get
                Return ResourceManager.GetString("String1277", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1278() As String
            Get
                Return ResourceManager.GetString("String1278", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1279() As String
            Get
                Return ResourceManager.GetString("String1279", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String128() As String
            Get
                Return ResourceManager.GetString("String128", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1280() As String
            Get
                Return ResourceManager.GetString("String1280", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1281() As String
            Get
                Return ResourceManager.GetString("String1281", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1282() As String
            Get
                Return ResourceManager.GetString("String1282", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1283() As String
            Get
                Return ResourceManager.GetString("String1283", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1284() As String
            Get
                Return ResourceManager.GetString("String1284", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1285() As String
            Get
                Return ResourceManager.GetString("String1285", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1286() As String
            Get
                Return ResourceManager.GetString("String1286", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1287() As String
            Get
                Return ResourceManager.GetString("String1287", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1288() As String
            Get
                Return ResourceManager.GetString("String1288", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1289() As String
            Get
                Return ResourceManager.GetString("String1289", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String129() As String
            Get
                Return ResourceManager.GetString("String129", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1290() As String
            Get
                Return ResourceManager.GetString("String1290", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1291() As String
            Get
                Return ResourceManager.GetString("String1291", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1292() As String
            Get
                Return ResourceManager.GetString("String1292", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1293() As String
            Get
                Return ResourceManager.GetString("String1293", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1294() As String
            Get
                Return ResourceManager.GetString("String1294", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1295() As String
            Get
                Return ResourceManager.GetString("String1295", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1296() As String
            Get
                Return ResourceManager.GetString("String1296", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1297() As String
            Get
                Return ResourceManager.GetString("String1297", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1298() As String
            Get
                Return ResourceManager.GetString("String1298", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1299() As String
            Get
                Return ResourceManager.GetString("String1299", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String13() As String
            Get
                Return ResourceManager.GetString("String13", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String130() As String
            Get
                Return ResourceManager.GetString("String130", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1300() As String
            Get
                Return ResourceManager.GetString("String1300", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1301() As String
            Get
                Return ResourceManager.GetString("String1301", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1302() As String
            Get
                Return ResourceManager.GetString("String1302", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1303() As String
            Get
                Return ResourceManager.GetString("String1303", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1304() As String
            Get
                Return ResourceManager.GetString("String1304", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1305() As String
            Get
                Return ResourceManager.GetString("String1305", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1306() As String
            Get
                Return ResourceManager.GetString("String1306", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1307() As String
            Get
                Return ResourceManager.GetString("String1307", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1308() As String
            Get
                Return ResourceManager.GetString("String1308", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1309() As String
            Get
                Return ResourceManager.GetString("String1309", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String131() As String
            Get
                Return ResourceManager.GetString("String131", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1310() As String
            Get
                Return ResourceManager.GetString("String1310", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1311() As String
            Get
                Return ResourceManager.GetString("String1311", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1312() As String
            Get
                Return ResourceManager.GetString("String1312", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1313() As String
            Get
                Return ResourceManager.GetString("String1313", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1314() As String
            Get
                Return ResourceManager.GetString("String1314", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1315() As String
            Get
                Return ResourceManager.GetString("String1315", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1316() As String
            Get
                Return ResourceManager.GetString("String1316", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1317() As String
            Get
                Return ResourceManager.GetString("String1317", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1318() As String
            Get
                Return ResourceManager.GetString("String1318", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1319() As String
            Get
                Return ResourceManager.GetString("String1319", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String132() As String
            Get
                Return ResourceManager.GetString("String132", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1320() As String
            Get
                Return ResourceManager.GetString("String1320", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1321() As String
            Get
                Return ResourceManager.GetString("String1321", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1322() As String
            Get
                Return ResourceManager.GetString("String1322", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1323() As String
            Get
                Return ResourceManager.GetString("String1323", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1324() As String
            Get
                Return ResourceManager.GetString("String1324", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1325() As String
            Get
                Return ResourceManager.GetString("String1325", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1326() As String
            Get
                Return ResourceManager.GetString("String1326", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1327() As String
            Get
                Return ResourceManager.GetString("String1327", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1328() As String
            Get
                Return ResourceManager.GetString("String1328", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1329() As String
            Get
                Return ResourceManager.GetString("String1329", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String133() As String
            Get
                Return ResourceManager.GetString("String133", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1330() As String
            Get
                Return ResourceManager.GetString("String1330", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1331() As String
            Get
                Return ResourceManager.GetString("String1331", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1332() As String
            Get
                Return ResourceManager.GetString("String1332", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1333() As String
            Get
                Return ResourceManager.GetString("String1333", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1334() As String
            Get
                Return ResourceManager.GetString("String1334", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1335() As String
            Get
                Return ResourceManager.GetString("String1335", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1336() As String
            Get
                Return ResourceManager.GetString("String1336", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1337() As String
            Get
                Return ResourceManager.GetString("String1337", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1338() As String
            Get
                Return ResourceManager.GetString("String1338", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1339() As String
            Get
                Return ResourceManager.GetString("String1339", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String134() As String
            Get
                Return ResourceManager.GetString("String134", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1340() As String
            Get
                Return ResourceManager.GetString("String1340", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1341() As String
            Get
                Return ResourceManager.GetString("String1341", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1342() As String
            Get
                Return ResourceManager.GetString("String1342", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1343() As String
            Get
                Return ResourceManager.GetString("String1343", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1344() As String
            Get
                Return ResourceManager.GetString("String1344", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1345() As String
            Get
                Return ResourceManager.GetString("String1345", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1346() As String
            Get
                Return ResourceManager.GetString("String1346", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1347() As String
            Get
                Return ResourceManager.GetString("String1347", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1348() As String
            Get
                Return ResourceManager.GetString("String1348", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1349() As String
            Get
                Return ResourceManager.GetString("String1349", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String135() As String
            Get
                Return ResourceManager.GetString("String135", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1350() As String
            Get
                Return ResourceManager.GetString("String1350", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1351() As String
            Get
                Return ResourceManager.GetString("String1351", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1352() As String
            Get
                Return ResourceManager.GetString("String1352", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1353() As String
            Get
                Return ResourceManager.GetString("String1353", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1354() As String
            Get
                Return ResourceManager.GetString("String1354", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1355() As String
            Get
                Return ResourceManager.GetString("String1355", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1356() As String
            Get
                Return ResourceManager.GetString("String1356", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1357() As String
            Get
                Return ResourceManager.GetString("String1357", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1358() As String
            Get
                Return ResourceManager.GetString("String1358", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1359() As String
            Get
                Return ResourceManager.GetString("String1359", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String136() As String
            Get
                Return ResourceManager.GetString("String136", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1360() As String
            Get
                Return ResourceManager.GetString("String1360", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1361() As String
            Get
                Return ResourceManager.GetString("String1361", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1362() As String
            Get
                Return ResourceManager.GetString("String1362", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1363() As String
            Get
                Return ResourceManager.GetString("String1363", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1364() As String
            Get
                Return ResourceManager.GetString("String1364", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1365() As String
            Get
                Return ResourceManager.GetString("String1365", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1366() As String
            Get
                Return ResourceManager.GetString("String1366", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1367() As String
            Get
                Return ResourceManager.GetString("String1367", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1368() As String
            Get
                Return ResourceManager.GetString("String1368", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1369() As String
            Get
                Return ResourceManager.GetString("String1369", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String137() As String
            Get
                Return ResourceManager.GetString("String137", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1370() As String
            Get
                Return ResourceManager.GetString("String1370", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1371() As String
            Get
                Return ResourceManager.GetString("String1371", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1372() As String
            Get
                Return ResourceManager.GetString("String1372", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1373() As String
            Get
                Return ResourceManager.GetString("String1373", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1374() As String
            Get
                Return ResourceManager.GetString("String1374", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1375() As String
            Get
                Return ResourceManager.GetString("String1375", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1376() As String
            Get
                Return ResourceManager.GetString("String1376", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1377() As String
            Get
                Return ResourceManager.GetString("String1377", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1378() As String
            Get
                Return ResourceManager.GetString("String1378", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1379() As String
            Get
                Return ResourceManager.GetString("String1379", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String138() As String
            Get
                Return ResourceManager.GetString("String138", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1381() As String
            Get
                Return ResourceManager.GetString("String1381", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1382() As String
            Get
                Return ResourceManager.GetString("String1382", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1383() As String
            Get
                Return ResourceManager.GetString("String1383", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1384() As String
            Get
                Return ResourceManager.GetString("String1384", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1385() As String
            Get
                Return ResourceManager.GetString("String1385", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1386() As String
            Get
                Return ResourceManager.GetString("String1386", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1387() As String
            Get
                Return ResourceManager.GetString("String1387", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1388() As String
            Get
                Return ResourceManager.GetString("String1388", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1389() As String
            Get
                Return ResourceManager.GetString("String1389", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String139() As String
            Get
                Return ResourceManager.GetString("String139", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1390() As String
            Get
                Return ResourceManager.GetString("String1390", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1391() As String
            Get
                Return ResourceManager.GetString("String1391", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1392() As String
            Get
                Return ResourceManager.GetString("String1392", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1393() As String
            Get
                Return ResourceManager.GetString("String1393", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1394() As String
            Get
                Return ResourceManager.GetString("String1394", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1395() As String
            Get
                Return ResourceManager.GetString("String1395", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1396() As String
            Get
                Return ResourceManager.GetString("String1396", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1397() As String
            Get
                Return ResourceManager.GetString("String1397", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1398() As String
            Get
                Return ResourceManager.GetString("String1398", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1399() As String
            Get
                Return ResourceManager.GetString("String1399", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String14() As String
            Get
                Return ResourceManager.GetString("String14", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String140() As String
            Get
                Return ResourceManager.GetString("String140", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1400() As String
            Get
                Return ResourceManager.GetString("String1400", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1401() As String
            Get
                Return ResourceManager.GetString("String1401", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1402() As String
            Get
                Return ResourceManager.GetString("String1402", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1403() As String
            Get
                Return ResourceManager.GetString("String1403", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1404() As String
            Get
                Return ResourceManager.GetString("String1404", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1405() As String
            Get
                Return ResourceManager.GetString("String1405", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1406() As String
            Get
                Return ResourceManager.GetString("String1406", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1407() As String
            Get
                Return ResourceManager.GetString("String1407", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1408() As String
            Get
                Return ResourceManager.GetString("String1408", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1409() As String
            Get
                Return ResourceManager.GetString("String1409", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String141() As String
            Get
                Return ResourceManager.GetString("String141", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1410() As String
            Get
                Return ResourceManager.GetString("String1410", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1411() As String
            Get
                Return ResourceManager.GetString("String1411", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1412() As String
            Get
                Return ResourceManager.GetString("String1412", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1413() As String
            Get
                Return ResourceManager.GetString("String1413", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1414() As String
            Get
                Return ResourceManager.GetString("String1414", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1415() As String
            Get
                Return ResourceManager.GetString("String1415", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1416() As String
            Get
                Return ResourceManager.GetString("String1416", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1417() As String
            Get
                Return ResourceManager.GetString("String1417", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1418() As String
            Get
                Return ResourceManager.GetString("String1418", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String142() As String
            Get
                Return ResourceManager.GetString("String142", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1420() As String
            Get
                Return ResourceManager.GetString("String1420", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1421() As String
            Get
                Return ResourceManager.GetString("String1421", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1422() As String
            Get
                Return ResourceManager.GetString("String1422", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1423() As String
            Get
                Return ResourceManager.GetString("String1423", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1424() As String
            Get
                Return ResourceManager.GetString("String1424", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1425() As String
            Get
                Return ResourceManager.GetString("String1425", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1426() As String
            Get
                Return ResourceManager.GetString("String1426", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1427() As String
            Get
                Return ResourceManager.GetString("String1427", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1428() As String
            Get
                Return ResourceManager.GetString("String1428", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1429() As String
            Get
                Return ResourceManager.GetString("String1429", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String143() As String
            Get
                Return ResourceManager.GetString("String143", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1430() As String
            Get
                Return ResourceManager.GetString("String1430", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1431() As String
            Get
                Return ResourceManager.GetString("String1431", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1432() As String
            Get
                Return ResourceManager.GetString("String1432", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1433() As String
            Get
                Return ResourceManager.GetString("String1433", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1434() As String
            Get
                Return ResourceManager.GetString("String1434", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1435() As String
            Get
                Return ResourceManager.GetString("String1435", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1436() As String
            Get
                Return ResourceManager.GetString("String1436", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1437() As String
            Get
                Return ResourceManager.GetString("String1437", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1438() As String
            Get
                Return ResourceManager.GetString("String1438", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1439() As String
            Get
                Return ResourceManager.GetString("String1439", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String144() As String
            Get
                Return ResourceManager.GetString("String144", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1440() As String
            Get
                Return ResourceManager.GetString("String1440", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1441() As String
            Get
                Return ResourceManager.GetString("String1441", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1442() As String
            Get
                Return ResourceManager.GetString("String1442", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1443() As String
            Get
                Return ResourceManager.GetString("String1443", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1444() As String
            Get
                Return ResourceManager.GetString("String1444", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1445() As String
            Get
                Return ResourceManager.GetString("String1445", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1446() As String
            Get
                Return ResourceManager.GetString("String1446", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1447() As String
            Get
                Return ResourceManager.GetString("String1447", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1448() As String
            Get
                Return ResourceManager.GetString("String1448", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1449() As String
            Get
                Return ResourceManager.GetString("String1449", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String145() As String
            Get
                Return ResourceManager.GetString("String145", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1450() As String
            Get
                Return ResourceManager.GetString("String1450", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1451() As String
            Get
                Return ResourceManager.GetString("String1451", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1452() As String
            Get
                Return ResourceManager.GetString("String1452", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1453() As String
            Get
                Return ResourceManager.GetString("String1453", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1454() As String
            Get
                Return ResourceManager.GetString("String1454", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1455() As String
            Get
                Return ResourceManager.GetString("String1455", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1456() As String
            Get
                Return ResourceManager.GetString("String1456", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1457() As String
            Get
                Return ResourceManager.GetString("String1457", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1458() As String
            Get
                Return ResourceManager.GetString("String1458", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1459() As String
            Get
                Return ResourceManager.GetString("String1459", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String146() As String
            Get
                Return ResourceManager.GetString("String146", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1460() As String
            Get
                Return ResourceManager.GetString("String1460", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1461() As String
            Get
                Return ResourceManager.GetString("String1461", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1462() As String
            Get
                Return ResourceManager.GetString("String1462", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1463() As String
            Get
                Return ResourceManager.GetString("String1463", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1464() As String
            Get
                Return ResourceManager.GetString("String1464", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1465() As String
            Get
                Return ResourceManager.GetString("String1465", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1466() As String
            Get
                Return ResourceManager.GetString("String1466", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1467() As String
            Get
                Return ResourceManager.GetString("String1467", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1468() As String
            Get
                Return ResourceManager.GetString("String1468", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1469() As String
            Get
                Return ResourceManager.GetString("String1469", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String147() As String
            Get
                Return ResourceManager.GetString("String147", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1470() As String
            Get
                Return ResourceManager.GetString("String1470", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1471() As String
            Get
                Return ResourceManager.GetString("String1471", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1472() As String
            Get
                Return ResourceManager.GetString("String1472", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1473() As String
            Get
                Return ResourceManager.GetString("String1473", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1474() As String
            Get
                Return ResourceManager.GetString("String1474", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1475() As String
            Get
                Return ResourceManager.GetString("String1475", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1476() As String
            Get
                Return ResourceManager.GetString("String1476", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1477() As String
            Get
                Return ResourceManager.GetString("String1477", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1478() As String
            Get
                Return ResourceManager.GetString("String1478", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1479() As String
            Get
                Return ResourceManager.GetString("String1479", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String148() As String
            Get
                Return ResourceManager.GetString("String148", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1480() As String
            Get
                Return ResourceManager.GetString("String1480", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1481() As String
            Get
                Return ResourceManager.GetString("String1481", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1482() As String
            Get
                Return ResourceManager.GetString("String1482", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1483() As String
            Get
                Return ResourceManager.GetString("String1483", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1484() As String
            Get
                Return ResourceManager.GetString("String1484", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1485() As String
            Get
                Return ResourceManager.GetString("String1485", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1486() As String
            Get
                Return ResourceManager.GetString("String1486", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1487() As String
            Get
                Return ResourceManager.GetString("String1487", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1488() As String
            Get
                Return ResourceManager.GetString("String1488", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1489() As String
            Get
                Return ResourceManager.GetString("String1489", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String149() As String
            Get
                Return ResourceManager.GetString("String149", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1490() As String
            Get
                Return ResourceManager.GetString("String1490", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1491() As String
            Get
                Return ResourceManager.GetString("String1491", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1492() As String
            Get
                Return ResourceManager.GetString("String1492", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1493() As String
            Get
                Return ResourceManager.GetString("String1493", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1494() As String
            Get
                Return ResourceManager.GetString("String1494", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1495() As String
            Get
                Return ResourceManager.GetString("String1495", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1496() As String
            Get
                Return ResourceManager.GetString("String1496", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1497() As String
            Get
                Return ResourceManager.GetString("String1497", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1498() As String
            Get
                Return ResourceManager.GetString("String1498", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1499() As String
            Get
                Return ResourceManager.GetString("String1499", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String15() As String
            Get
                Return ResourceManager.GetString("String15", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String150() As String
            Get
                Return ResourceManager.GetString("String150", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1500() As String
            Get
                Return ResourceManager.GetString("String1500", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1501() As String
            Get
                Return ResourceManager.GetString("String1501", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1502() As String
            Get
                Return ResourceManager.GetString("String1502", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1503() As String
            Get
                Return ResourceManager.GetString("String1503", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1504() As String
            Get
                Return ResourceManager.GetString("String1504", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1505() As String
            Get
                Return ResourceManager.GetString("String1505", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1506() As String
            Get
                Return ResourceManager.GetString("String1506", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1507() As String
            Get
                Return ResourceManager.GetString("String1507", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1508() As String
            Get
                Return ResourceManager.GetString("String1508", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1509() As String
            Get
                Return ResourceManager.GetString("String1509", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String151() As String
            Get
                Return ResourceManager.GetString("String151", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1510() As String
            Get
                Return ResourceManager.GetString("String1510", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1511() As String
            Get
                Return ResourceManager.GetString("String1511", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1512() As String
            Get
                Return ResourceManager.GetString("String1512", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1513() As String
            Get
                Return ResourceManager.GetString("String1513", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1514() As String
            Get
                Return ResourceManager.GetString("String1514", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1515() As String
            Get
                Return ResourceManager.GetString("String1515", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1516() As String
            Get
                Return ResourceManager.GetString("String1516", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1517() As String
            Get
                Return ResourceManager.GetString("String1517", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1518() As String
            Get
                Return ResourceManager.GetString("String1518", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1519() As String
            Get
                Return ResourceManager.GetString("String1519", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String152() As String
            Get
                Return ResourceManager.GetString("String152", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1520() As String
            Get
                Return ResourceManager.GetString("String1520", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1521() As String
            Get
                Return ResourceManager.GetString("String1521", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1522() As String
            Get
                Return ResourceManager.GetString("String1522", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1523() As String
            Get
                Return ResourceManager.GetString("String1523", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1524() As String
            Get
                Return ResourceManager.GetString("String1524", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1525() As String
            Get
                Return ResourceManager.GetString("String1525", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1526() As String
            Get
                Return ResourceManager.GetString("String1526", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1527() As String
            Get
                Return ResourceManager.GetString("String1527", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1528() As String
            Get
                Return ResourceManager.GetString("String1528", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
