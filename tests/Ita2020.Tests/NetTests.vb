''' <summary>
''' The jobs that talk to the contest's servers: the internet test and its lights, the FTP send of the log,
''' the automatic and the manual update. Each test starts its own FTP/HTTP server (Debian's python3-pyftpdlib and
''' python3's http.server) on a free port and points the temp databases' DATA_FTP and UTIL_ADDRESS rows at it.
''' </summary>
Public Class NetTests
    Implements IDisposable

    ''' <summary>The year of the log in use: it is made today, as frm_Crea_Log makes one.</summary>
    Private Shared ReadOnly X_Anno_Log As Integer = Date.Now.Year
    ''' <summary>
    ''' The same name is used for the file written under X_Per_Log, for NAME_LOG and for the file
    ''' expected on the FTP server; its year matches the YEAR_LOG set in Seed_Log_Con_Qso and the
    ''' year folder that Avvia_Ftp makes.
    ''' </summary>
    Private Shared ReadOnly NOME_LOG As String = "1AT5_Ita_2_ " & X_Anno_Log & ".log"
    ''' <summary>
    ''' Field initializers run before New, so the data directory exists and both ports are picked
    ''' before the constructor's Sql calls. xUnit makes a new instance for each test, so each test
    ''' gets its own directory and ports.
    ''' </summary>
    Private ReadOnly X_Dir As String = NewDataDir()
    Private ReadOnly X_Http As Integer = Porta_Libera()
    Private ReadOnly X_Ftp As Integer = Porta_Libera()
    ''' <summary>
    ''' Every python3 server started by Avvia_Server; Dispose kills and waits for each one.
    ''' </summary>
    Private ReadOnly X_Server As New List(Of Process)

    ''' <summary>
    ''' unshare and mount are called only from Senza_Rete, on the thread that it starts.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function unshare(ByVal X_Flags As Integer) As Integer
    End Function
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function mount(ByVal X_Src As String, ByVal X_Dest As String, ByVal X_Tipo As String, ByVal X_Flags As Long,
                                  ByVal X_Dati As IntPtr) As Integer
    End Function

    Public Sub New()
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        Sql("Db_Gen.db", "UPDATE UTIL_ADDRESS SET WEB_ADD = REPLACE(WEB_ADD, ':8020/', ':' || @p0 || '/')", X_Http)
        Sql("Ita_db", "UPDATE DATA_FTP SET FTP_SITE = 'ftp://localhost:' || @p0 || '/'", X_Ftp)
        ' The log in use and its two QSOs are seeded for every test, before any server is started.
        Seed_Log_Con_Qso()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms are closed first; then each server that is still running is killed, and it is
        ' waited for before its Process object is disposed.
        CloseAll()
        For Each X_P As Process In X_Server
            If Not X_P.HasExited Then X_P.Kill()
            X_P.WaitForExit()
            X_P.Dispose()
        Next
    End Sub

    Private Shared Function Porta_Libera() As Integer
        ' Binding port 0 on loopback lets the system choose a free port; the listener is stopped
        ' at once so that the server can bind that port.
        Dim X_L As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        X_L.Start()
        Porta_Libera = CType(X_L.LocalEndpoint, Net.IPEndPoint).Port
        X_L.Stop()
    End Function

    ''' <summary>Starts Debian's python3 with X_Args and waits until X_Porta accepts connections.</summary>
    Private Sub Avvia_Server(ByVal X_Porta As Integer, ByVal X_Args As String)
        ' Both output streams are redirected and read asynchronously, so the server never blocks
        ' on a full pipe; nothing looks at the lines.
        Dim X_P As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", X_Args) With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        X_P.BeginErrorReadLine()
        X_P.BeginOutputReadLine()
        X_Server.Add(X_P)
        ' The connection is retried every 100 ms. The catch filter swallows a refused connection
        ' only during the first 10 seconds; after that the SocketException escapes and fails the
        ' test.
        Dim X_End As Date = Date.Now.AddSeconds(10)
        Do
            Try
                Using X_Tcp As New Net.Sockets.TcpClient("127.0.0.1", X_Porta)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException When Date.Now < X_End
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    ''' <summary>The FTP server of DATA_FTP (user and password ita2020), serving X_Dir/ftp with the log year's Logs made, as the README's setup does.</summary>
    Private Function Avvia_Ftp() As String
        Dim X_Root As String = Path.Combine(X_Dir, "ftp")
        ' The year's Logs folder is made under the served root before the server starts; the
        ' returned path is where a successful send leaves the log.
        Directory.CreateDirectory(Path.Combine(X_Root, CStr(X_Anno_Log), "Logs"))
        Avvia_Server(X_Ftp, String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -u ita2020 -P ita2020 -w -d ""{1}""", X_Ftp, X_Root))
        Return Path.Combine(X_Root, CStr(X_Anno_Log), "Logs", NOME_LOG)
    End Function

    ''' <summary>Writes the update files (name relative to the web root, then its lines) and serves X_Dir/web.</summary>
    Private Sub Avvia_Http(ParamArray X_File As String()())
        Dim X_Root As String = Path.Combine(X_Dir, "web")
        For Each X_F As String() In X_File
            ' Each entry is a path relative to web, such as 'Agg_Dbg/Stato_Dbg.txt', followed by
            ' the file's lines; its folder is created first.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(X_Root, X_F(0))))
            File.WriteAllLines(Path.Combine(X_Root, X_F(0)), X_F.Skip(1))
        Next
        Avvia_Server(X_Http, String.Format("-m http.server {0} --bind 127.0.0.1 --directory ""{1}""", X_Http, X_Root))
    End Sub

    ''' <summary>The fragment after "VALUES (" of a DIR_GEN row, in the 43 columns' order, as update lines give it.</summary>
    Private Shared Function Stazione(ByVal X_Call As String, ByVal X_Oper As String) As String
        ' 6 leading values, three address groups of 4, two empty groups of 4 and 17 trailing
        ' values make the 43 columns; the fragment ends with the ')' that closes VALUES.
        Return "'" & X_Call & "','AT',1,9,'" & X_Oper & "','M'" & String.Concat(Enumerable.Repeat(",'00100','RM','LAZ','ITALIA'", 3)) &
            String.Concat(Enumerable.Repeat(",'','','',''", 2)) & ",'N','Y','Y','Y','N','N','AT','','','N','N',2020,'15','EU','EUROPE','N',1)"
    End Function

    ''' <summary>The log in use as frm_Crea_Log names it, with two QSOs.</summary>
    Private Shared Sub Seed_Log_Con_Qso()
        SeedLog(1, "AT", 5, "MARIO", 1)
        ' There is no WHERE, so NAME_LOG, EMAIL and YEAR_LOG are set on every ELENCO_LOG row; the
        ' e-mail is the one the send test expects after NEW_EMA.
        Sql("Ita_db", "UPDATE ELENCO_LOG SET NAME_LOG = @p0, EMAIL = 'mario@example.org', YEAR_LOG = @p1", NOME_LOG, X_Anno_Log)
        ' Two QSOs of log 1 are inserted in one INSERT, both with the log's year passed as @p0.
        Sql("Ita_db", "INSERT INTO LOG_ITA (PROG_INV, PROG_RIC, CALL_COL, NOME_OPER, COL_ANN, ANNO_LOG, CALL_USER, NAME_USER, NUM_LOG, " &
            "QSO_MODE, QSO_BAND) VALUES (1, 4, '1AT6', 'LUIGI', 'N', @p0, '1AT5', 'MARIO', 1, 'SSB', '40'), " &
            "(2, 7, '1AT7', 'PAOLO', 'N', @p0, '1AT5', 'MARIO', 1, 'CW', '80')", X_Anno_Log)
    End Sub

    Private Shared Function Luce(ByVal X_Img As Drawing.Image) As Integer
        ' The colour at pixel (8,8) stands for the light; it is compared as ARGB with the expected
        ' green or red.
        Return DirectCast(X_Img, Drawing.Bitmap).GetPixel(8, 8).ToArgb
    End Function

    ''' <summary>
    ''' Runs X_Act on a thread of its own that sees an /etc/hosts without the contest's name (a mount namespace of that
    ''' thread only), so the program's ping fails there as on a machine offline. Its forms are that thread's instances.
    ''' </summary>
    Private Sub Senza_Rete(ByVal X_Act As Action)
        Dim X_Hosts As String = Path.Combine(X_Dir, "hosts")
        ' Every line that names the contest's host is dropped, so on that thread the name no
        ' longer resolves from the hosts file.
        File.WriteAllLines(X_Hosts, File.ReadAllLines("/etc/hosts").Where(Function(X_R) Not X_R.Contains("www.contest-site.example")))
        Dim X_Err As Exception = Nothing
        Dim X_Thr As New Threading.Thread(Sub()
                                              Try
                                                  ' AndAlso stops at the first call that does not
                                                  ' return 0, and the assert then fails with 'private
                                                  ' /etc/hosts'. The bind of X_Hosts over /etc/hosts
                                                  ' comes last, once the thread has its own mount
                                                  ' namespace.
                                                  Assert.True(unshare(&H20000) = 0 AndAlso mount("none", "/", Nothing, &H44000, IntPtr.Zero) = 0 AndAlso
                                                              mount(X_Hosts, "/etc/hosts", Nothing, &H1000, IntPtr.Zero) = 0, "private /etc/hosts")
                                                  X_Act()
                                              Catch ex As Exception
                                                  X_Err = ex
                                              Finally
                                                  ' CloseAll runs on this thread, because the forms
                                                  ' made in X_Act belong to it.
                                                  CloseAll()
                                              End Try
                                          End Sub)
        X_Thr.Start()
        X_Thr.Join()
        ' The thread's exception is thrown again here with its original stack, so an assert inside
        ' X_Act fails the test as one on the test thread would.
        If X_Err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(X_Err).Throw()
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub The_Start_Tests_Internet_Lights_Main_And_Log_Forms_And_Checks_Updates_Only_Online(ByVal X_Online As Boolean)
        Dim X_Corpo As Action = Sub()
                                    Using X_Dlg As New Dialogs
                                        ' frm_Auto_Agg must open only when online, and btn_End
                                        ' closes it at once.
                                        X_Dlg.OnDialog("frm_Auto_Agg") = Sub(f) Click(DirectCast(f, frm_Auto_Agg).btn_End)
                                        Dim X_Main As frm_Main = Avvia(X_Dlg, True)
                                        ' The longer limit online gives the update check time to
                                        ' open its form; offline the short one only confirms that
                                        ' the form stays away.
                                        Attendi(Function() X_Dlg.Seen.Contains("frm_Auto_Agg"), If(X_Online, 30, 2))
                                        Assert.Equal(X_Online, X_Internet)
                                        Assert.Equal(X_Online, X_Dlg.Seen.Contains("frm_Auto_Agg"))
                                        ' The light is green (0,192,0) online and red (224,0,0)
                                        ' offline, on the main form and on both log forms.
                                        Dim X_Atteso As Integer = If(X_Online, Drawing.Color.FromArgb(0, 192, 0), Drawing.Color.FromArgb(224, 0, 0)).ToArgb
                                        Assert.Equal(X_Atteso, Luce(X_Main.tst_Int.Image))
                                        Assert.Equal(X_Atteso, Luce(Forms.frm_Log_Ita.tst_Internet.Image))
                                        Assert.Equal(X_Atteso, Luce(Forms.Frm_Log_Ita_Sit.tst_Internet.Image))
                                    End Using
                                End Sub
        ' The offline case runs the same body under Senza_Rete.
        If X_Online Then X_Corpo() Else Senza_Rete(X_Corpo)
    End Sub

    <Fact>
    Public Sub Send_Uploads_The_Log_With_Its_Comment_And_Counts_Three_Sends_At_Most()
        Dim X_Remoto As String = Avvia_Ftp()
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            ' Four passes are made. NUM_SEND goes 1, 2, 3 and then stays 3 (Math.Min(4, 3)); on
            ' the fourth pass the send button is disabled and no remote file appears, and the loop
            ' then ends.
            For X_N As Integer = 1 To 4
                Dim X_Abil As Boolean
                ' Posted, so that a refused send's message is answered and the test fails instead of waiting.
                X_Dlg.OnDialog("frm_Ftp_Send") = Sub(f) f.BeginInvoke(New MethodInvoker(
                    Sub()
                        Dim X_Frm As frm_Ftp_Send = DirectCast(f, frm_Ftp_Send)
                        X_Frm.rtb_Comment.Text = "Saluti da Roma"
                        ' After a first send, btn_Send_R is the button that is visible.
                        Dim X_Btn As Button = If(X_Frm.btn_Send_R.Visible, X_Frm.btn_Send_R, X_Frm.btn_Send)
                        X_Abil = X_Btn.Enabled
                        If X_Abil Then Click(X_Btn)
                        Click(X_Frm.btn_Uscit)
                    End Sub))
                Click(X_Main.tsm_Ftp_Send)
                ' After each pass SEND_LOG must be 'Y', and NUM_SEND must be the pass number
                ' capped at 3.
                Dim X_Riga As DataRow = Sql("Ita_db", "SELECT SEND_LOG, NUM_SEND FROM ELENCO_LOG").Rows(0)
                Assert.Equal({"Y", CStr(Math.Min(X_N, 3))}, {CStr(X_Riga(0)), CStr(X_Riga(1))})
                Assert.Equal(X_N <= 3, X_Abil)
                Assert.Equal(X_N <= 3, File.Exists(X_Remoto))
                If X_N > 3 Then Exit For
                ' The uploaded file must equal the local one as text. It begins with the INT
                ' header and ends with the comment typed above and the log's e-mail, each line
                ' ended by LF.
                Dim X_Locale As String = File.ReadAllText(X_Per_Log & "\" & NOME_LOG)
                Assert.Equal(X_Locale, File.ReadAllText(X_Remoto))
                Assert.StartsWith("INT" & vbLf & "Export from A.T. Contest - Italiano", X_Locale)
                Assert.EndsWith("END_LOG" & vbLf & "COMMENT" & vbLf & "Saluti da Roma" & vbLf & "END" & vbLf & "NEW_EMA" & vbLf &
                                "mario@example.org" & vbLf & "END" & vbLf, X_Locale)
                ' The remote copy is deleted, so on the next pass File.Exists only sees a new
                ' upload.
                File.Delete(X_Remoto)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A refused login: the error is shown, nothing is recorded, and the progress bar ran while the error message
    ''' waited (tim_Pgb had no Tick handler; pyftpdlib answers a wrong password after 3 s, so its tick is due by then).
    ''' </summary>
    <Fact>
    Public Sub A_Refused_Upload_Says_So_Keeps_The_Counters_And_Runs_The_Progress_Bar()
        Avvia_Ftp()
        ' The wrong password makes the FTP server refuse the login.
        Sql("Ita_db", "UPDATE DATA_FTP SET FTP_PWD = 'sbagliata'")
        Dim X_Testo As String = "", X_Barra As Integer
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            X_Dlg.OnDialog("frm_Ftp_Send") = Sub(f) f.BeginInvoke(New MethodInvoker(
                Sub()
                    Dim X_Frm As frm_Ftp_Send = DirectCast(f, frm_Ftp_Send)
                    Click(X_Frm.btn_Send)
                    X_Testo = X_Frm.rtb_Avv_Send.Text
                    X_Barra = X_Frm.pgb_Stat.Value
                    Click(X_Frm.btn_Uscit)
                End Sub))
            Click(X_Main.tsm_Ftp_Send)
            ' Exactly one message box must appear, and it names the log being sent.
            Assert.Contains(" Invio Log" & NOME_LOG, Assert.Single(X_Dlg.Messages))
        End Using
        Assert.StartsWith("ERRORE - Impossibile inviare il Log", X_Testo)
        ' The progress bar moved past 1 while the error message waited, which shows that tim_Pgb
        ' ticked.
        Assert.True(X_Barra > 1)
        Dim X_Riga As DataRow = Sql("Ita_db", "SELECT SEND_LOG, NUM_SEND FROM ELENCO_LOG").Rows(0)
        ' A refused send leaves SEND_LOG 'N' and NUM_SEND 0.
        Assert.Equal({"N", "0"}, {CStr(X_Riga(0)), CStr(X_Riga(1))})
    End Sub

    ''' <summary>The test log (LOG_NUM 0), with its QSOs, is not sent: the form says so and Send stays disabled.</summary>
    <Fact>
    Public Sub The_Test_Log_Is_Not_Sent()
        ' Both the log and its QSOs are given number 0, the test log.
        Sql("Ita_db", "UPDATE ELENCO_LOG SET LOG_NUM = 0")
        Sql("Ita_db", "UPDATE LOG_ITA SET NUM_LOG = 0")
        Dim X_Testo As String = "", X_Abil As Boolean = True
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            X_Dlg.OnDialog("frm_Ftp_Send") = Sub(f)
                                                 Dim X_Frm As frm_Ftp_Send = DirectCast(f, frm_Ftp_Send)
                                                 X_Testo = X_Frm.rtb_Avv_Send.Text
                                                 X_Abil = X_Frm.btn_Send.Enabled
                                                 Click(X_Frm.btn_Uscit)
                                             End Sub
            Click(X_Main.tsm_Ftp_Send)
        End Using
        Assert.Equal("Il Log di Test non può essere Inviato al Contest Manager", X_Testo)
        Assert.False(X_Abil)
    End Sub

    ''' <summary>Offline the send form and the update form say so; the update form then counts down to its close.</summary>
    <Fact>
    Public Sub Offline_The_Send_And_The_Update_Say_So_And_Do_Nothing()
        ' X_Testo(0) holds the send form's text, and X_Testo(1) holds the update form's text.
        Dim X_Testo(1) As String, X_Abil As Boolean = True, X_Conto As Boolean
        Senza_Rete(Sub()
                       Using X_Dlg As New Dialogs
                           Dim X_Main As frm_Main = Avvia(X_Dlg)
                           X_Dlg.OnDialog("frm_Ftp_Send") = Sub(f)
                                                                Dim X_Frm As frm_Ftp_Send = DirectCast(f, frm_Ftp_Send)
                                                                X_Testo(0) = X_Frm.rtb_Avv_Send.Text
                                                                X_Abil = X_Frm.btn_Send.Enabled
                                                                Click(X_Frm.btn_Uscit)
                                                            End Sub
                           Click(X_Main.tsm_Ftp_Send)
                           ' This handler is registered after the send form has closed; the update
                           ' form is then opened from the menu on the same thread.
                           X_Dlg.OnDialog("frm_Auto_Agg") = Sub(f)
                                                                Dim X_Frm As frm_Auto_Agg = DirectCast(f, frm_Auto_Agg)
                                                                X_Testo(1) = X_Frm.rtb_Text.Text
                                                                ' The 1500 ms pump gives the form's countdown time
                                                                ' to show lbl_Clos before the form is closed.
                                                                Pump(1500)
                                                                X_Conto = X_Frm.lbl_Clos.Visible
                                                                Click(X_Frm.btn_End)
                                                            End Sub
                           Click(X_Main.tsm_Auto_Agg)
                       End Using
                   End Sub)
        Assert.StartsWith("Collegamento Internet Mancante o non funzionante", X_Testo(0))
        Assert.False(X_Abil)
        Assert.Equal("Collegamento ad Internet Mancante o non Funzionante", X_Testo(1))
        Assert.True(X_Conto)
        ' An offline send counts nothing, so NUM_SEND stays 0.
        Assert.Equal("0", CStr(Sql("Ita_db", "SELECT NUM_SEND FROM ELENCO_LOG").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Updates 2 and 3 of both kinds are missing: each file runs once, in order (the L files by their own number, from
    ''' slot 2 alone even when slot 11 holds an address), with the statement starts of AGGIORN_STRING, and AGG_STATUS
    ''' keeps its four-character numbers, which the title then shows.
    ''' </summary>
    <Fact>
    Public Sub The_Update_At_Start_Runs_Each_Missing_File_Once_And_Advances_Agg_Status()
        Dim X_Anno As Integer = Date.Now.Year
        ' AGG_YEAR is set to this year, the same year the Stato lines carry and the update files
        ' are named with.
        Sql("Db_Gen.db", "UPDATE AGG_STATUS SET AGG_YEAR = @p0", X_Anno)
        ' Slot 11 is given an address on the same test server; the L files must still be taken
        ' through slot 2 alone.
        Sql("Db_Gen.db", "INSERT INTO UTIL_ADDRESS VALUES (11, 'Aggiornamenti Database Log', 'http://localhost:' || @p0 || '/Agg_Log/')", X_Http)
        ' Both Stato files start with 3. Dbg 02 inserts 1AT7 and 1AT8, and Dbg 03 deletes 1AT7.
        ' Log 02 inserts a DATE_CONTEST row beginning on 5 December, and Log 03 ends with END_FI,
        ' which sets FILE_NAM_AGG to Agg_Log_03.
        Avvia_Http({"Agg_Dbg/Stato_Dbg.txt", "3>" & X_Anno & ">a>b>c>Agg_Dbg>d>D"},
                   {"Agg_Log/Stato_Log.txt", "3>" & X_Anno & ">a>b>c>Agg_Log>d>L"},
                   {"Agg_Dbg/Agg_Dbg_02_" & X_Anno & ".dat", "Agg. 02", "INS_01<" & Stazione("1AT7", "PAOLO"), "INS_01<" & Stazione("1AT8", "LUCA")},
                   {"Agg_Dbg/Agg_Dbg_03_" & X_Anno & ".dat", "Agg. 03", "DEL_01<'1AT7'"},
                   {"Agg_Log/Agg_Log_02_" & X_Anno & ".dat", "Agg. 02",
                    "INS_02<'05/12/" & X_Anno & "','06/12/" & X_Anno & "','1300','1300',339,340,'" & X_Anno & "1205','" & X_Anno & "1206',347)"},
                   {"Agg_Log/Agg_Log_03_" & X_Anno & ".dat", "Agg. 03", "DEL_02<'20201205'",
                    "END_FI<UPDATE AGG_STATUS SET FILE_NAM_AGG = 'Agg_Log_03' WHERE TIPO_AGG = 'L'"})
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Auto_Agg") = Sub(f)
                                                 Click(DirectCast(f, frm_Auto_Agg).btn_Conf)
                                                 Click(DirectCast(f, frm_Auto_Agg).btn_End)
                                             End Sub
            Dim X_Main As frm_Main = Avvia(X_Dlg, True)
            ' The test waits until the update form has been shown and Form_Stato no longer reports
            ' it.
            Attendi(Function() X_Dlg.Seen.Contains("frm_Auto_Agg") AndAlso Not Form_Stato("frm_Auto_Agg"))
            ' Both kinds reached 03, which the title shows together with the year.
            Assert.EndsWith(" - Agg. 03.03." & X_Anno, X_Main.Text)
        End Using
        ' Each file ran once and in order: 1AT7, inserted and then deleted, leaves only 1AT8, and
        ' a repeated run would add rows.
        Assert.Equal({"1AT8"}, Sql("Db_Gen.db", "SELECT CALL FROM DIR_GEN").Rows.Cast(Of DataRow).Select(Function(X_R) CStr(X_R(0))))
        Assert.Equal({X_Anno & "1205"}, Sql("Ita_db", "SELECT DATA_COD_INI FROM DATE_CONTEST").Rows.Cast(Of DataRow).Select(Function(X_R) CStr(X_R(0))))
        ' AGG_STATUS keeps four-character numbers, such as '0003'. The D row keeps Agg_Dbg, and
        ' the L row gets Agg_Log_03 from the END_FI line.
        Assert.Equal({"D 0003 Agg_Dbg", "L 0003 Agg_Log_03"}, Sql("Db_Gen.db", "SELECT TIPO_AGG || ' ' || " &
                     "CASE TIPO_AGG WHEN 'D' THEN AGG_NUM_D ELSE AGG_NUM_L END || ' ' || FILE_NAM_AGG FROM AGG_STATUS ORDER BY TIPO_AGG").
                     Rows.Cast(Of DataRow).Select(Function(X_R) CStr(X_R(0))))
    End Sub

    ''' <summary>A statement of an update that fails says so and lets the form be left; the update stays pending.</summary>
    <Fact>
    Public Sub A_Failed_Update_Statement_Says_So_And_Enables_Exit()
        Dim X_Anno As Integer = Date.Now.Year
        Sql("Db_Gen.db", "UPDATE AGG_STATUS SET AGG_YEAR = @p0", X_Anno)
        ' Stato_Log starts with 1, so only Dbg 02 is served; its NO_STR statement inserts into a
        ' table that does not exist, so the statement fails.
        Avvia_Http({"Agg_Dbg/Stato_Dbg.txt", "2>" & X_Anno & ">a>b>c>Agg_Dbg>d>D"},
                   {"Agg_Log/Stato_Log.txt", "1>" & X_Anno & ">a>b>c>Agg_Log>d>L"},
                   {"Agg_Dbg/Agg_Dbg_02_" & X_Anno & ".dat", "Agg. 02", "NO_STR<INSERT INTO TABELLA_ASSENTE VALUES (1)"})
        Dim X_Testo As String = ""
        Dim X_Esci As Boolean
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Auto_Agg") = Sub(f)
                                                 Dim X_Frm As frm_Auto_Agg = DirectCast(f, frm_Auto_Agg)
                                                 Click(X_Frm.btn_Conf)
                                                 X_Testo = X_Frm.rtb_Text.Text
                                                 X_Esci = X_Frm.btn_End.Enabled
                                                 Click(X_Frm.btn_End)
                                             End Sub
            Avvia(X_Dlg, True)
            Attendi(Function() X_Dlg.Seen.Contains("frm_Auto_Agg") AndAlso Not Form_Stato("frm_Auto_Agg"))
        End Using
        Assert.Contains("Errore Aggiornamento", X_Testo)
        Assert.True(X_Esci)
        ' The failed update is not counted, so AGG_NUM_D stays 0001.
        Assert.Equal("0001", Sql("Db_Gen.db", "SELECT AGG_NUM_D FROM AGG_STATUS WHERE TIPO_AGG = 'D'").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' The year's file, downloaded from slot 10: every statement runs once (also before lines that build none), and
    ''' DEL_01 takes all the conditions of Naz.db's AGGIORN_STRING, the fourth too.
    ''' </summary>
    <Fact>
    Public Sub Manual_Update_Downloads_The_Years_File_And_Runs_Each_Statement_Once()
        SeedStation(1, "AT", 5, "MARIO")
        SeedStation(1, "AT", 5, "LUIGI")
        ' The fourth condition limits DEL_01 to OPER 'MARIO', so DEL_01<'1AT5' must leave 1AT5
        ' LUIGI in place.
        Sql("Naz.db", "UPDATE AGGIORN_STRING SET CONDIZ_04 = 'AND OPER = ''MARIO''' WHERE ACTION = 'DEL_01'")
        ' INS_01 adds 1AT9 GINO, AGG_DB queries sqlite_master for NOTE_AGG, and AGG_TB holds its
        ' CREATE TABLE. NO_STR inserts one row into NOTE_AGG, UPD_01 carries no statement of its
        ' own, and DEL_01 removes 1AT5 MARIO.
        Avvia_Http({"Agg_Man/File_Agg_Man_" & X_Anno_Log & ".dat", "Aggiornamento manuale", "DB_AGG", "INS_01<" & Stazione("1AT9", "GINO"),
                    "AGG_DB<SELECT * FROM sqlite_master WHERE name = 'NOTE_AGG'", "AGG_TB<CREATE TABLE NOTE_AGG (TESTO TEXT)",
                    "NO_STR<INSERT INTO NOTE_AGG VALUES ('manuale')", "UPD_01", "DEL_01<'1AT5'"})
        Dim X_Testo As String = ""
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            X_Dlg.OnDialog("frm_Agg_Man") = Sub(f)
                                                Dim X_Frm As frm_Agg_Man = DirectCast(f, frm_Agg_Man)
                                                Click(X_Frm.btn_Down)
                                                Click(X_Frm.btn_Eseg)
                                                X_Testo = X_Frm.rtb_Text.Text
                                                Click(X_Frm.btn_End)
                                            End Sub
            Click(X_Main.tsm_Agg_Man)
        End Using
        Assert.Contains("Aggiornamenti Eseguiti con Successo", X_Testo)
        ' btn_Down saved the served file under X_Per_Dow with the same text.
        Assert.Equal(File.ReadAllText(Path.Combine(X_Dir, "web", "Agg_Man", "File_Agg_Man_" & X_Anno_Log & ".dat")), File.ReadAllText(X_Per_Dow & "\File_Agg_Man_" & X_Anno_Log & ".dat"))
        Assert.Equal({"1AT5 LUIGI", "1AT9 GINO"}, Sql("Db_Gen.db", "SELECT CALL || ' ' || OPER FROM DIR_GEN ORDER BY CALL, OPER").
                     Rows.Cast(Of DataRow).Select(Function(X_R) CStr(X_R(0))))
        ' A single NOTE_AGG row shows that NO_STR ran exactly once.
        Assert.Equal(1, Sql("Db_Gen.db", "SELECT * FROM NOTE_AGG").Rows.Count)
    End Sub

    ''' <summary>Cerca accepts the year's file from any folder by its name, and Esegui runs that file.</summary>
    <Fact>
    Public Sub Manual_Update_Runs_The_File_Picked_With_Cerca()
        ' The file lies outside the program's folders, in X_Dir/Scaricati, but keeps the year's
        ' file name.
        Dim X_Scelto As String = Path.Combine(X_Dir, "Scaricati", "File_Agg_Man_" & X_Anno_Log & ".dat")
        Directory.CreateDirectory(Path.GetDirectoryName(X_Scelto))
        File.WriteAllLines(X_Scelto, {"Aggiornamento manuale", "DB_AGG", "INS_01<" & Stazione("1AT4", "PIETRO")})
        Dim X_Abil As Boolean
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            X_Dlg.OnDialog("frm_Agg_Man") = Sub(f) f.BeginInvoke(New MethodInvoker(
                Sub()
                    Dim X_Frm As frm_Agg_Man = DirectCast(f, frm_Agg_Man)
                    ' Mono's open-file dialog is a form without a name: its file box gets the path, then Open.
                    X_Dlg.OnDialog("") = Sub(d)
                                             Dim X_Tipo As Type = GetType(FileDialog)
                                             Dim X_Campo As Func(Of String, Control) = Function(X_N) DirectCast(X_Tipo.GetField(X_N, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(X_Frm.ofd_Agg), Control)
                                             X_Campo("fileNameComboBox").Text = X_Scelto
                                             Click(X_Campo("openSaveButton"))
                                         End Sub
                    Click(X_Frm.btn_Find_File)
                    ' Esegui must be enabled once a file has been picked.
                    X_Abil = X_Frm.btn_Eseg.Enabled
                    If X_Abil Then Click(X_Frm.btn_Eseg)
                    Click(X_Frm.btn_End)
                End Sub))
            Click(X_Main.tsm_Agg_Man)
        End Using
        Assert.True(X_Abil)
        ' The INS_01 line of the picked file must have added 1AT4.
        Assert.Equal(1, Sql("Db_Gen.db", "SELECT * FROM DIR_GEN WHERE CALL = '1AT4'").Rows.Count)
    End Sub
End Class
