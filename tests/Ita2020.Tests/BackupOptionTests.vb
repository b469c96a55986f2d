Imports Ionic.Zip

''' <summary>Backup, restore, options, volume, splash and useful addresses, opened from frm_Main's menu.</summary>
Public Class BackupOptionTests
    Implements IDisposable

    ''' <summary>Files put in or written to the program's folder (Application.StartupPath, the test host's here) and the backups.</summary>
    Private ReadOnly X_Files As New List(Of String)
    ''' <summary>
    ''' Collects exceptions from both Errore and Azione. Every test asserts that it is empty.
    ''' </summary>
    Private ReadOnly X_Errors As New List(Of Exception)
    Private ReadOnly X_Dir As String = Application.StartupPath
    ''' <summary>X_Date and X_Time when OK was pressed in frm_Backup, and the zip's name then.</summary>
    Private X_Bak_Stamp, X_Bak_Name As String

    ''' <summary>
    ''' REG_USER's row is what the splash test expects to see as "1AT5 MARIO".
    ''' </summary>
    Public Sub New()
        NewDataDir()
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        ' Application.ThreadException is a shared event. Each instance removes its own handler in
        ' Dispose, so a later test does not also report into an older test's list.
        AddHandler Application.ThreadException, AddressOf Errore
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        RemoveHandler Application.ThreadException, AddressOf Errore
        ' File.Delete does nothing for a path that does not exist. Names that were registered but
        ' never written, such as Rest.ini when no backup ran, are therefore harmless.
        For Each X_File As String In X_Files
            File.Delete(X_File)
        Next
    End Sub

    ''' <summary>An exception in a form's event would show Mono's exception dialog: it is kept, and the test fails on it.</summary>
    Private Sub Errore(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        X_Errors.Add(e.Exception)
    End Sub

    ''' <summary>A dialog's action: if it fails, the failure is kept and the dialog closed, so that the test fails instead of waiting.</summary>
    Private Function Azione(ByVal X_Act As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   Try
                       X_Act(f)
                   Catch ex As Exception
                       ' The exception is not rethrown inside the dialog. The test sees it through
                       ' X_Errors once the dialog returns.
                       X_Errors.Add(ex)
                       Chiudi(f)
                   End Try
               End Sub
    End Function

    ''' <summary>The program's folder holds its databases and AT_Restore.EXE (with the DotNetZip it uses), as the build leaves them.</summary>
    Private Sub Prepara_Cartella()
        Dim X_Data As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
        ' The order is fixed because other code reads by index: X_Files(1) is Ita_db in
        ' Audio_Cartella, and 4 and 5 are Rest.ini and ReadMe.txt. A test must call this before
        ' anything else adds to X_Files.
        For Each X_Name As String In {"Db_Gen.db.sdf", "Ita_db.sdf", "AT_Restore.EXE", "DotNetZip.dll", "Rest.ini", "ReadMe.txt"}
            X_Files.Add(Path.Combine(X_Dir, X_Name))
        Next
        ' Only four files are copied. Rest.ini and ReadMe.txt are listed only so that Dispose
        ' deletes them after the backup writes them.
        File.Copy(Path.Combine(X_Data, "Db_Gen.db.sdf"), X_Files(0), True)
        File.Copy(Path.Combine(X_Data, "Ita_db.sdf"), X_Files(1), True)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AT_Restore.EXE"), X_Files(2), True)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DotNetZip.dll"), X_Files(3), True)
    End Sub

    ''' <summary>Backup from frm_Main's menu: OK, then the form closes itself (its timers made quick). Returns the zip's path.</summary>
    Private Function Backup(ByVal X_Dlg As Dialogs, ByVal X_Main As frm_Main) As String
        X_Dlg.OnDialog("frm_Backup") = Azione(Sub(f)
                                           Dim X_Bak As frm_Backup = CType(f, frm_Backup)
                                           ' Intervals of 1 ms let the progress and close timers
                                           ' fire almost at once.
                                           X_Bak.tim_Prb.Interval = 1
                                           X_Bak.tim_Close.Interval = 1
                                           ' Taken just before OK, so the test can compare it with
                                           ' ReadMe.txt and the zip's comment.
                                           X_Bak_Stamp = X_Date & " - " & X_Time
                                           X_Bak_Name = "Ita_Bak_" & X_Date_Cod & X_Time_Cod & ".zip"
                                           Click(X_Bak.btn_Back)
                                       End Sub)
        Click(X_Main.tsm_Backup)
        ' X_Bak_Name is set by the handler during the click. If the click returned before the
        ' handler ran, Path.Combine would get Nothing.
        X_Files.Add(Path.Combine(X_Per_Backup, X_Bak_Name))
        Return X_Files.Last
    End Function

    ''' <summary>frm_Restore's action, once its Load (which lets events run while it reads Rest.ini) has filled the labels or failed.</summary>
    Private Sub Su_Restore(ByVal X_Dlg As Dialogs, ByVal X_Act As Action(Of frm_Restore))
        X_Dlg.OnDialog("frm_Restore") = Azione(Sub(f)
                                                   ' "Label1" means Load has not yet written the label.
                                                   ' The handler then only registers itself again and
                                                   ' leaves X_Act for a later call. Once the text has
                                                   ' changed, or an error is recorded, X_Act runs once.
                                                   If CType(f, frm_Restore).lbl_Rest_Avv.Text = "Label1" AndAlso X_Errors.Count = 0 Then
                                                       Su_Restore(X_Dlg, X_Act)
                                                   Else
                                                       X_Act(CType(f, frm_Restore))
                                                   End If
                                               End Sub)
    End Sub

    ''' <summary>VAL_AUDIO of the Ita_db in the program's folder, and a change of it.</summary>
    Private Function Audio_Cartella(Optional ByVal X_Nuovo As Object = Nothing) As Integer
        ' Opens the copied Ita_db in the program's folder directly through SQLite, not through the
        ' data directory that the other helpers use.
        Using X_Con As New SqliteConnection("Data Source=" & X_Files(1) & ";Version=3")
            X_Con.Open()
            ' With no argument @p0 is null, so the UPDATE matches no row and Audio_Cartella() only
            ' reads. With a value, the same call writes it and returns it.
            Using X_Cmd As New SqliteCommand("UPDATE OPTION_PROG SET VAL_AUDIO = @p0 WHERE @p0 IS NOT NULL; SELECT VAL_AUDIO FROM OPTION_PROG", X_Con)
                X_Cmd.Parameters.Add(New SqliteParameter("@p0", X_Nuovo))
                Return CInt(X_Cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    <Fact>
    Public Sub Backup_Writes_Rest_Ini_ReadMe_And_The_Zip_Of_The_Databases()
        Prepara_Cartella()
        X_Backup = True
        Using X_Dlg As New Dialogs
            Dim X_Zip As String = Backup(X_Dlg, Avvia(X_Dlg))
            ' Both paths end in a backslash. The file name is the one built from X_Date_Cod and
            ' X_Time_Cod when OK was pressed.
            Assert.Equal({"#Restore - La Modifica di questo file può bloccare il funzionamento di RESTORE", "@INI",
                          "Nome File    >" & X_Bak_Name, "Applicazione >" & X_Dir & "\", "Processo     >Ita2020.exe",
                          "Percorso     >" & X_Per_Backup & "\", "Lingua       >0", "Auto         >Y", "@END_INI     >"},
                         File.ReadAllLines(X_Files(4)))
            Assert.Equal({"Contest Italia", "Backup Eseguito: " & X_Bak_Stamp, "Nome File : " & X_Bak_Name,
                          "Percorso - Backup : " & X_Per_Backup}, File.ReadAllLines(X_Files(5)))
            Using X_Read As ZipFile = ZipFile.Read(X_Zip)
                ' The comment takes the time when the zip is made, a moment later.
                Dim X_Made As Date = Date.ParseExact(X_Read.Comment.Replace("File di Backup Creato il: ", ""), "dd/MM/yyyy - HH:mm:ss", Nothing)
                ' The stamp has whole seconds. A zip made in the same second as OK still falls
                ' within the range.
                Assert.InRange(X_Made, Date.ParseExact(X_Bak_Stamp, "dd/MM/yyyy - HH:mm:ss", Nothing), Date.Now)
                ' ReadMe.txt is inside the zip, so it is written before the zip is made.
                Assert.Equal({"Db_Gen.db.sdf", "Ita_db.sdf", "ReadMe.txt"}, X_Read.Entries.Select(Function(z) Path.GetFileName(z.FileName)))
            End Using
            Assert.False(X_Backup)
            Assert.Empty(X_Errors)
        End Using
    End Sub

    ''' <summary>
    ''' frm_Restore shows the last backup and starts AT_Restore.EXE as Avvia does (Avvia then ends the program, which a
    ''' test can't): the tool waits while a process of the program (Rest.ini's Processo) runs, then puts the databases back.
    ''' </summary>
    <Fact>
    Public Sub Restore_Waits_For_The_Program_Then_Puts_The_Backup_Back()
        Prepara_Cartella()
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            Backup(X_Dlg, X_Main)
            ' Changes the live copy after the backup, so a restore that worked shows the backed-up
            ' 50 again rather than 7.
            Audio_Cartella(7)
            ' sh -c takes its next argument as $0, so for three seconds a process runs with
            ' Ita2020.exe as its name. That is the process Rest.ini's Processo line names.
            Dim X_Prog As Process = Process.Start(New ProcessStartInfo("/bin/sh", "-c ""sleep 3; true"" Ita2020.exe") With {.UseShellExecute = False})
            Dim X_Rest As Process = Nothing
            Dim X_Shown As String = "", X_Avvia As Boolean
            Su_Restore(X_Dlg, Sub(X_Frm)
                                  X_Shown = X_Frm.lbl_Avv_2.Text
                                  X_Avvia = X_Frm.btn_Avv_Rest.Enabled
                                  ' The tool starts while the sleeping process is still running,
                                  ' so it has to wait.
                                  X_Rest = Process.Start(Application.StartupPath & "\AT_Restore.EXE")
                                  Click(X_Frm.btn_Exit)
                              End Sub)
            Click(X_Main.tsm_Restore)
            Assert.Empty(X_Errors)
            Assert.Equal(X_Per_Backup & "\", X_Shown)
            Assert.True(X_Avvia)
            X_Prog.WaitForExit()
            Dim X_End As Date = Date.Now
            Dim X_Done As Boolean = X_Rest.WaitForExit(60000)
            ' On timeout the tool is killed, so no stray process stays running after the test.
            If Not X_Done Then X_Rest.Kill()
            Assert.True(X_Done, "AT_Restore non è terminato: un altro Ita2020.exe è aperto su questa macchina?")
            Assert.Equal(50, Audio_Cartella())
            Assert.True(File.GetLastWriteTime(X_Files(1)) >= X_End, "Restore eseguito con il programma ancora aperto")
        End Using
    End Sub

    <Fact>
    Public Sub Restore_Without_A_Backup_Says_So_And_Disables_Avvia()
        ' Without Rest.ini the form has no backup to show.
        File.Delete(Path.Combine(X_Dir, "Rest.ini"))
        Using X_Dlg As New Dialogs
            Dim X_Text As String = "", X_Avvia As Boolean = True
            Su_Restore(X_Dlg, Sub(X_Frm)
                                  X_Text = X_Frm.lbl_Rest_Avv.Text
                                  X_Avvia = X_Frm.btn_Avv_Rest.Enabled
                                  Click(X_Frm.btn_Exit)
                              End Sub)
            Click(Avvia(X_Dlg).tsm_Restore)
            Assert.StartsWith("Nessun Backup è disponibile", X_Text)
            Assert.False(X_Avvia)
            ' frm_Main is enabled again once frm_Restore has closed.
            Assert.True(Forms.frm_Main.Enabled)
            Assert.Empty(X_Errors)
        End Using
    End Sub

    ''' <summary>The changes act at once on frm_Main's menu (before Save); Save writes OPTION_PROG and asks for a backup.</summary>
    <Fact>
    Public Sub Options_Change_The_Menu_At_Once_And_Save_Option_Prog()
        X_Backup = False
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            Dim X_Sit As Boolean, X_Multi As Boolean, X_Folder As String = ""
            X_Dlg.OnDialog("frm_Option") = Azione(Sub(f)
                                               Dim X_Opt As frm_Option = CType(f, frm_Option)
                                               X_Folder = X_Opt.lbl_Back.Text
                                               Click(X_Opt.btn_M01)
                                               X_Opt.cmb_Color.SelectedItem = "Y"
                                               Click(X_Opt.btn_M03)
                                               X_Opt.cmb_Mult.SelectedItem = "Y"
                                               Click(X_Opt.btn_M05)
                                               X_Opt.cmb_Sit.SelectedItem = "Y"
                                               ' Read before btn_Sav, to show that the menu follows
                                               ' the combo at once.
                                               X_Sit = X_Main.Sit_Si_Mst.Checked And Not X_Main.Sit_No_Mst.Checked
                                               X_Multi = X_Main.GestioneMultilogToolStripMenuItem.Enabled
                                               Click(X_Opt.btn_Sav)
                                           End Sub)
            ' Multilog is off before the options change it.
            Assert.False(X_Main.GestioneMultilogToolStripMenuItem.Enabled)
            Click(X_Main.tsm_Option)
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Ita2020\Backup", X_Folder)
            Assert.True(X_Sit)
            Assert.True(X_Multi)
            Assert.True(X_Color And X_Multilog And X_Situa And X_Backup)
            Dim X_Row As DataRow = Sql("Ita_db", "SELECT COLOR_FORM, MULTI_LOG, ABIL_SITUA, ABIL_P20 FROM OPTION_PROG").Rows(0)
            ' CStr makes each stored value comparable with the strings "Y".
            Assert.Equal({"Y", "Y", "Y", "Y"}, X_Row.ItemArray.Select(Function(v) CStr(v)))
            Assert.Empty(X_Errors)
        End Using
    End Sub

    ''' <summary>frm_Volume shows VAL_AUDIO, Più/Meno step it by 2, mute goes to the audio device, Save writes the level.</summary>
    <Fact>
    Public Sub Volume_Steps_And_Saves_Val_Audio()
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            Dim X_Levels As New List(Of String)
            X_Dlg.OnDialog("frm_Volume") = Azione(Sub(f)
                                               Dim X_Vol As frm_Volume = CType(f, frm_Volume)
                                               X_Levels.Add(X_Vol.lbl_Vol.Text)
                                               ' From the stored 50: +2, +2, -2 gives 52.
                                               Click(X_Vol.btn_Aumen)
                                               Click(X_Vol.btn_Aumen)
                                               Click(X_Vol.btn_Meno)
                                               X_Levels.Add(X_Vol.lbl_Vol.Text)
                                               ' Mute comes before Save, and the saved level is
                                               ' still 52.
                                               Click(X_Vol.btn_Stop_A)
                                               Click(X_Vol.btn_Sav)
                                           End Sub)
            Click(X_Main.tsm_Volume)
            Assert.Equal({"50", "52"}, X_Levels)
            Assert.Equal(52, CInt(Sql("Ita_db", "SELECT VAL_AUDIO FROM OPTION_PROG").Rows(0)(0)))
            Assert.Empty(X_Errors)
        End Using
    End Sub

    ''' <summary>Ctrl+Shift+Down/Up in another form step the volume from the saved level, though frm_Volume was never shown.</summary>
    <Fact>
    Public Sub Volume_Keys_Of_Another_Form_Step_From_The_Saved_Level()
        Press(Forms.frm_Crea_Log, Keys.Control Or Keys.Shift Or Keys.Down)
        ' Starts from the saved 50: one step down gives 48, and two steps up give 52.
        Assert.Equal("48", Forms.frm_Volume.lbl_Vol.Text)
        Press(Forms.frm_Crea_Log, Keys.Control Or Keys.Shift Or Keys.Up)
        Press(Forms.frm_Crea_Log, Keys.Control Or Keys.Shift Or Keys.Up)
        Assert.Equal("52", Forms.frm_Volume.lbl_Vol.Text)
        ' Both default instances are disposed, so the next test gets new ones.
        Forms.frm_Volume.Dispose()
        Forms.frm_Crea_Log.Dispose()
    End Sub

    ''' <summary>
    ''' DATE_CONTEST set around today: the splash shows the countdown and sets the light (X_Fuori_Term: "N" green,
    ''' "Ya" not yet started, "Yd" over), for a contest of two days.
    ''' </summary>
    <Theory>
    <InlineData(3, 4, 0, 0, "Ya", "- 3 Giorni")>
    <InlineData(0, 1, 3, 0, "Ya", "- 3 Ore")>
    <InlineData(0, 1, -1, 0, "N", "")>
    <InlineData(-1, 0, 0, 1, "N", "")>
    <InlineData(-1, 0, 0, -1, "Yd", Nothing)>
    <InlineData(-5, -4, 0, 0, "Yd", "+ 5 Giorni")>
    Public Sub Splash_Countdown_And_Light_Follow_Date_Contest(X_Day_From As Integer, X_Day_To As Integer, X_Hour_From As Integer,
                                                              X_Hour_To As Integer, X_Light As String, X_Count As String)
        Dim X_Now As Date = Date.Now
        ' The start and end times are written as HHmm codes shifted by -1 to +3 hours. At 21:00,
        ' +3 gives 0000 on the next day, and at 00:30, -1 gives 2330. Outside 01:00 to 20:59 the
        ' test returns early and checks nothing.
        If X_Now.Hour < 1 OrElse X_Now.Hour > 20 Then Return
        ' For example, the row (0, 1, 3, 0) at 10:00 starts today at 1300 and ends tomorrow at
        ' 1000, so it shows "- 3 Ore" and "Ya".
        Sql("Ita_db", "UPDATE DATE_CONTEST SET DAY_NUM_INI = @p0, DAY_NUM_OUT = @p1, TIM_COD_INI = @p2, TIM_COD_OUT = @p3",
            X_Now.DayOfYear + X_Day_From, X_Now.DayOfYear + X_Day_To, X_Now.AddHours(X_Hour_From).ToString("HHmm"),
            X_Now.AddHours(X_Hour_To).ToString("HHmm"))
        Using X_Dlg As New Dialogs
            Dim X_Shown As String = "", X_Regist As String = "", X_Fuori As String = ""
            X_Dlg.OnDialog("frm_Init") = Azione(Sub(f)
                                             Dim X_Init As frm_Init = CType(f, frm_Init)
                                             X_Fuori = X_Fuori_Term
                                             ' For a contest in progress lbl_Day is hidden, so
                                             ' X_Shown stays "", which those rows expect. Nothing
                                             ' means the countdown is not checked.
                                             If X_Init.lbl_Day.Visible Then X_Shown = X_Init.lbl_Day.Text & " " & X_Init.lbl_Desc.Text
                                             X_Regist = X_Init.lbl_Regist.Text & " / " & X_Init.lbl_agg.Text
                                             Chiudi(f)
                                         End Sub)
            Avvia(X_Dlg)
            Assert.Empty(X_Errors)
            Assert.Equal(X_Light, X_Fuori)
            If X_Count IsNot Nothing Then Assert.Equal(X_Count, X_Shown)
            Assert.Equal("Registrato a: 1AT5 MARIO / Aggiornamento n°  01.01.2020", X_Regist)
        End Using
    End Sub

    ''' <summary>
    ''' Both grids list their table; Vai hands the chosen address (the second row of each grid) to Process.Start. This Mono
    ''' opens no browser or mail client but runs a file so named in the working folder: the test puts one there that notes its run.
    ''' </summary>
    <Fact>
    Public Sub Useful_Addresses_Lists_Both_Tables_And_Vai_Hands_On_The_Address()
        Dim X_Web As DataTable = Sql("Db_Gen.db", "SELECT WEB_DESC_IT, WEB_ADD FROM UTIL_ADDRESS ORDER BY WEB_ADD")
        Dim X_Ema As DataTable = Sql("Db_Gen.db", "SELECT EMA_DESC, EMA_ADD FROM EMAIL_ADD ORDER BY EMA_ADD")
        ' Index 1 is the second row in address order. The e-mail address gets "mailto:" as
        ' Process.Start would receive it.
        Dim X_Chosen() As String = {CStr(X_Web.Rows(1)(1)), "mailto:" & CStr(X_Ema.Rows(1)(1))}
        Dim X_Cwd As String = Environment.CurrentDirectory
        Dim X_Tmp As String = Path.Combine(Path.GetTempPath(), "ita_open_" & Guid.NewGuid.ToString("N"))
        For Each X_Addr As String In X_Chosen
            ' An address with slashes becomes nested folders under X_Tmp, so those folders are
            ' created first.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(X_Tmp, X_Addr)))
            ' The script appends its own path as one line. After both runs aperti.txt therefore
            ' holds one line for each address.
            File.WriteAllText(Path.Combine(X_Tmp, X_Addr), "#!/bin/sh" & vbLf & "echo ""$0"" >> " & X_Tmp & "/aperti.txt" & vbLf)
            ' WaitForExit makes sure the file is executable before Vai is clicked.
            Process.Start("chmod", "755 """ & Path.Combine(X_Tmp, X_Addr) & """").WaitForExit()
        Next
        Using X_Dlg As New Dialogs
            Dim X_Main As frm_Main = Avvia(X_Dlg)
            Dim X_Rows As New List(Of String), X_Shown As New List(Of String)
            X_Dlg.OnDialog("frm_Indir_Util") = Azione(Sub(f)
                                                          Dim X_Frm As frm_Indir_Util = CType(f, frm_Indir_Util)
                                                          For Each X_Grid As DataGridView In {X_Frm.dgv_Web, X_Frm.dgv_Ema}
                                                              For Each X_Row As DataGridViewRow In X_Grid.Rows
                                                                  X_Rows.Add(X_Row.Cells(0).Value & ">" & X_Row.Cells(1).Value)
                                                              Next
                                                              X_Grid.CurrentCell = X_Grid.Rows(1).Cells(0)
                                                              ' OnCellClick is protected, so it is called by
                                                              ' reflection. The arguments (column 0, row 1) match
                                                              ' CurrentCell.
                                                              X_Grid.GetType.GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Grid, {New DataGridViewCellEventArgs(0, 1)})
                                                              ' Only the text up to the first carriage return is
                                                              ' compared.
                                                              X_Shown.Add(X_Frm.lbl_Avvi.Text.Split(CChar(vbCr))(0))
                                                              Click(X_Frm.btn_Avvi)
                                                          Next
                                                          Chiudi(f)
                                                      End Sub)
            Try
                Environment.CurrentDirectory = X_Tmp
                Click(X_Main.tsm_Indir_Util)
            Finally
                ' The working folder is restored in Finally, even if the click throws.
                Environment.CurrentDirectory = X_Cwd
            End Try
            Assert.Empty(X_Errors)
            Assert.Equal(X_Web.Rows.Cast(Of DataRow).Concat(X_Ema.Rows.Cast(Of DataRow)).Select(Function(r) r(0) & ">" & r(1)), X_Rows)
            Assert.Equal({"Vai al Sito " & X_Chosen(0), "Scrivi Email a: " & X_Ema.Rows(1)(1)}, X_Shown)
            Dim X_End As Date = Date.Now.AddSeconds(10)
            ' The scripts run as separate processes, so the test waits up to 10 seconds for both
            ' lines, pumping between checks.
            Do Until File.Exists(Path.Combine(X_Tmp, "aperti.txt")) AndAlso File.ReadAllLines(Path.Combine(X_Tmp, "aperti.txt")).Length = 2 OrElse Date.Now > X_End
                Pump(100)
            Loop
            ' The lines come in the click order: the web address first, then the mail address.
            Assert.Equal(X_Chosen.Select(Function(a) X_Tmp & "/" & a), File.ReadAllLines(Path.Combine(X_Tmp, "aperti.txt")))
        End Using
        Directory.Delete(X_Tmp, True)
    End Sub
End Class
