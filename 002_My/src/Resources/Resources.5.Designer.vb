Namespace Ita_2020.My.Resources

    Partial Public Module Resources

        Public ReadOnly Property String425() As String
            Get
                Return ResourceManager.GetString("String425", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String426() As String
            Get
                Return ResourceManager.GetString("String426", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String427() As String
            Get
                Return ResourceManager.GetString("String427", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String428() As String
            Get
                Return ResourceManager.GetString("String428", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String429() As String
            Get
                Return ResourceManager.GetString("String429", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String43() As String
            Get
                Return ResourceManager.GetString("String43", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String430() As String
            Get
                Return ResourceManager.GetString("String430", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String431() As String
            Get
                Return ResourceManager.GetString("String431", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String432() As String
            Get
                Return ResourceManager.GetString("String432", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String433() As String
            Get
                Return ResourceManager.GetString("String433", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String434() As String
            Get
                Return ResourceManager.GetString("String434", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String435() As String
            Get
                Return ResourceManager.GetString("String435", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String436() As String
            Get
                Return ResourceManager.GetString("String436", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String437() As String
            Get
                Return ResourceManager.GetString("String437", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String438() As String
            Get
                Return ResourceManager.GetString("String438", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String439() As String
            Get
                Return ResourceManager.GetString("String439", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String44() As String
            Get
                Return ResourceManager.GetString("String44", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String440() As String
            Get
                Return ResourceManager.GetString("String440", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String441() As String
            Get
                Return ResourceManager.GetString("String441", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String442() As String
            Get
                Return ResourceManager.GetString("String442", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String443() As String
            Get
                Return ResourceManager.GetString("String443", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String444() As String
            Get
                Return ResourceManager.GetString("String444", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String445() As String
            Get
                Return ResourceManager.GetString("String445", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String446() As String
            Get
                Return ResourceManager.GetString("String446", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String447() As String
            Get
                Return ResourceManager.GetString("String447", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String448() As String
            Get
                Return ResourceManager.GetString("String448", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String449() As String
            Get
                Return ResourceManager.GetString("String449", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String45() As String
            Get
                Return ResourceManager.GetString("String45", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String450() As String
            Get
                Return ResourceManager.GetString("String450", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String451() As String
            Get
                Return ResourceManager.GetString("String451", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String452() As String
            Get
                Return ResourceManager.GetString("String452", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String453() As String
            Get
                Return ResourceManager.GetString("String453", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String454() As String
            Get
                Return ResourceManager.GetString("String454", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String455() As String
            Get
                Return ResourceManager.GetString("String455", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String456() As String
            Get
                Return ResourceManager.GetString("String456", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String457() As String
            Get
                Return ResourceManager.GetString("String457", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String458() As String
            Get
                Return ResourceManager.GetString("String458", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String459() As String
            Get
                Return ResourceManager.GetString("String459", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String46() As String
            Get
                Return ResourceManager.GetString("String46", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String460() As String
            Get
                Return ResourceManager.GetString("String460", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String461() As String
            Get
                Return ResourceManager.GetString("String461", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String462() As String
            Get
                Return ResourceManager.GetString("String462", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String463() As String
            Get
                Return ResourceManager.GetString("String463", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String464() As String
            Get
                Return ResourceManager.GetString("String464", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String465() As String
            Get
                Return ResourceManager.GetString("String465", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String466() As String
            Get
                Return ResourceManager.GetString("String466", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String467() As String
            Get
                Return ResourceManager.GetString("String467", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String468() As String
            Get
                Return ResourceManager.GetString("String468", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String469() As String
            Get
                Return ResourceManager.GetString("String469", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String47() As String
            Get
                Return ResourceManager.GetString("String47", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String470() As String
            Get
                Return ResourceManager.GetString("String470", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String471() As String
            Get
                Return ResourceManager.GetString("String471", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String472() As String
            Get
                Return ResourceManager.GetString("String472", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String473() As String
            Get
                Return ResourceManager.GetString("String473", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String474() As String
            Get
                Return ResourceManager.GetString("String474", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String475() As String
            Get
                Return ResourceManager.GetString("String475", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String476() As String
            Get
                Return ResourceManager.GetString("String476", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String477() As String
            Get
                Return ResourceManager.GetString("String477", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String478() As String
            Get
                Return ResourceManager.GetString("String478", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String479() As String
            Get
                Return ResourceManager.GetString("String479", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String48() As String
            Get
                Return ResourceManager.GetString("String48", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String480() As String
            Get
                Return ResourceManager.GetString("String480", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String481() As String
            Get
                Return ResourceManager.GetString("String481", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String482() As String
            Get
                Return ResourceManager.GetString("String482", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String483() As String
            Get
                Return ResourceManager.GetString("String483", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String484() As String
            Get
                Return ResourceManager.GetString("String484", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String485() As String
            Get
                Return ResourceManager.GetString("String485", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String486() As String
            Get
                Return ResourceManager.GetString("String486", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String487() As String
            Get
                Return ResourceManager.GetString("String487", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String488() As String
            Get
                Return ResourceManager.GetString("String488", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String489() As String
            Get
                Return ResourceManager.GetString("String489", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String49() As String
            Get
                Return ResourceManager.GetString("String49", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String490() As String
            Get
                Return ResourceManager.GetString("String490", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String491() As String
            Get
                Return ResourceManager.GetString("String491", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String492() As String
            Get
                Return ResourceManager.GetString("String492", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String493() As String
            Get
                Return ResourceManager.GetString("String493", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String494() As String
            Get
                Return ResourceManager.GetString("String494", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String495() As String
            Get
                Return ResourceManager.GetString("String495", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String496() As String
            Get
                Return ResourceManager.GetString("String496", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String497() As String
            Get
                Return ResourceManager.GetString("String497", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String498() As String
            Get
                Return ResourceManager.GetString("String498", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String499() As String
            Get
                Return ResourceManager.GetString("String499", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String5() As String
            Get
                Return ResourceManager.GetString("String5", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String50() As String
            Get
                Return ResourceManager.GetString("String50", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String500() As String
            Get
                Return ResourceManager.GetString("String500", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String501() As String
            Get
                Return ResourceManager.GetString("String501", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String502() As String
            Get
                Return ResourceManager.GetString("String502", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String503() As String
            Get
                Return ResourceManager.GetString("String503", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String504() As String
            Get
                Return ResourceManager.GetString("String504", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String505() As String
            Get
                Return ResourceManager.GetString("String505", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String506() As String
            Get
                Return ResourceManager.GetString("String506", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String507() As String
            Get
                Return ResourceManager.GetString("String507", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String508() As String
            Get
                Return ResourceManager.GetString("String508", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String509() As String
            Get
                Return ResourceManager.GetString("String509", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String51() As String
            Get
                Return ResourceManager.GetString("String51", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String510() As String
            Get
                Return ResourceManager.GetString("String510", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String511() As String
            Get
                Return ResourceManager.GetString("String511", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String512() As String
            Get
                Return ResourceManager.GetString("String512", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String513() As String
            Get
                Return ResourceManager.GetString("String513", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String514() As String
            Get
                Return ResourceManager.GetString("String514", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String515() As String
            Get
                Return ResourceManager.GetString("String515", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String516() As String
            Get
                Return ResourceManager.GetString("String516", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String517() As String
            Get
                Return ResourceManager.GetString("String517", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String518() As String
            Get
                Return ResourceManager.GetString("String518", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String519() As String
            Get
                Return ResourceManager.GetString("String519", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String52() As String
            Get
                Return ResourceManager.GetString("String52", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String520() As String
            Get
                Return ResourceManager.GetString("String520", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String521() As String
            Get
                Return ResourceManager.GetString("String521", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String522() As String
            Get
                Return ResourceManager.GetString("String522", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String523() As String
            Get
                Return ResourceManager.GetString("String523", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String524() As String
            Get
                Return ResourceManager.GetString("String524", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String525() As String
            Get
                Return ResourceManager.GetString("String525", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String526() As String
            Get
                Return ResourceManager.GetString("String526", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String527() As String
            Get
                Return ResourceManager.GetString("String527", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String528() As String
            Get
                Return ResourceManager.GetString("String528", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String529() As String
            Get
                Return ResourceManager.GetString("String529", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String53() As String
            Get
                Return ResourceManager.GetString("String53", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String530() As String
            Get
                Return ResourceManager.GetString("String530", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String531() As String
            Get
                Return ResourceManager.GetString("String531", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String532() As String
            Get
                Return ResourceManager.GetString("String532", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String533() As String
            Get
                Return ResourceManager.GetString("String533", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String534() As String
            Get
                Return ResourceManager.GetString("String534", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String535() As String
            Get
                Return ResourceManager.GetString("String535", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String536() As String
            Get
                Return ResourceManager.GetString("String536", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String537() As String
            Get
                Return ResourceManager.GetString("String537", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String538() As String
            Get
                Return ResourceManager.GetString("String538", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String539() As String
            Get
                Return ResourceManager.GetString("String539", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String54() As String
            Get
                Return ResourceManager.GetString("String54", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String540() As String
            Get
                Return ResourceManager.GetString("String540", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String541() As String
            Get
                Return ResourceManager.GetString("String541", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String542() As String
            Get
                Return ResourceManager.GetString("String542", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String543() As String
            Get
                Return ResourceManager.GetString("String543", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String544() As String
            Get
                Return ResourceManager.GetString("String544", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String545() As String
            Get
                Return ResourceManager.GetString("String545", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String546() As String
            Get
                Return ResourceManager.GetString("String546", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String547() As String
            Get
                Return ResourceManager.GetString("String547", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String548() As String
            Get
                Return ResourceManager.GetString("String548", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String549() As String
            Get
                Return ResourceManager.GetString("String549", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String55() As String
            Get
                Return ResourceManager.GetString("String55", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String550() As String
            Get
                Return ResourceManager.GetString("String550", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String551() As String
            Get
                Return ResourceManager.GetString("String551", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String552() As String
            Get
                Return ResourceManager.GetString("String552", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String553() As String
            Get
                Return ResourceManager.GetString("String553", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String554() As String
            Get
                Return ResourceManager.GetString("String554", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String555() As String
            Get
                Return ResourceManager.GetString("String555", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String556() As String
            Get
                Return ResourceManager.GetString("String556", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String557() As String
            Get
                Return ResourceManager.GetString("String557", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String558() As String
            Get
                Return ResourceManager.GetString("String558", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String559() As String
            Get
                Return ResourceManager.GetString("String559", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String56() As String
            Get
                Return ResourceManager.GetString("String56", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String560() As String
            Get
                Return ResourceManager.GetString("String560", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String561() As String
            Get
                Return ResourceManager.GetString("String561", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String562() As String
            Get
                Return ResourceManager.GetString("String562", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String563() As String
            Get
                Return ResourceManager.GetString("String563", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String564() As String
            Get
                Return ResourceManager.GetString("String564", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String565() As String
            Get
                Return ResourceManager.GetString("String565", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String566() As String
            Get
                Return ResourceManager.GetString("String566", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String567() As String
            Get
                Return ResourceManager.GetString("String567", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String568() As String
            Get
                Return ResourceManager.GetString("String568", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String569() As String
            Get
                Return ResourceManager.GetString("String569", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String57() As String
            Get
                Return ResourceManager.GetString("String57", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String570() As String
            Get
                Return ResourceManager.GetString("String570", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String571() As String
            Get
                Return ResourceManager.GetString("String571", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String572() As String
            Get
                Return ResourceManager.GetString("String572", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String573() As String
            Get
                Return ResourceManager.GetString("String573", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String574() As String
            Get
                Return ResourceManager.GetString("String574", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String575() As String
            Get
                Return ResourceManager.GetString("String575", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String576() As String
            Get
                Return ResourceManager.GetString("String576", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String577() As String
            Get
                Return ResourceManager.GetString("String577", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String578() As String
            Get
                Return ResourceManager.GetString("String578", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String579() As String
            Get
                Return ResourceManager.GetString("String579", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String58() As String
            Get
                Return ResourceManager.GetString("String58", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String580() As String
            Get
                Return ResourceManager.GetString("String580", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String581() As String
            Get
                Return ResourceManager.GetString("String581", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String582() As String
            Get
                Return ResourceManager.GetString("String582", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String583() As String
            Get
                Return ResourceManager.GetString("String583", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String584() As String
            Get
                Return ResourceManager.GetString("String584", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String585() As String
            Get
                Return ResourceManager.GetString("String585", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String586() As String
            Get
                Return ResourceManager.GetString("String586", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String587() As String
            Get
                Return ResourceManager.GetString("String587", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String588() As String
            Get
                Return ResourceManager.GetString("String588", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String589() As String
            Get
                Return ResourceManager.GetString("String589", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String59() As String
            Get
                Return ResourceManager.GetString("String59", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String6() As String
            Get
                Return ResourceManager.GetString("String6", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String60() As String
            Get
                Return ResourceManager.GetString("String60", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String61() As String
            Get
                Return ResourceManager.GetString("String61", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String62() As String
            Get
                Return ResourceManager.GetString("String62", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String63() As String
            Get
                Return ResourceManager.GetString("String63", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String64() As String
            Get
                Return ResourceManager.GetString("String64", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String65() As String
            Get
                Return ResourceManager.GetString("String65", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String66() As String
            Get
                Return ResourceManager.GetString("String66", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String67() As String
            Get
                Return ResourceManager.GetString("String67", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String68() As String
            Get
                Return ResourceManager.GetString("String68", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String69() As String
            Get
                Return ResourceManager.GetString("String69", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String7() As String
            Get
                Return ResourceManager.GetString("String7", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String70() As String
            Get
                Return ResourceManager.GetString("String70", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String71() As String
            Get
                Return ResourceManager.GetString("String71", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String72() As String
            Get
                Return ResourceManager.GetString("String72", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String73() As String
            Get
                Return ResourceManager.GetString("String73", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String74() As String
            Get
                Return ResourceManager.GetString("String74", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String75() As String
            Get
                Return ResourceManager.GetString("String75", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String76() As String
            Get
                Return ResourceManager.GetString("String76", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String77() As String
            Get
                Return ResourceManager.GetString("String77", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String78() As String
            Get
                Return ResourceManager.GetString("String78", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String79() As String
            Get
                Return ResourceManager.GetString("String79", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String8() As String
            Get
                Return ResourceManager.GetString("String8", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String80() As String
            Get
                Return ResourceManager.GetString("String80", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String81() As String
            Get
                Return ResourceManager.GetString("String81", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String82() As String
            Get
                Return ResourceManager.GetString("String82", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String83() As String
            Get
                Return ResourceManager.GetString("String83", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String84() As String
            Get
                Return ResourceManager.GetString("String84", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String85() As String
            Get
                Return ResourceManager.GetString("String85", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String86() As String
            Get
                Return ResourceManager.GetString("String86", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String87() As String
            Get
                Return ResourceManager.GetString("String87", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String88() As String
            Get
                Return ResourceManager.GetString("String88", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String89() As String
            Get
                Return ResourceManager.GetString("String89", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String9() As String
            Get
                Return ResourceManager.GetString("String9", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String90() As String
            Get
                Return ResourceManager.GetString("String90", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String91() As String
            Get
                Return ResourceManager.GetString("String91", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String92() As String
            Get
                Return ResourceManager.GetString("String92", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String93() As String
            Get
                Return ResourceManager.GetString("String93", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String94() As String
            Get
                Return ResourceManager.GetString("String94", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String95() As String
            Get
                Return ResourceManager.GetString("String95", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String96() As String
            Get
                Return ResourceManager.GetString("String96", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String97() As String
            Get
                Return ResourceManager.GetString("String97", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String98() As String
            Get
                Return ResourceManager.GetString("String98", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property String99() As String
            Get
                Return ResourceManager.GetString("String99", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
