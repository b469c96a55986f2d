''' <summary>frm_Main and the program's start.</summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' The test class is made anew for each test, so NewDataDir runs before every test and its Sql
    ''' calls and forms see a fresh data directory.
    ''' </summary>
    Public Sub New()
        NewDataDir()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' CloseAll runs after every test, a failed one too, so no form of one test is still open
        ' in the next.
        CloseAll()
    End Sub

    <Fact>
    Public Sub First_Start_Asks_For_Registration_Before_The_Splash()
        ' With no REG_USER row the program takes the first-start path: X_First turns true, and the
        ' registration form must come before frm_Init; Take(2) checks only the order of the first
        ' two dialogs.
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Regist") = AddressOf Chiudi
            X_Dlg.OnDialog("frm_Init") = AddressOf Chiudi
            Forms.frm_Main.Show()
            Assert.True(X_First)
            Assert.Equal({"frm_Regist", "frm_Init"}, X_Dlg.Seen.Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub Start_With_A_Log_In_Use_Shows_The_User_And_Opens_The_Log_Form()
        ' One registered user and one log with LOG_USE 'Y' make a normal start; the assertions
        ' read back the row's LOG_NUM 3, PROG_LOG 7, SCORE 42 and CALL_M1 '1AT6' from the globals.
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        Sql("Ita_db", "INSERT INTO ELENCO_LOG (LOG_NUM, CALL_LOG, OPER_LOG, YEAR_LOG, TIPO_CONTEST, PROG_LOG, CART_LOG, KEY_LOG, " &
            "NAME_LOG, LOG_USE, LOG_ANNUL, SCORE, PREF_LOG, CALL_M1, CALL_M2) VALUES (3, '1AT5', 'MARIO', 2020, 2, 7, 'N', 'N', " &
            "'1AT5_3.2020', 'Y', 'N', 42, 1, '1AT6', '')")
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Init") = AddressOf Chiudi
            X_Dlg.OnDialog("frm_Auto_Agg") = Sub(f) f.Close()
            ' frm_Log_Ita is hidden rather than closed, and it opens after the main form's Show
            ' has returned, so the test waits for it before the check.
            X_Dlg.OnDialog("frm_Log_Ita") = Sub(f) f.Hide()
            Dim X_Main As frm_Main = Forms.frm_Main
            X_Main.Show()
            Assert.False(X_First)
            Assert.Equal("User: 1AT5 MARIO", X_Main.tst_Reg.Text)
            Assert.Equal("1AT5", X_Call_Use)
            Assert.Equal(3, CInt(X_N_Log_Use))
            Assert.Equal(7, CInt(X_Log_Prog))
            Assert.Equal(42, CInt(X_Score))
            Assert.Equal("1AT6", X_Mult(1))
            Attendi(Function() X_Dlg.Seen.Contains("frm_Log_Ita"))
            Assert.Contains("frm_Log_Ita", X_Dlg.Seen)
        End Using
    End Sub

    ''' <summary>DATE_CONTEST holds a window around today; the clock then sets the light and X_Ft as it ticks.</summary>
    <Theory>
    <InlineData(0, -60, 0, 60, "N")>
    <InlineData(0, 2, 1, 0, "A")>
    <InlineData(-1, 0, 0, -2, "P")>
    <InlineData(0, 2, 0, 60, "A")>
    <InlineData(-1, 0, 1, 0, "N")>
    Public Sub The_Clock_Sets_The_Contest_Light_From_The_Date_Contest_Window(X_Day_From As Integer, X_From As Integer,
                                                                             X_Day_To As Integer, X_To As Integer, X_Atteso As String)
        ' Before 01:00 or from 23:00 the test does nothing, because AddMinutes of up to 60 would
        ' cross midnight and the HHmm times would no longer fall on the day given by DayOfYear.
        Dim X_Now As Date = Date.Now
        If X_Now.Hour < 1 OrElse X_Now.Hour >= 23 Then Return
        ' At 14:30 the second case writes DAY_NUM_INI today, TIM_COD_INI 1432, DAY_NUM_OUT
        ' tomorrow and TIM_COD_OUT 1430, a window that opens in two minutes, and expects 'A'.
        Sql("Ita_db", "UPDATE DATE_CONTEST SET DAY_NUM_INI = @p0, DAY_NUM_OUT = @p1, TIM_COD_INI = @p2, TIM_COD_OUT = @p3",
            X_Now.DayOfYear + X_Day_From, X_Now.DayOfYear + X_Day_To, X_Now.AddMinutes(X_From).ToString("HHmm"), X_Now.AddMinutes(X_To).ToString("HHmm"))
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Regist") = AddressOf Chiudi
            X_Dlg.OnDialog("frm_Init") = AddressOf Chiudi
            Dim X_Main As frm_Main = Forms.frm_Main
            X_Main.Show()
            ' X_Ft is cleared after Show, so the value checked after the 1500 ms pump can only
            ' come from a clock tick within that time.
            X_Ft = ""
            Pump(1500)
            Assert.Equal(X_Atteso, X_Ft)
            Assert.NotNull(X_Main.tst_Abil.Image)
        End Using
    End Sub

    ''' <summary>Each menu item opens its form, modally, and the main window goes on once the form has closed.</summary>
    <Fact>
    Public Sub The_Menu_Opens_Every_Form()
        ' The station, user, MULTI_LOG 'Y' and log are seeded before the main form is made,
        ' because every item is asserted enabled, the multilog item too.
        SeedStation(1, "AT", 5, "MARIO")
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        Sql("Ita_db", "UPDATE OPTION_PROG SET MULTI_LOG = 'Y'")
        SeedLog(1, "AT", 5, "MARIO", 1)
        Dim X_Main As frm_Main = Forms.frm_Main
        Dim X_Voci As New Dictionary(Of ToolStripMenuItem, String) From {
            {X_Main.tsm_Log_Ita, "frm_Log_Ita"}, {X_Main.tsm_Crea_Log, "frm_Crea_Log"}, {X_Main.tsm_Gest_Log, "frm_Gest_Log"},
            {X_Main.tsm_Import, "frm_Import_Log"}, {X_Main.tsm_Export, "frm_Export"}, {X_Main.tsm_Print, "frm_Print"}, {X_Main.tsm_Ftp_Send, "frm_Ftp_Send"},
            {X_Main.GestioneMultilogToolStripMenuItem, "frm_Gest_Abbin"},
            {X_Main.tsm_Anag_User, "frm_Anag_User"}, {X_Main.tsm_Anag_Int_Log, "frm_Anag_Int_Log"},
            {X_Main.tsm_Partecip, "frm_Partecip"}, {X_Main.tsm_Option, "frm_Option"}, {X_Main.tsm_Volume, "frm_Volume"},
            {X_Main.tsm_Backup, "frm_Backup"}, {X_Main.tsm_Restore, "frm_Restore"}, {X_Main.tsm_Auto_Agg, "frm_Auto_Agg"},
            {X_Main.tsm_Agg_Man, "frm_Agg_Man"}, {X_Main.tsm_Indir_Util, "frm_Indir_Util"}, {X_Main.tsm_Inf, "frm_Info"}}
        ' Failures are gathered instead of thrown, so one run names every item that failed; the
        ' list must be empty at the end.
        Dim X_Errori As New List(Of String)
        Using X_Dlg As New Dialogs
            Avvia(X_Dlg)
            ' Each clock tick reads the log forms' default instances and so makes them again once closed. Mono owns a form's
            ' new ContextMenuStrip by the running dialog, which fails while a dialog that has disposed itself is still
            ' ending; so the ticks that make them are let run here, with no dialog open.
            Pump(1100)
            For Each X_Voce As KeyValuePair(Of ToolStripMenuItem, String) In X_Voci
                X_Dlg.OnDialog(X_Voce.Value) = AddressOf Chiudi
                Try
                    Assert.True(X_Voce.Key.Enabled, "disabled")
                    Click(X_Voce.Key)
                    ' frm_Log_Ita only shows up after a further clock tick, hence the extra pump
                    ' for that item alone.
                    If X_Voce.Value = "frm_Log_Ita" Then Pump(1100)
                    Assert.Contains(X_Voce.Value, X_Dlg.Seen)
                Catch ex As Exception
                    X_Errori.Add(X_Voce.Value & ": " & If(ex.InnerException, ex).Message)
                End Try
                ' Errors raised inside the dialogs are added under the item's form name, then both
                ' lists are cleared, so each item's check sees only its own form.
                X_Errori.AddRange(X_Dlg.Errors.Select(Function(ex) X_Voce.Value & ": " & ex.Message))
                X_Dlg.Errors.Clear()
                X_Dlg.Seen.Clear()
            Next
        End Using
        Assert.Empty(X_Errori)
    End Sub
End Class
