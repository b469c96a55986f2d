''' <summary>
''' Log management: frm_Crea_Log, frm_Gest_Log with frm_Log_Modif, frm_Gest_Abbin, opened from frm_Main's
''' menu. Every test starts with 1AT5 MARIO, 1AT6 LUCA and 1AT7 ANNA in the directory and a log of 1AT6 in use.
''' </summary>
Public Class LogManagementTests
    Implements IDisposable

    ''' <summary>
    ''' ID_LOG of the 1AT6 log number 1, which the constructor seeds as the log in use. Log_1AT5
    ''' keeps it the only log with LOG_USE 'Y', and the tests check it against other logs.
    ''' </summary>
    Private ReadOnly X_Id_Uso As Integer
    ''' <summary>
    ''' Holds the first exception thrown inside an action run by Su. Dal_Menu rethrows it after
    ''' Click returns; any later exceptions are dropped.
    ''' </summary>
    Private X_Errore As Exception

    Public Sub New()
        ' xUnit builds a new instance for each test, so this seeding runs before every test and
        ' Dispose runs after it.
        NewDataDir()
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        ' The statement has no WHERE, so every OPTION_PROG row gets MULTI_LOG 'Y'.
        Sql("Ita_db", "UPDATE OPTION_PROG SET MULTI_LOG = 'Y'")
        SeedStation(1, "AT", 5, "MARIO")
        SeedStation(1, "AT", 6, "LUCA", "MI", "LOM")
        SeedStation(1, "AT", 7, "ANNA", "TO", "PIE")
        X_Id_Uso = SeedLog(1, "AT", 6, "LUCA", 1)
        ' This is the one QSO not owned by 1AT5. In the Delete test it is the single LOG_ITA row
        ' left, and in the Annulla test it is the only one still 'N'.
        Qso("1AT6", 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Sub Qso(ByVal X_Call As String, ByVal X_Num As Integer)
        ' Each row has the same PROG_INV, CALL_COL 1AT7, COL_ANN 'N' and year 2020. Only the owner
        ' call and log number change, so the tests can count rows by CALL_USER.
        Sql("Ita_db", "INSERT INTO LOG_ITA (PROG_INV, CALL_COL, COL_ANN, ANNO_LOG, CALL_USER, NUM_LOG) VALUES (1, '1AT7', 'N', 2020, @p0, @p1)", X_Call, X_Num)
    End Sub

    ''' <summary>A log of 1AT5 with number X_Num, its file name and X_Qso QSOs, beside the log in use; returns its ID_LOG.</summary>
    Private Function Log_1AT5(ByVal X_Num As Integer, ByVal X_Nome As String, ByVal X_Qso As Integer) As Integer
        Dim X_Id As Integer = SeedLog(1, "AT", 5, "MARIO", X_Num)
        ' PROG_LOG is set to the next progressive after the seeded QSOs (for example, 4 QSOs give
        ' 5). The CASE resets LOG_USE so that only X_Id_Uso stays 'Y', whatever SeedLog set.
        Sql("Ita_db", "UPDATE ELENCO_LOG SET NAME_LOG = @p0, PROG_LOG = @p1, LOG_USE = CASE WHEN ID_LOG = @p2 THEN 'Y' ELSE 'N' END", X_Nome, X_Qso + 1, X_Id_Uso)
        ' When X_Qso is 0, the loop runs no times and the log has no QSOs.
        For X_I As Integer = 1 To X_Qso
            Qso("1AT5", X_Num)
        Next
        Return X_Id
    End Function

    Private Shared Function Valore(ByVal X_Col As String, ByVal X_Id As Integer) As String
        ' The column name is joined into the text because a SQL parameter can only stand for a
        ' value, not a column. The result is compared as a string, and Rows(0) throws if no row
        ' has that ID.
        Return Sql("Ita_db", "SELECT " & X_Col & " FROM ELENCO_LOG WHERE ID_LOG = @p0", X_Id).Rows(0)(0).ToString
    End Function

    Private Shared Function Conta(ByVal X_Text As String, ParamArray X_Values() As Object) As Integer
        ' Reads the single cell of a COUNT(*) query as an Integer.
        Return CInt(Sql("Ita_db", X_Text, X_Values).Rows(0)(0))
    End Function

    Private Shared Function File_Log(ByVal X_Nome As String) As String
        ' Builds the path under Documents\Ita2020\Log, where the tests create and then check the
        ' log files.
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Ita2020", "Log", X_Nome)
    End Function

    ''' <summary>
    ''' The action for a modal form, run from its message loop so that it may open other dialogs; a failure is kept
    ''' and closes the forms, which would otherwise wait for ever.
    ''' </summary>
    Private Function Su(Of T As Form)(ByVal X_Azione As Action(Of T)) As Action(Of Form)
        ' BeginInvoke queues the action on the form's message loop, so it runs once the modal form
        ' is showing rather than inside the call that opens it.
        Return Sub(f) f.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    X_Azione(DirectCast(f, T))
                Catch ex As Exception
                    If X_Errore Is Nothing Then X_Errore = ex
                    ' The list is copied first because disposing a form removes it from
                    ' Application.OpenForms. frm_Main is kept, which lets Dal_Menu return and
                    ' report the error.
                    For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is frm_Main).ToList
                        X_Frm.Dispose()
                    Next
                End Try
            End Sub))
    End Function

    ''' <summary>Opens a form from frm_Main's menu, as the user does, acts on it while it is shown, and checks that no
    ''' event handler failed meanwhile.</summary>
    Private Sub Dal_Menu(Of T As Form)(ByVal X_Dlg As Dialogs, ByVal X_Voce As Func(Of frm_Main, ToolStripItem), ByVal X_Azione As Action(Of T))
        Dim X_Main As frm_Main = Avvia(X_Dlg)
        ' The handler is keyed by the type name, so T = frm_Crea_Log answers the dialog named
        ' "frm_Crea_Log".
        X_Dlg.OnDialog(GetType(T).Name) = Su(X_Azione)
        Click(X_Voce(X_Main))
        ' ExceptionDispatchInfo rethrows the kept exception with its original stack trace instead
        ' of a new one from here.
        If X_Errore IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(X_Errore).Throw()
        Assert.Empty(X_Dlg.Errors)
    End Sub

    ''' <summary>Clicks the grid row whose column X_Col holds X_Val.</summary>
    Private Shared Sub Riga(ByVal X_Dgv As DataGridView, ByVal X_Col As Integer, ByVal X_Val As Integer)
        ' First throws if no row matches. Cells are compared as text, so X_Val 12 matches a cell
        ' showing "12".
        Dim X_Riga As Integer = X_Dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(X_Col).Value.ToString = CStr(X_Val)).Index
        ' Setting CurrentCell moves the grid's selection to the row before the click handler reads
        ' it.
        X_Dgv.CurrentCell = X_Dgv(0, X_Riga)
        ' OnCellClick is protected, so reflection calls it. The grid then raises CellClick for
        ' column 0 of the row, as a real click would.
        X_Dgv.GetType.GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Dgv, {New DataGridViewCellEventArgs(0, X_Riga)})
    End Sub

    ''' <summary>frm_Gest_Log from the menu, then frm_Log_Modif on the log X_Id, opened once for each action.</summary>
    Private Sub Modifica(ByVal X_Dlg As Dialogs, ByVal X_Id As Integer, ParamArray X_Azioni() As Action(Of frm_Log_Modif))
        Dal_Menu(Of frm_Gest_Log)(X_Dlg, Function(m) m.tsm_Gest_Log,
            Sub(g)
                For Each X_Azione As Action(Of frm_Log_Modif) In X_Azioni
                    ' The handler is replaced before each Mod, so the actions run in order, one
                    ' per opening of frm_Log_Modif.
                    X_Dlg.OnDialog("frm_Log_Modif") = Su(X_Azione)
                    ' Column 17 of frm_Gest_Log's grid holds the ID_LOG. The row is clicked again
                    ' before every Mod.
                    Riga(g.dgv_Log, 17, X_Id)
                    Click(g.btn_Mod)
                Next
                ' Exit closes frm_Gest_Log, which ends its modal loop and lets Dal_Menu continue.
                Click(g.btn_Uscit)
            End Sub)
    End Sub

    Private Shared Sub Cerca(ByVal X_Frm As frm_Crea_Log, ByVal X_Pref As String, ByVal X_Unit As String)
        X_Frm.Txt_Pref.Text = X_Pref
        X_Frm.Txt_Club.Text = "AT"
        X_Frm.txt_Uni.Text = X_Unit
        Click(X_Frm.btn_Find)
    End Sub

    ''' <summary>The owner 1AT5 found, the Multi box ticked with F5 and M1 1AT6 found.</summary>
    Private Shared Sub Multi_1AT5_1AT6(ByVal X_Frm As frm_Crea_Log)
        Cerca(X_Frm, "1", "5")
        Press(X_Frm, Keys.F5)
        Cerca_Multi(X_Frm, 1, 6)
    End Sub

    Private Shared Sub Cerca_Multi(ByVal X_Frm As frm_Crea_Log, ByVal X_N As Integer, ByVal X_Unit As Integer)
        ' X_N 1 fills the M1 boxes; any other value fills the M2 boxes.
        If X_N = 1 Then
            X_Frm.txt_Pref_M1.Text = "1" : X_Frm.Txt_Club_M1.Text = "AT" : X_Frm.txt_Uni_M1.Text = CStr(X_Unit)
            Click(X_Frm.btn_Find_M1)
        Else
            X_Frm.txt_Pref_M2.Text = "1" : X_Frm.Txt_Club_M2.Text = "AT" : X_Frm.txt_Uni_M2.Text = CStr(X_Unit)
            Click(X_Frm.btn_Find_M2)
        End If
    End Sub

    <Fact>
    Public Sub Crea_Adds_The_New_Log_As_The_Log_In_Use()
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Crea_Log)(X_Dlg, Function(m) m.tsm_Crea_Log,
                Sub(f)
                    Cerca(f, "1", "5")
                    Click(f.btn_Crea)
                End Sub)
        End Using
        ' 1AT5 had no log in the seed, so the new log is the only row for it.
        Dim X_Row As DataRow = Sql("Ita_db", "SELECT * FROM ELENCO_LOG WHERE CALL_LOG = '1AT5'").Rows(0)
        ' The expected file name takes the year from the clock, while YEAR_LOG stays 2020.
        Assert.Equal({"2", "MARIO", "2020", "1", "0", "Y", "S", "N", "RM", "LAZ", "1AT5_Ita_S_ " & Date.Now.Year & ".log"},
                     {"LOG_NUM", "OPER_LOG", "YEAR_LOG", "PROG_LOG", "SCORE", "LOG_USE", "LOG_SIN_MUL", "CART_LOG", "PV_RTX_SIG", "REG_RTX_SIG", "NAME_LOG"}.Select(Function(c) X_Row(c).ToString))
        ' Creating the log clears LOG_USE on the previous log in use.
        Assert.Equal("N", Valore("LOG_USE", X_Id_Uso))
        Assert.Equal("1AT5", X_Call_Use)
        Assert.Equal(2, CInt(X_N_Log_Use))
    End Sub

    ''' <summary>The limits come from IMPOSTAZIONI (999 prefix, 2999 AT unit); 1AT9 is suspended; 1AT6 has a log already.</summary>
    <Theory>
    <InlineData("1000", "5", "Prefix  troppo Grande")>
    <InlineData("1", "3000", "Numero unità AT Troppo Grande")>
    <InlineData("1", "9", "Questo Call Non è abilitato")>
    <InlineData("1", "6", "Log già Presente")>
    Public Sub Find_Refuses_A_Station_Outside_The_Rules(X_Pref As String, X_Unit As String, X_Atteso As String)
        SeedStation(1, "AT", 9, "PIERO", X_Sospesa:="Y")
        ' These start as "" and True, so both asserts fail if the form action never ran.
        Dim X_Avviso As String = ""
        Dim X_Crea As Boolean = True
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Crea_Log)(X_Dlg, Function(m) m.tsm_Crea_Log,
                Sub(f)
                    Cerca(f, X_Pref, X_Unit)
                    X_Avviso = f.lbl_Avvi.Text
                    X_Crea = f.btn_Crea.Enabled
                    ' Exit closes the form without creating a log.
                    Click(f.btn_Esci)
                End Sub)
        End Using
        ' StartsWith takes the expected text as a prefix, so the label may carry more after it.
        Assert.StartsWith(X_Atteso, X_Avviso)
        Assert.False(X_Crea)
    End Sub

    ''' <summary>After M1 and M2 are found, typing the e-mail must not bring back the old one nor M2's record.</summary>
    <Fact>
    Public Sub A_Multi_Log_Keeps_The_Owner_Data_And_The_Typed_Email()
        Dim X_Country As String = ""
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Crea_Log)(X_Dlg, Function(m) m.tsm_Crea_Log,
                Sub(f)
                    Multi_1AT5_1AT6(f)
                    Cerca_Multi(f, 2, 7)
                    ' M1's country label is read after M2's search, so M2's lookup must not have
                    ' overwritten M1's data.
                    X_Country = f.lbl_Cou_M1.Text
                    f.txt_Ema.Text = "club@nuovo.it"
                    Click(f.btn_Crea)
                End Sub)
        End Using
        Dim X_Row As DataRow = Sql("Ita_db", "SELECT * FROM ELENCO_LOG WHERE CALL_LOG = '1AT5'").Rows(0)
        ' OPER_LOG is MULTI instead of the owner's name, while PV_RES_SIG still comes from the
        ' owner 1AT5.
        Assert.Equal({"MULTI", "RM", "club@nuovo.it", "M", "1AT6", "LUCA", "1AT7", "ANNA"},
                     {"OPER_LOG", "PV_RES_SIG", "EMAIL", "LOG_SIN_MUL", "CALL_M1", "OPER_M1", "CALL_M2", "OPER_M2"}.Select(Function(c) X_Row(c).ToString))
        Assert.Equal("ITALIA", X_Country)
    End Sub

    ''' <summary>M1 is first found as 1AT6; then M1 is searched again as X_M1, or M2 as X_M2 (0: no search).</summary>
    <Theory>
    <InlineData(5, 0)>
    <InlineData(6, 5)>
    <InlineData(6, 6)>
    Public Sub A_Multi_Operator_Equal_To_The_Owner_Or_To_The_Other_Is_Refused(X_M1 As Integer, X_M2 As Integer)
        Dim X_Avviso As String = ""
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Crea_Log)(X_Dlg, Function(m) m.tsm_Crea_Log,
                Sub(f)
                    Multi_1AT5_1AT6(f)
                    ' Cases: (5,0) searches M1 again as 1AT5, the owner. (6,5) keeps M1 as 1AT6
                    ' and searches M2 as 1AT5. (6,6) searches M2 as 1AT6, the same as M1.
                    If X_M1 <> 6 Then Cerca_Multi(f, 1, X_M1)
                    If X_M2 > 0 Then Cerca_Multi(f, 2, X_M2)
                    X_Avviso = f.lbl_Avvi.Text
                    Click(f.btn_Esci)
                End Sub)
        End Using
        Assert.Equal("Nominativo Già presente nella Multi", X_Avviso)
    End Sub

    ''' <summary>The station is missing: Insert opens frm_Anag_Mod_Ins (its save stood in by the row it writes), then the search runs again.</summary>
    <Fact>
    Public Sub A_Station_Inserted_From_The_Form_Gets_Its_Log()
        Dim X_Salva As Boolean
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Crea_Log)(X_Dlg, Function(m) m.tsm_Crea_Log,
                Sub(f)
                    ' No station 1AT8 is seeded, so the search fails and Insert is offered.
                    Cerca(f, "1", "8")
                    ' The handler is set before Insert is clicked, so it is in place when
                    ' frm_Anag_Mod_Ins opens.
                    X_Dlg.OnDialog("frm_Anag_Mod_Ins") = Su(Of frm_Anag_Mod_Ins)(
                        Sub(a)
                            SeedStation(1, "AT", 8, "PAOLO")
                            Click(a.btn_Usit_02)
                        End Sub)
                    Click(f.btn_Ins_An)
                    X_Salva = f.btn_Crea.Visible And f.btn_Crea.Enabled
                    Click(f.btn_Crea)
                End Sub)
        End Using
        Assert.True(X_Salva)
        ' The new log must be the one in use and carry the inserted operator.
        Assert.Equal("PAOLO", Sql("Ita_db", "SELECT OPER_LOG FROM ELENCO_LOG WHERE LOG_USE = 'Y'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Sel_Makes_The_Chosen_Log_The_Log_In_Use()
        ' The 4 QSOs give PROG_LOG 5, which X_Log_Prog must show after Sel.
        Dim X_Id As Integer = Log_1AT5(2, "1AT5_Ita_S_ 2020.log", 4)
        Dim X_Call As String = ""
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Gest_Log)(X_Dlg, Function(m) m.tsm_Gest_Log,
                Sub(g)
                    Riga(g.dgv_Log, 17, X_Id)
                    Click(g.btn_Sel)
                    ' X_Call_Use is read right after Sel, while frm_Gest_Log is still open.
                    X_Call = X_Call_Use
                    Click(g.btn_Uscit)
                End Sub)
        End Using
        Assert.Equal({"Y", "N"}, {Valore("LOG_USE", X_Id), Valore("LOG_USE", X_Id_Uso)})
        Assert.Equal("1AT5", X_Call)
        Assert.Equal({"2", CStr(X_Id), "5"}, {CStr(X_N_Log_Use), CStr(X_Id_Log_Use), CStr(X_Log_Prog)})
    End Sub

    ''' <summary>A stroke log's file is named as the log writer names it: "/" made "-".</summary>
    <Theory>
    <InlineData("1AT5_Ita_S_ 2020.log", "1AT5_Ita_S_ 2020.log")>
    <InlineData("15/1AT5_Ita_S_ 2020.log", "15-1AT5_Ita_S_ 2020.log")>
    Public Sub Delete_Removes_The_Log_With_Its_Qsos_And_File(X_Nome As String, X_File As String)
        Dim X_Id As Integer = Log_1AT5(2, X_Nome, 2)
        ' Only the file's existence is checked, so its content does not matter.
        File.WriteAllText(File_Log(X_File), "INT")
        Using X_Dlg As New Dialogs
            Modifica(X_Dlg, X_Id,
                Sub(m)
                    Click(m.btn_Del)
                    Click(m.btn_Sav)
                    Click(m.btn_Uscit)
                End Sub)
        End Using
        ' Delete removes the ELENCO_LOG row and the log's QSOs, but leaves the constructor's 1AT6
        ' QSO.
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM ELENCO_LOG WHERE ID_LOG = @p0", X_Id))
        Assert.Equal({0, 1}, {Conta("SELECT COUNT(*) FROM LOG_ITA WHERE CALL_USER = '1AT5'"), Conta("SELECT COUNT(*) FROM LOG_ITA")})
        Assert.False(File.Exists(File_Log(X_File)))
    End Sub

    ''' <summary>Once cancelled, the log opens locked: Escape does not free Cancel and Empty again.</summary>
    <Fact>
    Public Sub Annulla_Cancels_The_Log_And_Annuls_Its_Qsos()
        Dim X_Id As Integer = Log_1AT5(2, "1AT5_Ita_S_ 2020.log", 2)
        Dim X_Libero As Boolean = True
        Using X_Dlg As New Dialogs
            ' The first opening cancels the log and saves it. The second opening checks that the
            ' reopened form is locked.
            Modifica(X_Dlg, X_Id,
                Sub(m)
                    Click(m.btn_Ann)
                    Click(m.btn_Sav)
                    Click(m.btn_Uscit)
                End Sub,
                Sub(m)
                    Press(m, Keys.Escape)
                    X_Libero = m.btn_Ann.Enabled OrElse m.btn_Empty.Enabled
                    Click(m.btn_Uscit)
                End Sub)
        End Using
        Assert.False(X_Libero)
        Assert.Equal("Y", Valore("LOG_ANNUL", X_Id))
        ' Ordering by CALL_USER puts the two 1AT5 rows before the 1AT6 row, giving Y, Y, N.
        Assert.Equal({"Y", "Y", "N"}, Sql("Ita_db", "SELECT COL_ANN FROM LOG_ITA ORDER BY CALL_USER").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    ''' <summary>Delete is chosen, then dropped with Clear or by leaving; a Save of the paper flag must only change the flag.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub A_Dropped_Delete_Does_Not_Run_On_A_Later_Save(X_Riapri As Boolean)
        ' The N in the name lets the assert see the paper flag rewrite it to C.
        Dim X_Id As Integer = Log_1AT5(2, "1AT5_Ita_N_ 2020.log", 2)
        Dim X_Del As Action(Of frm_Log_Modif) = Sub(m)
                                                   Click(m.btn_Del)
                                                   ' With X_Riapri, Delete is dropped by leaving and
                                                   ' the flag is saved in a second opening. Otherwise
                                                   ' Clear drops it within the same opening.
                                                   If X_Riapri Then Click(m.btn_Uscit) Else Click(m.btn_Clear)
                                               End Sub
        Dim X_Cart As Action(Of frm_Log_Modif) = Sub(m)
                                                    m.chb_Cart.Checked = True
                                                    Click(m.btn_Sav)
                                                    Click(m.btn_Uscit)
                                                End Sub
        Using X_Dlg As New Dialogs
            If X_Riapri Then
                Modifica(X_Dlg, X_Id, X_Del, X_Cart)
            Else
                Modifica(X_Dlg, X_Id, Sub(m)
                                          X_Del(m)
                                          X_Cart(m)
                                      End Sub)
            End If
        End Using
        Assert.Equal({"C", "1AT5_Ita_C_ 2020.log"}, {Valore("CART_LOG", X_Id), Valore("NAME_LOG", X_Id)})
        ' Both QSOs of 1AT5 must remain after the later Save.
        Assert.Equal(2, Conta("SELECT COUNT(*) FROM LOG_ITA WHERE CALL_USER = '1AT5'"))
    End Sub

    ''' <summary>The log in use, or a linked one, can be neither deleted nor cancelled.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub The_Log_In_Use_Or_A_Linked_Log_Stays(X_Abbinato As Boolean)
        ' Without the linked case, the log tried is the log in use from the constructor.
        Dim X_Id As Integer = X_Id_Uso
        If X_Abbinato Then
            X_Id = Log_1AT5(2, "1AT5_Ita_S_ 2020.log", 1)
            ' This marks the new log as linked to F10, as frm_Gest_Abbin would.
            Sql("Ita_db", "UPDATE ELENCO_LOG SET ABBIN_LOG = 'Y', KEY_LOG = 'F10' WHERE ID_LOG = @p0", X_Id)
        End If
        Using X_Dlg As New Dialogs
            Modifica(X_Dlg, X_Id,
                Sub(m)
                    Click(m.btn_Del)
                    Click(m.btn_Ann)
                    Click(m.btn_Sav)
                    Click(m.btn_Uscit)
                End Sub)
        End Using
        Assert.Equal("N", Valore("LOG_ANNUL", X_Id))
        ' Checking all LOG_ITA rows also shows that no QSO of the log was annulled.
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM LOG_ITA WHERE COL_ANN = 'Y'"))
    End Sub

    <Fact>
    Public Sub Links_Are_Written_To_F10_F11_And_Cleared()
        ' X_A is a 1AT5 log with no QSOs, and X_B is a log of 1AT7 number 3.
        Dim X_A As Integer = Log_1AT5(2, "1AT5_Ita_S_ 2020.log", 0)
        Dim X_B As Integer = SeedLog(1, "AT", 7, "ANNA", 3)
        ' This restores the constructor's log as the only one in use after the two SeedLog calls.
        Sql("Ita_db", "UPDATE ELENCO_LOG SET LOG_USE = CASE WHEN ID_LOG = @p0 THEN 'Y' ELSE 'N' END", X_Id_Uso)
        ' Each entry joins ABBIN_LOG and KEY_LOG for X_A, X_B and the log in use. For example,
        ' "YF10" is linked to F10 and "NN" is not linked.
        Dim X_Chiavi As Func(Of String()) = Function() {X_A, X_B, X_Id_Uso}.Select(Function(i) Valore("ABBIN_LOG", i) & Valore("KEY_LOG", i)).ToArray
        Using X_Dlg As New Dialogs
            Dal_Menu(Of frm_Gest_Abbin)(X_Dlg, Function(m) m.GestioneMultilogToolStripMenuItem,
                Sub(a)
                    ' Column 12 of frm_Gest_Abbin's grid holds the ID_LOG.
                    Riga(a.dgv_Log, 12, X_A)
                    Click(a.btn_F10)
                    Riga(a.dgv_Log, 12, X_B)
                    Click(a.btn_F11)
                    Click(a.btn_Sav)
                    Click(a.btn_Uscit)
                End Sub)
            Assert.Equal({"YF10", "YF11", "NN"}, X_Chiavi())
            ' Nothing is assigned to F12, so X_Key_F12 must read 0.
            Assert.Equal({X_A, X_B, 0}, {CInt(X_Key_F10), CInt(X_Key_F11), CInt(X_Key_F12)})
            Assert.True(X_Abbin)
            ' In the second opening, Delete is dropped with Clear before Save, so the links must
            ' stay as they were.
            Dal_Menu(Of frm_Gest_Abbin)(X_Dlg, Function(m) m.GestioneMultilogToolStripMenuItem,
                Sub(a)
                    Click(a.btn_Del_A)
                    Click(a.btn_Clear)
                    Click(a.btn_Sav)
                    Click(a.btn_Uscit)
                End Sub)
            Assert.Equal({"YF10", "YF11", "NN"}, X_Chiavi())
            ' The third opening saves the Delete, which clears every link.
            Dal_Menu(Of frm_Gest_Abbin)(X_Dlg, Function(m) m.GestioneMultilogToolStripMenuItem,
                Sub(a)
                    Click(a.btn_Del_A)
                    Click(a.btn_Sav)
                    Click(a.btn_Uscit)
                End Sub)
        End Using
        Assert.Equal({"NN", "NN", "NN"}, X_Chiavi())
        Assert.False(X_Abbin)
    End Sub

    ''' <summary>For a stroke log the COMMENT and NEW_EMA blocks that frm_Ftp_Send adds go into the file the writer made.</summary>
    <Fact>
    Public Sub Comment_And_Email_Go_Into_A_Stroke_Logs_File()
        ' The stroke call puts a "/" in NAME_LOG. The file on disk replaces it with "-", as the
        ' read below expects.
        Sql("Ita_db", "UPDATE ELENCO_LOG SET CALL_LOG = '15/1AT6', NAME_LOG = '15/1AT6_Ita_S_ 2020.log' WHERE ID_LOG = @p0", X_Id_Uso)
        Qso("15/1AT6", 1)
        Using X_Dlg As New Dialogs
            ' The writer routines are called directly, in the order header read, header write,
            ' body, then the two blocks.
            Avvia(X_Dlg)
            Legge_Intest_Log()
            Scrive_Intest_Log(1)
            Scrive_Corpo_Log()
            Try
                ' Assigning Nothing in Finally drops frm_Ftp_Send's default instance even if a
                ' write throws.
                Forms.frm_Ftp_Send.rtb_Comment.Text = "Buon contest"
                Forms.frm_Ftp_Send.txt_Ema.Text = "luca@nuovo.it"
                Scrive_Comment()
                Scrive_New_Ema()
            Finally
                Forms.frm_Ftp_Send = Nothing
            End Try
        End Using
        Dim X_Righe As String() = File.ReadAllLines(File_Log("15-1AT6_Ita_S_ 2020.log"))
        ' The last seven lines show the COMMENT and NEW_EMA blocks appended after END_LOG.
        Assert.Equal({"END_LOG", "COMMENT", "Buon contest", "END", "NEW_EMA", "luca@nuovo.it", "END"}, X_Righe.Skip(X_Righe.Length - 7))
        ' The single QSO line containing the stroke call proves that the body was written once.
        Assert.Equal(1, X_Righe.Count(Function(r) r.Contains(">15/1AT6>")))
    End Sub
End Class
