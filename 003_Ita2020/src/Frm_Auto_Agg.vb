Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Public Class frm_Auto_Agg

#Region "Dichiarazione Variabili"
    ''' <summary>
    ''' Both embedded databases are opened lazily: each method checks State before calling Open, and
    ''' FormClosed disposes of them. Status rows, templates and general-database changes go through
    ''' the Db_Gen connection.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=DB_PASSWORD_PLACEHOLDER")
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=DB_PASSWORD_PLACEHOLDER")
    Dim X_Form_Num As Integer = 1
    ''' <summary>
    ''' Stays False until btn_End_Click sets it. Until then, FormClosing refuses a close requested
    ''' by the user.
    ''' </summary>
    Dim X_Esci As Boolean
    ''' <summary>
    ''' Crea_sSQL writes each statement into the slot that matches its selector, so sSQL(3) always
    ''' holds case 3. Slots with no case keep whatever they held.
    ''' </summary>
    Dim sSQL(12) As String
    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_New As Integer = 0
    Dim X_Key_Val As String = ""
    ''' <summary>
    ''' Slot 0 holds the first line downloaded for the general database, and slot 1 holds the line
    ''' for the log database. Each line is a "&gt;"-separated record that Controllo_Aggiorn splits.
    ''' </summary>
    Dim X_Agg_Str(4) As String
    ''' <summary>
    ''' X_Num_Agg_D is the newest update number the server reports. Allinea_Aggiorn writes it,
    ''' zero-padded, into AGG_STATUS.
    ''' </summary>
    Dim X_Num_Agg_D As Integer = 0
    Dim X_Num_Agg_L As Integer = 0
    Dim X_Agg_Att_D As Integer = 0
    Dim X_Agg_Att_L As Integer = 0
    Dim X_File_Agg_D As String
    Dim X_File_Agg_L As String
    Dim X_Agg_Es As String
    Dim X_String_Act As String
    ''' <summary>
    ''' Index 1 holds the prefix placed before an insert line's text, and index 2 holds the prefix
    ''' for a delete line. Aggiorna_Tabelle joins the prefix and the line.
    ''' </summary>
    Dim X_Str_Init_DbG(2) As String
    Dim X_Str_Init_DbL(2) As String
    Dim X_Cod_Cond(5) As String
    Dim X_Risp As String
    Dim X_Agg_Tipe_D As String
    Dim X_Agg_Tipe_L As String
    ''' <summary>
    ''' Seconds left in the automatic-close countdown. tim_Close_Tick counts it down to zero.
    ''' </summary>
    Dim X_Clos As Integer = 10
    Dim X_Agg_Disp_D_es As Boolean
    Dim X_Agg_Disp_L_es As Boolean
    Dim X_Ciclo_L As Integer = 0
    Dim X_Ciclo_D As Integer = 0
    Dim X_Error As Boolean
    ''' <summary>
    ''' Each slot mirrors one AGG_STATUS column, in the order Carica_Dati_File reads them. Slot 0 is
    ''' the update number already applied.
    ''' </summary>
    Dim X_Agg_D(6) As String
    Dim X_Agg_L(6) As String
    Dim X_String_Db As String
    Dim X_Conta As Boolean

#End Region


    Private Sub frm_Auto_Agg_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs after the close has been allowed, so releasing both connections here cannot cut off
        ' a running update.
        Me.X_Con_Dbg.Dispose()
        Me.X_Con_Ita.Dispose()
        Me.Dispose()
    End Sub
    Private Sub frm_Auto_Agg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only closes requested by the user are blocked. A close started by btn_End_Click or by
        ' the countdown passes, because X_Esci is set first.
        If Not Me.X_Esci AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frm_Auto_Agg_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Several cases compare KeyCode with an And of Booleans and a number. With Option Strict
        ' off, True converts to -1. So with Ctrl and Shift held, True And True And 38 gives 38,
        ' which is Keys.Up. Without both keys held, the case value is 0. Select Case takes the
        ' first case that matches, and empty cases simply swallow the key.
        Select Case e.KeyCode
            Case = e.Control And Keys.F1
            Case Keys.F1
            Case Keys.F2
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12
            Case Keys.Escape
            Case e.Alt And e.Shift And 68
            Case e.Control And e.Shift And 77
            Case = e.Control And e.Shift And 38 'controllo + shift + freccia SU 
                frm_Volume.btn_Aumen_Click(sender, e)
            Case = e.Control And e.Shift And 40 'controllo + shift + freccia GIU 
                frm_Volume.btn_Meno_Click(sender, e)
        End Select

    End Sub
    Private Sub frm_Auto_Agg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' X_Agg_Pos_X and X_Agg_Pos_Y are read from outside this class and fix where the window
        ' opens.
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        rtb_Text.SelectionAlignment = HorizontalAlignment.Center
        rtb_Text_L.SelectionAlignment = HorizontalAlignment.Center
        X_Agg_Disp_D = False
        X_Agg_Disp_L = False
        ' The order matters: the date is refreshed, the captions are set, and then X_Internet is
        ' tested. Everything after that depends on the value X_Internet holds after Internet_Test.
        Call Data_Time()
        Call Assegna_Stringhe()
        Call Internet_Test()
        If X_Internet = True Then
            Call Controllo_Aggiorn()
        Else
            rtb_Text.Text = "Collegamento ad Internet Mancante o non Funzionante"
            ' Without a connection, no check runs. The delay timer starts at once, so the form
            ' closes by itself after the countdown.
            tim_Rit.Enabled = True
        End If
    End Sub
    Private Sub frm_Auto_Agg_LocationChanged(sender As Object, e As System.EventArgs) Handles MyBase.LocationChanged
    End Sub
    Private Sub frm_Auto_Agg_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The local X_Color declared inside this block shadows the outer X_Color flag. The
        ' gradient runs from yellow at the top to red at the bottom, across the current height.
        If X_Color = True Then
            Dim X_Color As Color = Drawing.Color.Yellow
            Dim X_Color1 As Color = Drawing.Color.Red
            Dim linGrBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Height), X_Color, X_Color1)
            e.Graphics.FillRectangle(linGrBrush, 0, 0, Width, Height)
            linGrBrush.Dispose()
        End If
    End Sub
    Private Sub frm_Auto_Agg_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a full repaint so the gradient is redrawn to the new height instead of only over
        ' the newly exposed area.
        Me.Invalidate()
    End Sub
    Private Sub btn_End_Click(sender As System.Object, e As System.EventArgs) Handles btn_End.Click
        Me.X_Esci = True
        Me.Close()
    End Sub
    Private Sub btn_Conf_Click(sender As System.Object, e As System.EventArgs) Handles btn_Conf.Click

        ' Both buttons are disabled for the whole run, so the user can neither start the update
        ' twice nor close the form halfway. Exit comes back only at the end or on an error.
        btn_End.Enabled = False
        btn_Conf.Enabled = False

        Dim X_Ind_D As Integer
        Dim X_Val_D As Integer
        Dim X_Ind_L As Integer
        Dim X_Val_L As Integer

        Try
        ' The loop starts at the applied number and skips it, so only newer files are fetched. For
        ' example, a local "0003" and a server value of 5 loop over 3 to 5 and apply 4 and then 5,
        ' in ascending order.
        If X_Agg_Disp_D = True Then
            ' Loads the insert and delete prefixes first, because Aggiorna_Tabelle needs them for
            ' every line of every file.
            Call Carica_Stringhe(1)
            X_Val_D = X_Agg_D(0)
            X_Ind_D = X_Agg_Value_D(0)
            For index As Integer = X_Val_D To X_Ind_D
                If index > CInt(X_Agg_D(0)) Then
                    Call Carica_Aggiorn(0, index)
                End If
            Next
        End If

        If X_Agg_Disp_L = True Then
            ' Reads the log templates into X_Str_Init_DbL. The log files use these templates for
            ' their INS_02 and DEL_02 lines.
            Call Carica_Stringhe(2)
            X_Val_L = X_Agg_L(0)
            X_Ind_L = X_Agg_Value_L(0)
            For index As Integer = X_Val_L To X_Ind_L
                If index > CInt(X_Agg_L(0)) Then
                    Call Carica_Aggiorn(1, index)
                End If
            Next
        End If
        Catch ex As Exception
            ' A statement or a file that fails stops the update: the error shows and Exit is enabled.
            rtb_Text.AppendText("Errore Aggiornamento " & ex.Message & vbLf)
            btn_End.Enabled = True
            Exit Sub
        End Try

        ' Only reached when every file was applied. It fills the progress bar and starts the delay
        ' that leads to the automatic close.
        Call Impost_Close()

        Call Legge_Aggior()
        ' After the schema or data change, the open forms reload their captions. X_Backup is
        ' raised for code outside this class.
        frm_Main.Assegna_Stringhe()
        frm_Log_Ita.Assegna_Stringhe()
        Frm_Log_Ita_Sit.Assegna_Stringhe()
        X_Backup = True
        btn_End.Enabled = True
        tim_Rit.Enabled = True

    End Sub
    Private Sub tim_Rit_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Rit.Tick
        ' One-shot delay: it hands over to the per-second countdown and then switches itself off.
        tim_Close.Enabled = True
        lbl_Clos.Visible = True
        tim_Rit.Enabled = False
    End Sub
    Private Sub tim_Close_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Close.Tick
        ' X_Clos starts at 10, so the first tick shows 9 and the tenth tick reaches 0.
        X_Clos = X_Clos - 1
        If X_Clos < 10 Then
            ' The resource key is "String" plus the number, with the space that Str adds for
            ' positive numbers removed by Trim. For example, X_Lang_V = 0 gives "String62". The
            ' same offset scheme selects the language for every text in this class.
            lbl_Clos.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(62 + X_Lang_V))) & Str(X_Clos)
            prb_Agg.Value = X_Clos
        End If
        If X_Clos = 0 Then
            tim_Close.Enabled = False
            ' Closes through the Exit handler so that X_Esci is set and FormClosing lets the close
            ' go through.
            btn_End_Click(sender, e)
        End If
    End Sub
    Private Sub tim_Prb_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Prb.Tick
        ' Cycles the bar from 0 up to 100 and then wraps to 0, as an activity indicator.
        If prb_Agg.Value > 99 Then
            prb_Agg.Value = 0
        Else
            prb_Agg.Value = prb_Agg.Value + 1
        End If
    End Sub
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        ' Builds the SQL for one selector and stores it in the matching sSQL slot. Cases 1 and 2
        ' read the status row for the general and the log database for X_Anno_Use. Cases 3 and 6
        ' rewrite those rows. Case 5 reads a template by action.
        Select Case X_Sc
            Case 1
                sSQL(1) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2 AND TIPO_AGG = 'D' AND AGG_YEAR = " & X_Anno_Use
            Case 2
                sSQL(2) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2 AND TIPO_AGG = 'L' AND AGG_YEAR = " & X_Anno_Use
            Case 3
                sSQL(3) = "UPDATE AGG_STATUS SET "
                ' Format pads the number to four digits, so 7 becomes "0007", which is the same
                ' shape as the stored AGG_NUM_D. The caller must add @DAT_AGG_COD and @FILE_AGG
                ' before executing.
                sSQL(3) &= "AGG_NUM_D = '" & Format(X_Num_Agg_D, "0000") & "',"
                sSQL(3) &= "AGG_CONT = 'Y',"
                ' X_Agg_Value_D(1) is the second ">" field of the server record. CInt throws if
                ' that field is not numeric.
                sSQL(3) &= "AGG_YEAR = " & CInt(X_Agg_Value_D(1)) & ", "
                sSQL(3) &= "DAT_AGG_COD = @DAT_AGG_COD, "
                sSQL(3) &= "FILE_AGG = @FILE_AGG "
                sSQL(3) &= "WHERE CONTEST_TIPO = 2 "
                sSQL(3) &= "AND TIPO_AGG = 'D'"
            Case 5
                sSQL(5) = "SELECT * FROM AGGIORN_STRING "
                ' The caller supplies @ACTION ("INS_01", "DEL_01", "INS_02" or "DEL_02") before
                ' executing.
                sSQL(5) &= "WHERE ACTION = @ACTION "
                sSQL(5) &= "AND TIPO_CONTEST = 1"
            Case 6
                sSQL(6) = "UPDATE AGG_STATUS SET "
                ' Same padding as case 3, but it writes AGG_NUM_L and filters on TIPO_AGG 'L'.
                ' Only @FILE_AGG is bound here.
                sSQL(6) &= "AGG_NUM_L = '" & Format(X_Num_Agg_L, "0000") & "',"
                sSQL(6) &= "AGG_CONT = 'Y',"
                sSQL(6) &= "AGG_YEAR = " & CInt(X_Agg_Value_D(1)) & ", "
                sSQL(6) &= "FILE_AGG = @FILE_AGG "
                sSQL(6) &= "WHERE CONTEST_TIPO = 2 "
                sSQL(6) &= "AND TIPO_AGG = 'L'"
        End Select
    End Sub
    Private Sub Assegna_Stringhe()
        ' Resource numbers 50, 51 and 52 are shifted by X_Lang_V, like every other text lookup in
        ' this class.
        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_V)))
        lbl_Tit_Agg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(51 + X_Lang_V)))
        btn_Conf.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(52 + X_Lang_V)))
    End Sub
    ''' <summary>
    ''' Compares the update numbers stored locally with the latest numbers published online, for
    ''' both databases. It reports the result and decides whether Exit stays available.
    ''' </summary>
    Public Sub Controllo_Aggiorn()

        Dim X_Aggiorn_D As Integer = 0
        Dim X_Aggiorn_L As Integer = 0
        Dim X_Lett_D As Integer
        Dim X_Lett_L As Integer

        ' Moves the year used to select status rows forward to at least X_Anno. This happens
        ' before Carica_Dati_File runs, so the query uses the current year.
        If X_Anno_Use < X_Anno Then
            X_Anno_Use = X_Anno
        End If

        Call Carica_Dati_File()

        Call Leggo_File_Dbgen()
        ' A failed download stops the check: the message replaces the text and the form heads for
        ' the automatic close with Exit enabled.
        If Me.X_Error = True Then
            rtb_Text.Text = "Impossibile Leggere il File D'aggiornamento Db Gen " & System.Environment.NewLine
            rtb_Text.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(34 + X_Lang_V))))
            Call Allinea()
            Call Impost_Close()
            tim_Rit.Enabled = True
            btn_End.Enabled = True
            Exit Sub
        End If

        Call Leggo_File_Dblog()
        If Me.X_Error = True Then
            ' This replaces the text Leggo_File_Dblog wrote when it failed.
            rtb_Text.Text = "Impossibile Leggere il File D'aggiornamento Db Log" & System.Environment.NewLine
            rtb_Text.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(34 + X_Lang_V))))
            Call Allinea()
            Call Impost_Close()
            tim_Rit.Enabled = True
            btn_End.Enabled = True
            Exit Sub
        End If

        ' Record layout, read by position: field 0 is the latest update number, field 1 the year,
        ' field 5 the file-name prefix and field 7 a type. A line with fewer than eight fields
        ' throws IndexOutOfRangeException here, and nothing in this method catches it.
        X_Agg_Value_D = Split(X_Agg_Str(0), ">")
        X_Lett_D = UBound(X_Agg_Value_D)
        X_File_Agg_D = X_Agg_Value_D(5)
        X_Agg_Tipe_D = X_Agg_Value_D(7)

        X_Agg_Value_L = Split(X_Agg_Str(1), ">")
        X_Lett_L = UBound(X_Agg_Value_L)
        X_File_Agg_L = X_Agg_Value_L(5)
        X_Agg_Tipe_L = X_Agg_Value_L(7)

        ' The comparison is numeric, so "0003" against "5" finds updates available and counts 5 -
        ' 3 = 2.
        If CInt(X_Agg_D(0)) < CInt(X_Agg_Value_D(0)) Then
            X_Num_Agg_D = CInt(X_Agg_Value_D(0))
            X_Aggiorn_D = CInt(X_Agg_Value_D(0)) - CInt(X_Agg_D(0))
            X_Ciclo_D = CInt(X_Agg_D(0))
            X_Agg_Disp_D = True
        Else
            X_Agg_Disp_D = False
            X_Ciclo_D = 0
        End If

        If CInt(X_Agg_L(0)) < CInt(X_Agg_Value_L(0)) Then
            X_Num_Agg_L = CInt(X_Agg_Value_L(0))
            X_Aggiorn_L = CInt(X_Agg_Value_L(0)) - CInt(X_Agg_L(0))
            X_Ciclo_L = CInt(X_Agg_L(0))
            X_Agg_Disp_L = True
        Else
            X_Agg_Disp_L = False
            X_Ciclo_L = 0
        End If

        If X_Agg_Disp_D = True Then
            rtb_Text.SelectionAlignment = HorizontalAlignment.Center
            rtb_Text.Text = "Esistono Degli Aggiornamenti Obbligatori Per il Db Generale" & System.Environment.NewLine
            rtb_Text.AppendText("Numero Aggiornamenti Disponibili =" & Str(X_Aggiorn_D) & System.Environment.NewLine)
            rtb_Text.AppendText("Premi Esegui" & System.Environment.NewLine)
            Call Allinea()
            ' Pending general-database updates leave Exit disabled, so the only way on is Esegui.
            ' Pending log updates leave Exit enabled.
            btn_End.Enabled = False
        Else
            rtb_Text.SelectionAlignment = HorizontalAlignment.Center
            rtb_Text.Text = "Non Esistono Aggiornamenti Per il Database Generale" & System.Environment.NewLine
            Call Allinea()
        End If

        If X_Agg_Disp_L = True Then
            rtb_Text_L.SelectionAlignment = HorizontalAlignment.Center
            rtb_Text_L.Text = "Esistono Degli Aggiornamenti Per il Database dei Log" & System.Environment.NewLine
            rtb_Text_L.AppendText("Numero Aggiornamenti Disponibili =" & Str(X_Aggiorn_L) & System.Environment.NewLine)
            rtb_Text_L.AppendText("Premi Esegui" & System.Environment.NewLine)
            Call Allinea()
        Else
            rtb_Text_L.Text = "Non Esistono Aggiornamenti Per il Database dei Log" & System.Environment.NewLine
            rtb_Text_L.SelectionAlignment = HorizontalAlignment.Center
            Call Allinea()
        End If

        ' With nothing to do on either side, the form counts down and closes by itself.
        If X_Agg_Disp_D = False And X_Agg_Disp_L = False Then
            Call Impost_Close()
        End If

    End Sub
    Private Sub Impost_Close()
        ' Shows the bar full, at 10 of 10, so that tim_Close_Tick can count it down in step with
        ' the seconds.
        prb_Agg.Maximum = 10
        prb_Agg.Value = 10
        prb_Agg.Visible = True
        tim_Rit.Enabled = True
    End Sub
    Private Sub Leggo_File_Dbgen()
        ' The flag is reset on entry, so only a failure of this download is reported to
        ' Controllo_Aggiorn.
        Me.X_Error = False
        Dim streamReader As StreamReader
        Dim stream As Stream
        Dim url As String = X_Web_Addr(18)
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            Dim response As WebResponse = request.GetResponse
            stream = response.GetResponseStream()
            streamReader = New StreamReader(stream)
            ' Only the first line of the response is kept. Any exception, such as a network error,
            ' a bad address or an HTTP error status, sets X_Error instead of being raised.
            X_Agg_Str(0) = streamReader.ReadLine
            response.Close()
        Catch ex As Exception
            Me.X_Error = True
        End Try
    End Sub
    Private Sub Leggo_File_Dblog()
        Me.X_Error = False
        Dim streamReader As StreamReader
        Dim stream As Stream
        Dim url As String = X_Web_Addr(19)
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            Dim response As WebResponse = request.GetResponse
            stream = response.GetResponseStream()
            streamReader = New StreamReader(stream)
            ' Same one-line read as Leggo_File_Dbgen, but from address slot 19. This one also
            ' writes its own message on failure.
            X_Agg_Str(1) = streamReader.ReadLine
            response.Close()
        Catch ex As Exception
            rtb_Text.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(54 + X_Lang_V))) & System.Environment.NewLine
            rtb_Text.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(34 + X_Lang_V))))
            Me.X_Error = True
            Call Allinea()
        End Try
    End Sub
    Private Sub Allinea()
        ' SelectAll is needed because SelectionAlignment only affects the selected text. Without
        ' it, only the last paragraph would be centred.
        rtb_Text.SelectAll()
        rtb_Text.SelectionAlignment = HorizontalAlignment.Center
        rtb_Text.ScrollToCaret()
        rtb_Text_L.SelectAll()
        rtb_Text_L.SelectionAlignment = HorizontalAlignment.Center
        rtb_Text_L.ScrollToCaret()
    End Sub
    Private Sub Carica_Dati_File()

        ' Each query reads every column of the matching AGG_STATUS row into X_Agg_D or X_Agg_L. If
        ' several rows match, the last one read wins. If none match, the arrays keep their
        ' previous contents.
        Call Data_Time()

        Dim myreader As SqlCeDataReader
        Dim myreader1 As SqlCeDataReader
        Dim Conta As Integer = 0
        Dim Conta1 As Integer = 0

        Call Crea_sSQL(1)
        X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myreader = X_Cmd.ExecuteReader
        Do While myreader.Read
            X_Agg_D(0) = myreader.Item("AGG_NUM_D").ToString()
            X_Agg_D(1) = myreader.Item("DAT_AGG_COD").ToString()
            X_Agg_D(2) = myreader.Item("AGG_YEAR").ToString()
            X_Agg_D(3) = myreader.Item("AGG_CONT").ToString()
            X_Agg_D(4) = myreader.Item("CONTEST_TIPO").ToString()
            X_Agg_D(5) = myreader.Item("TIPO_AGG").ToString()
            X_Agg_D(6) = myreader.Item("FILE_AGG").ToString()
            ' Slot 0 of X_File_Legge_Agg belongs to the general database, and slot 1 to the log
            ' database.
            X_File_Legge_Agg(0) = myreader.Item("FILE_NAM_AGG").ToString()
        Loop
        myreader.Close()
        ' The connection is closed after each read, so the next Crea_sSQL query reopens it through
        ' the State check.
        X_Con_Dbg.Close()

        Call Crea_sSQL(2)
        X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myreader1 = X_Cmd.ExecuteReader
        Do While myreader1.Read
            X_Agg_L(0) = myreader1.Item("AGG_NUM_L").ToString()
            X_Agg_L(1) = myreader1.Item("DAT_AGG_COD").ToString()
            X_Agg_L(2) = myreader1.Item("AGG_YEAR").ToString()
            X_Agg_L(3) = myreader1.Item("AGG_CONT").ToString()
            X_Agg_L(4) = myreader1.Item("CONTEST_TIPO").ToString()
            X_Agg_L(5) = myreader1.Item("TIPO_AGG").ToString()
            X_Agg_L(6) = myreader1.Item("FILE_AGG").ToString()
            X_File_Legge_Agg(1) = myreader1.Item("FILE_NAM_AGG").ToString()
        Loop
        myreader1.Close()
        X_Con_Dbg.Close()
    End Sub
    Private Sub Carica_Aggiorn(ByVal X_Sc As Integer, ByVal X_Num As Integer)
        Dim X_Val_Num As Integer
        Dim X_Val_Num_D As Integer
        Dim X_Val_Num_L As Integer
        Dim X_File_Agg As String
        Dim X_Agg_Es As String
        Dim Aggregator_D() As String
        Dim Aggregator_L() As String

        ' With no connection, it shows a message and starts tim_Close directly. This skips the
        ' tim_Rit delay, and the file is not applied.
        If X_Internet = True Then
            Call Data_Time()
        Else
            rtb_Text.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_V)))
            btn_End.Enabled = True
            tim_Close.Enabled = True
            Exit Sub
        End If

        X_File_Agg = ""
        Select Case X_Sc
            Case 0
                X_Val_Num_D = CInt(X_Num)
                ' Builds prefix_NN_year.dat with at least two digits. For example, 4 gives prefix
                ' "_04_" year ".dat" and 12 gives "_12_". The year is X_Anno, not X_Anno_Use.
                If X_Val_Num_D < 10 Then
                    X_File_Agg = Me.X_File_Agg_D & "_0" & Trim(Str(X_Val_Num_D)) & "_" & Trim(Str(X_Anno)) & ".dat"
                    Me.X_Agg_Es = X_File_Agg
                End If

                If X_Val_Num_D > 9 Then
                    X_File_Agg = Me.X_File_Agg_D & "_" & Trim(Str(X_Val_Num_D)) & "_" & Trim(Str(X_Anno)) & ".dat"
                    Me.X_Agg_Es = X_File_Agg
                End If

                ' Applies the file at once. Any exception from the download or from SQL reaches
                ' the Try in btn_Conf_Click.
                Call Aggiorna_Tabelle(0, X_File_Agg)
                X_File_Agg = ""

            Case 1
                X_Val_Num_L = CInt(X_Num)
                X_File_Agg = Me.X_File_Agg_L

                If X_Val_Num_L < 10 Then
                    X_File_Agg = X_File_Agg & "_0" & Trim(Str(X_Val_Num_L)) & "_" & Trim(Str(X_Anno)) & ".dat"
                    Me.X_Agg_Es = X_File_Agg
                End If

                If X_Val_Num_L > 9 Then
                    X_File_Agg = Me.X_File_Agg_L & "_" & Trim(Str(X_Val_Num_L)) & "_" & Trim(Str(X_Anno)) & ".dat"
                    Me.X_Agg_Es = X_File_Agg
                End If

                ' Same name scheme with the log prefix. The file is applied by the log branch of
                ' Aggiorna_Tabelle.
                Call Aggiorna_Tabelle(1, X_File_Agg)
                X_File_Agg = ""

        End Select

    End Sub
    Private Sub Aggiorna_Tabelle(ByVal X_Sc As Integer, ByVal X_St As String)

        Dim X_Riga As String
        Dim X_Riga_Dett() As String
        Dim X_Lung_Riga As Integer
        Dim X_Cond As String = ""
        Dim X_Agg As String
        Dim X_Str_Ins_D As String
        Dim X_Str_Ins_L As String
        Dim X_Str_Del_D As String
        Dim X_Str_Del_L As String

        ' Downloads one update file and runs its lines as SQL. Case 0 applies it to the general
        ' database. Case 1 applies it to the log database, apart from its END_FI lines.
        X_Agg = X_St
        ReDim X_Riga_Dett(1)

        Select Case X_Sc
            Case 0
                rtb_Text.SelectionAlignment = HorizontalAlignment.Center
                rtb_Text.AppendText(Me.X_Agg_Es & "  In Esecuzione" & vbLf)
                ' DoEvents lets the form repaint the "In Esecuzione" line before the blocking
                ' download starts.
                System.Windows.Forms.Application.DoEvents()

                X_Cond = X_Web_Addr(14) & X_Agg
                Dim X_Get_D As HttpWebRequest = HttpWebRequest.Create(X_Cond)
                Using X_Response_D As HttpWebResponse = X_Get_D.GetResponse()
                Dim X_Get_Strm_D As StreamReader = New StreamReader(X_Response_D.GetResponseStream())
                ' The first line is read before the loop and then overwritten without being used.
                ' Only the second and later lines can produce statements.
                X_Riga = X_Get_Strm_D.ReadLine
                X_Str_Ins_D = ""
                Do While X_Riga IsNot Nothing
                    X_Riga = X_Get_Strm_D.ReadLine
                    If X_Riga Is Nothing Then Exit Do
                    If X_Riga IsNot Nothing Then
                        ' Each line is split on "<" and every field is trimmed. Field 0 is a tag
                        ' and field 1 is the text. A line with no "<" gives a single field, which
                        ' matches no tag and so runs nothing.
                        X_Riga_Dett = Split(X_Riga, "<")
                        Dim X_Ubound As Integer = UBound(X_Riga_Dett)
                        For A As Integer = 0 To X_Ubound Step 1
                            X_Riga_Dett(A) = Trim(X_Riga_Dett(A))
                        Next
                    End If

                    ' INS_01 and DEL_01 put a template prefix before the line text, and NO_STR
                    ' runs the text as it stands. An unknown tag or END_AG leaves the statement
                    ' empty, because it was cleared after the previous execution.
                    Select Case X_Riga_Dett(0)
                        Case = "INS_01"
                            X_Str_Ins_D = X_Str_Init_DbG(1) & X_Riga_Dett(1)
                        Case = "DEL_01"
                            X_Str_Ins_D = X_Str_Init_DbG(2) & X_Riga_Dett(1)
                        Case = "NO_STR"
                            X_Str_Ins_D = X_Riga_Dett(1)
                        Case = "END_AG"
                            X_Str_Ins_D = ""
                    End Select

                    ' Statements run one at a time in file order, each as soon as it is read. A
                    ' failure leaves the earlier statements applied.
                    If Len(X_Str_Ins_D) > 0 Then
                        X_Cmd = New SqlCeCommand(X_Str_Ins_D, X_Con_Dbg)
                        If X_Con_Dbg.State = ConnectionState.Closed Then
                            X_Con_Dbg.Open()
                        End If
                        X_Cmd.ExecuteNonQuery()
                        X_Str_Ins_D = ""
                    End If
                Loop
                System.Windows.Forms.Application.DoEvents()
                End Using
                ' Written only after the whole file ran without an exception.
                Call Allinea_Aggiorn(1)
                rtb_Text.SelectionAlignment = HorizontalAlignment.Center
                rtb_Text.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(61 + X_Lang_V))) & vbLf)
                rtb_Text.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(60 + X_Lang_V))) & vbLf)
                rtb_Text.AppendText(Me.X_Agg_Es & "  Eseguito" & vbLf)
                System.Windows.Forms.Application.DoEvents()

            Case 1
                rtb_Text_L.SelectionAlignment = HorizontalAlignment.Center
                rtb_Text_L.AppendText(Me.X_Agg_Es & "  In Esecuzione" & vbLf)
                System.Windows.Forms.Application.DoEvents()

                ' Log files come from address slot 2, while general files come from slot 14.
                X_Cond = X_Web_Addr(2) & X_Agg
                Dim X_Get_L As HttpWebRequest = HttpWebRequest.Create(X_Cond)
                Using X_Response_L As HttpWebResponse = X_Get_L.GetResponse()
                Dim X_Get_Strm_L As StreamReader = New StreamReader(X_Response_L.GetResponseStream())
                X_Riga = X_Get_Strm_L.ReadLine
                X_Str_Ins_L = ""
                Do While X_Riga IsNot Nothing
                    X_Riga = X_Get_Strm_L.ReadLine
                    If X_Riga Is Nothing Then Exit Do
                    If X_Riga IsNot Nothing Then
                        X_Riga_Dett = Split(X_Riga, "<")
                        Dim X_Ubound As Integer = UBound(X_Riga_Dett)
                        For A As Integer = 0 To X_Ubound Step 1
                            X_Riga_Dett(A) = Trim(X_Riga_Dett(A))
                        Next
                    End If
                    Select Case X_Riga_Dett(0)
                        Case = "INS_02"
                            X_Str_Ins_L = X_Str_Init_DbL(1) & X_Riga_Dett(1)
                        Case = "DEL_02"
                            X_Str_Ins_L = X_Str_Init_DbL(2) & X_Riga_Dett(1)
                        Case = "NO_STR"
                            X_Str_Ins_L = X_Riga_Dett(1)
                        ' END_FI is executed at once on the Db_Gen connection. It also clears the
                        ' text, so the later block does not run it again on the log database.
                        Case = "END_FI"
                            X_Str_Ins_L = X_Riga_Dett(1)
                            X_Cmd = New SqlCeCommand(X_Str_Ins_L, X_Con_Dbg)
                            If X_Con_Dbg.State = ConnectionState.Closed Then
                                X_Con_Dbg.Open()
                            End If
                            X_Cmd.ExecuteNonQuery()
                            X_Str_Ins_L = ""
                        Case = "END_AG"
                            X_Str_Ins_L = ""
                    End Select

                    ' Every other non-empty statement in a log file runs against Ita_db.
                    If Len(X_Str_Ins_L) > 0 Then
                        X_Cmd = New SqlCeCommand(X_Str_Ins_L, X_Con_Ita)
                        If X_Con_Ita.State = ConnectionState.Closed Then
                            X_Con_Ita.Open()
                        End If
                        X_Cmd.ExecuteNonQuery()
                        X_Str_Ins_L = ""
                    End If

                Loop
                System.Windows.Forms.Application.DoEvents()
                End Using
                Call Allinea_Aggiorn(2)
                rtb_Text_L.SelectionAlignment = HorizontalAlignment.Center
                rtb_Text_L.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(61 + X_Lang_V))) & vbLf)
                rtb_Text_L.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(60 + X_Lang_V))) & vbLf)
                rtb_Text_L.AppendText(Me.X_Agg_Es & "  Eseguito" & vbLf)
                System.Windows.Forms.Application.DoEvents()
        End Select

    End Sub
    ''' <summary>
    ''' The status row is written only while the matching availability flag is set, and the flag is
    ''' then cleared. Within one run the row is therefore written once, after the first file is
    ''' applied. It records X_Num_Agg_D or X_Num_Agg_L, the newest number the server reported.
    ''' </summary>
    Private Sub Allinea_Aggiorn(ByVal X_Sc As Integer)
        Dim Conta As Boolean
        Select Case X_Sc
            Case 1
                If X_Agg_Disp_D = True Then
                    Call Crea_sSQL(3)
                    X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
                    ' Concatenating with "" turns Nothing into an empty string, so AddWithValue
                    ' always gets a string value.
                    X_Cmd.Parameters.AddWithValue("@DAT_AGG_COD", "" & X_Date_Cod)
                    X_Cmd.Parameters.AddWithValue("@FILE_AGG", "" & X_Agg_Value_D(5))
                    If X_Con_Dbg.State = ConnectionState.Closed Then
                        X_Con_Dbg.Open()
                    End If
                    X_Cmd.ExecuteNonQuery()
                    X_Agg_Disp_D = False
                End If

            Case 2
                If X_Agg_Disp_L = True Then
                    Call Crea_sSQL(6)
                    X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@FILE_AGG", "" & X_Agg_Value_L(5))
                    If X_Con_Dbg.State = ConnectionState.Closed Then
                        X_Con_Dbg.Open()
                    End If
                    X_Cmd.ExecuteNonQuery()
                    X_Agg_Disp_L = False
                End If
        End Select
    End Sub
    ''' <summary>
    ''' For the general database, this replaces the stored insert template with one built from the
    ''' DIR_GEN columns. Insert lines then only have to carry the values.
    ''' </summary>
    Private Sub Carica_Stringhe(ByVal X_Sc As Integer)

        Dim myreader As SqlCeDataReader
        Dim myreader1 As SqlCeDataReader
        Dim X_Key As String = ""
        Dim X_Conta As Integer = 0
        Dim X_Str As String
        Dim X_Lung As Integer
        Dim X_str_dati(60) As String
        Dim X_tipo_dati(60) As String

        ' Loads both stored templates first. Case 1 then overwrites only the insert template, and
        ' the stored delete template stays.
        Call Carica_Stringhe_old(X_Sc)
        Select Case X_Sc
            Case 1
                ' Columns of type int are left out of the column list, so the values in each
                ' INS_01 line must match the remaining columns in the order the schema query
                ' returns them.
                X_Key = "SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'DIR_GEN' AND DATA_TYPE <> 'int'"
                X_String_Db = "INSERT INTO DIR_GEN ("
                X_Cmd = New SqlCeCommand(X_Key, X_Con_Dbg)
                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If

                myreader = X_Cmd.ExecuteReader
                Do While myreader.Read()
                    X_str_dati(0) = myreader.Item("COLUMN_NAME").ToString
                    ' X_tipo_dati has 61 slots, so more than 61 non-int columns throws
                    ' IndexOutOfRangeException.
                    X_tipo_dati(X_Conta) = myreader.Item("DATA_TYPE").ToString
                    X_String_Db &= X_str_dati(0) & ","
                    X_Conta = X_Conta + 1
                Loop
                myreader.Close()
                X_Lung = Len(X_String_Db)
                ' Drops the trailing comma. For example, columns A and B give "INSERT INTO DIR_GEN
                ' (A,B," and then "INSERT INTO DIR_GEN (A,B) VALUES (". The update line supplies
                ' the values and the closing parenthesis.
                X_String_Db = X_String_Db.Substring(0, X_Lung - 1)
                X_String_Db &= ") VALUES ("
                X_Con_Dbg.Close()

            Case 2

        End Select

        ' This runs for every selector, so case 2 also stores whatever X_String_Db holds at this
        ' point in X_Str_Init_DbG(1).
        X_Str_Init_DbG(1) = X_String_Db

    End Sub
    Private Sub Carica_Stringhe_old(ByVal X_Sc As Integer)
        Dim myreader As SqlCeDataReader
        Dim myreader1 As SqlCeDataReader
        Select Case X_Sc
            Case 1
                ' Index 1 reads the insert template and index 2 the delete template. If several
                ' rows share an action, the last one read is stored. If none match, the slot keeps
                ' its previous value.
                For index As Integer = 1 To 2
                    Select Case index
                        Case 1
                            X_String_Act = "INS_01"
                        Case 2
                            X_String_Act = "DEL_01"
                    End Select
                    Call Crea_sSQL(5)
                    X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@ACTION", "" & X_String_Act)
                    If X_Con_Dbg.State = ConnectionState.Closed Then
                        X_Con_Dbg.Open()
                    End If
                    ' The connection stays open after these reads. The State checks in later
                    ' methods account for that.
                    myreader = X_Cmd.ExecuteReader
                    Do While myreader.Read
                        X_Str_Init_DbG(index) = myreader.Item("STRING_DATA").ToString()
                    Loop
                    myreader.Close()
                Next

            Case 2
                For index As Integer = 1 To 2
                    Select Case index
                        Case 1
                            X_String_Act = "INS_02"
                        Case 2
                            X_String_Act = "DEL_02"
                    End Select
                    Call Crea_sSQL(5)
                    X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@ACTION", "" & X_String_Act)
                    If X_Con_Dbg.State = ConnectionState.Closed Then
                        X_Con_Dbg.Open()
                    End If
                    myreader1 = X_Cmd.ExecuteReader
                    Do While myreader1.Read
                        X_Str_Init_DbL(index) = myreader1.Item("STRING_DATA").ToString()
                    Loop
                    myreader1.Close()
                Next
        End Select
    End Sub
    Private Sub rtb_Text_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtb_Text.TextChanged
        ' Moving the caret to the end and scrolling keeps the newest appended line in view while
        ' updates run.
        Dim Lung As Integer = rtb_Text.TextLength
        rtb_Text.SelectionStart = Lung
        rtb_Text.ScrollToCaret()
    End Sub
    Private Sub rtb_Text_L_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtb_Text_L.TextChanged
        Dim Lung As Integer = rtb_Text_L.TextLength
        rtb_Text_L.SelectionStart = Lung
        rtb_Text_L.ScrollToCaret()
    End Sub
End Class
