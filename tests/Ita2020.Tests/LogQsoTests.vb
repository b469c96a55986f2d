''' <summary>
''' Logging QSOs: frm_Log_Ita and Frm_Log_Ita_Sit opened from frm_Main's menu, frm_Mod_Qso, frm_Ins_Anag_Log and the
''' log file. The operator 1AT7 (PAOLO) logs in log 1 of 2020; 1AT5 (D'ANGELO, Roma) is in the directory.
''' </summary>
Public Class LogQsoTests
    Implements IDisposable

    ''' <summary>The first error of an action run inside a modal form; the test throws it once the form is gone.</summary>
    Private X_Err As Exception

    Public Sub New()
        NewDataDir()
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT7', 'PAOLO', 3, 'AT', 1, 7)")
        SeedStation(1, "AT", 5, "D'ANGELO")
        SeedLog(1, "AT", 7, "PAOLO", 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Wraps an action run by a Dialogs timer: its error is kept for the test instead of stopping the message loop, and the
    ''' form is closed (through X_Esci, which these forms' FormClosing asks for) so that the test can end.
    ''' </summary>
    Private Function Prova(ByVal X_Act As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   Try
                       X_Act(f)
                   Catch ex As Exception
                       If X_Err Is Nothing Then X_Err = ex
                       Chiudi(f)
                   End Try
               End Sub
    End Function

    Private Sub Fine()
        If X_Err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(X_Err).Throw()
    End Sub

    ''' <summary>
    ''' Opens the log form from frm_Main's menu (Frm_Log_Ita_Sit after Situazione Si) and runs X_Azione on it; the dialogs it
    ''' opens are answered through the second argument. An open form is then left through its Exit.
    ''' </summary>
    Private Sub Nel_Log(ByVal X_Sit As Boolean, ByVal X_Azione As Action(Of Form, Dialogs))
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            X_Dlg.OnDialog(If(X_Sit, "Frm_Log_Ita_Sit", "frm_Log_Ita")) =
                Sub(f)
                    Using X_Inner As New Dialogs
                        Prova(Sub(g) X_Azione(g, X_Inner))(f)
                        If Form_Stato(f.Name) Then CallByName(f, "btn_Uscit_Click", CallType.Method, f, EventArgs.Empty)
                    End Using
                End Sub
            Click(If(X_Sit, X_Main.Sit_Si_Mst, X_Main.Sit_No_Mst))
            Click(X_Main.tsm_Log_Ita)
        End Using
        Fine()
    End Sub

    ''' <summary>A control of either log form (they share the names).</summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal X_Nome As String) As Object
        Return f.GetType.GetProperty(X_Nome, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Presses Enter in a box (its KeyPress handler runs).</summary>
    Private Shared Sub Invio(ByVal X_Ctl As Control)
        X_Ctl.GetType.GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Ctl, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>Clicks a row of a grid.</summary>
    Private Shared Sub Riga(ByVal X_Grid As DataGridView, ByVal X_Row As Integer)
        X_Grid.CurrentCell = X_Grid(0, X_Row)
        X_Grid.GetType.GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Grid, {New DataGridViewCellEventArgs(0, X_Row)})
    End Sub

    ''' <summary>Types a call (prefix, club AT, unit) and Enter: the lookup runs. The clock must have dated the form first.</summary>
    Private Shared Sub Cerca(ByVal f As Form, ByVal X_Pref As String, ByVal X_Unit As String)
        Dim X_End As Date = Date.Now.AddSeconds(5)
        Do While Len(Ctl(f, "lbl_Data").Text) < 19 AndAlso Date.Now < X_End
            Pump(50)
        Loop
        Ctl(f, "txt_Prefix").Text = X_Pref
        Ctl(f, "txt_Club").Text = "AT"
        Ctl(f, "txt_Unit").Text = X_Unit
        Invio(Ctl(f, "txt_Unit"))
    End Sub

    ''' <summary>Looks a call up, then types the received progressive and Enter: the QSO is saved.</summary>
    Private Shared Sub Registra(ByVal f As Form, ByVal X_Pref As String, ByVal X_Unit As String, ByVal X_Prog As String)
        Cerca(f, X_Pref, X_Unit)
        Assert.True(CBool(Ctl(f, "txt_Prog_R").Enabled), CStr(Ctl(f, "lbl_Avvi").Text))
        Ctl(f, "txt_Prog_R").Text = X_Prog
        Invio(Ctl(f, "txt_Prog_R"))
    End Sub

    ''' <summary>A QSO of log 1 (1AT7, 2020) as the entry forms write it; the log's progressive follows it.</summary>
    Private Shared Sub Qso(ByVal X_Prog As Integer, ByVal X_Call As String, ByVal X_Pref As Integer, ByVal X_Prov As String,
                           ByVal X_Reg As String, Optional ByVal X_P20 As String = "N", Optional ByVal X_Country As String = "ITALIA")
        Sql("Ita_db", "INSERT INTO LOG_ITA (PROG_INV, PROG_RIC, CALL_COL, NOME_OPER, GEN_OPE, PROV_COL_SIG, REG_COL_SIG, COUNTRY_COL, " &
            "DATA_COL, TIME_COL, COL_ANN, DATA_ANN, ANNO_LOG, CALL_USER, NAME_USER, NUM_LOG, DAT_MOD, COD_MOD, PRI_20, NU_MOD, PREFIX_COL, " &
            "CLUB_COL, UNIT_COL, STROKE, PREFIX_STROKE, QSO_RST, QSO_MODE, QSO_BAND, AT_NOAT, POINT_COL) VALUES (@p0, @p0, @p1, 'ROSSI', " &
            "'M', @p2, @p3, @p4, '05/12/2020', '14:00:00', 'N', '0', 2020, '1AT7', 'PAOLO', 1, '0', 'N', @p5, 0, @p6, 'AT', 1, 'N', @p6, " &
            "'59', 'Ssb', '11', 'A', 1)", X_Prog, X_Call, X_Prov, X_Reg, X_Country, X_P20, X_Pref)
        Sql("Ita_db", "UPDATE ELENCO_LOG SET PROG_LOG = @p0 WHERE LOG_NUM = 1", X_Prog + 1)
    End Sub

    ''' <summary>
    ''' Starts pyftpdlib (Debian's python3-pyftpdlib) with the DATA_FTP account on a free port, serving X_Root with its 2020/Ins
    ''' folder, and points DATA_FTP at it.
    ''' </summary>
    Private Shared Function Server_Ftp(ByVal X_Root As String) As Process
        Directory.CreateDirectory(Path.Combine(X_Root, "2020", "Ins"))
        Dim X_Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        X_Free.Start()
        Dim X_Port As Integer = CType(X_Free.LocalEndpoint, Net.IPEndPoint).Port
        X_Free.Stop()
        Sql("Ita_db", "UPDATE DATA_FTP SET FTP_SITE = @p0", "ftp://localhost:" & X_Port & "/")
        Dim X_Srv As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & X_Port &
                                                                  " -u ita2020 -P ita2020 -w -d " & X_Root) With {.UseShellExecute = False})
        Dim X_End As Date = Date.Now.AddSeconds(10)
        Do Until Date.Now > X_End
            Try
                Using X_Tcp As New Net.Sockets.TcpClient("127.0.0.1", X_Port)
                    Exit Do
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Loop
        Return X_Srv
    End Function

    ''' <summary>The LOG_ITA rows in the order written, each as the given columns joined by spaces.</summary>
    Private Shared Function Qsos(ParamArray X_Cols() As String) As String()
        Return Sql("Ita_db", "SELECT * FROM LOG_ITA ORDER BY ID_COL").Rows.Cast(Of DataRow).
            Select(Function(r) String.Join(" ", X_Cols.Select(Function(c) r(c).ToString))).ToArray
    End Function

    Private Shared Function Elenco(ByVal X_Col As String, Optional ByVal X_Num As Integer = 1) As String
        Return Sql("Ita_db", "SELECT " & X_Col & " FROM ELENCO_LOG WHERE LOG_NUM = @p0", X_Num).Rows(0)(0).ToString
    End Function

#End Region

#Region "Jobs"

    ''' <summary>
    ''' RST and mode chosen with their pickers, 1 AT 5 Enter, 12 Enter: a LOG_ITA row with the form's values and the
    ''' points of a new province (5) and a new country (GEST_PUNTI weight 7), the log's progressive and score updated.
    ''' The operator's apostrophe and the Sit form's mode picker must reach the row too.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub A_Qso_Is_Looked_Up_Saved_And_Scored(ByVal X_Sit As Boolean)
        Sql("Db_Gen.db", "UPDATE GEST_PUNTI SET PU_COUNTRY_NEW = 7")
        Nel_Log(X_Sit, Sub(f, d)
                           Click(Ctl(f, "btn_Rst"))
                           Ctl(f, "cmb_R").SelectedItem = "4"
                           Ctl(f, "cmb_S").SelectedItem = "9+10"
                           Click(Ctl(f, "btn_Mode"))
                           Ctl(f, "cmb_Mode").SelectedItem = "FM"
                           Cerca(f, "1", "5")
                           Assert.Equal("D'ANGELO", CStr(Ctl(f, "lbl_Oper_L").Text))
                           Assert.Equal("13", CStr(Ctl(f, "Lbl_Scc").Text))
                           Ctl(f, "txt_Prog_R").Text = "12"
                           Invio(Ctl(f, "txt_Prog_R"))
                           Assert.Equal(1, CInt(Ctl(f, "dgv_Log").RowCount))
                           Assert.Equal("2", CStr(Ctl(f, "lbl_Prog_I").Text))
                           Assert.Equal("13", CStr(Ctl(f, "tst_Score").Text))
                           Assert.Empty(d.Messages)
                       End Sub)
        Assert.Equal({"1 12 1AT5 D'ANGELO RM LAZ ITALIA 49+10 FM 13 N 1 1AT7 A"},
                     Qsos("PROG_INV", "PROG_RIC", "CALL_COL", "NOME_OPER", "PROV_COL_SIG", "REG_COL_SIG", "COUNTRY_COL", "QSO_RST", "QSO_MODE",
                          "POINT_COL", "COL_ANN", "NUM_LOG", "CALL_USER", "AT_NOAT"))
        Assert.Equal("2", Elenco("PROG_LOG"))
        Assert.Equal("13", Elenco("SCORE"))
    End Sub

    ''' <summary>A station already worked is refused; F5 unlocks the progressive and Save annuls the old QSO.</summary>
    <Fact>
    Public Sub A_Duplicate_Is_Refused_Until_F5_Forces_It()
        Qso(1, "1AT5", 1, "RM", "LAZ")
        Nel_Log(False, Sub(f, d)
                           Cerca(f, "1", "5")
                           Assert.False(CBool(Ctl(f, "txt_Prog_R").Enabled))
                           Assert.StartsWith("Stazione già collegata con Prg. 1-1", CStr(Ctl(f, "lbl_Avvi").Text))
                           Press(f, Keys.F5)
                           Ctl(f, "txt_Prog_R").Text = "20"
                           Invio(Ctl(f, "txt_Prog_R"))
                       End Sub)
        Assert.Equal({"1AT5 1 Y DUP Coll. Doppio", "1AT5 20 N N "}, Qsos("CALL_COL", "PROG_RIC", "COL_ANN", "COD_MOD", "DESC_MOD"))
        Assert.Equal("3", Elenco("PROG_LOG"))
    End Sub

    ''' <summary>The last row, Delete, Save: the QSO goes and the log's progressive (written to the log in use) goes back.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub The_Last_Qso_Is_Deleted(ByVal X_Sit As Boolean)
        Qso(1, "1AT5", 1, "RM", "LAZ")
        Qso(2, "1AT6", 1, "MI", "LOM")
        Nel_Log(X_Sit, Sub(f, d)
                           Riga(Ctl(f, "dgv_Log"), 0)
                           Assert.False(CBool(Ctl(f, "btn_Del").Visible))
                           Riga(Ctl(f, "dgv_Log"), 1)
                           Press(f, Keys.D Or Keys.Alt Or Keys.Shift)
                           Click(Ctl(f, "btn_Sav"))
                           Assert.Equal("2", CStr(Ctl(f, "lbl_Prog_I").Text))
                       End Sub)
        Assert.Equal({"1AT5"}, Qsos("CALL_COL"))
        Assert.Equal("2", Elenco("PROG_LOG"))
    End Sub

    ''' <summary>A Delete dropped with Clear: the next QSO is saved and the last one stays.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub A_Delete_Dropped_With_Clear_Does_Not_Run_On_The_Next_Save(ByVal X_Sit As Boolean)
        Qso(1, "1AT6", 1, "MI", "LOM")
        Nel_Log(X_Sit, Sub(f, d)
                           Riga(Ctl(f, "dgv_Log"), 0)
                           Press(f, Keys.D Or Keys.Alt Or Keys.Shift)
                           Click(Ctl(f, "btn_Clear"))
                           Registra(f, "1", "5", "4")
                       End Sub)
        Assert.Equal({"1AT6", "1AT5"}, Qsos("CALL_COL"))
    End Sub

    ''' <summary>
    ''' On a paper log, frm_Mod_Qso (the grid row's ID_COL) changes a QSO's date and then its mode (COD_MOD MDT-MMO);
    ''' a second QSO is annulled with Annulla, Salva, after that modify: it stays ANU.
    ''' </summary>
    <Fact>
    Public Sub A_Qso_Is_Modified_And_Another_Annulled_In_Frm_Mod_Qso()
        Sql("Ita_db", "UPDATE ELENCO_LOG SET CART_LOG = 'C'")
        Qso(1, "1AT5", 1, "RM", "LAZ")
        Qso(2, "1AT6", 1, "MI", "LOM")
        Nel_Log(False, Sub(f, d)
                           d.OnDialog("frm_Mod_Qso") = Prova(Sub(g)
                                                                 Dim m As frm_Mod_Qso = g
                                                                 Click(m.btn_Cambia_Data)
                                                                 m.cmb_Date.SelectedIndex = 1
                                                                 Click(m.btn_Ch)
                                                                 Click(m.btn_Mode)
                                                                 m.cmb_Mode.SelectedItem = "FM"
                                                                 Assert.True(m.btn_Sav.Enabled)
                                                                 Click(m.btn_Sav)
                                                             End Sub)
                           Riga(Ctl(f, "dgv_Log"), 0)
                           Click(Ctl(f, "btn_Mod"))
                           d.OnDialog("frm_Mod_Qso") = Prova(Sub(g)
                                                                 Dim m As frm_Mod_Qso = g
                                                                 Click(m.btn_Annul)
                                                                 Click(m.btn_Sav)
                                                             End Sub)
                           Riga(Ctl(f, "dgv_Log"), 1)
                           Click(Ctl(f, "btn_Mod"))
                           Assert.Equal(2, d.Seen.Where(Function(n) n = "frm_Mod_Qso").Count)
                       End Sub)
        Assert.Equal({"N FM MDT-MMO 2 Modifiche Multiple", "Y Ssb ANU 0 Annullato da Utente"},
                     Qsos("COL_ANN", "QSO_MODE", "COD_MOD", "NU_MOD", "DESC_MOD"))
    End Sub

    ''' <summary>
    ''' On a paper log "Cambia data" offers the contest days (DATE_CONTEST); the chosen day, hour and minute date the QSO.
    ''' F6 then stores the annulled placeholder of a blank paper line.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub A_Paper_Log_Dates_Its_Qsos_And_F6_Stores_A_Blank_Line(ByVal X_Sit As Boolean)
        Sql("Ita_db", "UPDATE ELENCO_LOG SET CART_LOG = 'C'")
        Nel_Log(X_Sit, Sub(f, d)
                           Assert.True(CBool(Ctl(f, "btn_Cambia_Data").Visible))
                           Click(Ctl(f, "btn_Cambia_Data"))
                           Dim X_Date As ComboBox = Ctl(f, "cmb_Date")
                           Assert.Equal({"05/12/2020", "06/12/2020"}, X_Date.Items.Cast(Of String))
                           X_Date.SelectedIndex = 1
                           Assert.Equal(14, CInt(Ctl(f, "cmb_Ora").Items.Count))
                           Ctl(f, "cmb_Ora").SelectedItem = "10"
                           Ctl(f, "cmb_Time").SelectedItem = "35"
                           Click(Ctl(f, "btn_Ch"))
                           Registra(f, "1", "5", "3")
                           Press(f, Keys.F6)
                           Press(f, Keys.F9)
                       End Sub)
        Assert.Equal({"1 1AT5 D'ANGELO 06/12/2020 10:35:00 N", "2 1AT0 Delete 06/12/2020 10:35:00 Y"},
                     Qsos("PROG_INV", "CALL_COL", "NOME_OPER", "DATA_COL", "TIME_COL", "COL_ANN"))
    End Sub

    ''' <summary>
    ''' An unknown station; F3 opens frm_Ins_Anag_Log, whose Save inserts it into DIR_GEN and uploads the notice to the
    ''' FTP server of DATA_FTP; the lookup then finds it.
    ''' </summary>
    <Fact>
    Public Sub F3_Inserts_An_Unknown_Station_And_Uploads_The_Notice()
        Dim X_Root As String = Path.Combine(Path.GetTempPath(), "ita_ftp_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Ins"))
        Dim X_Srv As Process = Server_Ftp(X_Root)
        Dim X_Sent As String = ""
        Try
            Nel_Log(False, Sub(f, d)
                               Cerca(f, "1", "9")
                               Assert.True(CBool(Ctl(f, "btn_Inserim").Visible))
                               d.OnDialog("frm_Ins_Anag_Log") = Prova(Sub(g)
                                                                          Dim a As frm_Ins_Anag_Log = g
                                                                          a.txt_Oper_I.Text = "MARCO"
                                                                          a.cmb_Pvre.SelectedItem = "MI"
                                                                          Using X_Msg As New Dialogs
                                                                              Click(a.btn_Sav_M)
                                                                              Assert.Empty(X_Msg.Messages)
                                                                          End Using
                                                                      End Sub)
                               Press(f, Keys.F3)
                               Assert.Equal("MARCO", CStr(Ctl(f, "lbl_Oper_L").Text))
                               Assert.True(CBool(Ctl(f, "txt_Prog_R").Enabled))
                           End Sub)
            X_Sent = File.ReadAllText(Directory.GetFiles(Path.Combine(X_Root, "2020", "Ins"), "1AT9-MARCO-M-*.ins").Single)
        Finally
            X_Srv.Kill()
            X_Srv.WaitForExit()
            Directory.Delete(X_Root, True)
            For Each X_Ins As String In Directory.GetFiles(Path.Combine(Application.StartupPath, "Ins"), "1AT9-*")
                File.Delete(X_Ins)
            Next
        End Try
        Assert.Equal("M MI LOM MI LOM Y", Sql("Db_Gen.db", "SELECT M_F || ' ' || PROV_RES_SIG || ' ' || REG_RES_SIG || ' ' || PROV_RTX_SIG_IT || ' ' || " &
                                               "REG_RTX_SIG_IT || ' ' || ABIL_ITA FROM DIR_GEN WHERE CALL = '1AT9' AND OPER = 'MARCO'").Rows(0)(0))
        Assert.Contains("NO_STR<INSERT INTO DIR_GEN (", X_Sent)
        Assert.Contains("'1AT9','AT',1,9,'MARCO','M'", X_Sent)
    End Sub

    ''' <summary>
    ''' Frm_Log_Ita_Sit's panels: points by category with the GEST_PUNTI weights (own prefix 1, other prefixes 2,
    ''' provinces 5, first twenty 15, countries 5), the provinces worked, the first twenty (the worked one lime), the countries.
    ''' </summary>
    <Fact>
    Public Sub The_Situation_Panels_Show_Points_Provinces_First_Twenty_And_Countries()
        SeedStation(1, "AT", 8, "BIANCHI")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET PRIMI_20_ITA = 'Y'")
        Qso(1, "1AT5", 1, "RM", "LAZ", "Y")
        Qso(2, "1AT6", 1, "MI", "LOM")
        Qso(3, "15AT1", 15, "TI", "TIC", X_Country:="SVIZZERA")
        Nel_Log(True, Sub(f, d)
                          Dim s As Frm_Log_Ita_Sit = f
                          Click(s.btn_Point)
                          Assert.True(s.pan_Point.Visible)
                          Assert.Equal({"2", "1", "3", "1", "2", "2", "2", "15", "15", "10", "44"},
                                       {s.lbl_Qn1, s.lbl_Qn2, s.lbl_Qn3, s.lbl_Qn4, s.lbl_Qn5, s.lbl_Tn1, s.lbl_Tn2, s.lbl_Tn3, s.lbl_Tn4, s.lbl_Tn5,
                                        s.lbl_Sc_Ita}.Select(Function(l) l.Text))
                          Click(s.btn_Prov_N)
                          Assert.Equal({"MI", "RM", "TI"}, s.dgv_Pvc.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
                          Click(s.btn_P20_N)
                          Assert.Equal({"1AT5 True", "1AT8 False"}, s.dgv_P20.Rows.Cast(Of DataGridViewRow).
                                       Select(Function(r) r.Cells(0).Value & " " & (r.DefaultCellStyle.BackColor = Drawing.Color.Lime)))
                          Click(s.btn_Coun)
                          Assert.Equal({"1 ITALIA", "15 SVIZZERA"}, s.dgv_Cou.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
                          Riga(s.dgv_Cou, 1)
                          Assert.Equal({"15AT1"}, s.Dgv_Log_1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString))
                      End Sub)
    End Sub

    ''' <summary>F8 in frm_Log_Ita opens Frm_Log_Ita_Sit in its place (Situazione Si), and F8 there goes back.</summary>
    <Fact>
    Public Sub F8_Switches_Between_The_Two_Entry_Forms()
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            X_Dlg.OnDialog("frm_Log_Ita") = Prova(Sub(f)
                                                      X_Dlg.OnDialog("frm_Log_Ita") = Prova(Sub(g) DirectCast(g, frm_Log_Ita).btn_Uscit_Click(g, EventArgs.Empty))
                                                      Press(f, Keys.F8)
                                                  End Sub)
            X_Dlg.OnDialog("Frm_Log_Ita_Sit") = Prova(Sub(f)
                                                          Assert.True(X_Main.Sit_Si_Mst.Checked)
                                                          Press(f, Keys.F8)
                                                      End Sub)
            Click(X_Main.tsm_Log_Ita)
            Dim X_End As Date = Date.Now.AddSeconds(20)
            Do While X_Dlg.Seen.Count < 4 AndAlso Date.Now < X_End
                Pump(100)
            Loop
            Fine()
            Assert.Equal({"frm_Init", "frm_Log_Ita", "Frm_Log_Ita_Sit", "frm_Log_Ita"}, X_Dlg.Seen)
            Assert.False(X_Situa)
        End Using
    End Sub

    ''' <summary>
    ''' With Multi Log on and three logs linked to the keys as frm_Gest_Abbin links them, F10, F12 and F11 make each the
    ''' log in use and show its score (only log 1 has a QSO).
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub F10_F11_F12_Switch_To_The_Linked_Logs(ByVal X_Sit As Boolean)
        Sql("Ita_db", "UPDATE OPTION_PROG SET MULTI_LOG = 'Y'")
        SeedLog(1, "AT", 7, "PAOLO", 2)
        SeedLog(1, "AT", 7, "PAOLO", 3)
        Qso(1, "1AT5", 1, "RM", "LAZ")
        Sql("Ita_db", "UPDATE ELENCO_LOG SET ABBIN_LOG = 'Y', KEY_LOG = 'F' || (9 + LOG_NUM), PROG_LOG = 10 + LOG_NUM, LOG_USE = 'N'")
        Sql("Ita_db", "UPDATE ELENCO_LOG SET LOG_USE = 'Y' WHERE LOG_NUM = 2")
        Dim X_Scores As New List(Of String)
        Nel_Log(X_Sit, Sub(f, d)
                           For Each X_Case As (Key As Keys, Num As Integer) In {(Keys.F10, 1), (Keys.F12, 3), (Keys.F11, 2)}
                               Press(f, X_Case.Key)
                               Assert.Equal(X_Case.Num, CInt(Sql("Ita_db", "SELECT LOG_NUM FROM ELENCO_LOG WHERE LOG_USE = 'Y'").Rows(0)(0)))
                               Assert.Equal(X_Case.Num, CInt(X_N_Log_Use))
                               Assert.Equal(X_Case.Key.ToString, CStr(Ctl(f, "lbl_K_Log").Text))
                               Assert.Equal(CStr(10 + X_Case.Num), CStr(Ctl(f, "lbl_Prog_I").Text))
                               X_Scores.Add(CStr(Ctl(f, "tst_Score").Text))
                           Next
                       End Sub)
        Assert.Equal({"11", "0", "0"}, X_Scores)
    End Sub

    ''' <summary>
    ''' Exit from frm_Log_Ita writes X_Per_Log\1AT7_1.log (NAME_LOG 1AT7_1.2020 up to its first '.'): header, one
    ''' line per QSO, END_LOG.
    ''' </summary>
    <Fact>
    Public Sub Exit_Writes_The_Log_File()
        Dim X_File As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Ita2020", "Log", "1AT7_1.log")
        File.Delete(X_File)
        Qso(1, "1AT5", 1, "RM", "LAZ")
        Nel_Log(False, Sub(f, d) Click(Ctl(f, "btn_Uscit")))
        Dim X_Lines As String() = File.ReadAllLines(X_File)
        Assert.Equal({"INT", "Export from A.T. Contest - Italiano", "Log Numero   :1", "Call User    :1AT7"}, X_Lines.Take(4))
        Assert.Equal("LOG", X_Lines(52))
        Assert.StartsWith("1>1>1AT5>ROSSI>M>RM>LAZ>05/12/2020>14:00:00>N>", X_Lines(53))
        Assert.Equal("END_LOG", X_Lines.Last)
        Assert.Equal(55, X_Lines.Length)
    End Sub

#End Region

#Region "Slips"

    ''' <summary>After twenty first-twenty stations of this log (CALL_USER, the log in use) the bonus (15) stops.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub The_First_Twenty_Bonus_Stops_After_Twenty(ByVal X_Sit As Boolean)
        For X_N As Integer = 1 To 20
            Qso(X_N, "1AT" & (100 + X_N), 1, "MI", "LOM", "Y")
        Next
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET PRIMI_20_ITA = 'Y'")
        Nel_Log(X_Sit, Sub(f, d) Registra(f, "1", "5", "7"))
        Assert.Equal("1AT5 6", Qsos("CALL_COL", "POINT_COL").Last)
    End Sub

    ''' <summary>A stroke QSO (20/1AT5) stores its country's CQ zone and continent; the next, ordinary, QSO stores none.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Zone_And_Continent_Of_A_Stroke_Qso_Stay_On_It(ByVal X_Sit As Boolean)
        SeedStation(1, "AT", 6, "BIANCHI")
        Sql("Db_Gen.db", "INSERT INTO COUNTRY VALUES (20, 'GERMANIA', '14', 'EU', 'EUROPE', 'N')")
        Nel_Log(X_Sit, Sub(f, d)
                           Registra(f, "20/1", "5", "1")
                           Registra(f, "1", "6", "2")
                       End Sub)
        Assert.Equal({"20/1AT5 GERMANIA 14 EU EUROPE", "1AT6 ITALIA   "}, Qsos("CALL_COL", "COUNTRY_COL", "CQ_ZONE", "AT_CONT", "CONT_DESC"))
    End Sub

    ''' <summary>
    ''' The log's own call, the members of the multi (CALL_M1) and a station of another country that is not Italian abroad are
    ''' refused by the lookup; the last can't be saved with Enter either.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Own_Call_Multi_Members_And_A_Station_Not_Abroad_Are_Refused(ByVal X_Sit As Boolean)
        Sql("Ita_db", "UPDATE ELENCO_LOG SET CALL_M0 = '1AT7', CALL_M1 = '1AT6'")
        SeedStation(20, "AT", 5, "JOHN")
        Nel_Log(X_Sit, Sub(f, d)
                           Cerca(f, "1", "7")
                           Assert.Equal("Non puoi mettere a Log il Tuo Nominativo", CStr(Ctl(f, "lbl_Avvi").Text))
                           Click(Ctl(f, "btn_Clear"))
                           Cerca(f, "1", "6")
                           Assert.Contains("componenti", CStr(Ctl(f, "lbl_Avvi").Text))
                           Assert.False(CBool(Ctl(f, "btn_Sav").Enabled))
                           Click(Ctl(f, "btn_Clear"))
                           Cerca(f, "20", "5")
                           Assert.Equal("Quest Call non è un Italiano All'estero", CStr(Ctl(f, "lbl_Avvi").Text))
                           Assert.False(CBool(Ctl(f, "txt_Prog_R").Enabled))
                       End Sub)
    End Sub

    ''' <summary>frm_Log_Ita's Impostazioni > Opzioni opens frm_Option.</summary>
    <Fact>
    Public Sub The_Options_Item_Opens_Frm_Option()
        Nel_Log(False, Sub(f, d)
                           d.OnDialog("frm_Option") = Prova(Sub(g) Click(DirectCast(g, frm_Option).btn_Uscit))
                           Click(DirectCast(f, frm_Log_Ita).tsm_Option)
                           Assert.Contains("frm_Option", d.Seen)
                       End Sub)
    End Sub

#End Region

End Class
