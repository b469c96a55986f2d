Option Strict On
Option Explicit On

Namespace Ita_2020.My.Resources

    Partial Public Module Resources

        Public ReadOnly Property String1529() As String
            Get
                Return ResourceManager.GetString("String1529", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String153() As String
            Get
                Return ResourceManager.GetString("String153", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1530() As String
            Get
                Return ResourceManager.GetString("String1530", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1531() As String
            Get
                Return ResourceManager.GetString("String1531", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1532() As String
            Get
                Return ResourceManager.GetString("String1532", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1533() As String
            Get
                Return ResourceManager.GetString("String1533", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1534() As String
            Get
                Return ResourceManager.GetString("String1534", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1535() As String
            Get
                Return ResourceManager.GetString("String1535", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1536() As String
            Get
                Return ResourceManager.GetString("String1536", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1537() As String
            Get
                Return ResourceManager.GetString("String1537", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1538() As String
            Get
                Return ResourceManager.GetString("String1538", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1539() As String
            Get
                Return ResourceManager.GetString("String1539", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String154() As String
            Get
                Return ResourceManager.GetString("String154", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1540() As String
            Get
                Return ResourceManager.GetString("String1540", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1541() As String
            Get
                Return ResourceManager.GetString("String1541", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1542() As String
            Get
                Return ResourceManager.GetString("String1542", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1543() As String
            Get
                Return ResourceManager.GetString("String1543", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1544() As String
            Get
                Return ResourceManager.GetString("String1544", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1545() As String
            Get
                Return ResourceManager.GetString("String1545", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1546() As String
            Get
                Return ResourceManager.GetString("String1546", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1547() As String
            Get
                Return ResourceManager.GetString("String1547", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1548() As String
            Get
                Return ResourceManager.GetString("String1548", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1549() As String
            Get
                Return ResourceManager.GetString("String1549", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String155() As String
            Get
                Return ResourceManager.GetString("String155", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1550() As String
            Get
                Return ResourceManager.GetString("String1550", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1551() As String
            Get
                Return ResourceManager.GetString("String1551", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1552() As String
            Get
                Return ResourceManager.GetString("String1552", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1553() As String
            Get
                Return ResourceManager.GetString("String1553", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1554() As String
            Get
                Return ResourceManager.GetString("String1554", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1555() As String
            Get
                Return ResourceManager.GetString("String1555", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1556() As String
            Get
                Return ResourceManager.GetString("String1556", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1557() As String
            Get
                Return ResourceManager.GetString("String1557", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1558() As String
            Get
                Return ResourceManager.GetString("String1558", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1559() As String
            Get
                Return ResourceManager.GetString("String1559", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String156() As String
            Get
                Return ResourceManager.GetString("String156", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1560() As String
            Get
                Return ResourceManager.GetString("String1560", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1561() As String
            Get
                Return ResourceManager.GetString("String1561", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1562() As String
            Get
                Return ResourceManager.GetString("String1562", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1563() As String
            Get
                Return ResourceManager.GetString("String1563", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1564() As String
            Get
                Return ResourceManager.GetString("String1564", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1565() As String
            Get
                Return ResourceManager.GetString("String1565", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1566() As String
            Get
                Return ResourceManager.GetString("String1566", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1567() As String
            Get
                Return ResourceManager.GetString("String1567", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1568() As String
            Get
                Return ResourceManager.GetString("String1568", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1569() As String
            Get
                Return ResourceManager.GetString("String1569", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String157() As String
            Get
                Return ResourceManager.GetString("String157", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1570() As String
            Get
                Return ResourceManager.GetString("String1570", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1571() As String
            Get
                Return ResourceManager.GetString("String1571", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1572() As String
            Get
                Return ResourceManager.GetString("String1572", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1573() As String
            Get
                Return ResourceManager.GetString("String1573", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1574() As String
            Get
                Return ResourceManager.GetString("String1574", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1575() As String
            Get
                Return ResourceManager.GetString("String1575", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1576() As String
            Get
                Return ResourceManager.GetString("String1576", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1577() As String
            Get
                Return ResourceManager.GetString("String1577", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1578() As String
            Get
                Return ResourceManager.GetString("String1578", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1579() As String
            Get
                Return ResourceManager.GetString("String1579", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String158() As String
            Get
                Return ResourceManager.GetString("String158", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1580() As String
            Get
                Return ResourceManager.GetString("String1580", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1581() As String
            Get
                Return ResourceManager.GetString("String1581", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1582() As String
            Get
                Return ResourceManager.GetString("String1582", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1583() As String
            Get
                Return ResourceManager.GetString("String1583", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1584() As String
            Get
                Return ResourceManager.GetString("String1584", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1585() As String
            Get
                Return ResourceManager.GetString("String1585", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1586() As String
            Get
                Return ResourceManager.GetString("String1586", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1587() As String
            Get
                Return ResourceManager.GetString("String1587", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1588() As String
            Get
                Return ResourceManager.GetString("String1588", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String1589() As String
            Get
                Return ResourceManager.GetString("String1589", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String159() As String
            Get
                Return ResourceManager.GetString("String159", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String16() As String
            Get
                Return ResourceManager.GetString("String16", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String160() As String
            Get
                Return ResourceManager.GetString("String160", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String161() As String
            Get
                Return ResourceManager.GetString("String161", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String162() As String
            Get
                Return ResourceManager.GetString("String162", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String163() As String
            Get
                Return ResourceManager.GetString("String163", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String164() As String
            Get
                Return ResourceManager.GetString("String164", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String165() As String
            Get
                Return ResourceManager.GetString("String165", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String166() As String
            Get
                Return ResourceManager.GetString("String166", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String167() As String
            Get
                Return ResourceManager.GetString("String167", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String168() As String
            Get
                Return ResourceManager.GetString("String168", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String169() As String
            Get
                Return ResourceManager.GetString("String169", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String17() As String
            Get
                Return ResourceManager.GetString("String17", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String170() As String
            Get
                Return ResourceManager.GetString("String170", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String171() As String
            Get
                Return ResourceManager.GetString("String171", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String172() As String
            Get
                Return ResourceManager.GetString("String172", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String173() As String
            Get
                Return ResourceManager.GetString("String173", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String174() As String
            Get
                Return ResourceManager.GetString("String174", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String175() As String
            Get
                Return ResourceManager.GetString("String175", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String176() As String
            Get
                Return ResourceManager.GetString("String176", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String177() As String
            Get
                Return ResourceManager.GetString("String177", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String178() As String
            Get
                Return ResourceManager.GetString("String178", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String179() As String
            Get
                Return ResourceManager.GetString("String179", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String18() As String
            Get
                Return ResourceManager.GetString("String18", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String180() As String
            Get
                Return ResourceManager.GetString("String180", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String181() As String
            Get
                Return ResourceManager.GetString("String181", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String182() As String
            Get
                Return ResourceManager.GetString("String182", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String183() As String
            Get
                Return ResourceManager.GetString("String183", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String184() As String
            Get
                Return ResourceManager.GetString("String184", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String185() As String
            Get
                Return ResourceManager.GetString("String185", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String186() As String
            Get
                Return ResourceManager.GetString("String186", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String187() As String
            Get
                Return ResourceManager.GetString("String187", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String188() As String
            Get
                Return ResourceManager.GetString("String188", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String189() As String
            Get
                Return ResourceManager.GetString("String189", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String19() As String
            Get
                Return ResourceManager.GetString("String19", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String190() As String
            Get
                Return ResourceManager.GetString("String190", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String191() As String
            Get
                Return ResourceManager.GetString("String191", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String192() As String
            Get
                Return ResourceManager.GetString("String192", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String193() As String
            Get
                Return ResourceManager.GetString("String193", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String194() As String
            Get
                Return ResourceManager.GetString("String194", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String195() As String
            Get
                Return ResourceManager.GetString("String195", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String196() As String
            Get
                Return ResourceManager.GetString("String196", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String197() As String
            Get
                Return ResourceManager.GetString("String197", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String198() As String
            Get
                Return ResourceManager.GetString("String198", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String199() As String
            Get
                Return ResourceManager.GetString("String199", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String20() As String
            Get
                Return ResourceManager.GetString("String20", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String200() As String
            Get
                Return ResourceManager.GetString("String200", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2001() As String
            Get
                Return ResourceManager.GetString("String2001", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2002() As String
            Get
                Return ResourceManager.GetString("String2002", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2003() As String
            Get
                Return ResourceManager.GetString("String2003", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2004() As String
            Get
                Return ResourceManager.GetString("String2004", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2005() As String
            Get
                Return ResourceManager.GetString("String2005", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2006() As String
            Get
                Return ResourceManager.GetString("String2006", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2007() As String
            Get
                Return ResourceManager.GetString("String2007", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2008() As String
            Get
                Return ResourceManager.GetString("String2008", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2009() As String
            Get
                Return ResourceManager.GetString("String2009", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String201() As String
            Get
                Return ResourceManager.GetString("String201", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2010() As String
            Get
                Return ResourceManager.GetString("String2010", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2011() As String
            Get
                Return ResourceManager.GetString("String2011", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2012() As String
            Get
                Return ResourceManager.GetString("String2012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2013() As String
            Get
                Return ResourceManager.GetString("String2013", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2014() As String
            Get
                Return ResourceManager.GetString("String2014", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2015() As String
            Get
                Return ResourceManager.GetString("String2015", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2016() As String
            Get
                Return ResourceManager.GetString("String2016", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2017() As String
            Get
                Return ResourceManager.GetString("String2017", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2018() As String
            Get
                Return ResourceManager.GetString("String2018", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2019() As String
            Get
                Return ResourceManager.GetString("String2019", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String202() As String
            Get
                Return ResourceManager.GetString("String202", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2020() As String
            Get
                Return ResourceManager.GetString("String2020", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2021() As String
            Get
                Return ResourceManager.GetString("String2021", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2022() As String
            Get
                Return ResourceManager.GetString("String2022", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2023() As String
            Get
                Return ResourceManager.GetString("String2023", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2024() As String
            Get
                Return ResourceManager.GetString("String2024", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2025() As String
            Get
                Return ResourceManager.GetString("String2025", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2026() As String
            Get
                Return ResourceManager.GetString("String2026", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2027() As String
            Get
                Return ResourceManager.GetString("String2027", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2028() As String
            Get
                Return ResourceManager.GetString("String2028", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2029() As String
            Get
                Return ResourceManager.GetString("String2029", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String203() As String
            Get
                Return ResourceManager.GetString("String203", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2030() As String
            Get
                Return ResourceManager.GetString("String2030", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2031() As String
            Get
                Return ResourceManager.GetString("String2031", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2032() As String
            Get
                Return ResourceManager.GetString("String2032", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2033() As String
            Get
                Return ResourceManager.GetString("String2033", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2034() As String
            Get
                Return ResourceManager.GetString("String2034", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2035() As String
            Get
                Return ResourceManager.GetString("String2035", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2036() As String
            Get
                Return ResourceManager.GetString("String2036", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2037() As String
            Get
                Return ResourceManager.GetString("String2037", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2038() As String
            Get
                Return ResourceManager.GetString("String2038", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2039() As String
            Get
                Return ResourceManager.GetString("String2039", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String204() As String
            Get
                Return ResourceManager.GetString("String204", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2040() As String
            Get
                Return ResourceManager.GetString("String2040", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2041() As String
            Get
                Return ResourceManager.GetString("String2041", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2042() As String
            Get
                Return ResourceManager.GetString("String2042", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2043() As String
            Get
                Return ResourceManager.GetString("String2043", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2044() As String
            Get
                Return ResourceManager.GetString("String2044", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2045() As String
            Get
                Return ResourceManager.GetString("String2045", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2046() As String
            Get
                Return ResourceManager.GetString("String2046", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2047() As String
            Get
                Return ResourceManager.GetString("String2047", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2048() As String
            Get
                Return ResourceManager.GetString("String2048", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2049() As String
            Get
                Return ResourceManager.GetString("String2049", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String205() As String
            Get
                Return ResourceManager.GetString("String205", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2050() As String
            Get
                Return ResourceManager.GetString("String2050", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2051() As String
            Get
                Return ResourceManager.GetString("String2051", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2052() As String
            Get
                Return ResourceManager.GetString("String2052", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2053() As String
            Get
                Return ResourceManager.GetString("String2053", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2054() As String
            Get
                Return ResourceManager.GetString("String2054", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2055() As String
            Get
                Return ResourceManager.GetString("String2055", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2056() As String
            Get
                Return ResourceManager.GetString("String2056", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2057() As String
            Get
                Return ResourceManager.GetString("String2057", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2058() As String
            Get
                Return ResourceManager.GetString("String2058", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2059() As String
            Get
                Return ResourceManager.GetString("String2059", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String206() As String
            Get
                Return ResourceManager.GetString("String206", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2060() As String
            Get
                Return ResourceManager.GetString("String2060", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2061() As String
            Get
                Return ResourceManager.GetString("String2061", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2062() As String
            Get
                Return ResourceManager.GetString("String2062", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2063() As String
            Get
                Return ResourceManager.GetString("String2063", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2064() As String
            Get
                Return ResourceManager.GetString("String2064", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2065() As String
            Get
                Return ResourceManager.GetString("String2065", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2066() As String
            Get
                Return ResourceManager.GetString("String2066", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2067() As String
            Get
                Return ResourceManager.GetString("String2067", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2068() As String
            Get
                Return ResourceManager.GetString("String2068", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2069() As String
            Get
                Return ResourceManager.GetString("String2069", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String207() As String
            Get
                Return ResourceManager.GetString("String207", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2070() As String
            Get
                Return ResourceManager.GetString("String2070", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2071() As String
            Get
                Return ResourceManager.GetString("String2071", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2072() As String
            Get
                Return ResourceManager.GetString("String2072", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2073() As String
            Get
                Return ResourceManager.GetString("String2073", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2074() As String
            Get
                Return ResourceManager.GetString("String2074", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2075() As String
            Get
                Return ResourceManager.GetString("String2075", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2076() As String
            Get
                Return ResourceManager.GetString("String2076", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2077() As String
            Get
                Return ResourceManager.GetString("String2077", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2078() As String
            Get
                Return ResourceManager.GetString("String2078", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2079() As String
            Get
                Return ResourceManager.GetString("String2079", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String208() As String
            Get
                Return ResourceManager.GetString("String208", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2080() As String
            Get
                Return ResourceManager.GetString("String2080", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2081() As String
            Get
                Return ResourceManager.GetString("String2081", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2082() As String
            Get
                Return ResourceManager.GetString("String2082", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2083() As String
            Get
                Return ResourceManager.GetString("String2083", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2084() As String
            Get
                Return ResourceManager.GetString("String2084", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2085() As String
            Get
                Return ResourceManager.GetString("String2085", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2087() As String
            Get
                Return ResourceManager.GetString("String2087", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String209() As String
            Get
                Return ResourceManager.GetString("String209", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2098() As String
            Get
                Return ResourceManager.GetString("String2098", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String21() As String
            Get
                Return ResourceManager.GetString("String21", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String210() As String
            Get
                Return ResourceManager.GetString("String210", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2102() As String
            Get
                Return ResourceManager.GetString("String2102", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2104() As String
            Get
                Return ResourceManager.GetString("String2104", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2109() As String
            Get
                Return ResourceManager.GetString("String2109", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String211() As String
            Get
                Return ResourceManager.GetString("String211", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2110() As String
            Get
                Return ResourceManager.GetString("String2110", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2111() As String
            Get
                Return ResourceManager.GetString("String2111", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2113() As String
            Get
                Return ResourceManager.GetString("String2113", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2116() As String
            Get
                Return ResourceManager.GetString("String2116", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2118() As String
            Get
                Return ResourceManager.GetString("String2118", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String212() As String
            Get
                Return ResourceManager.GetString("String212", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2121() As String
            Get
                Return ResourceManager.GetString("String2121", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2122() As String
            Get
                Return ResourceManager.GetString("String2122", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2128() As String
            Get
                Return ResourceManager.GetString("String2128", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String213() As String
            Get
                Return ResourceManager.GetString("String213", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2131() As String
            Get
                Return ResourceManager.GetString("String2131", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String214() As String
            Get
                Return ResourceManager.GetString("String214", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2140() As String
            Get
                Return ResourceManager.GetString("String2140", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2143() As String
            Get
                Return ResourceManager.GetString("String2143", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2144() As String
            Get
                Return ResourceManager.GetString("String2144", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2145() As String
            Get
                Return ResourceManager.GetString("String2145", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2146() As String
            Get
                Return ResourceManager.GetString("String2146", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2147() As String
            Get
                Return ResourceManager.GetString("String2147", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2148() As String
            Get
                Return ResourceManager.GetString("String2148", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2149() As String
            Get
                Return ResourceManager.GetString("String2149", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String215() As String
            Get
                Return ResourceManager.GetString("String215", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2152() As String
            Get
                Return ResourceManager.GetString("String2152", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2156() As String
            Get
                Return ResourceManager.GetString("String2156", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2158() As String
            Get
                Return ResourceManager.GetString("String2158", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String216() As String
            Get
                Return ResourceManager.GetString("String216", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2161() As String
            Get
                Return ResourceManager.GetString("String2161", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2162() As String
            Get
                Return ResourceManager.GetString("String2162", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2165() As String
            Get
                Return ResourceManager.GetString("String2165", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2166() As String
            Get
                Return ResourceManager.GetString("String2166", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2167() As String
            Get
                Return ResourceManager.GetString("String2167", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2168() As String
            Get
                Return ResourceManager.GetString("String2168", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2169() As String
            Get
                Return ResourceManager.GetString("String2169", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String217() As String
            Get
                Return ResourceManager.GetString("String217", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2170() As String
            Get
                Return ResourceManager.GetString("String2170", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2172() As String
            Get
                Return ResourceManager.GetString("String2172", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2173() As String
            Get
                Return ResourceManager.GetString("String2173", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String218() As String
            Get
                Return ResourceManager.GetString("String218", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2181() As String
            Get
                Return ResourceManager.GetString("String2181", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2182() As String
            Get
                Return ResourceManager.GetString("String2182", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2184() As String
            Get
                Return ResourceManager.GetString("String2184", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2186() As String
            Get
                Return ResourceManager.GetString("String2186", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2189() As String
            Get
                Return ResourceManager.GetString("String2189", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String219() As String
            Get
                Return ResourceManager.GetString("String219", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2190() As String
            Get
                Return ResourceManager.GetString("String2190", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2192() As String
            Get
                Return ResourceManager.GetString("String2192", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2198() As String
            Get
                Return ResourceManager.GetString("String2198", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String22() As String
            Get
                Return ResourceManager.GetString("String22", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String220() As String
            Get
                Return ResourceManager.GetString("String220", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2202() As String
            Get
                Return ResourceManager.GetString("String2202", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2208() As String
            Get
                Return ResourceManager.GetString("String2208", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2209() As String
            Get
                Return ResourceManager.GetString("String2209", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String221() As String
            Get
                Return ResourceManager.GetString("String221", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2211() As String
            Get
                Return ResourceManager.GetString("String2211", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2212() As String
            Get
                Return ResourceManager.GetString("String2212", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2213() As String
            Get
                Return ResourceManager.GetString("String2213", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2214() As String
            Get
                Return ResourceManager.GetString("String2214", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2215() As String
            Get
                Return ResourceManager.GetString("String2215", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2216() As String
            Get
                Return ResourceManager.GetString("String2216", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2217() As String
            Get
                Return ResourceManager.GetString("String2217", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2218() As String
            Get
                Return ResourceManager.GetString("String2218", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2219() As String
            Get
                Return ResourceManager.GetString("String2219", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String222() As String
            Get
                Return ResourceManager.GetString("String222", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2220() As String
            Get
                Return ResourceManager.GetString("String2220", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2221() As String
            Get
                Return ResourceManager.GetString("String2221", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2222() As String
            Get
                Return ResourceManager.GetString("String2222", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String223() As String
            Get
                Return ResourceManager.GetString("String223", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2237() As String
            Get
                Return ResourceManager.GetString("String2237", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2238() As String
            Get
                Return ResourceManager.GetString("String2238", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2239() As String
            Get
                Return ResourceManager.GetString("String2239", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String224() As String
            Get
                Return ResourceManager.GetString("String224", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2245() As String
            Get
                Return ResourceManager.GetString("String2245", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2246() As String
            Get
                Return ResourceManager.GetString("String2246", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2247() As String
            Get
                Return ResourceManager.GetString("String2247", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2248() As String
            Get
                Return ResourceManager.GetString("String2248", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2249() As String
            Get
                Return ResourceManager.GetString("String2249", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String225() As String
            Get
                Return ResourceManager.GetString("String225", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String2252() As String
            Get
                Return ResourceManager.GetString("String2252", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
