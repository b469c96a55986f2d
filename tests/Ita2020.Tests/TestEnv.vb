
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a data directory made from the shipped database scripts, SQL on it, a message pump,
''' and the closing of every open form between tests.
''' </summary>
Friend Module TestEnv
    Friend ReadOnly RepoRoot As String = FindRoot()

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Friend ReadOnly Property Forms As Global.Ita_2020.My.MyProject.MyForms
        Get
            Return Global.Ita_2020.My.MyProject.Forms
        End Get
    End Property

    Private Function FindRoot() As String
        Dim X_Dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(X_Dir, "Ita2020.slnx"))
            X_Dir = Path.GetDirectoryName(X_Dir)
        Loop
        Return X_Dir
    End Function

    ''' <summary>A fresh data directory with the three databases built from 003_Ita2020/src/Db/*.sql.</summary>
    Friend Function NewDataDir() As String
        Dim X_Dir As String = Path.Combine(Path.GetTempPath(), "ita_test_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(X_Dir)
        For Each X_Script As String In Directory.GetFiles(Path.Combine(RepoRoot, "003_Ita2020", "src", "Db"), "*.sql")
            Dim X_Sdf As String = Path.Combine(X_Dir, Path.GetFileNameWithoutExtension(X_Script) & ".sdf")
            Using X_Con As New SqliteConnection("Data Source=" & X_Sdf & ";Version=3")
                X_Con.Open()
                Using X_Cmd As New SqliteCommand(File.ReadAllText(X_Script), X_Con)
                    X_Cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
        AppDomain.CurrentDomain.SetData("DataDirectory", X_Dir)
        For Each X_Sub As String In {"Backup", "Export", "Log", "Download", "Download_Old"}
            Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Ita2020", X_Sub))
        Next
        Return X_Dir
    End Function

    ''' <summary>Runs SQL on a database of the data directory ("Ita_db", "Db_Gen.db", "Naz.db").</summary>
    Friend Function Sql(ByVal X_Db As String, ByVal X_Text As String, ParamArray X_Values() As Object) As DataTable
        Dim X_Sdf As String = Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), X_Db & ".sdf")
        Using X_Con As New SqliteConnection("Data Source=" & X_Sdf & ";Version=3")
            X_Con.Open()
            Using X_Cmd As New SqliteCommand(X_Text, X_Con)
                For X_I As Integer = 0 To X_Values.Length - 1
                    X_Cmd.Parameters.Add(New SqliteParameter("@p" & X_I, X_Values(X_I)))
                Next
                Dim X_Table As New DataTable
                Using X_Rdr As SqliteDataReader = X_Cmd.ExecuteReader()
                    X_Table.Load(X_Rdr)
                End Using
                Return X_Table
            End Using
        End Using
    End Function

    ''' <summary>A station of the directory, enabled for the contest, transmitting from its residence.</summary>
    Friend Sub SeedStation(ByVal X_Pref As Integer, ByVal X_Club As String, ByVal X_Unit As Integer, ByVal X_Oper As String,
                           Optional ByVal X_Prov As String = "RM", Optional ByVal X_Reg As String = "LAZ",
                           Optional ByVal X_Sospesa As String = "N")
        Sql("Db_Gen.db", "INSERT INTO DIR_GEN (CALL, CLUB, PREFIX, UNIT, OPER, M_F, PROV_RES_SIG, REG_RES_SIG, COUNTRY_RES, " &
            "PROV_RTX_SIG_NAZ, REG_RTX_SIG_NAZ, COUNTRY_RTX_NAZ, PROV_RTX_SIG_IT, REG_RTX_SIG_IT, COUNTRY_RTX_IT, ITA_ESTERO, " &
            "ABIL_NAZ, ABIL_ITA, ABIL_WD, ABIL_AWC, ABIL_SOSPESA, AT_NOAT, PRIMI_20_NAZ, PRIMI_20_ITA, ANNO_VAL, CQ_ZONE, AT_CONT, " &
            "CONT_DESC, STAZ_ONOR, PREF_RTX_ITA) VALUES (@p0, @p1, @p2, @p3, @p4, 'M', @p5, @p6, 'ITALIA', @p5, @p6, 'ITALIA', @p5, " &
            "@p6, 'ITALIA', 'N', 'Y', 'Y', 'Y', 'N', @p7, 'AT', 'N', 'N', 2020, '15', 'EU', 'EUROPE', 'N', @p2)",
            X_Pref & X_Club & X_Unit, X_Club, X_Pref, X_Unit, X_Oper, X_Prov, X_Reg, X_Sospesa)
    End Sub

    ''' <summary>A log of 2020 for a station of the directory, made the log in use; returns its ID_LOG.</summary>
    Friend Function SeedLog(ByVal X_Pref As Integer, ByVal X_Club As String, ByVal X_Unit As Integer, ByVal X_Oper As String,
                            ByVal X_Num As Integer, Optional ByVal X_Cart As String = "N") As Integer
        Dim X_Call As String = X_Pref & X_Club & X_Unit
        Sql("Ita_db", "UPDATE ELENCO_LOG SET LOG_USE = 'N'")
        Sql("Ita_db", "INSERT INTO ELENCO_LOG (LOG_NUM, CALL_LOG, OPER_LOG, YEAR_LOG, TIPO_CONTEST, PROG_LOG, CART_LOG, KEY_LOG, " &
            "ABBIN_LOG, LOG_SIN_MUL, NAME_LOG, LOG_USE, LOG_ANNUL, PV_RES_SIG, PV_RTX_SIG, REG_RES_SIG, REG_RTX_SIG, COUNTRY_RES, " &
            "COUNTRY_RTX, PREFIX_RES, PREFIX_RTX, LOG_STROKE, SCORE, PREF_LOG, CLUB_LOG, UNIT_LOG, TIPO_LOG, SEND_LOG, NUM_SEND, CHL) " &
            "VALUES (@p0, @p1, @p2, 2020, 2, 1, @p3, 'N', 'N', 'S', @p4, 'Y', 'N', 'RM', 'RM', 'LAZ', 'LAZ', 'ITALIA', 'ITALIA', " &
            "@p5, @p5, 'N', 0, @p5, @p6, @p7, 'S', 'N', 0, 'N')",
            X_Num, X_Call, X_Oper, X_Cart, X_Call & "_" & X_Num & ".2020", X_Pref, X_Club, CStr(X_Unit))
        Return CInt(Sql("Ita_db", "SELECT MAX(ID_LOG) FROM ELENCO_LOG").Rows(0)(0))
    End Function

    ''' <summary>Clicks a control as the user does: its Click event runs even while the control is hidden.</summary>
    Friend Sub Click(ByVal X_Ctl As Object)
        X_Ctl.GetType.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>Presses a key on a form (or control): its KeyDown handlers run.</summary>
    Friend Sub Press(ByVal X_Ctl As Control, ByVal X_Key As Keys)
        X_Ctl.GetType.GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Ctl, {New KeyEventArgs(X_Key)})
    End Sub

    ''' <summary>
    ''' The program's start as a registered user runs it, the splash closed at once; the start timers are stopped (the
    ''' log form's, and the update check's unless X_Agg).
    ''' </summary>
    Friend Function Avvia(ByVal X_Dlg As Dialogs, Optional ByVal X_Agg As Boolean = False) As frm_Main
        Dim X_Main As frm_Main = Forms.frm_Main
        If Not X_Main.Visible Then
            If Not X_Dlg.OnDialog.ContainsKey("frm_Init") Then X_Dlg.OnDialog("frm_Init") = AddressOf Chiudi
            X_Main.Show()
            X_Main.tim_Open.Enabled = False
            X_Main.tim_Agg_Start.Enabled = X_Agg AndAlso X_Main.tim_Agg_Start.Enabled
        End If
        Return X_Main
    End Function

    ''' <summary>
    ''' Closes a form as its own exit does: the forms that refuse to close until X_Esci is set get it set; one that
    ''' still stays open is disposed.
    ''' </summary>
    Friend Sub Chiudi(ByVal X_Frm As Form)
        Dim X_Esci As FieldInfo = X_Frm.GetType.GetField("X_Esci", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If X_Esci IsNot Nothing Then X_Esci.SetValue(X_Frm, True)
        X_Frm.Close()
        If Application.OpenForms.Cast(Of Form).Contains(X_Frm) Then X_Frm.Dispose()
    End Sub

    ''' <summary>Lets the program run until X_Cond holds, for X_Sec seconds at most.</summary>
    Friend Sub Attendi(ByVal X_Cond As Func(Of Boolean), Optional ByVal X_Sec As Integer = 30)
        Dim X_End As Date = Date.Now.AddSeconds(X_Sec)
        Do Until X_Cond() OrElse Date.Now > X_End
            Pump(50)
        Loop
    End Sub

    ''' <summary>Lets the forms' timers and events run for a while.</summary>
    Friend Sub Pump(ByVal X_Ms As Integer)
        Dim X_End As Date = Date.Now.AddMilliseconds(X_Ms)
        Do While Date.Now < X_End
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Closes every open form and drops every default instance, also the ones created unseen, so that the next test
    ''' starts with fresh forms.
    ''' </summary>
    Friend Sub CloseAll()
        For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).ToList
            X_Frm.Dispose()
        Next
        For Each X_F As FieldInfo In Forms.GetType.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
            If GetType(Form).IsAssignableFrom(X_F.FieldType) AndAlso X_F.GetValue(Forms) IsNot Nothing Then
                Forms.GetType.GetProperty(X_F.Name.Substring(2)).SetValue(Forms, Nothing)
            End If
        Next
        Pump(50)
    End Sub
End Module

''' <summary>
''' Answers the modal message boxes and dialogs that the program shows while a test runs: each message box's
''' text is kept in Messages and answered with Answer; a modal form named in OnDialog gets that action.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Friend ReadOnly Messages As New List(Of String)
    Friend Answer As DialogResult = DialogResult.OK
    Friend ReadOnly OnDialog As New Dictionary(Of String, Action(Of Form))
    ''' <summary>The names of the modal forms shown, in order.</summary>
    Friend ReadOnly Seen As New List(Of String)
    Private ReadOnly X_Known As New HashSet(Of Form)
    Private WithEvents X_Timer As New Timer With {.Interval = 50}

    ''' <summary>The exceptions that escaped the program's event handlers while the test ran.</summary>
    Friend ReadOnly Errors As New List(Of Exception)

    Friend Sub New()
        AddHandler Application.ThreadException, AddressOf Errore
        X_Timer.Start()
    End Sub

    Private Sub Errore(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    Private Sub X_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles X_Timer.Tick
        For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If X_Frm.GetType.Name = "MessageBoxForm" AndAlso X_Frm.Visible AndAlso X_Frm.DialogResult = DialogResult.None Then
                Messages.Add(CStr(X_Frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(X_Frm)))
                X_Frm.DialogResult = Answer
                Continue For
            End If
            If X_Frm.Modal AndAlso X_Frm.Visible AndAlso X_Known.Add(X_Frm) Then Seen.Add(X_Frm.Name)
            If X_Frm.Modal AndAlso X_Frm.Visible AndAlso OnDialog.ContainsKey(X_Frm.Name) Then
                Dim X_Act As Action(Of Form) = OnDialog(X_Frm.Name)
                OnDialog.Remove(X_Frm.Name)
                X_Act(X_Frm)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Errore
        X_Timer.Dispose()
    End Sub
End Class
