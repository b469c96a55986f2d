Option Strict On
Option Explicit On


Namespace Ita_2020.My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Gen_Lang.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ENGLISH.
        '''</summary>
        Public ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to How do I know if I&apos;m Gen-Zed?.
        '''</summary>
        Public ReadOnly Property String10() As String
            Get
                Return ResourceManager.GetString("String10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to 18-34 year olds - 27%.
        '''</summary>
        Public ReadOnly Property String100() As String
            Get
                Return ResourceManager.GetString("String100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gr. 7.
        '''</summary>
        Public ReadOnly Property String1001() As String
            Get
                Return ResourceManager.GetString("String1001", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grade 7.
        '''</summary>
        Public ReadOnly Property String1002() As String
            Get
                Return ResourceManager.GetString("String1002", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gr. 8.
        '''</summary>
        Public ReadOnly Property String1003() As String
            Get
                Return ResourceManager.GetString("String1003", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grade 8.
        '''</summary>
        Public ReadOnly Property String1004() As String
            Get
                Return ResourceManager.GetString("String1004", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gr. 9.
        '''</summary>
        Public ReadOnly Property String1005() As String
            Get
                Return ResourceManager.GetString("String1005", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grade 9.
        '''</summary>
        Public ReadOnly Property String1006() As String
            Get
                Return ResourceManager.GetString("String1006", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gr. 10.
        '''</summary>
        Public ReadOnly Property String1007() As String
            Get
                Return ResourceManager.GetString("String1007", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grade 10.
        '''</summary>
        Public ReadOnly Property String1008() As String
            Get
                Return ResourceManager.GetString("String1008", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gr. 11.
        '''</summary>
        Public ReadOnly Property String1009() As String
            Get
                Return ResourceManager.GetString("String1009", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The reason why Gen-Zers are different, the link between generations, and loads of other cool stuff.
        '''</summary>
        Public ReadOnly Property String101() As String
            Get
                Return ResourceManager.GetString("String101", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grade 11.
        '''</summary>
        Public ReadOnly Property String1010() As String
            Get
                Return ResourceManager.GetString("String1010", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gr. 12.
        '''</summary>
        Public ReadOnly Property String1011() As String
            Get
                Return ResourceManager.GetString("String1011", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grade 12.
        '''</summary>
        Public ReadOnly Property String1012() As String
            Get
                Return ResourceManager.GetString("String1012", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zer&apos;s or Generation Z.
        '''</summary>
        Public ReadOnly Property String1013() As String
            Get
                Return ResourceManager.GetString("String1013", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Thanks very much.
        '''</summary>
        Public ReadOnly Property String1014() As String
            Get
                Return ResourceManager.GetString("String1014", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Yes.
        '''</summary>
        Public ReadOnly Property String1015() As String
            Get
                Return ResourceManager.GetString("String1015", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No.
        '''</summary>
        Public ReadOnly Property String1016() As String
            Get
                Return ResourceManager.GetString("String1016", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zedmedia.
        '''</summary>
        Public ReadOnly Property String1017() As String
            Get
                Return ResourceManager.GetString("String1017", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Logo.
        '''</summary>
        Public ReadOnly Property String1018() As String
            Get
                Return ResourceManager.GetString("String1018", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Comic Sans.
        '''</summary>
        Public ReadOnly Property String1019() As String
            Get
                Return ResourceManager.GetString("String1019", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Who this generation identifies with.
        '''</summary>
        Public ReadOnly Property String102() As String
            Get
                Return ResourceManager.GetString("String102", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bookman Old Style.
        '''</summary>
        Public ReadOnly Property String1020() As String
            Get
                Return ResourceManager.GetString("String1020", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Monotype Corsiva.
        '''</summary>
        Public ReadOnly Property String1021() As String
            Get
                Return ResourceManager.GetString("String1021", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gadugi.
        '''</summary>
        Public ReadOnly Property String1022() As String
            Get
                Return ResourceManager.GetString("String1022", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tahoma.
        '''</summary>
        Public ReadOnly Property String1023() As String
            Get
                Return ResourceManager.GetString("String1023", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Impact.
        '''</summary>
        Public ReadOnly Property String1024() As String
            Get
                Return ResourceManager.GetString("String1024", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Field Treatment.
        '''</summary>
        Public ReadOnly Property String1025() As String
            Get
                Return ResourceManager.GetString("String1025", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Screen Treatment.
        '''</summary>
        Public ReadOnly Property String1026() As String
            Get
                Return ResourceManager.GetString("String1026", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets Designed.
        '''</summary>
        Public ReadOnly Property String1027() As String
            Get
                Return ResourceManager.GetString("String1027", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Production Poster.
        '''</summary>
        Public ReadOnly Property String1028() As String
            Get
                Return ResourceManager.GetString("String1028", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Consutler.
        '''</summary>
        Public ReadOnly Property String1029() As String
            Get
                Return ResourceManager.GetString("String1029", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zer.
        '''</summary>
        Public ReadOnly Property String103() As String
            Get
                Return ResourceManager.GetString("String103", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ever Green Show.
        '''</summary>
        Public ReadOnly Property String1030() As String
            Get
                Return ResourceManager.GetString("String1030", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Freinds.
        '''</summary>
        Public ReadOnly Property String1031() As String
            Get
                Return ResourceManager.GetString("String1031", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fame.
        '''</summary>
        Public ReadOnly Property String1032() As String
            Get
                Return ResourceManager.GetString("String1032", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Luck.
        '''</summary>
        Public ReadOnly Property String1033() As String
            Get
                Return ResourceManager.GetString("String1033", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Primary Figure.
        '''</summary>
        Public ReadOnly Property String1034() As String
            Get
                Return ResourceManager.GetString("String1034", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Secondary Figure.
        '''</summary>
        Public ReadOnly Property String1035() As String
            Get
                Return ResourceManager.GetString("String1035", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Personal Source Figure.
        '''</summary>
        Public ReadOnly Property String1036() As String
            Get
                Return ResourceManager.GetString("String1036", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure 1.
        '''</summary>
        Public ReadOnly Property String1037() As String
            Get
                Return ResourceManager.GetString("String1037", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure Two.
        '''</summary>
        Public ReadOnly Property String1038() As String
            Get
                Return ResourceManager.GetString("String1038", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure Three.
        '''</summary>
        Public ReadOnly Property String1039() As String
            Get
                Return ResourceManager.GetString("String1039", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zers or Gen_Zers and their clothing.
        '''</summary>
        Public ReadOnly Property String104() As String
            Get
                Return ResourceManager.GetString("String104", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Costume Designer.
        '''</summary>
        Public ReadOnly Property String1040() As String
            Get
                Return ResourceManager.GetString("String1040", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Wigs Designer.
        '''</summary>
        Public ReadOnly Property String1041() As String
            Get
                Return ResourceManager.GetString("String1041", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MakeUp Designed.
        '''</summary>
        Public ReadOnly Property String1042() As String
            Get
                Return ResourceManager.GetString("String1042", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Props Designer.
        '''</summary>
        Public ReadOnly Property String1043() As String
            Get
                Return ResourceManager.GetString("String1043", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to AudioVideo Editor.
        '''</summary>
        Public ReadOnly Property String1044() As String
            Get
                Return ResourceManager.GetString("String1044", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Soundtrack Designer.
        '''</summary>
        Public ReadOnly Property String1045() As String
            Get
                Return ResourceManager.GetString("String1045", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Co-Producer.
        '''</summary>
        Public ReadOnly Property String1046() As String
            Get
                Return ResourceManager.GetString("String1046", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Special Thanks.
        '''</summary>
        Public ReadOnly Property String1047() As String
            Get
                Return ResourceManager.GetString("String1047", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Credits.
        '''</summary>
        Public ReadOnly Property String1048() As String
            Get
                Return ResourceManager.GetString("String1048", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Thanks for watching.
        '''</summary>
        Public ReadOnly Property String1049() As String
            Get
                Return ResourceManager.GetString("String1049", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Artists.
        '''</summary>
        Public ReadOnly Property String105() As String
            Get
                Return ResourceManager.GetString("String105", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cast  in Order of Appearance.
        '''</summary>
        Public ReadOnly Property String1050() As String
            Get
                Return ResourceManager.GetString("String1050", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor Productions Presents.
        '''</summary>
        Public ReadOnly Property String1051() As String
            Get
                Return ResourceManager.GetString("String1051", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Youth Struggles.
        '''</summary>
        Public ReadOnly Property String1052() As String
            Get
                Return ResourceManager.GetString("String1052", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Generation Z learn coping skills in a digital age.
        '''</summary>
        Public ReadOnly Property String1053() As String
            Get
                Return ResourceManager.GetString("String1053", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor Productions.
        '''</summary>
        Public ReadOnly Property String1054() As String
            Get
                Return ResourceManager.GetString("String1054", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Movie Title.
        '''</summary>
        Public ReadOnly Property String1055() As String
            Get
                Return ResourceManager.GetString("String1055", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Research and Development.
        '''</summary>
        Public ReadOnly Property String1056() As String
            Get
                Return ResourceManager.GetString("String1056", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to X is revolutionary for Y.
        '''</summary>
        Public ReadOnly Property String1057() As String
            Get
                Return ResourceManager.GetString("String1057", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Franchise.
        '''</summary>
        Public ReadOnly Property String1058() As String
            Get
                Return ResourceManager.GetString("String1058", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Youth.
        '''</summary>
        Public ReadOnly Property String1059() As String
            Get
                Return ResourceManager.GetString("String1059", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Artist.
        '''</summary>
        Public ReadOnly Property String106() As String
            Get
                Return ResourceManager.GetString("String106", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Social struggles in texting, sharing, and abstracting youth learn the negative affects letters and digits have on the mind society has changed and youths Thomas Night Shamaullen seemed to originate and demonstrate this understanding the mind.
        '''</summary>
        Public ReadOnly Property String1060() As String
            Get
                Return ResourceManager.GetString("String1060", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unusual children.
        '''</summary>
        Public ReadOnly Property String1061() As String
            Get
                Return ResourceManager.GetString("String1061", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Comic Sans.
        '''</summary>
        Public ReadOnly Property String1062() As String
            Get
                Return ResourceManager.GetString("String1062", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unusual media and internet.
        '''</summary>
        Public ReadOnly Property String1063() As String
            Get
                Return ResourceManager.GetString("String1063", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor.
        '''</summary>
        Public ReadOnly Property String1064() As String
            Get
                Return ResourceManager.GetString("String1064", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to articles in this series.
        '''</summary>
        Public ReadOnly Property String1065() As String
            Get
                Return ResourceManager.GetString("String1065", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to 2015.
        '''</summary>
        Public ReadOnly Property String1066() As String
            Get
                Return ResourceManager.GetString("String1066", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor: Overview.
        '''</summary>
        Public ReadOnly Property String1067() As String
            Get
                Return ResourceManager.GetString("String1067", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &quot;Understanding means describing from root affect rooted through inception. Detangling and transversing as an introduction to idea of parse cause within a child begins the analysis of a situation through derivation.&quot; 2015.
        '''</summary>
        Public ReadOnly Property String1068() As String
            Get
                Return ResourceManager.GetString("String1068", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to New Generation.
        '''</summary>
        Public ReadOnly Property String1069() As String
            Get
                Return ResourceManager.GetString("String1069", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Does this generation look more morded?.
        '''</summary>
        Public ReadOnly Property String107() As String
            Get
                Return ResourceManager.GetString("String107", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Motivated Youth.
        '''</summary>
        Public ReadOnly Property String1070() As String
            Get
                Return ResourceManager.GetString("String1070", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Social order is possible through warrented elitism.
        '''</summary>
        Public ReadOnly Property String1071() As String
            Get
                Return ResourceManager.GetString("String1071", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Luck powered, unique individuals.
        '''</summary>
        Public ReadOnly Property String1072() As String
            Get
                Return ResourceManager.GetString("String1072", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Good looking smart children.
        '''</summary>
        Public ReadOnly Property String1073() As String
            Get
                Return ResourceManager.GetString("String1073", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Individuals regiment.
        '''</summary>
        Public ReadOnly Property String1074() As String
            Get
                Return ResourceManager.GetString("String1074", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Youth are underrepresented.
        '''</summary>
        Public ReadOnly Property String1075() As String
            Get
                Return ResourceManager.GetString("String1075", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Youth can thrive amongst aggression, parents should support and citizens should embrace.
        '''</summary>
        Public ReadOnly Property String1076() As String
            Get
                Return ResourceManager.GetString("String1076", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Letting go of parents for youth to grow up.
        '''</summary>
        Public ReadOnly Property String1077() As String
            Get
                Return ResourceManager.GetString("String1077", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Depression, personality disorders and suicide of youths - NAMI.
        '''</summary>
        Public ReadOnly Property String1078() As String
            Get
                Return ResourceManager.GetString("String1078", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor: Artists.
        '''</summary>
        Public ReadOnly Property String1079() As String
            Get
                Return ResourceManager.GetString("String1079", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Morded Feats of Aggression.
        '''</summary>
        Public ReadOnly Property String108() As String
            Get
                Return ResourceManager.GetString("String108", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Does this generation act more serious?.
        '''</summary>
        Public ReadOnly Property String1080() As String
            Get
                Return ResourceManager.GetString("String1080", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Youthful.
        '''</summary>
        Public ReadOnly Property String1081() As String
            Get
                Return ResourceManager.GetString("String1081", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Localized.
        '''</summary>
        Public ReadOnly Property String1082() As String
            Get
                Return ResourceManager.GetString("String1082", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fundamentals.
        '''</summary>
        Public ReadOnly Property String1083() As String
            Get
                Return ResourceManager.GetString("String1083", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Syntactic.
        '''</summary>
        Public ReadOnly Property String1084() As String
            Get
                Return ResourceManager.GetString("String1084", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grades 7-12.
        '''</summary>
        Public ReadOnly Property String1085() As String
            Get
                Return ResourceManager.GetString("String1085", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to United States.
        '''</summary>
        Public ReadOnly Property String1086() As String
            Get
                Return ResourceManager.GetString("String1086", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor Explainations of Generation Z.
        '''</summary>
        Public ReadOnly Property String1087() As String
            Get
                Return ResourceManager.GetString("String1087", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to AR/Visualization.
        '''</summary>
        Public ReadOnly Property String1088() As String
            Get
                Return ResourceManager.GetString("String1088", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to challenge written in letters - number / visua.
        '''</summary>
        Public ReadOnly Property String1089() As String
            Get
                Return ResourceManager.GetString("String1089", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Related Articles.
        '''</summary>
        Public ReadOnly Property String109() As String
            Get
                Return ResourceManager.GetString("String109", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to occluded.
        '''</summary>
        Public ReadOnly Property String1090() As String
            Get
                Return ResourceManager.GetString("String1090", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to perfect.
        '''</summary>
        Public ReadOnly Property String1091() As String
            Get
                Return ResourceManager.GetString("String1091", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to expose.
        '''</summary>
        Public ReadOnly Property String1092() As String
            Get
                Return ResourceManager.GetString("String1092", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to function WJ.
        '''</summary>
        Public ReadOnly Property String1093() As String
            Get
                Return ResourceManager.GetString("String1093", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to method interctionofcapacity = true.
        '''</summary>
        Public ReadOnly Property String1094() As String
            Get
                Return ResourceManager.GetString("String1094", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to representation.
        '''</summary>
        Public ReadOnly Property String1095() As String
            Get
                Return ResourceManager.GetString("String1095", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lock, for protection.
        '''</summary>
        Public ReadOnly Property String1096() As String
            Get
                Return ResourceManager.GetString("String1096", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to delete 3-tuple source.
        '''</summary>
        Public ReadOnly Property String1097() As String
            Get
                Return ResourceManager.GetString("String1097", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to lock 3-tuple source.
        '''</summary>
        Public ReadOnly Property String1098() As String
            Get
                Return ResourceManager.GetString("String1098", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to unlock 3-tuple source.
        '''</summary>
        Public ReadOnly Property String1099() As String
            Get
                Return ResourceManager.GetString("String1099", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Research &amp; Development.
        '''</summary>
        Public ReadOnly Property String11() As String
            Get
                Return ResourceManager.GetString("String11", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to methodology.
        '''</summary>
        Public ReadOnly Property String110() As String
            Get
                Return ResourceManager.GetString("String110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to edit.
        '''</summary>
        Public ReadOnly Property String1100() As String
            Get
                Return ResourceManager.GetString("String1100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the party that shares content has access to update it.
        '''</summary>
        Public ReadOnly Property String1101() As String
            Get
                Return ResourceManager.GetString("String1101", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the party that shares content has access to update code edit it, update it.
        '''</summary>
        Public ReadOnly Property String1102() As String
            Get
                Return ResourceManager.GetString("String1102", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the party that shares content has access to update code.
        '''</summary>
        Public ReadOnly Property String1103() As String
            Get
                Return ResourceManager.GetString("String1103", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to blockin doesn&apos;t keep secrets but helps them down.
        '''</summary>
        Public ReadOnly Property String1104() As String
            Get
                Return ResourceManager.GetString("String1104", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Why, all this unsafe time wasted.
        '''</summary>
        Public ReadOnly Property String1105() As String
            Get
                Return ResourceManager.GetString("String1105", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The world keeps secrets to safe storage, to keep itsel.
        '''</summary>
        Public ReadOnly Property String1106() As String
            Get
                Return ResourceManager.GetString("String1106", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to failed to lock source for updates..
        '''</summary>
        Public ReadOnly Property String1107() As String
            Get
                Return ResourceManager.GetString("String1107", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to failed to publish data..
        '''</summary>
        Public ReadOnly Property String1108() As String
            Get
                Return ResourceManager.GetString("String1108", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Published!.
        '''</summary>
        Public ReadOnly Property String1109() As String
            Get
                Return ResourceManager.GetString("String1109", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to How do we increase the batter?!.
        '''</summary>
        Public ReadOnly Property String111() As String
            Get
                Return ResourceManager.GetString("String111", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to reading - safety.
        '''</summary>
        Public ReadOnly Property String1110() As String
            Get
                Return ResourceManager.GetString("String1110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to objects need to be read quickly, to have available state of d.
        '''</summary>
        Public ReadOnly Property String1111() As String
            Get
                Return ResourceManager.GetString("String1111", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Why, reading isn&apos;t necessary..
        '''</summary>
        Public ReadOnly Property String1112() As String
            Get
                Return ResourceManager.GetString("String1112", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to signing - trust.
        '''</summary>
        Public ReadOnly Property String1113() As String
            Get
                Return ResourceManager.GetString("String1113", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to odd denotes oppisition, even denotes agreement.
        '''</summary>
        Public ReadOnly Property String1114() As String
            Get
                Return ResourceManager.GetString("String1114", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Why, there&apos;s nobody here telling us what to do!.
        '''</summary>
        Public ReadOnly Property String1115() As String
            Get
                Return ResourceManager.GetString("String1115", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to validation - fact.
        '''</summary>
        Public ReadOnly Property String1116() As String
            Get
                Return ResourceManager.GetString("String1116", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to facts are agreed with, truth is consistent in belief. .
        '''</summary>
        Public ReadOnly Property String1117() As String
            Get
                Return ResourceManager.GetString("String1117", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Why, facts are just good ideas..
        '''</summary>
        Public ReadOnly Property String1118() As String
            Get
                Return ResourceManager.GetString("String1118", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to dimension - presence.
        '''</summary>
        Public ReadOnly Property String1119() As String
            Get
                Return ResourceManager.GetString("String1119", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String112() As String
            Get
                Return ResourceManager.GetString("String112", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to dimension is present and absent at the same time initially for better consensus after removing the lens of bias, by removing bias..
        '''</summary>
        Public ReadOnly Property String1120() As String
            Get
                Return ResourceManager.GetString("String1120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Why, there&apos;s space and a feeling for both..
        '''</summary>
        Public ReadOnly Property String1121() As String
            Get
                Return ResourceManager.GetString("String1121", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Generation Z looked at the details of the world: &quot;the reason why they act differently highlights the link between family and community brought to a global realization.&quot; 2013..
        '''</summary>
        Public ReadOnly Property String1122() As String
            Get
                Return ResourceManager.GetString("String1122", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Generation Z shows to some extent and if not much, literally has the tendencies and traits for fleshing out a global connection. .
        '''</summary>
        Public ReadOnly Property String1123() As String
            Get
                Return ResourceManager.GetString("String1123", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to There&apos;s a link?.
        '''</summary>
        Public ReadOnly Property String1124() As String
            Get
                Return ResourceManager.GetString("String1124", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to what day is today?.
        '''</summary>
        Public ReadOnly Property String1125() As String
            Get
                Return ResourceManager.GetString("String1125", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Coping.
        '''</summary>
        Public ReadOnly Property String1126() As String
            Get
                Return ResourceManager.GetString("String1126", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Information Technology Relations.
        '''</summary>
        Public ReadOnly Property String1127() As String
            Get
                Return ResourceManager.GetString("String1127", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Mind versus Body v. Media.
        '''</summary>
        Public ReadOnly Property String1128() As String
            Get
                Return ResourceManager.GetString("String1128", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Shyness, experimentation and interested in learning.
        '''</summary>
        Public ReadOnly Property String1129() As String
            Get
                Return ResourceManager.GetString("String1129", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What do you do with your time?.
        '''</summary>
        Public ReadOnly Property String113() As String
            Get
                Return ResourceManager.GetString("String113", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Socially apathetic, antagonistic and attentive/joined in.
        '''</summary>
        Public ReadOnly Property String1130() As String
            Get
                Return ResourceManager.GetString("String1130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Morality in media, thought and representation.
        '''</summary>
        Public ReadOnly Property String1131() As String
            Get
                Return ResourceManager.GetString("String1131", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Gen-Zers.
        '''</summary>
        Public ReadOnly Property String1132() As String
            Get
                Return ResourceManager.GetString("String1132", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The way youth use their time has changed and depending on usage the affects on the mind change Thomas Night Shamaullen seemed to understand this comming.
        '''</summary>
        Public ReadOnly Property String1133() As String
            Get
                Return ResourceManager.GetString("String1133", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The way Gen-Zers use their time has changed, their digit dependency and social states have transformed and his prediction for the future has been validated by seeing their youth displayed today.
        '''</summary>
        Public ReadOnly Property String1134() As String
            Get
                Return ResourceManager.GetString("String1134", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deeper than Culture.
        '''</summary>
        Public ReadOnly Property String1135() As String
            Get
                Return ResourceManager.GetString("String1135", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String1136() As String
            Get
                Return ResourceManager.GetString("String1136", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zer&apos;s Thoughts Behind Their Filters.
        '''</summary>
        Public ReadOnly Property String1137() As String
            Get
                Return ResourceManager.GetString("String1137", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Religion and the Church in the aspect of totality.
        '''</summary>
        Public ReadOnly Property String1138() As String
            Get
                Return ResourceManager.GetString("String1138", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Environmental and social simulation of the mind.
        '''</summary>
        Public ReadOnly Property String1139() As String
            Get
                Return ResourceManager.GetString("String1139", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What are you learning in your media?.
        '''</summary>
        Public ReadOnly Property String114() As String
            Get
                Return ResourceManager.GetString("String114", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Pounds of pixels, media is about totality, especially cinema.
        '''</summary>
        Public ReadOnly Property String1140() As String
            Get
                Return ResourceManager.GetString("String1140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Footprints on Mars.
        '''</summary>
        Public ReadOnly Property String1141() As String
            Get
                Return ResourceManager.GetString("String1141", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Communication and connection draw the world together.
        '''</summary>
        Public ReadOnly Property String1142() As String
            Get
                Return ResourceManager.GetString("String1142", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Togetherness, hope, love/hate and social connection.
        '''</summary>
        Public ReadOnly Property String1143() As String
            Get
                Return ResourceManager.GetString("String1143", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - Gen-Zers.
        '''</summary>
        Public ReadOnly Property String1144() As String
            Get
                Return ResourceManager.GetString("String1144", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Thomas Night Shamaullen seemed to understand and document what makes unique minds in his time personified later by Gen-Zers..
        '''</summary>
        Public ReadOnly Property String1145() As String
            Get
                Return ResourceManager.GetString("String1145", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zers characters and roll in the world seems to divy up the mind by what they dig within and what they see without.
        '''</summary>
        Public ReadOnly Property String1146() As String
            Get
                Return ResourceManager.GetString("String1146", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - media like music and spiritual movements.
        '''</summary>
        Public ReadOnly Property String1147() As String
            Get
                Return ResourceManager.GetString("String1147", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - family and personal growth.
        '''</summary>
        Public ReadOnly Property String1148() As String
            Get
                Return ResourceManager.GetString("String1148", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - dark and bright but not far off rust covered embrace.
        '''</summary>
        Public ReadOnly Property String1149() As String
            Get
                Return ResourceManager.GetString("String1149", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What do you think you can be?.
        '''</summary>
        Public ReadOnly Property String115() As String
            Get
                Return ResourceManager.GetString("String115", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - empathic and egg heads constantly on the page.
        '''</summary>
        Public ReadOnly Property String1150() As String
            Get
                Return ResourceManager.GetString("String1150", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - emotional and analytical minds.
        '''</summary>
        Public ReadOnly Property String1151() As String
            Get
                Return ResourceManager.GetString("String1151", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - rock with actions and good will towards others.
        '''</summary>
        Public ReadOnly Property String1152() As String
            Get
                Return ResourceManager.GetString("String1152", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - the ferrel spirit left in the mind.
        '''</summary>
        Public ReadOnly Property String1153() As String
            Get
                Return ResourceManager.GetString("String1153", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - in need of sculpting.
        '''</summary>
        Public ReadOnly Property String1154() As String
            Get
                Return ResourceManager.GetString("String1154", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - space, dreams and music get options open to them.
        '''</summary>
        Public ReadOnly Property String1155() As String
            Get
                Return ResourceManager.GetString("String1155", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - many solutions and generally unique minds.
        '''</summary>
        Public ReadOnly Property String1156() As String
            Get
                Return ResourceManager.GetString("String1156", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - young and not old.
        '''</summary>
        Public ReadOnly Property String1157() As String
            Get
                Return ResourceManager.GetString("String1157", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - unconventional approach towards medicine and society.
        '''</summary>
        Public ReadOnly Property String1158() As String
            Get
                Return ResourceManager.GetString("String1158", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - the Metrification of medicine, and the rhythm of the body.
        '''</summary>
        Public ReadOnly Property String1159() As String
            Get
                Return ResourceManager.GetString("String1159", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What do you care to be?.
        '''</summary>
        Public ReadOnly Property String116() As String
            Get
                Return ResourceManager.GetString("String116", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - asylums, enriching peoples lives.
        '''</summary>
        Public ReadOnly Property String1160() As String
            Get
                Return ResourceManager.GetString("String1160", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - mind versus body divide and bridge.
        '''</summary>
        Public ReadOnly Property String1161() As String
            Get
                Return ResourceManager.GetString("String1161", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to How do you think about the world?.
        '''</summary>
        Public ReadOnly Property String1162() As String
            Get
                Return ResourceManager.GetString("String1162", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - sage seemed to use nature to better his condition and surroundings.
        '''</summary>
        Public ReadOnly Property String1163() As String
            Get
                Return ResourceManager.GetString("String1163", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - pick and arrange ideas and experiences.
        '''</summary>
        Public ReadOnly Property String1164() As String
            Get
                Return ResourceManager.GetString("String1164", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - independant as a part of a whole, youth and unique thinking.
        '''</summary>
        Public ReadOnly Property String1165() As String
            Get
                Return ResourceManager.GetString("String1165", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - adding visual social and artistic methods to the pixels in media..
        '''</summary>
        Public ReadOnly Property String1166() As String
            Get
                Return ResourceManager.GetString("String1166", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What do you do with your world?.
        '''</summary>
        Public ReadOnly Property String1167() As String
            Get
                Return ResourceManager.GetString("String1167", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - trade, importance, popularity and status.
        '''</summary>
        Public ReadOnly Property String1168() As String
            Get
                Return ResourceManager.GetString("String1168", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - shop, endorsment and reclamation.
        '''</summary>
        Public ReadOnly Property String1169() As String
            Get
                Return ResourceManager.GetString("String1169", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What do you want to buy?.
        '''</summary>
        Public ReadOnly Property String117() As String
            Get
                Return ResourceManager.GetString("String117", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - construct frames with it, shop with clear expose.
        '''</summary>
        Public ReadOnly Property String1170() As String
            Get
                Return ResourceManager.GetString("String1170", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor.
        '''</summary>
        Public ReadOnly Property String1172() As String
            Get
                Return ResourceManager.GetString("String1172", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor.
        '''</summary>
        Public ReadOnly Property String1173() As String
            Get
                Return ResourceManager.GetString("String1173", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor Extravadenari Impacts of Generation Z.
        '''</summary>
        Public ReadOnly Property String1174() As String
            Get
                Return ResourceManager.GetString("String1174", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to PneumaticWorlds.
        '''</summary>
        Public ReadOnly Property String1175() As String
            Get
                Return ResourceManager.GetString("String1175", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Written by Garmedor - Arc Humanity.
        '''</summary>
        Public ReadOnly Property String1176() As String
            Get
                Return ResourceManager.GetString("String1176", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String118() As String
            Get
                Return ResourceManager.GetString("String118", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the science behind gen-zed physiology / psychology here.
        '''</summary>
        Public ReadOnly Property String1181() As String
            Get
                Return ResourceManager.GetString("String1181", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to how do gen-zed&apos;s fit into culture?.
        '''</summary>
        Public ReadOnly Property String1182() As String
            Get
                Return ResourceManager.GetString("String1182", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to what caused such a phenomenon?.
        '''</summary>
        Public ReadOnly Property String1183() As String
            Get
                Return ResourceManager.GetString("String1183", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to bridging the the gap - the power of ideas.
        '''</summary>
        Public ReadOnly Property String1184() As String
            Get
                Return ResourceManager.GetString("String1184", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor Studies.
        '''</summary>
        Public ReadOnly Property String1185() As String
            Get
                Return ResourceManager.GetString("String1185", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to * Color &amp; Philosophy.
        '''</summary>
        Public ReadOnly Property String1186() As String
            Get
                Return ResourceManager.GetString("String1186", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to * Genetic Biology.
        '''</summary>
        Public ReadOnly Property String1187() As String
            Get
                Return ResourceManager.GetString("String1187", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to * Evolutionary Neurology.
        '''</summary>
        Public ReadOnly Property String1188() As String
            Get
                Return ResourceManager.GetString("String1188", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String1189() As String
            Get
                Return ResourceManager.GetString("String1189", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What type of music do I look for?.
        '''</summary>
        Public ReadOnly Property String119() As String
            Get
                Return ResourceManager.GetString("String119", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to * Gen-Zed.
        '''</summary>
        Public ReadOnly Property String1190() As String
            Get
                Return ResourceManager.GetString("String1190", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to * Research.
        '''</summary>
        Public ReadOnly Property String1191() As String
            Get
                Return ResourceManager.GetString("String1191", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Popular Garmedor mentioned across media..
        '''</summary>
        Public ReadOnly Property String1192() As String
            Get
                Return ResourceManager.GetString("String1192", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Genzed Motion Pictures Classic.
        '''</summary>
        Public ReadOnly Property String1193() As String
            Get
                Return ResourceManager.GetString("String1193", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - 1. Models and Fundamentals.
        '''</summary>
        Public ReadOnly Property String1194() As String
            Get
                Return ResourceManager.GetString("String1194", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - 2. Gen-Zer Definition and Diminsions of Attributes.
        '''</summary>
        Public ReadOnly Property String1195() As String
            Get
                Return ResourceManager.GetString("String1195", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - 3. Movie Synopsis.
        '''</summary>
        Public ReadOnly Property String1196() As String
            Get
                Return ResourceManager.GetString("String1196", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to - 4. Presentations.
        '''</summary>
        Public ReadOnly Property String1197() As String
            Get
                Return ResourceManager.GetString("String1197", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String1198() As String
            Get
                Return ResourceManager.GetString("String1198", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What type of music do I listen to?.
        '''</summary>
        Public ReadOnly Property String1199() As String
            Get
                Return ResourceManager.GetString("String1199", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor.
        '''</summary>
        Public ReadOnly Property String12() As String
            Get
                Return ResourceManager.GetString("String12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to 100 Thank You&apos;s.
        '''</summary>
        Public ReadOnly Property String120() As String
            Get
                Return ResourceManager.GetString("String120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to How are the tones you listen to different from what your grandparents listened to?.
        '''</summary>
        Public ReadOnly Property String1200() As String
            Get
                Return ResourceManager.GetString("String1200", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Looking at the tones being recieved in public life. Where does the tone carry to?.
        '''</summary>
        Public ReadOnly Property String1201() As String
            Get
                Return ResourceManager.GetString("String1201", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String1202() As String
            Get
                Return ResourceManager.GetString("String1202", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String1203() As String
            Get
                Return ResourceManager.GetString("String1203", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Artist.
        '''</summary>
        Public ReadOnly Property String1204() As String
            Get
                Return ResourceManager.GetString("String1204", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor.
        '''</summary>
        Public ReadOnly Property String1205() As String
            Get
                Return ResourceManager.GetString("String1205", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A Garmedor Article in Garmedor City.
        '''</summary>
        Public ReadOnly Property String1206() As String
            Get
                Return ResourceManager.GetString("String1206", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the technology based news of gen-zed.
        '''</summary>
        Public ReadOnly Property String1207() As String
            Get
                Return ResourceManager.GetString("String1207", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor News.
        '''</summary>
        Public ReadOnly Property String1208() As String
            Get
                Return ResourceManager.GetString("String1208", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor: Morded Themes of Generation Z.
        '''</summary>
        Public ReadOnly Property String1209() As String
            Get
                Return ResourceManager.GetString("String1209", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What do I wear?.
        '''</summary>
        Public ReadOnly Property String121() As String
            Get
                Return ResourceManager.GetString("String121", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor: Celebrities and Gen-Zers in the Media.
        '''</summary>
        Public ReadOnly Property String1210() As String
            Get
                Return ResourceManager.GetString("String1210", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor: Forgotten Generations thoughts.
        '''</summary>
        Public ReadOnly Property String1211() As String
            Get
                Return ResourceManager.GetString("String1211", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Knowledge.
        '''</summary>
        Public ReadOnly Property String1212() As String
            Get
                Return ResourceManager.GetString("String1212", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Who do I look up to?.
        '''</summary>
        Public ReadOnly Property String1213() As String
            Get
                Return ResourceManager.GetString("String1213", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor: Fashion of Gen-Zed.
        '''</summary>
        Public ReadOnly Property String1214() As String
            Get
                Return ResourceManager.GetString("String1214", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Genzed Fashion.
        '''</summary>
        Public ReadOnly Property String1215() As String
            Get
                Return ResourceManager.GetString("String1215", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Genzed Vidoe Editor.
        '''</summary>
        Public ReadOnly Property String1216() As String
            Get
                Return ResourceManager.GetString("String1216", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to birds.
        '''</summary>
        Public ReadOnly Property String1217() As String
            Get
                Return ResourceManager.GetString("String1217", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor or Generation Z.
        '''</summary>
        Public ReadOnly Property String1218() As String
            Get
                Return ResourceManager.GetString("String1218", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor or Generation Z.
        '''</summary>
        Public ReadOnly Property String1219() As String
            Get
                Return ResourceManager.GetString("String1219", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What type of rhythm do I beat?.
        '''</summary>
        Public ReadOnly Property String122() As String
            Get
                Return ResourceManager.GetString("String122", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Computer Graphic Development.
        '''</summary>
        Public ReadOnly Property String1220() As String
            Get
                Return ResourceManager.GetString("String1220", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to coloring.
        '''</summary>
        Public ReadOnly Property String1221() As String
            Get
                Return ResourceManager.GetString("String1221", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor 2015.
        '''</summary>
        Public ReadOnly Property String1222() As String
            Get
                Return ResourceManager.GetString("String1222", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Garmedor, Visual Studio, Version 16.02.12.
        '''</summary>
        Public ReadOnly Property String1223() As String
            Get
                Return ResourceManager.GetString("String1223", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dream.
        '''</summary>
        Public ReadOnly Property String1224() As String
            Get
                Return ResourceManager.GetString("String1224", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LifeModeling and Define.
        '''</summary>
        Public ReadOnly Property String1225() As String
            Get
                Return ResourceManager.GetString("String1225", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GenZed LifeModeling.
        '''</summary>
        Public ReadOnly Property String1226() As String
            Get
                Return ResourceManager.GetString("String1226", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Life Simulator.
        '''</summary>
        Public ReadOnly Property String1227() As String
            Get
                Return ResourceManager.GetString("String1227", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Define Generation Z.
        '''</summary>
        Public ReadOnly Property String1228() As String
            Get
                Return ResourceManager.GetString("String1228", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LifeModeling and  Define.
        '''</summary>
        Public ReadOnly Property String1229() As String
            Get
                Return ResourceManager.GetString("String1229", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Who do I dreamify with?.
        '''</summary>
        Public ReadOnly Property String123() As String
            Get
                Return ResourceManager.GetString("String123", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to gen-Zed and LifeModeling.
        '''</summary>
        Public ReadOnly Property String1230() As String
            Get
                Return ResourceManager.GetString("String1230", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Genzed.
        '''</summary>
        Public ReadOnly Property String1231() As String
            Get
                Return ResourceManager.GetString("String1231", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LifeModeling Manual.
        '''</summary>
        Public ReadOnly Property String1232() As String
            Get
                Return ResourceManager.GetString("String1232", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LifeModeling and GenZed.
        '''</summary>
        Public ReadOnly Property String1233() As String
            Get
                Return ResourceManager.GetString("String1233", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Genzed and LifeModeling.
        '''</summary>
        Public ReadOnly Property String1234() As String
            Get
                Return ResourceManager.GetString("String1234", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LifeModeling and Genzed Subject Identification.
        '''</summary>
        Public ReadOnly Property String1235() As String
            Get
                Return ResourceManager.GetString("String1235", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the first.
        '''</summary>
        Public ReadOnly Property String1236() As String
            Get
                Return ResourceManager.GetString("String1236", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LifeModeling and Genzed.
        '''</summary>
        Public ReadOnly Property String1237() As String
            Get
                Return ResourceManager.GetString("String1237", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zed: Unique Thinking Defined.
        '''</summary>
        Public ReadOnly Property String1238() As String
            Get
                Return ResourceManager.GetString("String1238", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gen-Zed and LifeModeling.
        '''</summary>
        Public ReadOnly Property String1239() As String
            Get
                Return ResourceManager.GetString("String1239", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Generation research and development involving altruistic global based social agenda theories established through cooperative venture to study and anylasis public services offered within the communities of individuality, indivisibility and interdependance within culture, found neccessary in global, federal state indicated and representated cities of artistic and or culture that reside as the lifeblood of thought.
        '''</summary>
        Public ReadOnly Property String124() As String
            Get
                Return ResourceManager.GetString("String124", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Genzed.
        '''</summary>
        Public ReadOnly Property String1240() As String
            Get
                Return ResourceManager.GetString("String1240", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to who is gen-zed?.
        '''</summary>
        Public ReadOnly Property String1244() As String
            Get
                Return ResourceManager.GetString("String1244", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to my name is..
        '''</summary>
        Public ReadOnly Property String1245() As String
            Get
                Return ResourceManager.GetString("String1245", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unique thinking createse the best individual.
        '''</summary>
        Public ReadOnly Property String1246() As String
            Get
                Return ResourceManager.GetString("String1246", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to spiritual leading encouraging aggressive drive for youth.
        '''</summary>
        Public ReadOnly Property String1247() As String
            Get
                Return ResourceManager.GetString("String1247", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to cartoon characters are extractacures of human egos or forms of them.
        '''</summary>
        Public ReadOnly Property String1248() As String
            Get
                Return ResourceManager.GetString("String1248", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to platonic bodies existed some place near space and within the safe space with potential energy for rebuilding worlds or for brining together experience making new worlds around a mystic ego - like a love machine.
        '''</summary>
        Public ReadOnly Property String1249() As String
            Get
                Return ResourceManager.GetString("String1249", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to What am I interested in?.
        '''</summary>
        Public ReadOnly Property String125() As String
            Get
                Return ResourceManager.GetString("String125", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to emotions and movement lead the development of the egg head round the movement of loving, giving giggly point proper being observered, describing and just contomplated, with ephemeral and various desires to know just how deep the hole is.
        '''</summary>
        Public ReadOnly Property String1250() As String
            Get
                Return ResourceManager.GetString("String1250", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Morded disconnection has to go and things need as much tool as any to understand things thoughts themselves getting coping thoughts again is cool.
        '''</summary>
        Public ReadOnly Property String1251() As String
            Get
                Return ResourceManager.GetString("String1251", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to forgotten profiles are many and only what you chose can come up to share with society.
        '''</summary>
        Public ReadOnly Property String1252() As String
            Get
                Return ResourceManager.GetString("String1252", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the avenues only work within the social consciouses sensisibite reference consept sensory information system wave of sounds masters self - sensualities inciting a sensational masturbary fiene of transifiguation.
        '''</summary>
        Public ReadOnly Property String1253() As String
            Get
                Return ResourceManager.GetString("String1253", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to reality is here and only here conected to insense and all senses and all generations come to experience the range and be experienced.
        '''</summary>
        Public ReadOnly Property String1254() As String
            Get
                Return ResourceManager.GetString("String1254", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the mind versus the body which identifies más sus identity within culture, without and with.
        '''</summary>
        Public ReadOnly Property String1255() As String
            Get
                Return ResourceManager.GetString("String1255", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to spirit morality it located within media now not at the church but rather through the internet, nternational telecasters and inspirations that push attentive hands through fine points and articles and small role serials of story persuits and detail which creates characters outlined in truth minding the constancies.
        '''</summary>
        Public ReadOnly Property String1256() As String
            Get
                Return ResourceManager.GetString("String1256", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to gen zedmedia families and culture stands for morality among other dimensions of understanding connection the germane and artist will warn the mundane to stand for good will.
        '''</summary>
        Public ReadOnly Property String1257() As String
            Get
                Return ResourceManager.GetString("String1257", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property String1258() As String
            Get
                Return ResourceManager.GetString("String1258", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the beings want to live the legends and recieve heritage and be a part of the ephemeral, when lost they wish to find their home world and dream so big around it that they see themselves as the germane intended. dude duck and das.
        '''</summary>
        Public ReadOnly Property String1259() As String
            Get
                Return ResourceManager.GetString("String1259", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to the family is more than the parents and the family bonds are different than they have been, the ideas of parents to maintain them as something im bond to is detrimental to the child whce they feel imbonded to the family and how things are.
        '''</summary>
        Public ReadOnly Property String126() As String
            Get
                Return ResourceManager.GetString("String126", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to metronom /metrograph.
        '''</summary>
        Public ReadOnly Property String1260() As String
            Get
                Return ResourceManager.GetString("String1260", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to plants , trees , star dogs , scarecrows.
        '''</summary>
        Public ReadOnly Property String1261() As String
            Get
                Return ResourceManager.GetString("String1261", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to represeentation of the rituals walls of graffitti- honeycomb secret under dark shades breeze drift brios close and music master dVd yes i was alone.
        '''</summary>
        Public ReadOnly Property String1262() As String
            Get
                Return ResourceManager.GetString("String1262", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
