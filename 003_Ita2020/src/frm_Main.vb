''' <summary>
''' Main window: at start it loads options, user, contest dates and the log in use into the shared
''' globals, then opens the other forms from its menu. Used only through its default instance.
''' </summary>
Public Class frm_Main

    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Form_Num As Integer = 2
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim sSQL(11) As String
    Dim cmd As SqlCeCommand

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every close goes through btn_Fine_Click, which ends the program with End.
    ''' </summary>
    Private Sub frm_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        btn_Fine_Click(sender, e)
    End Sub

    Private Sub frm_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Apre_CHM("Introduzione.htm", Me)
            Case Keys.F2
                btn_Fine_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' The start of the program. On the first run (no REG_USER row) frm_Regist registers the
    ''' operator before anything else opens; if the databases cannot be read, frm_Avvisi warns and
    ''' the program ends.
    ''' </summary>
    Private Sub frm_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Data_Time()
        X_Ora = DateTime.Now.Hour
        X_Minut = DateTime.Now.Minute
        Try
            Carica_Opzioni()
            Carica_Impostazioni()
            Legge_First()
        Catch ex As Exception
            frm_Avvisi.ShowDialog()
            End
        End Try
        Legge_Pos()
        If X_First Then Apre_Form(frm_Regist)
        Legge_Aggior()
        Legge_Date_Contest()
        ' Controllo_Gara compares minutes of the day: TIM_COD_INI/OUT are "HHmm".
        X_Day_End = X_Day_Out
        X_Min_Ini = CInt(X_Time_I(0).Substring(0, 2)) * 60 + CInt(X_Time_I(0).Substring(2, 2))
        X_Min_End = CInt(X_Time_I(1).Substring(0, 2)) * 60 + CInt(X_Time_I(1).Substring(2, 2))
        Carica_Web()
        Legge_Log_Uso()
        If X_Multilog Then Legge_Abbin()
        Controllo_Log()
        frm_Init.ShowDialog()
        Assegna_Stringhe()
        Assegna_Img()
        Internet_Test()
        Assegna_Internet()
        Controllo_Gara()
        tim_Clock.Enabled = True
        tim_Agg_Start.Enabled = X_Open
        tim_Open.Enabled = X_Open
    End Sub

    Private Sub frm_Main_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub frm_Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim myBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Yellow, Color.Lime)
            e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
            myBrush.Dispose()
        End If
    End Sub

    Private Sub frm_Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

#Region "Timer"

    ''' <summary>
    ''' Keeps the shared date and time current, writes them into the open log form (a QSO takes its
    ''' date from lbl_Data) and sets the contest lights. The log forms stop it while a manual date is
    ''' chosen.
    ''' </summary>
    Private Sub tim_Clock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_Clock.Tick
        Data_Time()
        X_Ora = DateTime.Now.Hour
        X_Minut = DateTime.Now.Minute
        If Form_Stato("frm_Log_Ita") Then
            frm_Log_Ita.lbl_Data.Text = X_Date & " " & X_Time
            frm_Log_Ita.sts_Time.Text = X_Date & " " & X_Time
        End If
        If Form_Stato("Frm_Log_Ita_Sit") Then
            Frm_Log_Ita_Sit.lbl_Data.Text = X_Date & " " & X_Time
            Frm_Log_Ita_Sit.sts_Time.Text = X_Date & " " & X_Time
        End If
        Controllo_Gara()
    End Sub

    ''' <summary>
    ''' F8 in a log form sets X_Uscit and starts this timer, then closes that form: once it is gone
    ''' the other log form opens, as X_Situa now says.
    ''' </summary>
    Private Sub tim_Situa_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_Situa.Tick
        If Form_Stato("frm_Log_Ita") Or Form_Stato("Frm_Log_Ita_Sit") Then Exit Sub
        tim_Situa.Enabled = False
        If X_Uscit Then
            X_Uscit = False
            Apre_Log()
        End If
    End Sub

    ''' <summary>
    ''' Opens the log form once the splash and the update check are gone. Started at start and by
    ''' frm_Import_Log's Log button, only when a log is in use.
    ''' </summary>
    Private Sub tim_Open_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_Open.Tick
        If tim_Agg_Start.Enabled Or Form_Stato("frm_Init") Or Form_Stato("frm_Auto_Agg") Then Exit Sub
        tim_Open.Enabled = False
        If X_Open Then Apre_Log()
    End Sub

    ''' <summary>
    ''' The update check at start: frm_Auto_Agg opens only with Internet.
    ''' </summary>
    Private Sub tim_Agg_Start_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_Agg_Start.Tick
        tim_Agg_Start.Enabled = False
        Internet_Test()
        Assegna_Internet()
        If X_Internet Then Apre_Form(frm_Auto_Agg)
    End Sub

#End Region

#Region "Menu"

    Private Sub tsm_Log_Ita_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Log_Ita.Click
        Apre_Log()
    End Sub

    Private Sub tsm_Crea_Log_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Crea_Log.Click
        Apre_Form(frm_Crea_Log)
    End Sub

    Private Sub tsm_Gest_Log_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Gest_Log.Click
        Apre_Form(frm_Gest_Log)
    End Sub

    ''' <summary>
    ''' The start timers stay off during the import; its Log button turns them on again.
    ''' </summary>
    Private Sub tsm_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Import.Click
        tim_Agg_Start.Enabled = False
        tim_Open.Enabled = False
        Apre_Form(frm_Import_Log)
    End Sub

    Private Sub tsm_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Export.Click
        Apre_Form(frm_Export)
    End Sub

    Private Sub tsm_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Print.Click
        Apre_Form(frm_Print)
    End Sub

    Private Sub tsm_Ftp_Send_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Ftp_Send.Click
        Apre_Form(frm_Ftp_Send)
    End Sub

    Private Sub tsm_Esci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Esci.Click
        btn_Fine_Click(sender, e)
    End Sub

    Private Sub GestioneMultilogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GestioneMultilogToolStripMenuItem.Click
        Apre_Form(frm_Gest_Abbin)
    End Sub

    Private Sub tsm_Anag_User_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Anag_User.Click
        Apre_Form(frm_Anag_User)
    End Sub

    Private Sub tsm_Anag_Int_Log_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Anag_Int_Log.Click
        Apre_Form(frm_Anag_Int_Log)
    End Sub

    Private Sub tsm_Partecip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Partecip.Click
        Apre_Form(frm_Partecip)
    End Sub

    Private Sub tsm_Option_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Option.Click
        Apre_Form(frm_Option)
    End Sub

    ''' <summary>
    ''' Also called by frm_Log_Ita's F8 while that form is closing, so it only sets the state.
    ''' </summary>
    Public Sub Sit_Si_Mst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sit_Si_Mst.Click
        X_Situa = True
        Sit_Si_Mst.Checked = True
        Sit_No_Mst.Checked = False
    End Sub

    ''' <summary>
    ''' Also called by Frm_Log_Ita_Sit's F8 while that form is closing, so it only sets the state.
    ''' </summary>
    Public Sub Sit_No_Mst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sit_No_Mst.Click
        X_Situa = False
        Sit_Si_Mst.Checked = False
        Sit_No_Mst.Checked = True
    End Sub

    Private Sub tsm_Volume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Volume.Click
        Apre_Form(frm_Volume)
    End Sub

    Private Sub tsm_Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Backup.Click
        Apre_Form(frm_Backup)
    End Sub

    Private Sub tsm_Restore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Restore.Click
        Apre_Form(frm_Restore)
    End Sub

    Private Sub tsm_Auto_Agg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Auto_Agg.Click
        Apre_Form(frm_Auto_Agg)
    End Sub

    ''' <summary>
    ''' frm_Agg_Man only reads X_Internet, so the test runs first.
    ''' </summary>
    Private Sub tsm_Agg_Man_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Agg_Man.Click
        Internet_Test()
        Assegna_Internet()
        Apre_Form(frm_Agg_Man)
    End Sub

    Private Sub tsm_Indir_Util_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Indir_Util.Click
        Apre_Form(frm_Indir_Util)
    End Sub

    Private Sub tsm_Guida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Guida.Click
        Apre_CHM("Introduzione.htm", Me)
    End Sub

    Private Sub tsm_Inf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Inf.Click
        Apre_Form(frm_Info)
    End Sub

    ''' <summary>
    ''' Ends the program: an open log form is closed through its Exit (frm_Log_Ita then writes the
    ''' .log file), a backup is offered when data changed, and End stops everything, also while
    ''' frm_Regist (which refuses to close) is on screen.
    ''' </summary>
    Public Sub btn_Fine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Fine.Click
        tim_Clock.Enabled = False
        tim_Situa.Enabled = False
        tim_Open.Enabled = False
        tim_Agg_Start.Enabled = False
        If Form_Stato("frm_Log_Ita") Then frm_Log_Ita.btn_Uscit_Click(sender, e)
        If Form_Stato("Frm_Log_Ita_Sit") Then Frm_Log_Ita_Sit.btn_Uscit_Click(sender, e)
        Data_Time()
        If X_Backup Then frm_Backup.ShowDialog()
        Salva_Pos()
        End
    End Sub

#End Region

#Region "Procedure"

    ''' <summary>
    ''' Shows a form modally and waits until it has really closed (a form that hides itself around a
    ''' child dialog can end ShowDialog early), then reloads what that form may have changed.
    ''' </summary>
    Private Sub Apre_Form(ByVal X_Form As Form)
        Dim X_Nome As String = X_Form.Name
        X_Form.ShowDialog()
        While Form_Stato(X_Nome)
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Legge_Log_Uso()
        If X_Multilog Then Legge_Abbin()
        Controllo_Log()
        Assegna_Stringhe()
        Me.Invalidate()
    End Sub

    Private Sub Apre_Log()
        If X_Situa Then
            Apre_Form(Frm_Log_Ita_Sit)
        Else
            Apre_Form(frm_Log_Ita)
        End If
    End Sub

    Public Sub Assegna_Stringhe()
        Dim XV As String
        XV = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision & " Build " & My.Application.Info.Version.Build
        Me.Text = "Contest Italia Versione: " & XV & " - Agg. " & X_Agg_Num
        Lbl_Cont_1.Text = "Italiani all'estero " & Trim(Str(X_Anno))
        tst_Reg.Text = "User: " & X_first_Call & " " & X_First_Oper
    End Sub

    Private Sub Assegna_Img()
        pic_Logo.Image = My.Resources.Resources.AT_Logo_01
        btn_Fine.Image = My.Resources.Resources.Exit_07
    End Sub

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0  ' Opzioni del programma
                sSQL(0) = "SELECT * FROM OPTION_PROG "
            Case 1  ' Limiti per la registrazione
                sSQL(1) = "SELECT * FROM IMPOSTAZIONI "
            Case 2  ' Utente registrato
                sSQL(2) = "SELECT * FROM REG_USER "
            Case 3  ' Log in uso
                sSQL(3) = "SELECT * FROM ELENCO_LOG WHERE LOG_USE = 'Y'"
            Case 4  ' Log abbinato a un tasto F10, F11, F12
                sSQL(4) = "SELECT * FROM ELENCO_LOG WHERE ABBIN_LOG = 'Y' "
                sSQL(4) = sSQL(4) & "AND KEY_LOG = @KEY_LOG AND YEAR_LOG = @YEAR_LOG"
            Case 5  ' Numero Qso originali del Log in uso
                sSQL(5) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA WHERE CALL_USER = @CALL_USE "
                sSQL(5) = sSQL(5) & "AND COL_ANN = 'N' AND NUM_LOG = @NUM_LOG AND ANNO_LOG = @ANNO_LOG"
            Case 6  ' Indirizzi web del programma
                sSQL(6) = "SELECT WEB_NUM, WEB_ADD FROM UTIL_ADDRESS"
            Case 7  ' Indirizzi email del programma
                sSQL(7) = "SELECT EMA_NUM, EMA_ADD FROM EMAIL_ADD"
            Case 10
                sSQL(10) = "SELECT * FROM POS_FORM WHERE NUM_FORM = @NUM_FORM"
            Case 11
                sSQL(11) = "UPDATE POS_FORM SET POS_X = @POS_X, POS_Y = @POS_Y WHERE NUM_FORM = @NUM_FORM"
        End Select
    End Sub

    ''' <summary>
    ''' OPTION_PROG as frm_Option reads it; the folders are relative to Documents.
    ''' </summary>
    Private Sub Carica_Opzioni()
        Dim X_Path_Doc As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\"
        Dim X_Reader As SqlCeDataReader
        Crea_sSQL(0)
        cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_Color = (X_Reader("COLOR_FORM").ToString = "Y")
            X_P20 = (X_Reader("ABIL_P20").ToString = "Y")
            X_Multilog = (X_Reader("MULTI_LOG").ToString = "Y")
            X_Aw = (X_Reader("ABIL_AW").ToString = "Y")
            X_Situa = (X_Reader("ABIL_SITUA").ToString = "Y")
            X_Lang_V = X_Reader("LANGUAGE").ToString
            X_Per_Backup = X_Path_Doc & X_Reader("PER_BACKUP").ToString
            X_Per_Export = X_Path_Doc & X_Reader("PER_EXPORT").ToString
            X_Per_Log = X_Path_Doc & X_Reader("PER_LOG").ToString
            X_Per_Dow = X_Path_Doc & X_Reader("PER_DOW").ToString
            X_Per_Dow_Old = X_Path_Doc & X_Reader("PER_DOWN_OLD").ToString
        End While
        X_Reader.Close()
        X_Con_Ita.Close()
        Sit_Si_Mst.Checked = X_Situa
        Sit_No_Mst.Checked = Not X_Situa
        GestioneMultilogToolStripMenuItem.Enabled = X_Multilog
    End Sub

    ''' <summary>
    ''' IMPOSTAZIONI as frm_Regist reads it (frm_Crea_Log and frm_Anag_Mod_Ins need the limits).
    ''' </summary>
    Private Sub Carica_Impostazioni()
        Dim X_Reader As SqlCeDataReader
        Crea_sSQL(1)
        cmd = New SqlCeCommand(sSQL(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_Impos(0) = X_Reader("MAX_PREFIX").ToString
            X_Impos(1) = X_Reader("MAX_UNI_AT").ToString
            X_Impos(2) = X_Reader("MAX_UNI_ONOR").ToString
            X_Impos(3) = X_Reader("MAX_UNI_NO_AT").ToString
        End While
        X_Reader.Close()
        X_Con_Dbg.Close()
    End Sub

    ''' <summary>
    ''' No REG_USER row means the first run (X_First).
    ''' </summary>
    Public Sub Legge_First()
        Dim X_Reader As SqlCeDataReader
        X_First = True
        Crea_sSQL(2)
        cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_first_Call = X_Reader("CALL").ToString
            X_First_Oper = X_Reader("OPER").ToString
            X_First = False
        End While
        X_Reader.Close()
        X_Con_Ita.Close()
    End Sub

    ''' <summary>
    ''' Loads the log with LOG_USE = 'Y' into the X_*_Use globals; X_Open tells whether there is one.
    ''' Other forms call it in the middle of their handlers, so it shows nothing.
    ''' </summary>
    Public Sub Legge_Log_Uso()
        Dim X_Reader As SqlCeDataReader
        X_Open = False
        Crea_sSQL(3)
        cmd = New SqlCeCommand(sSQL(3), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_Open = True
            X_N_Log_Use = X_Reader("LOG_NUM").ToString
            X_Call_Use = X_Reader("CALL_LOG").ToString
            X_Name_Use = X_Reader("OPER_LOG").ToString
            X_Anno_Use = X_Reader("YEAR_LOG").ToString
            X_Id_Log_Use = X_Reader("ID_LOG").ToString
            X_Log_Prog = X_Reader("PROG_LOG").ToString
            X_Log_Cart_Use = (X_Reader("CART_LOG").ToString = "C")
            X_Log_abb_Key = X_Reader("KEY_LOG").ToString
            X_Log_Name_Use = X_Reader("NAME_LOG").ToString
            X_Score = X_Reader("SCORE").ToString
            X_Pref_Use = X_Reader("PREF_LOG").ToString
            X_Prov_Rtx_Use = X_Reader("PV_RTX_SIG").ToString
            X_Country_Rtx_Use = X_Reader("COUNTRY_RTX").ToString
            X_Gen_Use = X_Reader("LOG_WD_YL_HUN").ToString
            X_Mult(1) = X_Reader("CALL_M1").ToString
            X_Mult(2) = X_Reader("CALL_M2").ToString
        End While
        X_Reader.Close()
        X_Con_Ita.Close()
    End Sub

    ''' <summary>
    ''' X_Key_F10..F12 get the ID_LOG of the log linked to that key in the year in use (0 for none);
    ''' the logs count as linked (X_Abbin) from two links up, as frm_Gest_Abbin saves them.
    ''' </summary>
    Public Sub Legge_Abbin()
        Dim X_Reader As SqlCeDataReader
        Dim X_Id(2) As Integer
        Dim X_Num As Integer = 0
        For Ns As Integer = 0 To 2
            Crea_sSQL(4)
            cmd = New SqlCeCommand(sSQL(4), X_Con_Ita)
            cmd.Parameters.AddWithValue("@KEY_LOG", "F" & (Ns + 10))
            cmd.Parameters.AddWithValue("@YEAR_LOG", X_Anno_Use)
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_Reader = cmd.ExecuteReader
            While X_Reader.Read
                X_Id(Ns) = X_Reader("ID_LOG").ToString
            End While
            X_Reader.Close()
            If X_Id(Ns) > 0 Then X_Num = X_Num + 1
        Next
        X_Con_Ita.Close()
        X_Key_F10 = X_Id(0)
        X_Key_F11 = X_Id(1)
        X_Key_F12 = X_Id(2)
        X_Abbin = (X_Num >= 2)
    End Sub

    ''' <summary>
    ''' Counts the QSOs of the log in use (voided ones excluded, as frm_Ftp_Send counts them) and
    ''' enables the menu items that need a log.
    ''' </summary>
    Public Sub Controllo_Log()
        Dim X_Reader As SqlCeDataReader
        Dim X_Qso As Integer = 0
        If X_Open Then
            Crea_sSQL(5)
            cmd = New SqlCeCommand(sSQL(5), X_Con_Ita)
            cmd.Parameters.AddWithValue("@CALL_USE", X_Call_Use)
            cmd.Parameters.AddWithValue("@NUM_LOG", X_N_Log_Use)
            cmd.Parameters.AddWithValue("@ANNO_LOG", X_Anno_Use)
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_Reader = cmd.ExecuteReader
            While X_Reader.Read
                X_Qso = X_Reader("X_Tot").ToString
            End While
            X_Reader.Close()
            X_Con_Ita.Close()
            lbl_Log.Text = "Log in uso: " & X_Call_Use & " " & X_Name_Use & " - " & X_Log_Name_Use & vbCr & "Qso: " & X_Qso
        Else
            lbl_Log.Text = "Nessun Log in uso: crea o importa un Log"
        End If
        tsm_Log_Ita.Enabled = X_Open
        tsm_Export.Enabled = X_Open
        tsm_Print.Enabled = X_Open
        tsm_Ftp_Send.Enabled = X_Open
        tsm_Anag_Int_Log.Enabled = X_Open
    End Sub

    ''' <summary>
    ''' The program's numbered web and e-mail addresses (X_Web_Addr(WEB_NUM), X_Emai_Addr(EMA_NUM)).
    ''' </summary>
    Public Sub Carica_Web()
        Dim X_Reader As SqlCeDataReader
        Crea_sSQL(6)
        cmd = New SqlCeCommand(sSQL(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_Web_Addr(CInt(X_Reader("WEB_NUM"))) = X_Reader("WEB_ADD").ToString
        End While
        X_Reader.Close()
        Crea_sSQL(7)
        cmd = New SqlCeCommand(sSQL(7), X_Con_Dbg)
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_Emai_Addr(CInt(X_Reader("EMA_NUM"))) = X_Reader("EMA_ADD").ToString
        End While
        X_Reader.Close()
        X_Con_Dbg.Close()
    End Sub

    'INIZIO procedure per caricamento e salvataggio Pos Form
    Private Sub Legge_Pos()
        Dim X_Reader As SqlCeDataReader
        Crea_sSQL(10)
        cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        cmd.Parameters.AddWithValue("@NUM_FORM", X_Form_Num)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Reader = cmd.ExecuteReader
        While X_Reader.Read
            X_Pos_Form_X = X_Reader("POS_X").ToString
            X_Pos_Form_Y = X_Reader("POS_Y").ToString
        End While
        X_Reader.Close()
        X_Con_Ita.Close()
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub

    Private Sub Salva_Pos()
        Crea_sSQL(11)
        cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        cmd.Parameters.AddWithValue("@POS_X", X_Pos_Form_X)
        cmd.Parameters.AddWithValue("@POS_Y", X_Pos_Form_Y)
        cmd.Parameters.AddWithValue("@NUM_FORM", X_Form_Num)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub
    'FINE procedure per caricamento e salvataggio Pos Form

#End Region

End Class
