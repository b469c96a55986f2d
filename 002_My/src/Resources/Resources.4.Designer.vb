Namespace Ita_2020.My.Resources

    Partial Public Module Resources

        Public ReadOnly Property String260() As String
            Get
                Return ResourceManager.GetString("String260", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String261() As String
            Get
                Return ResourceManager.GetString("String261", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String262() As String
            Get
                Return ResourceManager.GetString("String262", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String263() As String
            Get
                Return ResourceManager.GetString("String263", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String264() As String
            Get
                Return ResourceManager.GetString("String264", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String265() As String
            Get
                Return ResourceManager.GetString("String265", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String266() As String
            Get
                Return ResourceManager.GetString("String266", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String267() As String
            Get
                Return ResourceManager.GetString("String267", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String268() As String
            Get
                Return ResourceManager.GetString("String268", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String269() As String
            Get
                Return ResourceManager.GetString("String269", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String27() As String
            Get
                Return ResourceManager.GetString("String27", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String270() As String
            Get
                Return ResourceManager.GetString("String270", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String271() As String
            Get
                Return ResourceManager.GetString("String271", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String272() As String
            Get
                Return ResourceManager.GetString("String272", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String273() As String
            Get
                Return ResourceManager.GetString("String273", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String274() As String
            Get
                Return ResourceManager.GetString("String274", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String275() As String
            Get
                Return ResourceManager.GetString("String275", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String276() As String
            Get
                Return ResourceManager.GetString("String276", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String277() As String
            Get
                Return ResourceManager.GetString("String277", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String278() As String
            Get
                Return ResourceManager.GetString("String278", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String279() As String
            Get
                Return ResourceManager.GetString("String279", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String28() As String
            Get
                Return ResourceManager.GetString("String28", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String280() As String
            Get
                Return ResourceManager.GetString("String280", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String281() As String
            Get
                Return ResourceManager.GetString("String281", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String282() As String
            Get
                Return ResourceManager.GetString("String282", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String283() As String
            Get
                Return ResourceManager.GetString("String283", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String284() As String
            Get
                Return ResourceManager.GetString("String284", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String285() As String
            Get
                Return ResourceManager.GetString("String285", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String286() As String
            Get
                Return ResourceManager.GetString("String286", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String287() As String
            Get
                Return ResourceManager.GetString("String287", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String288() As String
            Get
                Return ResourceManager.GetString("String288", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String289() As String
            Get
                Return ResourceManager.GetString("String289", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String29() As String
            Get
                Return ResourceManager.GetString("String29", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String290() As String
            Get
                Return ResourceManager.GetString("String290", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String291() As String
            Get
                Return ResourceManager.GetString("String291", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String292() As String
            Get
                Return ResourceManager.GetString("String292", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String293() As String
            Get
                Return ResourceManager.GetString("String293", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String294() As String
            Get
                Return ResourceManager.GetString("String294", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String295() As String
            Get
                Return ResourceManager.GetString("String295", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String296() As String
            Get
                Return ResourceManager.GetString("String296", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String297() As String
            Get
                Return ResourceManager.GetString("String297", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String298() As String
            Get
                Return ResourceManager.GetString("String298", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String299() As String
            Get
                Return ResourceManager.GetString("String299", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3() As String
            Get
                Return ResourceManager.GetString("String3", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String30() As String
            Get
                Return ResourceManager.GetString("String30", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String300() As String
            Get
                Return ResourceManager.GetString("String300", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3001() As String
            Get
                Return ResourceManager.GetString("String3001", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3002() As String
            Get
                Return ResourceManager.GetString("String3002", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3003() As String
            Get
                Return ResourceManager.GetString("String3003", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3004() As String
            Get
                Return ResourceManager.GetString("String3004", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3005() As String
            Get
                Return ResourceManager.GetString("String3005", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3006() As String
            Get
                Return ResourceManager.GetString("String3006", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3007() As String
            Get
                Return ResourceManager.GetString("String3007", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3008() As String
            Get
                Return ResourceManager.GetString("String3008", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3009() As String
            Get
                Return ResourceManager.GetString("String3009", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String301() As String
            Get
                Return ResourceManager.GetString("String301", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3010() As String
            Get
                Return ResourceManager.GetString("String3010", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3011() As String
            Get
                Return ResourceManager.GetString("String3011", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3012() As String
            Get
                Return ResourceManager.GetString("String3012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3013() As String
            Get
                Return ResourceManager.GetString("String3013", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3014() As String
            Get
                Return ResourceManager.GetString("String3014", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3015() As String
            Get
                Return ResourceManager.GetString("String3015", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3016() As String
            Get
                Return ResourceManager.GetString("String3016", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3017() As String
            Get
                Return ResourceManager.GetString("String3017", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3018() As String
            Get
                Return ResourceManager.GetString("String3018", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3019() As String
            Get
                Return ResourceManager.GetString("String3019", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String302() As String
            Get
                Return ResourceManager.GetString("String302", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3020() As String
            Get
                Return ResourceManager.GetString("String3020", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3021() As String
            Get
                Return ResourceManager.GetString("String3021", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3022() As String
            Get
                Return ResourceManager.GetString("String3022", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3023() As String
            Get
                Return ResourceManager.GetString("String3023", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3024() As String
            Get
                Return ResourceManager.GetString("String3024", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3025() As String
            Get
                Return ResourceManager.GetString("String3025", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3026() As String
            Get
                Return ResourceManager.GetString("String3026", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3027() As String
            Get
                Return ResourceManager.GetString("String3027", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3028() As String
            Get
                Return ResourceManager.GetString("String3028", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3029() As String
            Get
                Return ResourceManager.GetString("String3029", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String303() As String
            Get
                Return ResourceManager.GetString("String303", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3030() As String
            Get
                Return ResourceManager.GetString("String3030", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3031() As String
            Get
                Return ResourceManager.GetString("String3031", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3032() As String
            Get
                Return ResourceManager.GetString("String3032", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3033() As String
            Get
                Return ResourceManager.GetString("String3033", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3034() As String
            Get
                Return ResourceManager.GetString("String3034", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3035() As String
            Get
                Return ResourceManager.GetString("String3035", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3036() As String
            Get
                Return ResourceManager.GetString("String3036", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3037() As String
            Get
                Return ResourceManager.GetString("String3037", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3038() As String
            Get
                Return ResourceManager.GetString("String3038", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3039() As String
            Get
                Return ResourceManager.GetString("String3039", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String304() As String
            Get
                Return ResourceManager.GetString("String304", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3040() As String
            Get
                Return ResourceManager.GetString("String3040", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3041() As String
            Get
                Return ResourceManager.GetString("String3041", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3042() As String
            Get
                Return ResourceManager.GetString("String3042", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3043() As String
            Get
                Return ResourceManager.GetString("String3043", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3044() As String
            Get
                Return ResourceManager.GetString("String3044", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3045() As String
            Get
                Return ResourceManager.GetString("String3045", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3046() As String
            Get
                Return ResourceManager.GetString("String3046", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3047() As String
            Get
                Return ResourceManager.GetString("String3047", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3048() As String
            Get
                Return ResourceManager.GetString("String3048", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3049() As String
            Get
                Return ResourceManager.GetString("String3049", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String305() As String
            Get
                Return ResourceManager.GetString("String305", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3050() As String
            Get
                Return ResourceManager.GetString("String3050", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3051() As String
            Get
                Return ResourceManager.GetString("String3051", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3052() As String
            Get
                Return ResourceManager.GetString("String3052", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3053() As String
            Get
                Return ResourceManager.GetString("String3053", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3054() As String
            Get
                Return ResourceManager.GetString("String3054", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3055() As String
            Get
                Return ResourceManager.GetString("String3055", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3056() As String
            Get
                Return ResourceManager.GetString("String3056", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3057() As String
            Get
                Return ResourceManager.GetString("String3057", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3058() As String
            Get
                Return ResourceManager.GetString("String3058", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3059() As String
            Get
                Return ResourceManager.GetString("String3059", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String306() As String
            Get
                Return ResourceManager.GetString("String306", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3060() As String
            Get
                Return ResourceManager.GetString("String3060", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3061() As String
            Get
                Return ResourceManager.GetString("String3061", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3062() As String
            Get
                Return ResourceManager.GetString("String3062", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3063() As String
            Get
                Return ResourceManager.GetString("String3063", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3064() As String
            Get
                Return ResourceManager.GetString("String3064", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3065() As String
            Get
                Return ResourceManager.GetString("String3065", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3066() As String
            Get
                Return ResourceManager.GetString("String3066", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3067() As String
            Get
                Return ResourceManager.GetString("String3067", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3068() As String
            Get
                Return ResourceManager.GetString("String3068", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3069() As String
            Get
                Return ResourceManager.GetString("String3069", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String307() As String
            Get
                Return ResourceManager.GetString("String307", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3070() As String
            Get
                Return ResourceManager.GetString("String3070", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3071() As String
            Get
                Return ResourceManager.GetString("String3071", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3072() As String
            Get
                Return ResourceManager.GetString("String3072", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3073() As String
            Get
                Return ResourceManager.GetString("String3073", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3074() As String
            Get
                Return ResourceManager.GetString("String3074", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3075() As String
            Get
                Return ResourceManager.GetString("String3075", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3076() As String
            Get
                Return ResourceManager.GetString("String3076", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3077() As String
            Get
                Return ResourceManager.GetString("String3077", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3078() As String
            Get
                Return ResourceManager.GetString("String3078", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3079() As String
            Get
                Return ResourceManager.GetString("String3079", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String308() As String
            Get
                Return ResourceManager.GetString("String308", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3080() As String
            Get
                Return ResourceManager.GetString("String3080", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3081() As String
            Get
                Return ResourceManager.GetString("String3081", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3082() As String
            Get
                Return ResourceManager.GetString("String3082", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3083() As String
            Get
                Return ResourceManager.GetString("String3083", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3084() As String
            Get
                Return ResourceManager.GetString("String3084", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3085() As String
            Get
                Return ResourceManager.GetString("String3085", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3087() As String
            Get
                Return ResourceManager.GetString("String3087", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String309() As String
            Get
                Return ResourceManager.GetString("String309", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3098() As String
            Get
                Return ResourceManager.GetString("String3098", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String31() As String
            Get
                Return ResourceManager.GetString("String31", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String310() As String
            Get
                Return ResourceManager.GetString("String310", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3102() As String
            Get
                Return ResourceManager.GetString("String3102", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3104() As String
            Get
                Return ResourceManager.GetString("String3104", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3109() As String
            Get
                Return ResourceManager.GetString("String3109", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String311() As String
            Get
                Return ResourceManager.GetString("String311", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3110() As String
            Get
                Return ResourceManager.GetString("String3110", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3111() As String
            Get
                Return ResourceManager.GetString("String3111", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3113() As String
            Get
                Return ResourceManager.GetString("String3113", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3116() As String
            Get
                Return ResourceManager.GetString("String3116", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3118() As String
            Get
                Return ResourceManager.GetString("String3118", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String312() As String
            Get
                Return ResourceManager.GetString("String312", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3121() As String
            Get
                Return ResourceManager.GetString("String3121", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3122() As String
            Get
                Return ResourceManager.GetString("String3122", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3128() As String
            Get
                Return ResourceManager.GetString("String3128", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String313() As String
            Get
                Return ResourceManager.GetString("String313", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3131() As String
            Get
                Return ResourceManager.GetString("String3131", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String314() As String
            Get
                Return ResourceManager.GetString("String314", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3140() As String
            Get
                Return ResourceManager.GetString("String3140", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3143() As String
            Get
                Return ResourceManager.GetString("String3143", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3144() As String
            Get
                Return ResourceManager.GetString("String3144", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3145() As String
            Get
                Return ResourceManager.GetString("String3145", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3146() As String
            Get
                Return ResourceManager.GetString("String3146", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3147() As String
            Get
                Return ResourceManager.GetString("String3147", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3148() As String
            Get
                Return ResourceManager.GetString("String3148", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3149() As String
            Get
                Return ResourceManager.GetString("String3149", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String315() As String
            Get
                Return ResourceManager.GetString("String315", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3152() As String
            Get
                Return ResourceManager.GetString("String3152", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3156() As String
            Get
                Return ResourceManager.GetString("String3156", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3158() As String
            Get
                Return ResourceManager.GetString("String3158", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String316() As String
            Get
                Return ResourceManager.GetString("String316", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3161() As String
            Get
                Return ResourceManager.GetString("String3161", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3162() As String
            Get
                Return ResourceManager.GetString("String3162", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3165() As String
            Get
                Return ResourceManager.GetString("String3165", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3166() As String
            Get
                Return ResourceManager.GetString("String3166", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3167() As String
            Get
                Return ResourceManager.GetString("String3167", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3168() As String
            Get
                Return ResourceManager.GetString("String3168", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3169() As String
            Get
                Return ResourceManager.GetString("String3169", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String317() As String
            Get
                Return ResourceManager.GetString("String317", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3170() As String
            Get
                Return ResourceManager.GetString("String3170", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3172() As String
            Get
                Return ResourceManager.GetString("String3172", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3173() As String
            Get
                Return ResourceManager.GetString("String3173", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String318() As String
            Get
                Return ResourceManager.GetString("String318", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3181() As String
            Get
                Return ResourceManager.GetString("String3181", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3182() As String
            Get
                Return ResourceManager.GetString("String3182", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3184() As String
            Get
                Return ResourceManager.GetString("String3184", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3186() As String
            Get
                Return ResourceManager.GetString("String3186", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3189() As String
            Get
                Return ResourceManager.GetString("String3189", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String319() As String
            Get
                Return ResourceManager.GetString("String319", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3190() As String
            Get
                Return ResourceManager.GetString("String3190", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3192() As String
            Get
                Return ResourceManager.GetString("String3192", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3198() As String
            Get
                Return ResourceManager.GetString("String3198", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String32() As String
            Get
                Return ResourceManager.GetString("String32", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String320() As String
            Get
                Return ResourceManager.GetString("String320", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3202() As String
            Get
                Return ResourceManager.GetString("String3202", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3208() As String
            Get
                Return ResourceManager.GetString("String3208", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3209() As String
            Get
                Return ResourceManager.GetString("String3209", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String321() As String
            Get
                Return ResourceManager.GetString("String321", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3211() As String
            Get
                Return ResourceManager.GetString("String3211", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3212() As String
            Get
                Return ResourceManager.GetString("String3212", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3213() As String
            Get
                Return ResourceManager.GetString("String3213", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3214() As String
            Get
                Return ResourceManager.GetString("String3214", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3215() As String
            Get
                Return ResourceManager.GetString("String3215", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3216() As String
            Get
                Return ResourceManager.GetString("String3216", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3217() As String
            Get
                Return ResourceManager.GetString("String3217", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3218() As String
            Get
                Return ResourceManager.GetString("String3218", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3219() As String
            Get
                Return ResourceManager.GetString("String3219", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String322() As String
            Get
                Return ResourceManager.GetString("String322", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3220() As String
            Get
                Return ResourceManager.GetString("String3220", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3221() As String
            Get
                Return ResourceManager.GetString("String3221", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3222() As String
            Get
                Return ResourceManager.GetString("String3222", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String323() As String
            Get
                Return ResourceManager.GetString("String323", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3237() As String
            Get
                Return ResourceManager.GetString("String3237", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3238() As String
            Get
                Return ResourceManager.GetString("String3238", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3239() As String
            Get
                Return ResourceManager.GetString("String3239", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String324() As String
            Get
                Return ResourceManager.GetString("String324", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3245() As String
            Get
                Return ResourceManager.GetString("String3245", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3246() As String
            Get
                Return ResourceManager.GetString("String3246", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3247() As String
            Get
                Return ResourceManager.GetString("String3247", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3248() As String
            Get
                Return ResourceManager.GetString("String3248", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3249() As String
            Get
                Return ResourceManager.GetString("String3249", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String325() As String
            Get
                Return ResourceManager.GetString("String325", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3252() As String
            Get
                Return ResourceManager.GetString("String3252", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3253() As String
            Get
                Return ResourceManager.GetString("String3253", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3254() As String
            Get
                Return ResourceManager.GetString("String3254", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3255() As String
            Get
                Return ResourceManager.GetString("String3255", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3256() As String
            Get
                Return ResourceManager.GetString("String3256", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3257() As String
            Get
                Return ResourceManager.GetString("String3257", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3258() As String
            Get
                Return ResourceManager.GetString("String3258", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3259() As String
            Get
                Return ResourceManager.GetString("String3259", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String326() As String
            Get
                Return ResourceManager.GetString("String326", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3260() As String
            Get
                Return ResourceManager.GetString("String3260", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3261() As String
            Get
                Return ResourceManager.GetString("String3261", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3262() As String
            Get
                Return ResourceManager.GetString("String3262", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3263() As String
            Get
                Return ResourceManager.GetString("String3263", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3264() As String
            Get
                Return ResourceManager.GetString("String3264", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3265() As String
            Get
                Return ResourceManager.GetString("String3265", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3266() As String
            Get
                Return ResourceManager.GetString("String3266", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3267() As String
            Get
                Return ResourceManager.GetString("String3267", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3268() As String
            Get
                Return ResourceManager.GetString("String3268", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String327() As String
            Get
                Return ResourceManager.GetString("String327", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3273() As String
            Get
                Return ResourceManager.GetString("String3273", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3274() As String
            Get
                Return ResourceManager.GetString("String3274", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3278() As String
            Get
                Return ResourceManager.GetString("String3278", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3279() As String
            Get
                Return ResourceManager.GetString("String3279", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String328() As String
            Get
                Return ResourceManager.GetString("String328", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3280() As String
            Get
                Return ResourceManager.GetString("String3280", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3281() As String
            Get
                Return ResourceManager.GetString("String3281", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3282() As String
            Get
                Return ResourceManager.GetString("String3282", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3283() As String
            Get
                Return ResourceManager.GetString("String3283", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String329() As String
            Get
                Return ResourceManager.GetString("String329", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3296() As String
            Get
                Return ResourceManager.GetString("String3296", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3297() As String
            Get
                Return ResourceManager.GetString("String3297", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3298() As String
            Get
                Return ResourceManager.GetString("String3298", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3299() As String
            Get
                Return ResourceManager.GetString("String3299", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String33() As String
            Get
                Return ResourceManager.GetString("String33", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String330() As String
            Get
                Return ResourceManager.GetString("String330", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3300() As String
            Get
                Return ResourceManager.GetString("String3300", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3301() As String
            Get
                Return ResourceManager.GetString("String3301", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3302() As String
            Get
                Return ResourceManager.GetString("String3302", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3303() As String
            Get
                Return ResourceManager.GetString("String3303", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3305() As String
            Get
                Return ResourceManager.GetString("String3305", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3306() As String
            Get
                Return ResourceManager.GetString("String3306", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3308() As String
            Get
                Return ResourceManager.GetString("String3308", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3309() As String
            Get
                Return ResourceManager.GetString("String3309", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String331() As String
            Get
                Return ResourceManager.GetString("String331", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3311() As String
            Get
                Return ResourceManager.GetString("String3311", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3312() As String
            Get
                Return ResourceManager.GetString("String3312", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3313() As String
            Get
                Return ResourceManager.GetString("String3313", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3314() As String
            Get
                Return ResourceManager.GetString("String3314", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3316() As String
            Get
                Return ResourceManager.GetString("String3316", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3317() As String
            Get
                Return ResourceManager.GetString("String3317", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3318() As String
            Get
                Return ResourceManager.GetString("String3318", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String332() As String
            Get
                Return ResourceManager.GetString("String332", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3322() As String
            Get
                Return ResourceManager.GetString("String3322", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3323() As String
            Get
                Return ResourceManager.GetString("String3323", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3324() As String
            Get
                Return ResourceManager.GetString("String3324", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3325() As String
            Get
                Return ResourceManager.GetString("String3325", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3326() As String
            Get
                Return ResourceManager.GetString("String3326", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3327() As String
            Get
                Return ResourceManager.GetString("String3327", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String333() As String
            Get
                Return ResourceManager.GetString("String333", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3333() As String
            Get
                Return ResourceManager.GetString("String3333", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3334() As String
            Get
                Return ResourceManager.GetString("String3334", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3338() As String
            Get
                Return ResourceManager.GetString("String3338", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String334() As String
            Get
                Return ResourceManager.GetString("String334", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3341() As String
            Get
                Return ResourceManager.GetString("String3341", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3342() As String
            Get
                Return ResourceManager.GetString("String3342", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3343() As String
            Get
                Return ResourceManager.GetString("String3343", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3344() As String
            Get
                Return ResourceManager.GetString("String3344", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3345() As String
            Get
                Return ResourceManager.GetString("String3345", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3346() As String
            Get
                Return ResourceManager.GetString("String3346", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String3348() As String
            Get
                Return ResourceManager.GetString("String3348", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
