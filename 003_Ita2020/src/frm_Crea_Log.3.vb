' Handles the second multi-operator station lookup, the registry edit and insert dialogs, and the
' creation of a new log row in ELENCO_LOG through the SQL Server Compact connection X_Con_Ita.
' btn_Find_M2_Click checks the prefix and unit, builds X_Rice_M2 and runs the lookups, and only
' when all of them pass does it enable btn_Crea. btn_Crea_Click then runs its own checks, marks
' every log as not in use and inserts the new row. It then calls Conta_Log to work out the next
' log number. State passes between methods through shared variables such as X_Error, X_Log_Num,
' X_Press_Num, the sSQL array and cmd. Crea_sSQL(n) must run before sSQL(n) is executed, and each
' query opens X_Con_Ita only if it is closed and leaves it open afterwards.
Imports Ionic.Zip
Imports System.Timers
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.SqlServerCe
Imports ITA_String
Imports System.Net.Mail
Imports flag_world


Partial Public Class frm_Crea_Log
    Inherits System.Windows.Forms.Form

#Region "Crea Log Variabili"
#End Region

#Region "Crea Log Controlli"
#End Region

#Region "Crea Avvio Form Controlli"
    ''' <summary>
    ''' Validates the second multi station and, once every lookup passes, enables creation; each
    ''' failure returns early with focus on the field to fix. btn_Mod_3o_Click and btn_Ins_An_Click
    ''' run it again after their dialogs close.
    ''' </summary>
    Private Sub btn_Find_M2_Click(sender As Object, e As EventArgs) Handles btn_Find_M2.Click

        ' Resets the insert button and the warning label so a message from the previous search
        ' does not linger.
        btn_Ins_An.Visible = False
        lbl_Avvi.ForeColor = Color.Blue
        lbl_Avvi.Text = "Avvisi"

        ' When all three fields are empty the handler only moves focus, with no warning; the club
        ' field is optional and is never checked on its own.
        If txt_Pref_M2.TextLength = 0 And Txt_Club_M2.Text = "" And txt_Uni_M2.TextLength = 0 Then
            txt_Pref_M2.Focus()
            Exit Sub
        End If

        If txt_Pref_M2.TextLength = 0 Then
            lbl_Avvi.Text = "Prefix Mancante o Errato"
            txt_Pref_M2.Focus()
            Exit Sub
        End If

        If txt_Uni_M2.TextLength = 0 Then
            lbl_Avvi.Text = "Unità Mancante od Errata"
            txt_Uni_M2.Focus()
            Exit Sub
        End If

        ' Fields are trimmed and joined directly, e.g. prefix "1", club "A", unit "23" give
        ' "1A23", and an empty club gives "123"; this value later becomes CALL_M2 in the insert.
        X_Rice_M2 = Trim(txt_Pref_M2.Text) & Trim(Txt_Club_M2.Text) & Trim(txt_Uni_M2.Text)

        ' The two checks run in order, and X_Error is tested after each, so the second runs only
        ' when the first left X_Error false.
        Controllo_Multi(2)
        If X_Error Then
            ' se riscontra errore esce
            txt_Uni_M2.Focus()
            Exit Sub
        End If

        Controllo_Multi(3)
        If X_Error Then
            ' se riscontra errore esce
            txt_Uni_M2.Focus()
            Exit Sub
        End If
        Legge_Dir()

        If X_No_Dir Then
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Nominativo Non Trovato - Per proseguire puoi fare l'aggiornamento od inserire i dati in Anagrafica."
            btn_Ins_An.Visible = True
            btn_Agg_Au.Visible = True
            btn_Crea.Visible = False
            ' Value 3 tells btn_Ins_An_Click that the missing call was the second multi station,
            ' so this handler is re-run after the registry dialog closes.
            X_No_Dir_Num = 3
            Exit Sub
        End If

        ' A "Y" at index 12 or an "N" at index 13 of X_Dat_D blocks the call with the same
        ' message.
        If X_Dat_D(12) = "Y" Then
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Questo Call Non è abilitato a partecipare al  Contest - Per Chiarimenti si prega di contattare la Segreteria del Gruppo"
            txt_Pref_M2.Focus()
            Exit Sub
        End If

        If X_Dat_D(13) = "N" Then
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Questo Call Non è abilitato a partecipare al  Contest - Per Chiarimenti si prega di contattare la Segreteria del Gruppo"
            txt_Pref_M2.Focus()
            Exit Sub
        End If


        ' Data is assigned and the edit button for this station is enabled only after every check
        ' above has passed.
        Assegna_Dati_Multi(2)

        btn_Mod_3o.Enabled = True

        btn_Crea.Visible = True
        btn_Crea.Enabled = True
        btn_Crea.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Puts the shared flags into edit mode, hides this form while the registry dialog runs
    ''' modally, then shows the form again and re-runs the main search.
    ''' </summary>
    Private Sub btn_Modif_Click(sender As Object, e As EventArgs) Handles btn_Modif.Click

        X_Modif = True
        X_Insert = False

        X_Mod_Rec = True

        X_Press_Num = 0  ' Impostato per non continuare a girare dopo il Ritorno per evitare loop senza fine

        ' tim_Find is enabled before ShowDialog, so it is already running while the dialog is
        ' open.
        tim_Find.Enabled = True

        ' ShowDialog blocks until the dialog closes, so the form stays hidden for exactly that
        ' time.
        Me.Visible = False

        frm_Anag_Mod_Ins.ShowDialog()

        Me.Visible = True

        X_Mod_Rec = False
        X_Press_Num = 0
        ' Unlike the two multi variants, X_Press_Num is cleared before this re-search rather than
        ' after it.
        btn_Find_Click(sender, e)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern as btn_Modif_Click for the first multi station: X_Press_Num is 1 while the
    ''' dialog runs and during the re-search, and is cleared only afterwards.
    ''' </summary>
    Private Sub btn_Mod_2o_Click(sender As Object, e As EventArgs) Handles btn_Mod_2o.Click
        X_Modif = True
        X_Insert = False
        X_Press_Num = 1
        X_Mod_Rec = True

        tim_Find.Enabled = True

        Me.Visible = False

        frm_Anag_Mod_Ins.ShowDialog()

        Me.Visible = True

        X_Mod_Rec = False
        btn_Find_M1_Click(sender, e)
        X_Press_Num = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern for the second multi station, with X_Press_Num set to 2 and btn_Find_M2_Click
    ''' as the re-search.
    ''' </summary>
    Private Sub btn_Mod_3o_Click(sender As Object, e As EventArgs) Handles btn_Mod_3o.Click
        X_Modif = True
        X_Insert = False
        X_Press_Num = 2
        X_Mod_Rec = True

        tim_Find.Enabled = True

        Me.Visible = False

        frm_Anag_Mod_Ins.ShowDialog()

        Me.Visible = True

        X_Mod_Rec = False
        btn_Find_M2_Click(sender, e)
        X_Press_Num = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Prefills the registry insert dialog with the main call's prefix, unit and club, locks those
    ''' fields, and runs the dialog's search before showing it modally.
    ''' </summary>
    Private Sub btn_Ins_An_Click(sender As Object, e As EventArgs) Handles btn_Ins_An.Click

        X_Modif = False
        X_Insert = True

        frm_Anag_Mod_Ins.txt_Pref_I.Text = Trim(Txt_Pref.Text)
        frm_Anag_Mod_Ins.txt_Uni_I.Text = Trim(txt_Uni.Text)
        frm_Anag_Mod_Ins.txt_Club_I.Text = Trim(Txt_Club.Text)
        frm_Anag_Mod_Ins.txt_Pref_I.Enabled = False
        frm_Anag_Mod_Ins.txt_Uni_I.Enabled = False
        frm_Anag_Mod_Ins.txt_Club_I.Enabled = False

        frm_Anag_Mod_Ins.btn_Find_M_Click(sender, e)

        Me.Visible = False

        frm_Anag_Mod_Ins.ShowDialog()

        Me.Visible = True

        ' X_No_Dir_Num names which search failed: 1 for the main call, 2 for the first multi
        ' station, 3 for the second; any other value re-runs nothing.
        Select Case X_No_Dir_Num
            Case 1
                btn_Find_Click(sender, e)
            Case 2
                btn_Find_M1_Click(sender, e)
            Case 3
                btn_Find_M2_Click(sender, e)
        End Select


    End Sub
    Private Sub btn_Agg_Au_Click(sender As Object, e As EventArgs) Handles btn_Agg_Au.Click
        frm_Auto_Agg.ShowDialog()
    End Sub

#End Region

#Region "Crea Log Ind Creazione Log"
    ''' <summary>
    ''' Creates the log in a fixed order: error checks, the duplicate check, clearing LOG_USE on all
    ''' rows, the insert, and then renumbering.
    ''' </summary>
    Private Sub btn_Crea_Click(sender As Object, e As EventArgs) Handles btn_Crea.Click

        Controllo_Errori()

        ' When Controllo_Errori sets X_Error, nothing else happens in this handler.
        If X_Error Then
            ' se riscontra errore esce
            Select Case X_Err_Num
                Case 1
                    'uscire
            End Select
        Else

            ' Se non ci sono errori segue con il process = numero 1 della controllo_log del modulo
            Control_Log()

            ' Control_Log reuses X_Error; here true means a matching log already exists. btn_Crea
            ' stays disabled until another search or the Multi checkbox enables it again.
            If X_Error = True Then
                ' Se indicato errore esce
                lbl_Avvi.ForeColor = Color.Red
                lbl_Avvi.BackColor = Color.Yellow
                lbl_Avvi.Text = "Log già Presente - Cambiare parametri od Annullare/ eliminare il log  precedente e ritentare"
                btn_Crea.Enabled = False
                Exit Sub

            End If

            ' The exit, clear, create and edit buttons are disabled before anything is written,
            ' and this handler never re-enables them.
            btn_Esci.Enabled = False
            btn_Clear.Enabled = False
            btn_Crea.Enabled = False
            btn_Modif.Enabled = False
            btn_Mod_2o.Enabled = False
            btn_Mod_3o.Enabled = False

            ' X_Prog_Use is written to PROG_LOG by the insert.
            X_Prog_Use = 1

            ' Imposta tutti i log come non in uso


            Crea_sSQL(6)
            ' sSQL(6) has no WHERE clause, so every row gets LOG_USE 'N'. It must run before the
            ' insert, which sets 'Y', or the new log would be cleared too.
            cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)

            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If

            cmd.ExecuteNonQuery()


            ' LOG_NUM takes X_Log_Num as the last Conta_Log call left it, for example from
            ' btn_Clear_Click; it is not recomputed before the insert.
            Crea_sSQL(4)

            cmd = New SqlCeCommand(sSQL(4), X_Con_Ita)

            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If

            cmd.ExecuteNonQuery()

            lbl_Avvi.Text = "Log Creato con Successo"

            tim_Avv.Enabled = True

            ' Running Conta_Log after the insert moves the shown number to the new maximum plus
            ' one, ready for the next log.
            Conta_Log()

            X_Backup = True

            ' X_Backup is raised and the main form reloads the log that is now in use.
            frm_Main.Legge_Log_Uso()

        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Fills only sSQL(X_Sc) from the current controls and shared variables, with values written as
    ''' SQL literals. Cases 5, 7, 8, 9 and 12 and any unmatched index leave the array unchanged, and
    ''' a CInt on non-numeric text throws.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)

        Select Case X_Sc
            Case 0

                sSQL(0) = "SELECT * FROM DIR_GEN WHERE CALL = '" & Sql_Txt(X_Ricerca_Call) & "'"

            Case 1  ' verifica secondo form non esegua lo stesso contatto

                ' Counts single-operator logs for contest type 2 in X_Anno_Use that are not
                ' cancelled and have the same prefix, club and unit. lbl_Pre must hold a number.
                sSQL(1) = "SELECT COUNT(*) AS  X_Conta FROM ELENCO_LOG "
                sSQL(1) = sSQL(1) & "WHERE PREFIX_RES = " & CInt(lbl_Pre.Text) & " "
                sSQL(1) = sSQL(1) & "AND CLUB_LOG = '" & Sql_Txt(Trim(Txt_Club.Text)) & "' "
                sSQL(1) = sSQL(1) & "AND UNIT_LOG = '" & Sql_Txt(Trim(txt_Uni.Text)) & "' "
                sSQL(1) = sSQL(1) & "AND TIPO_CONTEST = 2 "
                sSQL(1) = sSQL(1) & "AND YEAR_LOG = " & X_Anno_Use & " "
                sSQL(1) = sSQL(1) & "AND LOG_ANNUL = 'N' "
                sSQL(1) = sSQL(1) & "AND LOG_SIN_MUL = 'S' "

            Case 2 ' verifica massimo numero Multi disponibile

                ' Returns NULL when no log with a nonzero LOG_NUM exists for the year; Conta_Log
                ' turns that into 1.
                sSQL(2) = "SELECT MAX(LOG_NUM) AS  X_Conta FROM ELENCO_LOG "
                sSQL(2) = sSQL(2) & "WHERE TIPO_CONTEST =  " & 2 & " "
                sSQL(2) = sSQL(2) & "AND YEAR_LOG = " & X_Anno_Use & " "
                sSQL(2) = sSQL(2) & "AND LOG_NUM <> 0"

            Case 3 ' Legge country x Pref

                ' Cases 3 and 15 compare PREFIX as a number, while case 13 quotes it as text.
                sSQL(3) = "SELECT * FROM COUNTRY WHERE PREFIX = " & X_Pref_Use

            Case 4  ' Crea nuovo record nel Log
                ' The 45 column names below must stay in the same order as the 45 values in the
                ' VALUES list, because they are matched only by position.
                sSQL(4) = "INSERT INTO ELENCO_LOG ("
                sSQL(4) = sSQL(4) & "LOG_NUM,"
                sSQL(4) = sSQL(4) & "CALL_LOG,"
                sSQL(4) = sSQL(4) & "OPER_LOG,"
                sSQL(4) = sSQL(4) & "YEAR_LOG,"
                sSQL(4) = sSQL(4) & "TIPO_CONTEST,"
                sSQL(4) = sSQL(4) & "PROG_LOG,"
                sSQL(4) = sSQL(4) & "CART_LOG,"
                sSQL(4) = sSQL(4) & "AT_NAT_LOG,"
                sSQL(4) = sSQL(4) & "KEY_LOG,"
                sSQL(4) = sSQL(4) & "ABBIN_LOG,"
                sSQL(4) = sSQL(4) & "NUM_ABBIN_LOG,"
                sSQL(4) = sSQL(4) & "LOG_SIN_MUL,"
                sSQL(4) = sSQL(4) & "NAME_LOG,"
                sSQL(4) = sSQL(4) & "LOG_USE,"
                sSQL(4) = sSQL(4) & "LOG_ANNUL,"
                sSQL(4) = sSQL(4) & "LOG_CODE_DT,"
                sSQL(4) = sSQL(4) & "PV_RES_SIG,"
                sSQL(4) = sSQL(4) & "PV_RTX_SIG,"
                sSQL(4) = sSQL(4) & "REG_RES_SIG,"
                sSQL(4) = sSQL(4) & "REG_RTX_SIG,"
                sSQL(4) = sSQL(4) & "COUNTRY_RES,"
                sSQL(4) = sSQL(4) & "COUNTRY_RTX,"

                sSQL(4) = sSQL(4) & "PREFIX_RES,"
                sSQL(4) = sSQL(4) & "PREFIX_RTX,"
                sSQL(4) = sSQL(4) & "LOG_STROKE,"
                sSQL(4) = sSQL(4) & "LOG_WD_YL_HUN,"
                sSQL(4) = sSQL(4) & "ABBIN_KEY,"
                sSQL(4) = sSQL(4) & "SCORE,"
                sSQL(4) = sSQL(4) & "PREF_LOG,"
                sSQL(4) = sSQL(4) & "CLUB_LOG,"
                sSQL(4) = sSQL(4) & "UNIT_LOG,"
                sSQL(4) = sSQL(4) & "STA_SP_AWC,"
                sSQL(4) = sSQL(4) & "TIPO_LOG,"
                sSQL(4) = sSQL(4) & "CALL_MAN_SSP,"
                sSQL(4) = sSQL(4) & "OPER_MAN_SSP,"
                sSQL(4) = sSQL(4) & "CALL_M1,"
                sSQL(4) = sSQL(4) & "OPER_M1,"
                sSQL(4) = sSQL(4) & "CALL_M2,"
                sSQL(4) = sSQL(4) & "OPER_M2,"
                sSQL(4) = sSQL(4) & "ITA_EST,"
                sSQL(4) = sSQL(4) & "SEND_LOG,"
                sSQL(4) = sSQL(4) & "NUM_SEND,"
                sSQL(4) = sSQL(4) & "CHL,"
                sSQL(4) = sSQL(4) & "EMAIL,"
                sSQL(4) = sSQL(4) & "CALL_M0"



                sSQL(4) = sSQL(4) & ") VALUES ("

                sSQL(4) = sSQL(4) & X_Log_Num & ","
                ' CALL_LOG and CALL_M0 at the end get the same prefix, club and unit joined, as in
                ' the find handlers.
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(Txt_Pref.Text) & Trim(Txt_Club.Text) & Trim(txt_Uni.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Ope.Text)) & "',"
                sSQL(4) = sSQL(4) & "" & X_Anno_Use & ","
                sSQL(4) = sSQL(4) & "" & 2 & ","
                sSQL(4) = sSQL(4) & "" & X_Prog_Use & ","
                sSQL(4) = sSQL(4) & "'" & X_Log_Cart & "',"
                sSQL(4) = sSQL(4) & "'" & X_AT_sn & "',"
                sSQL(4) = sSQL(4) & "'N',"
                sSQL(4) = sSQL(4) & "'N',"
                sSQL(4) = sSQL(4) & "" & 0 & ","
                sSQL(4) = sSQL(4) & "'" & X_Sin_Mul & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(lbl_Log_Name.Text)) & "',"
                sSQL(4) = sSQL(4) & "'Y',"  ' Dato che in Uso
                sSQL(4) = sSQL(4) & "'N',"  ' Non annullato 
                ' LOG_CODE_DT is X_Date_Cod followed directly by X_Time_Cod, with no separator.
                sSQL(4) = sSQL(4) & "'" & X_Date_Cod & X_Time_Cod & "',"  ' Metto Data reale

                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Pv_R.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Pv_T.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Reg_R.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Reg_T.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(lbl_Cou_Res.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Cou_Rtx.Text)) & "',"

                ' X_Stroke selects X_Pref_R over the typed prefix for PREFIX_RES; the same flag
                ' writes 'Y' or 'N' to LOG_STROKE and ITA_EST.
                If X_Stroke Then
                    sSQL(4) = sSQL(4) & CInt(X_Pref_R) & ","
                Else
                    sSQL(4) = sSQL(4) & CInt(Txt_Pref.Text) & ","
                End If


                sSQL(4) = sSQL(4) & CInt(lbl_Prtx.Text) & ", "

                If X_Stroke Then
                    sSQL(4) = sSQL(4) & "'Y',"
                Else
                    sSQL(4) = sSQL(4) & "'N',"
                End If

                sSQL(4) = sSQL(4) & "'" & Sql_Txt(txt_MF.Text) & "',"
                sSQL(4) = sSQL(4) & "'N',"
                sSQL(4) = sSQL(4) & "" & 0 & ","
                sSQL(4) = sSQL(4) & "" & X_Pref_Use & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(Txt_Club.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Uni.Text)) & "',"
                sSQL(4) = sSQL(4) & "'N',"
                sSQL(4) = sSQL(4) & "'" & X_Log_Tipo & "',"
                sSQL(4) = sSQL(4) & "'N',"
                sSQL(4) = sSQL(4) & "'N',"
                ' CALL_M1 and CALL_M2 come from X_Rice_M1 and X_Rice_M2, so they hold whatever the
                ' last multi searches built, or empty strings.
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Rice_M1) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Ope_M1.Text)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Rice_M2) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Ope_M2.Text)) & "',"

                If X_Stroke Then
                    sSQL(4) = sSQL(4) & "'Y',"
                Else
                    sSQL(4) = sSQL(4) & "'N',"
                End If

                sSQL(4) = sSQL(4) & "'N',"
                sSQL(4) = sSQL(4) & "" & 0 & ","  ' Num Send
                sSQL(4) = sSQL(4) & "'N',"   ' X_Chl
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(txt_Ema.Text)) & "',"

                sSQL(4) = sSQL(4) & "'" & Sql_Txt(Trim(Txt_Pref.Text) & Trim(Txt_Club.Text) & Trim(txt_Uni.Text)) & "')"

            Case 5

            Case 6  ' Imposta tutti i log come non in uso

                ' No WHERE clause, so the update reaches every row in the table.
                sSQL(6) = "UPDATE ELENCO_LOG SET LOG_USE = 'N'"

            Case 7

            Case 8

            Case 9

            Case 10 ' Ricerca Pos_Form

                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11  ' Aggiorna Pos_Form

                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num

            Case 12

            Case 13 ' Leggi Legge country x Pref

                sSQL(13) = "SELECT * FROM COUNTRY WHERE PREFIX = '" & Trim(X_Pref_Use) & "'"

            Case 15 ' Leggi Legge country con Pref stroke

                ' Usato x prendere il country dello stroke
                sSQL(15) = "SELECT * FROM COUNTRY WHERE PREFIX = " & X_Pref_Use
        End Select

    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text fits inside a quoted SQL literal, e.g. "A'B" becomes
    ''' "A''B".
    ''' </summary>
    Private Function Sql_Txt(ByVal X_Val As String) As String

        Return Replace(X_Val, "'", "''")

    End Function
    ''' <summary>
    ''' Reads the POS_FORM row for X_Form_Num and moves the form there. If several rows match the
    ''' last one wins; if none match, the previous X_Form_Pos_X and X_Form_Pos_Y are used.
    ''' </summary>
    Private Sub Legge_Pos()

        Crea_sSQL(10)

        cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        Dim reader As SqlCeDataReader = cmd.ExecuteReader()

        Dim X_Call_R_TRX As String = ""

        While reader.Read()
            X_Form_Pos_X = CInt(reader("POS_X").ToString)
            X_Form_Pos_Y = CInt(reader("POS_Y").ToString)

        End While

        reader.Close()

        Me.Location = New System.Drawing.Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub
    ''' <summary>
    ''' Writes X_Pos_Form_X and X_Pos_Form_Y for X_Form_Num, so those must be set before the call;
    ''' if no row matches, nothing changes.
    ''' </summary>
    Private Sub Salva_Pos()

        Crea_sSQL(11)

        cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        cmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Next log number = MAX(LOG_NUM) + 1, or 1 when none exists; e.g. a maximum of 7 gives 8.
    ''' </summary>
    Private Sub Conta_Log()

        X_Log_Num = 0
        Crea_sSQL(2)

        cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        Dim reader As SqlCeDataReader = cmd.ExecuteReader()
        Dim X_Conta As String

        X_Conta = 0

        While reader.Read()

            X_Conta = reader("X_Conta").ToString

            ' MAX over no rows returns NULL, which ToString turns into "", so X_Log_Num stays 0
            ' and becomes 1 below.
            If Not X_Conta = "" Then
                X_Log_Num = Val(reader("X_Conta").ToString)
            End If

        End While

        reader.Close()

        If X_Log_Num < 1 Then
            X_Log_Num = 1
        Else
            X_Log_Num = X_Log_Num + 1
        End If

        ' Str puts a leading space before non-negative numbers, so 8 is shown as " 8".
        lbl_Log_Num.Text = Str(X_Log_Num)

    End Sub
    ''' <summary>
    ''' Returns the form to a new entry and recomputes the next log number. Setting Checked raises
    ''' CheckedChanged only when the value changes: unchecking a checked chb_Multi runs its handler,
    ''' which enables btn_Crea and sets txt_Ope, and txt_Ope is then cleared again below.
    ''' </summary>
    Private Sub btn_Clear_Click(sender As Object, e As EventArgs) Handles btn_Clear.Click

        Txt_Pref.Text = ""
        Txt_Club.Text = ""
        txt_Uni.Text = ""
        Txt_Pref.Enabled = True
        Txt_Club.Enabled = True
        txt_Uni.Enabled = True
        btn_Find.Enabled = True
        btn_Modif.Visible = True
        btn_Agg_Au.Visible = False
        btn_Crea.Visible = True
        btn_Ins_An.Visible = False
        btn_Modif.Enabled = False
        btn_Crea.Enabled = False
        btn_Agg_Au.Visible = False
        btn_Crea.Visible = True
        lbl_Desc.Text = "Seleziona il Prefix ed il numero d'Unità - Clicca sul Pulsante con il Binocolo per la Ricerca" & Chr(13) & "Se Partecipi come Multi seleziona l' apposita casella e compila i campi successivi. "
        lbl_Avvi.Text = "Avvisi"
        lbl_Avvi.BackColor = Color.White
        lbl_Avvi.ForeColor = Color.Blue

        lbl_Pre.Text = ""
        lbl_Pre_S.Text = ""

        txt_Pv_R.Text = ""
        txt_Pv_T.Text = ""
        txt_Reg_R.Text = ""
        txt_Reg_T.Text = ""
        lbl_Cou_Res.Text = ""
        txt_Cou_Rtx.Text = ""
        txt_MF.Text = ""
        txt_P20.Text = ""

        Conta_Log()

        chb_Cart.Checked = False
        chb_Multi.Checked = False
        chb_Multi.Enabled = False
        txt_Pref_M1.Text = ""
        txt_Pref_M2.Text = ""

        txt_Uni_M1.Text = ""
        txt_Uni_M2.Text = ""

        txt_Ope.Text = ""
        txt_Ope_M1.Text = ""
        txt_Ope_M2.Text = ""

        txt_MF_M1.Text = ""
        txt_MF_M2.Text = ""

        txt_Pv_R_M1.Text = ""
        txt_Pv_R_M2.Text = ""

        Nome_Log()
        pic_2.Image = My.Resources.Resources.Flag_1


        ' X_Stroke is cleared so the next insert uses the typed prefix and writes 'N' for the
        ' stroke fields.
        X_Stroke = False

        Txt_Pref.Focus()

        Exit Sub

    End Sub

    Private Sub btn_Esci_Click(sender As Object, e As EventArgs) Handles btn_Esci.Click

        ' X_Esci is set before Close so it is already true when the form closes.
        X_Esci = True

        Me.Close()

        Exit Sub

    End Sub


#End Region

#Region "Crea Log Avvio Form"
    ''' <summary>
    ''' Switches between multi ("M") and single ("S") for both TIPO_LOG and LOG_SIN_MUL, and swaps
    ''' the panels. Creation stays off in multi mode until btn_Find_M2_Click passes, and the log
    ''' name is rebuilt in both branches.
    ''' </summary>
    Private Sub chb_Multi_CheckedChanged(sender As Object, e As EventArgs) Handles chb_Multi.CheckedChanged

        If chb_Multi.Checked Then
            X_Log_Tipo = "M"
            X_Sin_Mul = "M"
            txt_Ope.Text = "MULTI"
            txt_Ope.ReadOnly = True
            pan_Multi.Visible = True
            pan_Desc.Visible = False
            chb_Multi.BackColor = Color.Red
            btn_Crea.Enabled = False
            txt_Pref_M1.Focus()

        Else
            X_Log_Tipo = "S"
            X_Sin_Mul = "S"
            ' Going back to single restores the operator stored at index 4 of X_Dat_D.
            txt_Ope.Text = X_Dat_D(4)
            txt_Ope.ReadOnly = False
            pan_Multi.Visible = False
            pan_Desc.Visible = True
            chb_Multi.BackColor = Color.Transparent
            btn_Crea.Enabled = True
            txt_Uni.Focus()

        End If
        Nome_Log()
        Exit Sub

    End Sub
    Private Sub chb_Cart_CheckedChanged(sender As Object, e As EventArgs) Handles chb_Cart.CheckedChanged

        If chb_Cart.Checked Then
            ' X_Log_Cart is written to CART_LOG: "C" when checked, "N" otherwise.
            X_Log_Cart = "C"
            chb_Cart.BackColor = Color.Red
        Else
            X_Log_Cart = "N"
            chb_Cart.BackColor = Color.Transparent
        End If

        Nome_Log()

        Exit Sub

    End Sub
    ''' <summary>
    ''' Allows only digits into the unit field, and never a leading zero: typing "0","5" gives "5",
    ''' while "5","0" gives "50". Enter runs the main search only when text is present; other keys
    ''' become Chr(0) instead of being passed through.
    ''' </summary>
    Private Sub txt_Uni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Uni.KeyPress

        e.KeyChar = UCase(e.KeyChar)

        Dim X_Key As Short = Asc(e.KeyChar)

        If e.KeyChar = "0" And txt_Uni.TextLength = 0 Then
            X_Key = 0
            e.KeyChar = Chr(X_Key)
        ElseIf X_Key = 13 And txt_Uni.TextLength > 0 Then
            X_Key = 0
            e.KeyChar = Chr(X_Key)
            btn_Find_Click(sender, e)
        ElseIf X_Key = 13 And txt_Uni.TextLength = 0 Then
            X_Key = 0
            e.KeyChar = Chr(X_Key)
        ElseIf X_Key = 8 And txt_Uni.TextLength > 0 Then
            e.KeyChar = Chr(X_Key)
        ElseIf X_Key > 47 And X_Key < 58 Then
            e.KeyChar = Chr(X_Key)
        Else
            X_Key = 0
            e.KeyChar = Chr(X_Key)
        End If

    End Sub
    ''' <summary>
    ''' When Contr_Zero sets X_Err_Zero, the text is replaced by X_value_Z and the flag is reset.
    ''' Assigning Text raises this event again, and the text is mirrored into X_Lb(2) with the caret
    ''' kept at the end.
    ''' </summary>
    Private Sub txt_Uni_TextChanged(sender As Object, e As EventArgs) Handles txt_Uni.TextChanged

        Contr_Zero(txt_Uni.Text)

        If X_Err_Zero Then
            txt_Uni.Text = X_value_Z
            X_Err_Zero = False
        End If

        X_Lb(2) = txt_Uni.Text

        txt_Uni.SelectionStart = txt_Uni.TextLength
        txt_Uni.SelectionLength = 0

        Exit Sub


    End Sub


#End Region


End Class
