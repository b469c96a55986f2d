' Exports the active contest log, either to an Excel workbook built through late-bound COM
' automation or to an export file written by mod_Log. On load the form restores its saved position
' from POS_FORM, reads the log's header row from ELENCO_LOG into X_Dat_Str, and counts its QSO
' rows in LOG_ITA. If there are no rows, every format choice is disabled. A radio button stores
' the chosen format in X_Export_Tip, and the Export button (or F9) dispatches on that value,
' locking the controls while it runs. Each query text is built by Crea_sSQL into the shared sSQL
' array, so Crea_sSQL(n) must run before the command that uses sSQL(n).
Imports System.IO
Imports System.Text
Imports System.Data.SqlServerCe
Imports pon = Ita_String.DES_String
Imports gen = img_Gen.Generali
Imports flg = Flag_World.DES_Flag
Imports eli_file = Ionic.Zip

Public Class frm_Export

#Region "Dichiarazioni"

    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")

    ''' <summary>
    ''' Every query in this form runs on this connection. Each caller opens it only if it is Closed,
    ''' and it is closed after a successful Excel export and in FormClosed.
    ''' </summary>
    Private X_Con_Naz As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")

    ''' <summary>
    ''' Set only by btn_Exi_Click; while it is False, FormClosing cancels closes started by the user
    ''' from the window frame.
    ''' </summary>
    Private X_Esci As Boolean = False

    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by both the SELECT in Legge_Pos and the UPDATE in
    ''' Salva_Pos.
    ''' </summary>
    Private X_Form_Num As Integer = 7

    ''' <summary>
    ''' X_Pos_Form_X/Y feed the UPDATE in Salva_Pos, while X_Form_Pos_X/Y receive the stored values
    ''' in Legge_Pos; LocationChanged keeps both pairs equal.
    ''' </summary>
    Private X_Pos_Form_X As Integer

    Private X_Pos_Form_Y As Integer

    Private X_Form_Pos_X As Integer

    Private X_Form_Pos_Y As Integer

    Private X_Cmd As SqlCeCommand

    Private myDA As SqlCeDataAdapter

    Private myDataSet As DataSet

    Private X_Cmd_G As SqlCeCommand

    Private myDA_G As SqlCeDataAdapter

    Private myDataSet_G As DataSet

    ''' <summary>
    ''' Slots 0 to 11, each filled only by Crea_sSQL with the matching index; the shown code fills
    ''' only 2, 3, 5, 10 and 11.
    ''' </summary>
    Private sSQL(11) As String

    Private X_Percorso As String = ""

    ''' <summary>
    ''' 0 means no choice, 1 Excel, 2 to 4 are set by radios with no export action, and 5 is the
    ''' export file written by mod_Log.
    ''' </summary>
    Private X_Export_Tip As Integer = 0

    Private X_Line(41) As String

    ''' <summary>
    ''' Slots 1 to 41 hold the ELENCO_LOG columns in the order read by Legge_Elen_Log; slot 13
    ''' (NAME_LOG) is shown in lbl_Exp.
    ''' </summary>
    Private X_Dat_Str(41) As String

    ''' <summary>
    ''' QSO count from Conta_Record; it sizes the progress bar at load.
    ''' </summary>
    Private X_Max As Integer = 0

    Private oExcel As Object

    Private oBook As Object

    Private oSheet As Object

    Private X_Excel_Open As Boolean = False

    ''' <summary>
    ''' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one, so this is 32 or 64.
    ''' </summary>
    Private X_OSBit As Integer = IntPtr.Size * 8

    ''' <summary>
    ''' Written first by Legge_Elen_Log and then overwritten by Conta_Record, so after Load it
    ''' reflects only whether QSO rows exist.
    ''' </summary>
    Private X_Error As Boolean

    Private X_Err_Num As Integer

    ''' <summary>
    ''' Progress bar position cycled by tim_Pgb while an Excel export runs.
    ''' </summary>
    Private X_Tic As Integer = 0

#End Region

#Region "Apertur_Form"

#End Region

    ''' <summary>
    ''' The position is saved before both connections close, because Salva_Pos needs X_Con_Naz and
    ''' opens it itself if it is closed.
    ''' </summary>
    Private Sub frm_Export_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Salva_Pos()
        X_Con_Naz.Close()
        X_Con_Dbg.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Only CloseReason.UserClosing is blocked, so closes started by code or by the system still go
    ''' through.
    ''' </summary>
    Private Sub frm_Export_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' F1 opens the help page, F2 exits, F9 exports and Escape resets the choice; the other
    ''' function keys do nothing.
    ''' </summary>
    Private Sub frm_Export_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case e.Control And Keys.F1
                mod_New_Help.Apre_CHM("Introduzione.htm", Me)
            Case Keys.F1
                mod_New_Help.Apre_CHM("EsportazioneLog.htm", Me)
            Case Keys.F2
                btn_Exi_Click(sender, e)
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9
                btn_Exp_Click(sender, e)
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12
            Case Keys.Escape
                btn_Clear_Click(sender, e)

        End Select

    End Sub

    ''' <summary>
    ''' The order matters. The stored position is applied before it is copied into X_Agg_Pos, and
    ''' the header row must be read before its name goes into lbl_Exp. Conta_Record then sets the
    ''' X_Error value tested below.
    ''' </summary>
    Private Sub frm_Export_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Legge_Pos()

        X_Agg_Pos_X = Me.Location.X

        X_Agg_Pos_Y = Me.Location.Y

        Legge_Elen_Log()

        lbl_Exp.Text = X_Dat_Str(13)

        Conta_Record()

        ' When the log has no QSO rows, all format radios are disabled, so X_Export_Tip stays 0
        ' and Export does nothing.
        If X_Error = True Then

            lbl_Avvi_Ex.Text = "Nessun Qso presente . Esportazione Negata"

            rdb_Adi.Enabled = False

            rdb_Cab.Enabled = False

            rdb_Cab_AT.Enabled = False

            rdb_Exc.Enabled = False

            rdb_Tras.Enabled = False

        End If

        ' Title text and button images are set even when export is refused, so the form still
        ' displays properly.
        Assegna_Stringhe()

        Assegna_Img()

        If X_Error = True Then

            Exit Sub

        End If

        ' Maximum is one above the count so that Value 1 is in range even for a single QSO; with
        ' 25 QSOs, Maximum is 26. Exporta_Excel later replaces Maximum with 100.
        pgb_Stato.Maximum = X_Max + 1

        pgb_Stato.Value = 1

        lbl_Avvi_Ex.Text = "ATTENZIONE" & vbCr & _
                "Questa esportazione non va inviata al Contest Manager - Serve solo per scopi personali o per trasferire il Log su un altro PC" & vbCr & _
                "Log pronto per l'esportazione scegli la modalità e premi Export"

        ' No format is preselected, and X_Export_Tip 0 makes Export inert until a radio is chosen.
        rdb_Exc.Checked = False

        X_Export_Tip = 0

    End Sub

    ''' <summary>
    ''' Keeps both coordinate pairs and the shared X_Agg_Pos values in step, so Salva_Pos writes
    ''' wherever the form was last moved.
    ''' </summary>
    Private Sub frm_Export_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        X_Pos_Form_X = Me.Location.X

        X_Pos_Form_Y = Me.Location.Y

        X_Form_Pos_X = X_Pos_Form_X

        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X

        X_Agg_Pos_Y = Me.Location.Y

    End Sub

    ''' <summary>
    ''' The gradient is drawn only when the shared X_Color flag is set. It fills the whole form from
    ''' yellow at the top to green at the bottom, and the brush is disposed on each paint.
    ''' </summary>
    Private Sub frm_Export_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If X_Color = False Then

            Exit Sub

        End If

        Dim Color_1 As Color = System.Drawing.Color.Yellow

        Dim Color_2 As Color = System.Drawing.Color.Green

        Dim flBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush( _
                    New Point(0, 0), _
                    New Point(0, Me.Height), _
                    Color_1, _
                    Color_2)

        e.Graphics.FillRectangle(flBrush, 0, 0, Me.Width, Me.Height)

        flBrush.Dispose()

    End Sub

#Region "Pulsanti"

    ''' <summary>
    ''' Forces a repaint so the gradient is redrawn to the new height instead of leaving the old
    ''' one.
    ''' </summary>
    Private Sub frm_Export_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        Me.Invalidate()

    End Sub

    ''' <summary>
    ''' X_Esci must be set before Close so that FormClosing lets this close through.
    ''' </summary>
    Private Sub btn_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exi.Click

        X_Esci = True

        Me.Close()

    End Sub

    Private Sub btn_Exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exp.Click

        ' With no format chosen (F9) nothing runs and nothing is disabled.
        If X_Export_Tip = 0 Then Exit Sub

        ' Every control is disabled because Exporta_Excel calls Application.DoEvents. Without
        ' this, clicks processed during the export could start a second export or close the form.
        btn_Exp.Enabled = False

        btn_Clear.Enabled = False

        btn_Exi.Enabled = False

        rdb_Exc.Enabled = False

        rdb_Adi.Enabled = False

        rdb_Cab.Enabled = False

        rdb_Cab_AT.Enabled = False

        rdb_Tras.Enabled = False

        ' Only tips 1 and 5 call an export; 2 to 4 fall through with no action.
        Select Case X_Export_Tip

            Case 1

                Exporta_Excel()

            Case 2

            Case 3

            Case 4

            Case 5

                Exporta_Log()

        End Select

        ' Export and Clear stay disabled here. tim_Rit later runs btn_Clear_Click, which resets
        ' the choice, re-enables Clear and recounts the rows.
        rdb_Exc.Enabled = True

        rdb_Exc.Enabled = True

        rdb_Adi.Enabled = True

        rdb_Cab.Enabled = True

        rdb_Cab_AT.Enabled = True

        rdb_Tras.Enabled = True

        tim_Rit.Enabled = True

        btn_Exi.Enabled = True

    End Sub

    ''' <summary>
    ''' Checking rdb_Ini fires its CheckedChanged, which resets X_Export_Tip and the buttons. If
    ''' rdb_Ini is already checked, no event fires and only the label is zeroed.
    ''' </summary>
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click

        rdb_Ini.Checked = True

        lbl_Num_Rec.Text = "0"

    End Sub

#End Region

#Region "Radio"

    ''' <summary>
    ''' CheckedChanged fires on uncheck as well as check, so each handler acts only when its radio
    ''' becomes checked.
    ''' </summary>
    Private Sub rdb_Exc_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdb_Exc.CheckedChanged

        If rdb_Exc.Checked = True Then

            X_Export_Tip = 1

            lbl_Avvi_Ex.Text = "Esporta Log in un File  Excel" & vbCr & _
                        "Attenzione Excel deve essere installato nel PC" & vbCr & _
                        "Questa esportazione non va inviata al Contest Manager - Serve solo per scopi personali." & vbCr & _
                        "Il File viene Esportato nella cartella:" & vbCr & _
                        X_Per_Export

            btn_Exp.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Choices 2 to 4 set X_Export_Tip but do not enable btn_Exp, and btn_Exp_Click has no action
    ''' for them.
    ''' </summary>
    Private Sub rdb_Adi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdb_Adi.CheckedChanged

        If rdb_Adi.Checked = True Then

            X_Export_Tip = 2

            lbl_Avvi_Ex.Text = "Scelta non disponibile"

        End If

    End Sub

    Private Sub rdb_Cab_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdb_Cab.CheckedChanged

        If rdb_Cab.Checked = True Then

            X_Export_Tip = 3

            lbl_Avvi_Ex.Text = "Scelta non disponibile"

        End If

    End Sub

    Private Sub rdb_Cab_AT_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdb_Cab_AT.CheckedChanged

        If rdb_Cab_AT.Checked = True Then

            X_Export_Tip = 4

            lbl_Avvi_Ex.Text = "Scelta non disponibile"

        End If

    End Sub

    Private Sub rdb_Ini_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdb_Ini.CheckedChanged

        If rdb_Ini.Checked = True Then

            X_Export_Tip = 0

            ' Str(30) gives " 30" with a leading sign space, so Trim is needed to form the
            ' resource key "String30".
            lbl_Avvi_Ex.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(30)))

            btn_Exp.Enabled = False

            btn_Clear.Enabled = True

        End If

    End Sub

#End Region

#Region "Timer"

    ''' <summary>
    ''' The timer disables itself first so that it fires only once after each export.
    ''' </summary>
    Private Sub tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Rit.Tick

        tim_Rit.Enabled = False

        btn_Clear_Click(sender, e)

        Conta_Record()

    End Sub

    Private Sub Crea_sSQL(ByVal X_c As Integer)

        Select Case X_c

            Case 0

            Case 2

                'Legge Log Attuale LOG_ITA

                sSQL(2) = "SELECT * FROM LOG_ITA "

                sSQL(2) = sSQL(2) & "WHERE NUM_LOG = " & X_N_Log_Use & " "

                sSQL(2) = sSQL(2) & "AND ANNO_LOG = " & X_Anno_Use & " "

                sSQL(2) = sSQL(2) & "AND CALL_USER = @CALL_USER "

                ' Rows come back in PROG_INV order, so the spreadsheet lists QSOs in that order.
                sSQL(2) = sSQL(2) & "ORDER BY PROG_INV"

            Case 3

                ' The alias X_Conta is the column name Conta_Record reads.
                sSQL(3) = "SELECT COUNT(*) AS  X_Conta FROM LOG_ITA "

                sSQL(3) = sSQL(3) & "WHERE NUM_LOG = " & X_N_Log_Use & " "

                sSQL(3) = sSQL(3) & "AND ANNO_LOG = " & X_Anno_Use & " "

                sSQL(3) = sSQL(3) & "AND CALL_USER = @CALL_USER "

            Case 5

                sSQL(5) = "SELECT * FROM ELENCO_LOG "

                sSQL(5) = sSQL(5) & "WHERE CALL_LOG = @CALL_USER "

                ' Only header rows flagged LOG_USE = 'Y' are matched.
                sSQL(5) = sSQL(5) & "AND LOG_USE = 'Y' "

                sSQL(5) = sSQL(5) & "AND LOG_NUM = " & X_N_Log_Use & " "

                sSQL(5) = sSQL(5) & "AND YEAR_LOG = " & X_Anno_Use

            Case 6

            Case 10

                sSQL(10) = "SELECT * FROM POS_FORM "

                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11

                sSQL(11) = "UPDATE POS_FORM SET "

                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "

                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & ", "

                ' The form's Name is written between quotes into FORM_NAME.
                sSQL(11) = sSQL(11) & "FORM_NAME = '" & Me.Name & "' "

                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num

        End Select

    End Sub

#End Region

    Public Sub Assegna_Stringhe()

        Me.Text = "Esportazione Log"

        lbl_Tit_Ex.Text = "Esporta Log di: " & X_Call_Use & " " & X_Name_Use

    End Sub

    Private Sub Assegna_Img()

        btn_Clear.Image = My.Resources.Resources.del_01

        btn_Exi.Image = My.Resources.Resources.Exit_07

        btn_Exp.Image = My.Resources.Resources.book_02

    End Sub

#Region "Posizione Form"

    ''' <summary>
    ''' With no POS_FORM row the loop does not run and the form is placed at the previous X_Form_Pos
    ''' values, which are 0,0 on first load. With several rows the last one wins. Each value is read
    ''' as a string and converted implicitly to Integer.
    ''' </summary>
    Private Sub Legge_Pos()

        Crea_sSQL(10)

        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Naz)

        If X_Con_Naz.State = ConnectionState.Closed Then

            X_Con_Naz.Open()

        End If

        Dim X_DataRead As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_DataRead.Read

            X_Form_Pos_X = X_DataRead.Item("POS_X").ToString

            X_Form_Pos_Y = X_DataRead.Item("POS_Y").ToString

        End While

        X_DataRead.Close()

        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub

    ''' <summary>
    ''' This only updates an existing row; if POS_FORM has no row for X_Form_Num, nothing is stored.
    ''' The connection is left open for FormClosed to close.
    ''' </summary>
    Private Sub Salva_Pos()

        Crea_sSQL(11)

        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Naz)

        If X_Con_Naz.State = ConnectionState.Closed Then

            X_Con_Naz.Open()

        End If

        X_Cmd.ExecuteNonQuery()

    End Sub

#End Region

#Region "Legge_Log"

#Region "Legge_Log_Cab"

#End Region

    ''' <summary>
    ''' X_Error starts True and is cleared only when a matching header row is read. If several rows
    ''' match, the last one fills X_Dat_Str.
    ''' </summary>
    Private Sub Legge_Elen_Log()

        X_Err_Num = 1

        X_Error = True

        Crea_sSQL(5)

        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Naz)

        ' If() substitutes an empty string when X_Call_Use is Nothing, so the parameter always
        ' gets a String value.
        X_Cmd.Parameters.AddWithValue("@CALL_USER", If(mod_Variabili.X_Call_Use, ""))

        If X_Con_Naz.State = ConnectionState.Closed Then

            X_Con_Naz.Open()

        End If

        Dim X_DataRead As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_DataRead.Read

            X_Dat_Str(1) = X_DataRead.Item("LOG_NUM").ToString             'LOG_NUM

            X_Dat_Str(2) = X_DataRead.Item("CALL_LOG").ToString            'CALL_LOG

            X_Dat_Str(3) = X_DataRead.Item("OPER_LOG").ToString            'OPER_LOG

            X_Dat_Str(4) = X_DataRead.Item("YEAR_LOG").ToString            'YEAR_LOG

            X_Dat_Str(5) = X_DataRead.Item("TIPO_CONTEST").ToString        'TIPO_CONTEST

            X_Dat_Str(6) = X_DataRead.Item("PROG_LOG").ToString            'PROG_LOG

            X_Dat_Str(7) = X_DataRead.Item("CART_LOG").ToString            'CART_LOG

            X_Dat_Str(8) = X_DataRead.Item("AT_NAT_LOG").ToString          'AT_NAT_LOG

            X_Dat_Str(9) = X_DataRead.Item("KEY_LOG").ToString             'KEY_LOG

            X_Dat_Str(10) = X_DataRead.Item("ABBIN_LOG").ToString          'ABBIN_LOG

            X_Dat_Str(11) = X_DataRead.Item("NUM_ABBIN_LOG").ToString      'NUM_ABBIN_LOG

            X_Dat_Str(12) = X_DataRead.Item("LOG_SIN_MUL").ToString        'LOG_SIN_MUL

            X_Dat_Str(13) = X_DataRead.Item("NAME_LOG").ToString           'NAME_LOG

            X_Dat_Str(14) = X_DataRead.Item("LOG_USE").ToString            'LOG_USE

            X_Dat_Str(15) = X_DataRead.Item("LOG_ANNUL").ToString          'LOG_ANNUL

            X_Dat_Str(16) = X_DataRead.Item("LOG_CODE_DT").ToString        'LOG_CODE_DT

            X_Dat_Str(17) = X_DataRead.Item("PV_RES_SIG").ToString         'PV_RES_SIG

            X_Dat_Str(18) = X_DataRead.Item("PV_RTX_SIG").ToString         'PV_RTX_SIG

            X_Dat_Str(19) = X_DataRead.Item("REG_RES_SIG").ToString        'REG_RES_SIG

            X_Dat_Str(20) = X_DataRead.Item("REG_RTX_SIG").ToString        'REG_RTX_SIG

            X_Dat_Str(21) = X_DataRead.Item("COUNTRY_RES").ToString        'COUNTRY_RES

            X_Dat_Str(22) = X_DataRead.Item("COUNTRY_RTX").ToString        'COUNTRY_RTX

            X_Dat_Str(23) = X_DataRead.Item("PREFIX_RES").ToString         'PREFIX_RES

            X_Dat_Str(24) = X_DataRead.Item("PREFIX_RTX").ToString         'PREFIX_RTX

            X_Dat_Str(25) = X_DataRead.Item("LOG_STROKE").ToString         'LOG_STROKE

            X_Dat_Str(26) = X_DataRead.Item("LOG_WD_YL_HUN").ToString      'LOG_WD_YL_HUN

            X_Dat_Str(27) = X_DataRead.Item("ABBIN_KEY").ToString          'ABBIN_KEY

            X_Dat_Str(28) = X_DataRead.Item("SCORE").ToString              'SCORE

            X_Dat_Str(29) = X_DataRead.Item("PREF_LOG").ToString           'PREF_LOG

            X_Dat_Str(30) = X_DataRead.Item("CLUB_LOG").ToString           'CLUB_LOG

            X_Dat_Str(31) = X_DataRead.Item("UNIT_LOG").ToString           'UNIT_LOG

            X_Dat_Str(32) = X_DataRead.Item("STA_SP_AWC").ToString         'STA_SP_AWC

            X_Dat_Str(33) = X_DataRead.Item("TIPO_LOG").ToString           'TIPO_LOG

            X_Dat_Str(34) = X_DataRead.Item("ID_LOG").ToString             'ID_LOG

            X_Dat_Str(35) = X_DataRead.Item("CALL_MAN_SSP").ToString       'CALL_MAN_SSP

            X_Dat_Str(36) = X_DataRead.Item("OPER_MAN_SSP").ToString       'OPER_MAN_SSP

            X_Dat_Str(37) = X_DataRead.Item("CALL_M1").ToString            'CALL_M1

            X_Dat_Str(38) = X_DataRead.Item("OPER_M1").ToString            'OPER_M1

            X_Dat_Str(39) = X_DataRead.Item("CALL_M2").ToString            'CALL_M2

            X_Dat_Str(40) = X_DataRead.Item("OPER_M2").ToString            'OPER_M2

            X_Dat_Str(41) = X_DataRead.Item("ITA_EST").ToString            'ITA_EST

            X_Error = False

        End While

        X_DataRead.Close()

    End Sub

#End Region

    ''' <summary>
    ''' COUNT(*) returns a single row, whose value is converted to Integer through its string form.
    ''' A count of 0 shows "0" and sets X_Error. A count of 25 gives Str " 25", trimmed to "25".
    ''' </summary>
    Private Sub Conta_Record()

        X_Error = False

        Crea_sSQL(3)

        X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Naz)

        X_Cmd.Parameters.AddWithValue("@CALL_USER", If(mod_Variabili.X_Call_Use, ""))

        If X_Con_Naz.State = ConnectionState.Closed Then

            X_Con_Naz.Open()

        End If

        Dim X_DataRead As SqlCeDataReader = X_Cmd.ExecuteReader()

        While X_DataRead.Read

            X_Max = X_DataRead.Item("X_Conta").ToString

        End While

        X_DataRead.Close()

        If X_Max < 1 Then

            X_Error = True

            lbl_Num_Rec.Text = "0"

        Else

            lbl_Num_Rec.Text = Trim(Str(X_Max))

            X_Error = False

        End If

    End Sub

    ''' <summary>
    ''' Writes every QSO of the active log into a new Excel workbook and saves it in X_Per_Export.
    ''' Excel is created late-bound, so any failure to create it or read its Version leaves X_Conta
    ''' at 0, and only a message is shown. The progress bar is not tied to the data; tim_Pgb cycles
    ''' it while DoEvents keeps the form repainting.
    ''' </summary>
    Private Sub Exporta_Excel()

        pgb_Stato.Visible = True

        pgb_Stato.Maximum = 100

        X_Tic = 1

        tim_Pgb.Enabled = True

        Application.DoEvents()

        Dim X_R As SqlCeDataReader

        ' This local variable hides the shared X_Call_Use, which is why the query parameter and
        ' the title use mod_Variabili.X_Call_Use. The local one ends up holding CALL_USER from the
        ' last row read.
        Dim X_Call_Use As String = ""

        Dim X_Nome_Op As String = ""

        lbl_Exp.Text = "Esportazione Log in corso "

        Dim X_Conta As Integer = 0

        Dim X_Num_Par As Integer

        Dim X_Esit As Integer

        Dim X_Par As Integer

        X_Percorso = mod_Variabili.X_Per_Export & "\" & X_Dat_Str(13)

        X_Excel_Open = True

        Try

            oExcel = CreateObject("Excel.Application")

            ' X_Conta serves here as the presence flag and later chooses the file extension; it
            ' stays 0 when Excel is unavailable.
            X_Conta = oExcel.Version

        Catch ex As Exception

            X_Conta = 0

        End Try

        If X_Conta = 0 Then

            pgb_Stato.Visible = False

            lbl_Exp.Text = "Excel NON presente "

        Else

            oBook = oExcel.Workbooks.Add

            oSheet = oBook.Worksheets(1)

            Crea_sSQL(2)

            X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Naz)

            X_Cmd.Parameters.AddWithValue("@CALL_USER", If(mod_Variabili.X_Call_Use, ""))

            If X_Con_Naz.State = ConnectionState.Closed Then

                X_Con_Naz.Open()

            End If

            X_R = X_Cmd.ExecuteReader()

            ' Layout: row 1 holds the title merged across A:O, row 2 holds 15 column captions, and
            ' QSO rows start at row 3.
            oSheet.Cells(1, 1) = "Log di: " & mod_Variabili.X_Call_Use & " " & X_Name_Use

            oSheet.Cells(2, 1) = "Pi"

            oSheet.Cells(2, 2) = "Pr"

            oSheet.Cells(2, 3) = "Call"

            oSheet.Cells(2, 4) = "Oper."

            oSheet.Cells(2, 5) = "Gen."

            oSheet.Cells(2, 6) = "Pv.Col"

            oSheet.Cells(2, 7) = "Re Col"

            oSheet.Cells(2, 8) = "P 20"

            oSheet.Cells(2, 9) = "Data"

            oSheet.Cells(2, 10) = "Time"

            oSheet.Cells(2, 11) = "Mode"

            oSheet.Cells(2, 12) = "Rst"

            oSheet.Cells(2, 13) = "Band"

            oSheet.Cells(2, 14) = "F.t."

            oSheet.Cells(2, 15) = "Ann"

            oSheet.Range("A1").EntireRow.Font.Bold = True

            oSheet.Range("A1").EntireRow.Font.Name = "Arial"

            oSheet.Range("A1").EntireRow.Font.Size = 14

            oSheet.Range("A1").EntireRow.HorizontalAlignment = -4108

            oSheet.Range("A1:O1").MergeCells = True

            ' Columns M and J are set to the text format "@" before data is written, so values
            ' such as a time of "0905" keep their leading zero instead of being converted to
            ' numbers.
            oSheet.Range("M2").EntireColumn.NumberFormat = "@"

            oSheet.Range("J2").EntireColumn.NumberFormat = "@"

            oSheet.Range("A2").EntireRow.Font.Bold = True

            oSheet.Range("A2").EntireRow.Font.Name = "Arial"

            oSheet.Range("A2").EntireRow.Font.Size = 10

            oSheet.Range("A2").EntireRow.HorizontalAlignment = -4108

            oSheet.Range("A1:O1").borders.LineStyle = 1

            oSheet.Range("A1:O1").borders.Weight = 2

            oSheet.Range("A2:O2").borders.LineStyle = 1

            oSheet.Range("A2:O2").borders.Weight = 2

            ' X_Esit is the next sheet row. The counter shows X_Esit - 2, so the first QSO,
            ' written at row 3, displays 1.
            X_Esit = 3

            While X_R.Read

                oSheet.Cells(X_Esit, 1) = X_R.Item("PROG_INV").ToString

                oSheet.Cells(X_Esit, 2) = X_R.Item("PROG_RIC").ToString

                oSheet.Cells(X_Esit, 3) = X_R.Item("CALL_COL").ToString

                oSheet.Cells(X_Esit, 4) = X_R.Item("NOME_OPER").ToString

                oSheet.Cells(X_Esit, 5) = X_R.Item("GEN_OPE").ToString

                oSheet.Cells(X_Esit, 6) = X_R.Item("PROV_COL_SIG").ToString

                oSheet.Cells(X_Esit, 7) = X_R.Item("REG_COL_SIG").ToString

                oSheet.Cells(X_Esit, 8) = X_R.Item("PRI_20").ToString

                oSheet.Cells(X_Esit, 9) = X_R.Item("DATA_COL").ToString

                oSheet.Cells(X_Esit, 10) = X_R.Item("TIME_COL").ToString

                oSheet.Cells(X_Esit, 11) = X_R.Item("QSO_MODE").ToString

                oSheet.Cells(X_Esit, 12) = X_R.Item("QSO_RST").ToString

                oSheet.Cells(X_Esit, 13) = X_R.Item("QSO_BAND").ToString

                oSheet.Cells(X_Esit, 14) = X_R.Item("COLL_FT").ToString

                oSheet.Cells(X_Esit, 15) = X_R.Item("COL_ANN").ToString

                ' These values are overwritten on each row, so the file name comes from the last
                ' QSO read.
                X_Call_Use = X_R.Item("CALL_USER").ToString

                X_Nome_Op = X_R.Item("NAME_USER").ToString

                oSheet.Cells(X_Esit, 1).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 1).borders.Weight = 2

                oSheet.Cells(X_Esit, 2).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 2).borders.Weight = 2

                oSheet.Cells(X_Esit, 3).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 3).borders.Weight = 2

                oSheet.Cells(X_Esit, 4).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 4).borders.Weight = 2

                oSheet.Cells(X_Esit, 5).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 5).borders.Weight = 2

                oSheet.Cells(X_Esit, 6).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 6).borders.Weight = 2

                oSheet.Cells(X_Esit, 7).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 7).borders.Weight = 2

                oSheet.Cells(X_Esit, 8).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 8).borders.Weight = 2

                oSheet.Cells(X_Esit, 9).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 9).borders.Weight = 2

                oSheet.Cells(X_Esit, 10).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 10).borders.Weight = 2

                oSheet.Cells(X_Esit, 11).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 11).borders.Weight = 2

                oSheet.Cells(X_Esit, 12).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 12).borders.Weight = 2

                oSheet.Cells(X_Esit, 13).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 13).borders.Weight = 2

                oSheet.Cells(X_Esit, 14).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 14).borders.Weight = 2

                oSheet.Cells(X_Esit, 15).borders.LineStyle = 1

                oSheet.Cells(X_Esit, 15).borders.Weight = 2

                ' Yields once per row so the progress timer and the row counter keep updating
                ' during long exports.
                Application.DoEvents()

                lbl_Num_Rec.Text = Str(X_Esit - 2)

                X_Esit = X_Esit + 1

            End While

            ' Columns are autofit only after all rows are written, so each width fits its longest
            ' value.
            For X_Num_Par = 1 To 15

                oSheet.Cells(2, X_Num_Par).EntireColumn.AutoFit()

            Next

            '...Allineamento Colonne.........

            For X_Par = 5 To 8

                oSheet.Cells(3, X_Par).EntireColumn.HorizontalAlignment = -4108

            Next

            oSheet.Cells(3, 1).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 2).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 3).EntireColumn.HorizontalAlignment = -4152

            oSheet.Cells(3, 4).EntireColumn.HorizontalAlignment = -4131

            oSheet.Cells(3, 9).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 10).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 11).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 12).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 13).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 14).EntireColumn.HorizontalAlignment = -4108

            oSheet.Cells(3, 15).EntireColumn.HorizontalAlignment = -4108

            ' DisplayAlerts is turned off so SaveAs replaces an existing file of the same name
            ' without a prompt. It is restored afterwards, and the workbook stays open in the
            ' visible Excel window.
            oExcel.visible = True

            oExcel.DisplayAlerts = False

            ' The extension depends on whether X_Conta, read from Excel's Version, is above 110:
            ' .xlsx if so, .xls otherwise.
            If X_Conta > 110 Then

                oBook.SaveAs(mod_Variabili.X_Per_Export & "\" & X_Call_Use & "_" & X_Nome_Op & ".xlsx")

            Else

                oBook.SaveAs(mod_Variabili.X_Per_Export & "\" & X_Call_Use & "_" & X_Nome_Op & ".xls")

            End If

            oExcel.DisplayAlerts = True

            ' The reader and connection are closed only on this path; the Excel-missing branch
            ' opens neither.
            X_R.Close()

            X_Con_Naz.Close()

            pgb_Stato.Value = 0

            lbl_Avvi_Ex.Text = "Log Esportato con successo"

            lbl_Exp.Text = ""

            tim_Pgb.Enabled = False

            pgb_Stato.Value = 0

            pgb_Stato.Visible = False

            btn_Exi.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Delegates to mod_Log in a fixed order: read the log header, write the header with argument
    ''' 2, then write the body. No progress bar is used for this format.
    ''' </summary>
    Private Sub Exporta_Log()

        lbl_Exp.Text = "Esportazione in Corso"

        mod_Log.Legge_Intest_Log()

        mod_Log.Scrive_Intest_Log(2)

        mod_Log.Scrive_Corpo_Log()

        lbl_Avvi_Ex.Text = "Log Esportato con successo"

        lbl_Exp.Text = X_Dat_Str(13)

    End Sub

    Private Sub rdb_Tras_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdb_Tras.CheckedChanged

        If rdb_Tras.Checked = True Then

            ' Tip 5 routes btn_Exp_Click to Exporta_Log, and Export is enabled at once.
            X_Export_Tip = 5

            lbl_Avvi_Ex.Text = "Esporta Log in un File Exp " & _
                               "Questa esportazione non va inviata al Contest Manager - Serve solo per scopi personali o per trasferire il Log su un altro PC" & vbCr & _
                               "Munito con lo stessa versione del programma" & vbCr & _
                               "Il File viene Esportato nella cartella:" & vbCr & _
                               X_Per_Export

            btn_Exp.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' X_Tic climbs by one per tick and wraps from 100 back to 1. The Value therefore stays between
    ''' 1 and 99, inside the Maximum of 100 set by Exporta_Excel.
    ''' </summary>
    Private Sub tim_Pgb_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Pgb.Tick

        X_Tic += 1

        If X_Tic = 100 Then

            X_Tic = 1

        End If

        pgb_Stato.Value = X_Tic

    End Sub

End Class
