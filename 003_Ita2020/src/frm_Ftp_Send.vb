' Uploads the current contest log to the contest manager's server. On load it restores its saved
' position and checks connectivity. It then reads the FTP settings and the active log's row from
' the local SQL Server Compact database, counts the log's valid QSOs, and uses SEND_LOG and
' NUM_SEND to decide whether this is a first send, a resend or a refused one. A send button
' uploads the log file with WebClient, marks the ELENCO_LOG row as sent with the new send number,
' and starts a countdown that closes the form. Most state lives in form fields that one step fills
' and the next reads, with X_Error as the flag each step leaves for its caller; key filters on the
' email and comment boxes share X_Last_chr to block repeated punctuation.
#Region "Option and Imports"
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
#End Region
Public Class frm_Ftp_Send
#Region "Dichiarazione"
    ''' <summary>
    ''' Win32 binding to the kernel32 function AllocConsole, which attaches a new console window to
    ''' the process and returns False if one is already attached.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)> _
    Private Shared Function AllocConsole() As Boolean
    End Function
    ' DbGen
    Dim X_Con_Dbg As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection used by every query in this form. Each method opens it only if it is closed and
    ''' then leaves it open; FormClosed closes it after Salva_Pos has written the position.
    ''' </summary>
    Dim X_Con_Ita As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Error flag left by Controllo_Log, Assegna_Dati and Invio_Ftp. Callers read it right after
    ''' the call. Controllo_Log clears it itself, and Load and btn_Send_Click clear it before their
    ''' checks.
    ''' </summary>
    Dim X_Error As Boolean ' = True errore
    ''' <summary>
    ''' Which load check failed: 1 when the log has no valid QSO (Controllo_Log), 2 when no usable
    ''' ELENCO_LOG row was found and LOG_NUM stayed 0 (Assegna_Dati).
    ''' </summary>
    Dim X_Er_Num As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used both by the read (Crea_sSQL case 10) and by the
    ''' update (case 11) of the saved position.
    ''' </summary>
    Dim X_Form_Num As Integer = 42
    ''' <summary>
    ''' Set only by btn_Uscit_Click. While it is False, FormClosing cancels any close started by the
    ''' user, so the exit button, F2 and the countdown are the ways out.
    ''' </summary>
    Dim X_Esci As Boolean

    ''' <summary>
    ''' Kept in step with Location by LocationChanged; Salva_Pos writes these two values to POS_FORM
    ''' at close.
    ''' </summary>
    Dim X_Pos_Form_X As Integer 'Pos X forma finale proveniente dalla pos attuale
    Dim X_Pos_Form_Y As Integer 'Pos Y forma finale proveniente dalla pos attuale
    ''' <summary>
    ''' Loaded from POS_FORM by Legge_Pos and applied to Location; LocationChanged then overwrites
    ''' them with the live position.
    ''' </summary>
    Dim X_Form_Pos_X As Integer ' Premre Indietro
    Dim X_Form_Pos_Y As Integer ' Premere Indietro

    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet

    ''' <summary>
    ''' One slot per Crea_sSQL case number (0 to 12). Each method builds its slot just before
    ''' creating its command, so a slot holds whatever was last built into it.
    ''' </summary>
    Dim sSQL(12) As String
    Dim X_Ele_Uss(5) As String
    Dim X_Ele_Usn(2) As Integer
    Dim X_Tipo_Invio As Integer = 1
    Dim X_Ftp_Server As String
    Dim X_Login_Ftp As String
    Dim X_Pwd_Ftp As String
    Dim X_Per_Ftp As String
    Dim X_Ftp_Var As String
    Dim X_Rec_Num As Integer
    ''' <summary>
    ''' SEND_LOG of the active log row; "Y" makes Controllo_invio treat the send as a resend.
    ''' </summary>
    Dim X_Send_Log As String
    ''' <summary>
    ''' Name of the log (NAME_LOG). Invio_Ftp replaces its slashes with dashes in place and uses it
    ''' as both the remote and the local file name.
    ''' </summary>
    Dim X_Log As String
    Dim X_El_Ftp As String = "Elenco_Naz.txt"
    ''' <summary>
    ''' True while the email box already holds an @; the KeyPress filter uses it to allow a single
    ''' @.
    ''' </summary>
    Dim X_Control_Ema As Boolean
    ''' <summary>
    ''' Last character of the text of whichever box, email or comment, changed most recently. The
    ''' key filters compare each new key with it to block doubled punctuation.
    ''' </summary>
    Dim X_Last_chr As String        'Ultima lettera stampata
    ''' <summary>
    ''' LOG_NUM of the active log. If it is still 0 after Assegna_Dati, no matching row was found,
    ''' and the send is blocked.
    ''' </summary>
    Dim X_Log_Numero As Integer = 0
    Dim X_Log_Id As Integer = 0
    ''' <summary>
    ''' Send number to write on the next successful send, held as the text "1" to "3". Assegna_Dati
    ''' loads it from NUM_SEND and Controllo_invio advances it.
    ''' </summary>
    Dim X_Send_Num As String = "1"
    Dim X_Invio As Integer = 0
#End Region

#Region "Declaration Special"
    Dim X_Dat_Str(50) As String 'Vettore per leggere la data ultimo invio
    ''' <summary>
    ''' Countdown start for the automatic close. tim_Close_Tick decrements it and closes the form at
    ''' 0, and Fine_Invio uses it as the progress bar value against a maximum of 10.
    ''' </summary>
    Dim X_Clos As Integer = 10

#End Region
#Region "Declaration for Print Log"

    ''' <summary>
    ''' True after a failed upload and False after a successful one; both send handlers set it.
    ''' </summary>
    Dim X_Send_Log_Error As Boolean = False
#End Region

#Region "Form"
    ''' <summary>
    ''' Runs once the close has been allowed: it stores the position while X_Con_Ita is still
    ''' usable, then closes both connections.
    ''' </summary>
    Private Sub frm_Ftp_Send_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Ita.Close()
        X_Con_Dbg.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Cancels only user-initiated closes (title-bar button, Alt+F4) while X_Esci is False; closes
    ''' for other reasons, such as a system shutdown, go through.
    ''' </summary>
    Private Sub frm_Ftp_Send_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not X_Esci AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub frm_Ftp_Send_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            '------------------------------------
            ' Funzione di Help Programma F1
            '------------------------------------
            Case Is = e.Control And Keys.F1
                Exit Sub
            Case Is = Keys.F1 And e.Control
                Exit Sub
            Case Is = Keys.F1
                Exit Sub
                '------------------------------------
                ' Funzione F2 Passa a form F02
                '------------------------------------
            Case Is = Keys.F2
                ' F2 is the one listed key with an effect: it goes through btn_Uscit_Click, so
                ' X_Esci is set and the close is not cancelled. Every other case leaves the
                ' handler without acting.
                btn_Uscit_Click(sender, e)
                '------------------------------------
                ' Funzione F3 Passa a form F03 - F04
                '------------------------------------
            Case Is = Keys.F3
                Exit Sub
                '------------------------------------
                ' Funzione F4 Passa a form F04
                '------------------------------------
            Case Is = Keys.F4
                Exit Sub
                '------------------------------------
                ' Funzione F5 Passa a form F05
                '------------------------------------
            Case Is = Keys.F5
                Exit Sub
                '------------------------------------
                ' Funzione F6 Passa a form F06
                '------------------------------------
            Case Is = Keys.F6
                Exit Sub
                '------------------------------------
                ' Funzione F7 Passa a form F07
                '------------------------------------
            Case Is = Keys.F7
                Exit Sub
                '------------------------------------
                ' Funzione F8 Passa a form F08
                '------------------------------------
            Case Is = Keys.F8
                Exit Sub
                '--------------------------------------------------------------
                ' Funzione F9 Passa a RTTY Porte
                '_________________________________________________________________
            Case Is = e.Control And Keys.F9
                Exit Sub
            Case Is = Keys.F9
                Exit Sub
                '------------------------------------
                ' Funzione F10 Passa a FTP
                '------------------------------------
            Case Is = Keys.F10
                Exit Sub
                '------------------------------------
                ' Funzione F11 Passa a RTTY
                '------------------------------------
            Case Is = Keys.F11
                Exit Sub
                '-------------------------------------------------------------------------------
                ' Funzione F12 Salva su DB tutto quello che è stato inserito nelle caselle testo
                '-------------------------------------------------------------------------------
            Case Is = Keys.F12
                Exit Sub
                '------------------------------------
                ' Funzione Esc Torna al Form Prec.
                '------------------------------------
            Case Is = Keys.Escape
                Exit Sub
                '--------------------------------------
                ' Funzione ALT + SHIFT + D Vai a Debug
                '--------------------------------------
            Case Is = e.Alt And e.Shift And Keys.D
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Order matters here: FTP settings and captions are set before the log checks, Controllo_Log
    ''' runs before Assegna_Dati, and Controllo_invio settles the send number before the log steps
    ''' at the end. Any failed check disables btn_Send and leaves the handler early.
    ''' </summary>
    Private Sub frm_Ftp_Send_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Legge_Pos()
        Internet_Test()
        ' Se non trova internet esce
        rtb_Avv_Send.SelectionAlignment = HorizontalAlignment.Center
        ' X_Internet is read right after Internet_Test. When it is False the form stays open with
        ' only the warning shown and btn_Send disabled.
        If X_Internet = False Then
            rtb_Avv_Send.ForeColor = Color.Red
            rtb_Avv_Send.Font = New Font("Arial", 12, FontStyle.Bold)
            rtb_Avv_Send.Text = "Collegamento Internet Mancante o non funzionante" & vbLf
            rtb_Avv_Send.AppendText("Impossibile Proseguire")
            Allinea()
            btn_Send.Enabled = False
            pic_1.Image = My.Resources.Resources.No_Int_01
        Else
            '----------------------------------------------------------------------------------------
            ' Trova internet, esegue tutte le operazioni
            '----------------------------------------------------------------------------------------
            pic_1.Image = My.Resources.Resources.Ok_Int_01
            ' Replaced by NAME_LOG once Assegna_Dati finds the active log row.
            lbl_Log_Use.Text = X_Log_Name_Use
            '--------------------------------------
            ' Carica percorsi da db
            '--------------------------------------
            Carica_Percorsi()
            '--------------------------------------
            ' Assegna stringhe di testo
            '--------------------------------------
            Assegna_Stringhe()
            '----------------------------------
            ' Assegna Immagini
            '----------------------------------
            Assegna_Img()
            Allinea()
            ' Cleared here so that only the two checks below decide whether sending is allowed.
            X_Er_Num = 0
            X_Error = False
            '------------------------------------------------
            ' Log Pulito senza Qso nessuno errore n.1
            '------------------------------------------------
            Controllo_Log()
            If X_Error = True Then
                ' X_Er_Num is 1 when Controllo_Log found no valid QSO; this text, split with vbCr,
                ' replaces the one Controllo_Log wrote.
                If X_Er_Num = 1 Then
                    rtb_Avv_Send.Text = "Log Vuoto" & vbCr & "il Log non può essere Inviato al Contest Manager"
                    Allinea()
                End If
                If X_Er_Num = 2 Then
                    rtb_Avv_Send.Text = "Il Log di Test non può essere Inviato al Contest Manager"
                    Allinea()
                End If
                btn_Send.Enabled = False
                Exit Sub
            End If
            '----------------------------------------------------------------------------------------
            ' C'è il Log quindi assegna dati
            '----------------------------------------------------------------------------------------
            Assegna_Dati()
            ' Assegna_Dati sets X_Error when no ELENCO_LOG row matched and LOG_NUM stayed 0, so
            ' there is no log to send.
            If X_Error = True Then
                rtb_Avv_Send.Text = "Il Log di Test non può essere Inviato al Contest Manager"
                Allinea()
                btn_Send.Enabled = False
                Exit Sub
            End If
            '-----------------------------------------------------------------------
            ' Legge il Log in Uso
            '-----------------------------------------------------------------------
            frm_Main.Legge_Log_Uso()
            ' Overwrites the SCORE value that Assegna_Dati put in lbl_Sco with X_Score. Str$ adds
            ' a leading space for positive numbers and Trim$ removes it: 1250 gives " 1250", then
            ' "1250".
            lbl_Sco.Text = Trim$(Str$(X_Score))

            '----------------------------------------------------------------------------------------------
            ' Inizio Test Data Invio al Contest Manager
            '----------------------------------------------------------------------------------------------
            '   Controllo se Ultimo Invio
            '----------------------------------------------------------------------------------------------
            Controllo_invio()
            ' Shows the number after Controllo_invio has advanced it, that is the number this send
            ' will record, e.g. "2" for a log already sent once.
            lbl_Send_Num.Text = X_Send_Num
            '--------------------------------------------------------
            ' Passo alla stesura del Log in Formo APX
            '--------------------------------------------------------
            Legge_Intest_Log()
            ' Reached only when the connection test, the QSO count and the log row check have all
            ' passed.
            Scrive_Intest_Log(1)
            Scrive_Corpo_Log()
            txt_Ema.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies the new location into both pairs so the position saved at close and the restore pair
    ''' agree. It also fires when Legge_Pos sets Location.
    ''' </summary>
    Private Sub frm_Ftp_Send_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
    End Sub

    Private Sub frm_Ftp_Send_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' X_Color selects the gradient background; without it the form keeps its normal
        ' background.
        If X_Color Then

            Dim X_Color_1 As Color
            Dim X_Color_2 As Color
            X_Color_1 = Color.Orange
            X_Color_2 = Color.Yellow

            ' The gradient runs vertically, orange at the top to yellow at the bottom edge, over
            ' the full form height.
            Using LGB As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Color_1, X_Color_2)

                e.Graphics.FillRectangle(LGB, 0, 0, Me.Width, Me.Height)
            End Using
        End If

    End Sub

    Private Sub frm_Ftp_Send_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so the gradient is stretched to the new height instead of leaving stale
        ' bands.
        Me.Invalidate()
    End Sub
#End Region

#Region "Button"

    Private Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click
        ' Must be set before Close so that FormClosing lets a user-initiated close through; F2 and
        ' the countdown reuse this handler for that reason.
        X_Esci = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resend path, made visible by Controllo_invio when SEND_LOG is "Y". Unlike btn_Send_Click it
    ''' does not clear X_Error before starting, and on upload failure it clears X_Error itself and
    ''' disables both send buttons.
    ''' </summary>
    Private Sub btn_Send_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Send_R.Click
        btn_Send_R.Enabled = False
        btn_Uscit.Enabled = False
        ' The value starts at 1 so the tim_Pgb cycle of 1 to 100 begins at once, and the maximum
        ' of 101 keeps that cycle below the end of the bar.
        pgb_Stat.Maximum = 101
        pgb_Stat.Value = 1
        pgb_Stat.Visible = True
        tim_Pgb.Enabled = True
        Scrive_Comment()
        Scrive_New_Ema()
        '----------------------------------------------------
        ' Se non trova il Log, Esce
        '----------------------------------------------------
        If X_Error = True Then
            tim_Pgb.Enabled = False
            rtb_Avv_Send.Text = "Impossibile inviare il Log in modo Automatico" & vbLf
            rtb_Avv_Send.AppendText("È possibile inviare il Log allegato a una Email al Contest Manager" & vbLf)
            ' X_Emai_Addr(3) is the address shown here for sending by email, whereas the
            ' first-send message in Controllo_invio shows X_Emai_Addr(1).
            rtb_Avv_Send.AppendText("Email: " & X_Emai_Addr(3))
            btn_Uscit.Enabled = True
            pgb_Stat.Visible = False
            Exit Sub
        End If
        '-----------------------------------------------------
        ' Passo al Log Send Num
        '-----------------------------------------------------
        Invio_Ftp()

        ' ELENCO_LOG is updated only after a successful upload, so a failed attempt does not raise
        ' NUM_SEND.
        If X_Error = False Then
            X_Send_Log_Error = False
            Aggiorna_Elenco_Log()

        Else
            X_Send_Log_Error = True
            tim_Pgb.Enabled = False
            rtb_Avv_Send.Text = "ERRORE - Impossibile inviare il Log In modo Automatico" & vbLf
            rtb_Avv_Send.AppendText("Premi Ctrl + F9 Per andare nell'invio Manuale Oppure" & vbLf)
            rtb_Avv_Send.AppendText("È possibile inviare il Log allegato a una Email al Contest Manager" & vbLf)
            rtb_Avv_Send.AppendText("Email: " & X_Emai_Addr(3))
            btn_Uscit.Enabled = True
            btn_Send.Enabled = False
            btn_Send_R.Enabled = False
            pgb_Stat.Visible = False
            ' Cleared so a later check starts clean. Both send buttons are disabled above and
            ' nothing here re-enables them, so no further attempt can be made from this form
            ' instance.
            X_Error = False
            Exit Sub
        End If
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        ' Visualizzazione Finale
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        Fine_Invio()
    End Sub

    Private Sub btn_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Send.Click
        ' Disabled first so that a second click cannot start another upload while this one runs.
        btn_Send.Enabled = False
        ' Cleared so that only failures of this attempt are detected.
        X_Error = False
        btn_Uscit.Enabled = False
        pgb_Stat.Maximum = 101
        pgb_Stat.Value = 1
        pgb_Stat.Visible = True
        tim_Pgb.Enabled = True
        Scrive_Comment()
        Scrive_New_Ema()
        '----------------------------------------------------
        ' Se non trova il Log, Esce
        '----------------------------------------------------
        If X_Error = True Then
            tim_Pgb.Enabled = False
            rtb_Avv_Send.Text = "Impossibile inviare il Log in modo Automatico" & vbLf
            rtb_Avv_Send.AppendText("È possibile inviare il Log allegato a una Email al Contest Manager" & vbLf)
            rtb_Avv_Send.AppendText("Email: " & X_Emai_Addr(3))
            btn_Uscit.Enabled = True
            pgb_Stat.Visible = False
            Exit Sub
        End If
        '-----------------------------------------------------
        ' Passo al Log Send Num
        '-----------------------------------------------------
        Invio_Ftp()

        If X_Error = False Then
            X_Send_Log_Error = False
            Aggiorna_Elenco_Log()

        Else
            ' Unlike the resend path, this failure branch leaves X_Error True and does not change
            ' btn_Send_R.
            X_Send_Log_Error = True
            tim_Pgb.Enabled = False
            rtb_Avv_Send.Text = "ERRORE - Impossibile inviare il Log In modo Automatico" & vbLf
            rtb_Avv_Send.AppendText("Premi Ctrl + F9 Per andare nell'invio Manuale Oppure" & vbLf)
            rtb_Avv_Send.AppendText("È possibile inviare il Log allegato a una Email al Contest Manager" & vbLf)
            rtb_Avv_Send.AppendText("Email: " & X_Emai_Addr(3))
            btn_Uscit.Enabled = True
            pgb_Stat.Visible = False
            Exit Sub
        End If
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        ' Visualizzazione Finale
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        Fine_Invio()
    End Sub
#End Region

#Region "Gestione TextBox"

    ''' <summary>
    ''' Sets the flag when the box gets focus with an @ already in it, such as the EMAIL value
    ''' loaded by Assegna_Dati. It never clears the flag; KeyPress recomputes it on every key.
    ''' </summary>
    Private Sub txt_Ema_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Ema.GotFocus
        Dim X As String = txt_Ema.Text

        ' InStr returns the 1-based position or 0; with Option Strict Off the Integer serves as
        ' the condition, and any non-zero value means found.
        If InStr(X, "@") Then
            X_Control_Ema = True
        End If
    End Sub

    ''' <summary>
    ''' Allow-list filter for the email box; a rejected key is replaced with Chr(0). The characters
    ''' _ - . @ cannot start the address, the three separators cannot follow themselves, and a
    ''' second @ is refused. ASCII letters and digits always pass.
    ''' </summary>
    Private Sub txt_Ema_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Ema.KeyPress
        Dim X_Asc As Short = Asc(e.KeyChar)
        ' Controllo presenza @
        If InStr(txt_Ema.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If
        ' ------------------------------------
        ' Esc INVIO
        '------------------------------------
        If X_Asc = Keys.Enter And txt_Ema.TextLength > 0 Then
            X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            btn_Send.Focus()
            Exit Sub
        ElseIf X_Asc = Keys.Enter And txt_Ema.TextLength = 0 Then
            X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ANNULLA BACKSPACE
        '------------------------------------
        If X_Asc = Keys.Back And txt_Ema.TextLength > 0 Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc TRATTINO BASSO
        '------------------------------------
        ' Trattino basso controllo fuori dal testo
        If X_Asc = 95 And txt_Ema.TextLength = 0 Then
            X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        '  Trattino basso controllo nel testo
        If X_Asc = 95 And txt_Ema.TextLength > 0 Then
            ' X_Last_chr is the last character of the text, not the one before the caret: "ab_"
            ' followed by "_" is refused, while "a_b" followed by "_" is accepted.
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0

            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If

        ' ------------------------------------
        ' Esc TRATTINO
        '------------------------------------
        ' TRATTINO Controllo fuori dal testo
        If X_Asc = 45 And txt_Ema.TextLength = 0 Then
            X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' TRATTINO Controllo dentro al testo
        If X_Asc = 45 And txt_Ema.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc PUNTO
        '------------------------------------
        ' PUNTO Controllo fuori dal testo
        If X_Asc = 46 And txt_Ema.TextLength = 0 Then
            X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' PUNTO Controllo dentro al testo
        If X_Asc = 46 And txt_Ema.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc @ 
        '------------------------------------
        ' @ Controllo dentro al testo
        If X_Asc = 64 And txt_Ema.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        If X_Asc = 64 And txt_Ema.TextLength = 0 Then
            X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc Lettere maiuscole
        '------------------------------------
        If (X_Asc > 64 And X_Asc < 91) Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc solo lettere minuscole senza accenti
        '------------------------------------
        If (X_Asc > 96 And X_Asc < 123) Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc numeri
        '------------------------------------
        If (X_Asc > 47 And X_Asc < 58) Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' Any key not matched above, including space and the refused cases that fell through, is
        ' replaced with Chr(0).
        X_Asc = 0
        e.KeyChar = Chr(X_Asc)
    End Sub


    ''' <summary>
    ''' Keeps X_Last_chr on the last character of the address. On an empty box it keeps the previous
    ''' value, unlike rtb_Comment_TextChanged, which clears it.
    ''' </summary>
    Private Sub txt_Ema_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Ema.TextChanged
        Dim X As String
        X = txt_Ema.Text
        ' For "abc", TextLength is 3 and X_Long is 2, the index of "c"; the length check below
        ' keeps Substring from receiving -1 on empty text.
        Dim X_Long As Integer = txt_Ema.TextLength - 1
        If txt_Ema.TextLength > 0 Then
            X_Last_chr = X.Substring(X_Long, 1)
        End If

        ' Raises the one-@ flag as soon as @ is the last character of the text.
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If

    End Sub


    ''' <summary>
    ''' Allow-list filter for the comment box. Letters pass anywhere, and uppercase accented letters
    ''' pass anywhere. The listed punctuation and the lowercase accented letters pass only once
    ''' there is text, and not twice in a row. Everything else, digits included, is replaced with
    ''' Chr(0).
    ''' </summary>
    Private Sub rtb_Comment_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtb_Comment.KeyPress
        Dim X_Asc As Short = Asc(e.KeyChar)
        ' ------------------------------------
        ' Esc ANNULLA BACKSPACE
        '------------------------------------
        If X_Asc = Keys.Back And rtb_Comment.TextLength > 0 Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ENTER
        '------------------------------------
        If X_Asc = Keys.Enter And rtb_Comment.TextLength > 0 Then
        End If
        ' ------------------------------------
        ' Esc SPACE
        '------------------------------------
        If X_Asc = Keys.Space And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc '
        '------------------------------------
        If X_Asc = 39 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ,
        '------------------------------------
        If X_Asc = 44 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc PUNTO
        '------------------------------------
        If X_Asc = 46 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc "
        '------------------------------------
        If X_Asc = 34 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc *
        '------------------------------------
        If X_Asc = 42 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc @
        '------------------------------------
        If X_Asc = 64 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc €
        '------------------------------------
        If X_Asc = 128 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ù Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 249 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc à Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 224 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc è Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 232 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ò Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 242 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ì Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 236 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ç Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 231 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc é Solo se inserita una lettnera
        '------------------------------------
        If X_Asc = 233 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc ( Solo se inserita almeno una lettera
        '------------------------------------
        If X_Asc = 40 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc )
        '------------------------------------
        If X_Asc = 41 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc Lettere maiuscole
        '------------------------------------
        If (X_Asc > 64 And X_Asc < 91) Then
            e.KeyChar = Chr(X_Asc)
            ' X_Invio records that a plain letter has been typed; it is set here and for lowercase
            ' letters, but not for accented ones.
            X_Invio = 1
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc =
        '------------------------------------
        If X_Asc = 61 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If

        ' ------------------------------------
        ' Esc ?
        '------------------------------------
        If X_Asc = 63 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc !
        '------------------------------------
        If X_Asc = 33 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' >
        '------------------------------------
        If X_Asc = 62 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' <
        '------------------------------------
        If X_Asc = 60 And rtb_Comment.TextLength > 0 Then
            If X_Last_chr = Chr(X_Asc) Then X_Asc = 0
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        End If
        ' ------------------------------------
        ' Esc Lettere minuscole
        '------------------------------------
        If (X_Asc > 96 And X_Asc < 123) Then
            e.KeyChar = Chr(X_Asc)
            X_Invio = 1
            Exit Sub
        End If

        ' ------------------------------------
        ' Esc È É 
        '------------------------------------
        If (X_Asc = 200 Or X_Asc = 201) Then
            e.KeyChar = Chr(X_Asc)

            Exit Sub
        End If

        ' ------------------------------------
        ' Esc À Ì 
        '------------------------------------
        If (X_Asc = 192 Or X_Asc = 204) Then
            e.KeyChar = Chr(X_Asc)

            Exit Sub
        End If
        ' ------------------------------------
        ' Esc Ò Ù 
        '------------------------------------
        If (X_Asc = 210 Or X_Asc = 217) Then
            e.KeyChar = Chr(X_Asc)

            Exit Sub
        End If

        X_Asc = 0
        e.KeyChar = Chr(X_Asc)
    End Sub

    ''' <summary>
    ''' Records the last character of the comment, or clears X_Last_chr on an empty box, so the
    ''' first character typed is not compared with a character left over from the email box.
    ''' </summary>
    Private Sub rtb_Comment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtb_Comment.TextChanged
        If rtb_Comment.TextLength > 0 Then
            X_Last_chr = rtb_Comment.Text
            Dim X_Long As Integer = Len(X_Last_chr) - 1
            X_Last_chr = X_Last_chr.Substring(X_Long, 1)
        Else
            X_Last_chr = ""
        End If
    End Sub

#End Region

#Region "SQL"

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                'Ricava il Log in Uso gen_rs_2Uno
                sSQL(0) = "SELECT * FROM ELENCO_LOG  WHERE CALL_LOG = @CALL_USE "
                sSQL(0) = sSQL(0) & "AND LOG_ANNUL = 'N' "
                sSQL(0) = sSQL(0) & "AND LOG_USE = 'Y' "
                sSQL(0) = sSQL(0) & "AND LOG_NUM > 0 "
                sSQL(0) = sSQL(0) & "AND TIPO_CONTEST = 2 "
                sSQL(0) = sSQL(0) & "AND YEAR_LOG = " & X_Anno_Use
            Case 1
                ' Ricava i dati dell opzione contest gen_Rs_Tre
                sSQL(1) = "SELECT * FROM OPTION_PROG"
            Case 2
                ' Trova Numero Qso Originali
                sSQL(2) = "SELECT COUNT (*) AS X_Tot FROM LOG_ITA WHERE CALL_USER = @CALL_USE "
                sSQL(2) = sSQL(2) & "AND COL_ANN = 'N' "
                sSQL(2) = sSQL(2) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(2) = sSQL(2) & "AND ANNO_LOG = " & X_Anno_Use
            Case 3
                'Trova Numero Qso Annullati
                sSQL(3) = "SELECT COUNT (*) AS X_Tot FROM LOG_ITA WHERE CALL_USER = @CALL_USE "
                sSQL(3) = sSQL(3) & "AND COL_ANN = 'Y' "
                sSQL(3) = sSQL(3) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(3) = sSQL(3) & "AND ANNO_LOG = " & X_Anno_Use
            Case 5
                ' aggiorna elenco log con avvenuto invio
                sSQL(5) = "UPDATE ELENCO_LOG SET SEND_LOG = 'Y', "
                ' CInt turns the text counter into a number ("2" becomes 2). This statement is run
                ' only after a successful upload, through Aggiorna_Elenco_Log.
                sSQL(5) = sSQL(5) & "NUM_SEND = " & CInt(X_Send_Num) & " "
                ' The row is chosen by X_Id_Log_Use, not by the call and year filters used in case
                ' 0.
                sSQL(5) = sSQL(5) & "WHERE ID_LOG = " & X_Id_Log_Use
            Case 6
                ' Carica percorsi FTP da DB
                sSQL(6) = "SELECT * FROM DATA_FTP"
            Case 10
                ' Leggi Posiz Form
                'gen_rs_12t
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                'Modifica Pos Form 
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                ' Me.Name is stored in the row as well, so the row records which form it belongs
                ' to.
                sSQL(11) = sSQL(11) & "FORM_NAME = '" & Me.Name & "' "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
        End Select
    End Sub
#End Region

#Region "Data Leggi"

    ''' <summary>
    ''' Reads DATA_FTP. With several rows the last one read wins; with none, the FTP fields keep
    ''' their previous values. Login, password and server are then copied into X_Info_Dat(0) to
    ''' X_Info_Dat(2).
    ''' </summary>
    Public Sub Carica_Percorsi()
        '-----------------------------------------------------------------
        ' Carica percorsi su DB
        '-----------------------------------------------------------------
        Dim CRs As SqlCeDataReader
        Crea_sSQL(6)

        X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        CRs = X_Cmd.ExecuteReader()
        While CRs.Read()
            X_Ftp_Server = CRs("FTP_SITE").ToString
            X_Login_Ftp = CRs("FTP_LOGIN").ToString
            X_Pwd_Ftp = CRs("FTP_PWD").ToString
            X_Per_Ftp = CRs("PERC_FTP").ToString
            X_Ftp_Var = CRs("FTP_VAR").ToString
        End While
        CRs.Close()
        X_Info_Dat(0) = X_Login_Ftp
        X_Info_Dat(1) = X_Pwd_Ftp
        X_Info_Dat(2) = X_Ftp_Server
    End Sub

    ''' <summary>
    ''' Loads the active ELENCO_LOG row (case 0) into the fields and labels used by Controllo_invio
    ''' and Invio_Ftp. X_Log_Numero starts at 0 and only a matching row changes it, so when no row
    ''' matches, X_Error is set with X_Er_Num 2.
    ''' </summary>
    Private Sub Assegna_Dati()
        ' ---------------------------------------------
        ' Log a Norma Regolamento cerca se il Log è in regola  gen_rs_1Uno
        ' ---------------------------------------------
        Dim CRs As SqlCeDataReader

        Crea_sSQL(0)
        X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
        ' When X_Call_Use is Nothing, an empty string is bound in its place.
        X_Cmd.Parameters.AddWithValue("@CALL_USE", If(X_Call_Use, ""))

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        CRs = X_Cmd.ExecuteReader()

        While CRs.Read()
            lbl_Log_Use.Text = CRs("NAME_LOG").ToString
            X_Log = CRs("NAME_LOG").ToString
            X_Send_Log = CRs("SEND_LOG").ToString
            ' Option Strict Off converts the text back to Integer; a non-numeric LOG_NUM would
            ' throw here.
            X_Log_Numero = CRs("LOG_NUM").ToString
            X_Send_Num = CRs("NUM_SEND").ToString
            lbl_Send_Num.Text = CRs("NUM_SEND").ToString
            lbl_Sco.Text = CRs("SCORE").ToString
            X_Email_Use = CRs("EMAIL").ToString
        End While
        CRs.Close()
        ' Pre-fills the email box; when no row was found it shows whatever X_Email_Use already
        ' held.
        txt_Ema.Text = X_Email_Use
        If X_Log_Numero = 0 Then
            X_Error = True
            X_Er_Num = 2
        End If


    End Sub

#End Region

#Region "Allinea Testo e Assegna Stringhe"
    '------------------------------------------------------------------------------------
    'Routine Assegna Stringhe 
    '------------------------------------------------------------------------------------
    Private Sub Assegna_Stringhe()
        ' Fixed Italian captions; Allinea re-centres the message box afterwards.
        Me.Text = "Invio Log al Contest Manager"
        lbl_Title_Ab.Text = "Invio Log al Contest Manager"
        lbl_Comm.Text = "Commento . Facoltativo"
        lbl_Ema.Text = "Email per Conferma Ricezione"
        lbl_Nl.Text = "Nome del Log"
        lbl_Sc.Text = "Punteggio"
        lbl_Spe.Text = "Inviato"
        lbl_Mo.Text = "Invio"
        Allinea()
    End Sub
    '------------------------------------------------------------------------------------
    'Routine Assegna Immagini
    '------------------------------------------------------------------------------------
    Private Sub Assegna_Img()
        btn_Send.Image = My.Resources.Resources.send_9
        btn_Send_R.Image = My.Resources.Resources.send_9
        btn_Uscit.Image = My.Resources.Resources.Exit_07
    End Sub
    ' ------------------------------------------------------------------------------------
    ' Routine allineamento testo
    ' ------------------------------------------------------------------------------------
    Private Sub Allinea()
        ' Selecting all the text applies the centre alignment to every paragraph; routines call
        ' this after replacing rtb_Avv_Send.Text.
        rtb_Avv_Send.SelectAll()  ' Select the whole text in rtb_Avv_Send
        rtb_Avv_Send.SelectionAlignment = HorizontalAlignment.Center
        rtb_Avv_Send.ScrollToCaret()
    End Sub


    ''' <summary>
    ''' Writes the last position recorded by LocationChanged to POS_FORM; it runs from FormClosed
    ''' before the connections are closed.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_sSQL(11)
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Restores the saved position; with no row both values stay 0 and the form opens at (0, 0).
    ''' Setting Location fires LocationChanged, which copies the values into the pair that Salva_Pos
    ''' writes.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim CRs As SqlCeDataReader
        Crea_sSQL(10)

        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        CRs = X_Cmd.ExecuteReader()
        While CRs.Read()

            ' POS_X and POS_Y are read as text and converted to Integer by Option Strict Off.
            X_Form_Pos_X = CRs("POS_X").ToString
            X_Form_Pos_Y = CRs("POS_Y").ToString
        End While
        CRs.Close()
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub

    ''' <summary>
    ''' Counts the valid QSOs of the current log (case 2) into X_Rec_Num and lbl_Qso_Num. A count of
    ''' zero sets X_Error with X_Er_Num 1 and writes the empty-log warning. X_Error is cleared at
    ''' the start, so a later call can also clear an earlier failure.
    ''' </summary>
    Private Sub Controllo_Log()
        ' ---------------------------------------------
        ' Log a Norma Regolamento cerca se il Log è in regola  gen_rs_1Uno
        ' ---------------------------------------------
        Dim CRs As SqlCeDataReader
        X_Error = False


        ' ---------------------------------------------
        ' Trova Numero di Qso Originali  gen_rs_1Uno
        ' ---------------------------------------------

        Crea_sSQL(2)
        X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
        X_Cmd.Parameters.AddWithValue("@CALL_USE", If(X_Call_Use, ""))
        '-----------------------------------------
        'Test Log
        '------------------------------------------
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        CRs = X_Cmd.ExecuteReader()

        While CRs.Read()

            ' COUNT returns a single row, so this loop body runs once; the value is converted to
            ' Integer by Option Strict Off.
            X_Rec_Num = CRs("X_Tot").ToString
        End While
        CRs.Close()
        If X_Rec_Num < 1 Then
            rtb_Avv_Send.Text = "Log Vuoto" & vbLf & "il Log non può essere Inviato al Contest Manager" & vbLf
            Allinea()
            X_Error = True
            X_Er_Num = 1
            lbl_Qso_Num.Text = "0"
        Else
            lbl_Qso_Num.Text = Trim$(Str$(X_Rec_Num))
        End If
    End Sub

    ''' <summary>
    ''' Chooses the send mode from SEND_LOG and the stored NUM_SEND, and moves X_Send_Num to the
    ''' number this send will write. Not yet sent: "1", with btn_Send. Sent once ("1"): resend
    ''' button, and the next number is "2". Sent twice ("2"): last-chance warning, and the next
    ''' number is "3". At "3", btn_Send is disabled and X_Send_Num stays "3".
    ''' </summary>
    Private Sub Controllo_invio()
        Dim X As String
        If X_Send_Log = "Y" Then
            X = X_Send_Num
            If X = "1" Then
                lbl_Mo.Text = "Invio"
                rtb_Avv_Send.Text = "Log già Inviato - Un Nuovo invio sovrascriverà il Log precedente" & vbLf
                btn_Send.Visible = False
                btn_Send_R.Visible = True
                X_Send_Num = "2"

            ElseIf X = "2" Then
                lbl_Mo.Text = "Modifica F4"
                ' AppendText adds to whatever rtb_Avv_Send already holds rather than replacing it.
                rtb_Avv_Send.AppendText("Log già inviato 2 volte " & vbLf)
                rtb_Avv_Send.AppendText("ATTENZIONE - Questo è l'ultimo invio possibile" & vbLf)
                btn_Send.Visible = False
                btn_Send_R.Visible = True
                X_Send_Num = "3"
            ElseIf X = "3" Then
                rtb_Avv_Send.Text = "Log già inviato 3 volte" & vbLf
                rtb_Avv_Send.AppendText("Impossibile Proseguire" & vbLf)
                rtb_Avv_Send.AppendText("Per qualsiasi problema" & vbLf)
                rtb_Avv_Send.AppendText("Contattare il CONTEST MANAGER" & vbLf)
                Allinea()
                lbl_Send_Num.BackColor = Color.Red
                lbl_Send_Num.ForeColor = Color.White
                btn_Send.Enabled = False

            End If
            Allinea()
        Else
            ' A first send writes NUM_SEND = 1 when it succeeds.
            X_Send_Num = "1"

            btn_Send.Visible = True
            btn_Send_R.Visible = False
            rtb_Avv_Send.Text = "L'invio del log Avviene in modo Automatico. Se volete ricevere una Email di risposta inserite un' indirizzo Email valido nella casella apposita." & vbLf
            rtb_Avv_Send.AppendText("In caso di malfunzionamento potete inviare il Log allegato ad una normale Email all'indirizzo: ")
            rtb_Avv_Send.AppendText(X_Emai_Addr(1))
            Allinea()
        End If
    End Sub

#End Region

#Region "Procedure di Invio Ftp Log"

    ''' <summary>
    ''' Marks the log as sent with X_Send_Num, then reruns Controllo_Log to refresh the QSO count.
    ''' Because Controllo_Log resets X_Error, the flag afterwards reflects only that count.
    ''' </summary>
    Private Sub Aggiorna_Elenco_Log()
        Crea_sSQL(5)
        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()

        Controllo_Log()
    End Sub

    ''' <summary>
    ''' Switches the progress bar from the activity cycle to the close countdown: maximum 10, value
    ''' X_Clos (10 at first), decreased by tim_Close_Tick.
    ''' </summary>
    Private Sub Fine_Invio()
        pgb_Stat.Visible = False
        tim_Pgb.Enabled = False
        btn_Uscit.Enabled = True
        rtb_Avv_Send.Text = "Log inviato con successo" & vbLf
        rtb_Avv_Send.AppendText("A breve potrai consultare l'elenco dei Log Ricevuti" & vbLf)
        rtb_Avv_Send.AppendText("sui siti Radio Club Esempio" & vbLf)
        Allinea()
        lbl_Avvi.Visible = True
        lbl_Avvi.Text = "Chiusura Automatica fra: " & Str$(X_Clos) & " Secondi"
        tim_Close.Enabled = True
        pgb_Stat.Visible = True
        pgb_Stat.Maximum = 10
        pgb_Stat.Value = X_Clos
        lbl_Send_Num.BackColor = Color.Red
        ' Shows the number that this send has just recorded in NUM_SEND.
        lbl_Send_Num.Text = Trim$(Str$(X_Send_Num))
        ' Clearing the comment box, when it held text, fires its TextChanged, which empties
        ' X_Last_chr.
        rtb_Comment.Text = ""
    End Sub

    ''' <summary>
    ''' Uploads the local file X_Per_Log\X_Log to X_Ftp_Server &amp; year &amp; "/Logs/" &amp; X_Log
    ''' with the DATA_FTP credentials; WebClient picks the protocol from the URL scheme taken from
    ''' FTP_SITE. Any exception shows a message box and sets X_Error, which the send handlers check.
    ''' </summary>
    Private Sub Invio_Ftp()
        ' Path e nome Log da Inviare
        Dim x_FTP_Path As String

        ' Crea Percorso
        x_FTP_Path = X_Ftp_Server & Trim(Str(X_Anno_Use)) & "/Logs/"

        ' modifica carattere non ammesso per dare il nome log e mettarlo nel percorso
        X_Log = X_Log.Replace("/", "-")

        ' Example: with X_Anno_Use 2020 and X_Log "IT/2020", Str gives " 2020" and Trim gives
        ' "2020"; the name becomes "IT-2020", and the remote path ends in "2020/Logs/IT-2020". The
        ' local file must carry the same dashed name. X_Log is changed in place, so the
        ' replacement stays for later uses.
        Try

            ' Using disposes the WebClient once the upload returns or throws.
            Using request As New System.Net.WebClient

            request.Credentials = New System.Net.NetworkCredential(X_Login_Ftp, X_Pwd_Ftp)

            ' UploadFile blocks until the transfer finishes; the local path joins X_Per_Log with
            ' the already-replaced name.
            request.UploadFile(x_FTP_Path & X_Log, X_Per_Log & "\" & X_Log)
            End Using

        Catch ex As Exception
            MsgBox(ex.Message & " Invio Log" & X_Log & " " & X_Per_Log)
            X_Error = True
        End Try

    End Sub

    Private Sub tim_Pgb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Pgb.Tick
        ' Activity indicator while a send is under way: the bar runs up to 100 and starts again.
        If pgb_Stat.Value >= 100 Then pgb_Stat.Value = 1 Else pgb_Stat.Value += 1
    End Sub

#End Region

#Region "Procedure per chiusura automatica"
    ''' <summary>
    ''' Runs once per tim_Close interval. X_Clos counts from 10 down to 0, updating the label and
    ''' the bar; at 0 the handler stops the timer and exits through btn_Uscit_Click, so X_Esci lets
    ''' the close through.
    ''' </summary>
    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        X_Clos = X_Clos - 1
        ' The first tick takes 10 to 9, so this branch runs on every tick, and the bar value stays
        ' within its 0 to 10 range.
        If X_Clos < 10 Then
            lbl_Avvi.Text = "Chiusura Automatica fra: " & Str$(X_Clos) & "Secondi"
            pgb_Stat.Value = X_Clos
        End If
        If X_Clos = 0 Then
            tim_Close.Enabled = False
            btn_Uscit_Click(sender, e)
        End If
    End Sub
#End Region

End Class
