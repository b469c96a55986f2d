' Lists every row of ELENCO_LOG in a grid and lets the user pick one, then either mark it as the
' log in use or open frm_Log_Modif prefilled with its values. A grid click copies the current
' row's 22 cells into X_Row and from there into the detail labels, and the select and modify
' buttons work from X_Row and those labels, so a row click must come first. Selecting clears
' LOG_USE on all rows, sets it on the chosen ID_LOG, reads the full row into X_Log_Val and reloads
' the grid. The window position is read from POS_FORM on load and written back on close. Every
' command runs on X_Con_Ita, which is opened when found closed and is not closed by this class's
' code.
Imports System.Data.SqlServerCe

Public Class frm_Gest_Log

#Region "Dichiarazione variabili Globali"

    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD") ' Connessione al DB Database
    ''' <summary>
    ''' Connection used by every command in this form; each method opens it only if it is closed, so
    ''' it stays open between calls.
    ''' </summary>
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Whidt As Integer
    Private X_Heigt As Integer
    Private X_Pos_X As Integer
    Private X_Pos_Y As Integer
    Private X_Esci, X_Esci_1 As Boolean
    Private X_Stroke As Boolean
    Private X_Last_chr As String
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by Crea_sSQL cases 10 and 11.
    ''' </summary>
    Private X_Form_Num As Integer = 9
    Private X_Form_Width As Integer
    Private X_Form_Height As Integer
    ''' <summary>
    ''' X_Pos_Form_X/Y are the values Salva_Pos writes, X_Form_Pos_X/Y the ones Legge_Pos reads;
    ''' LocationChanged keeps both pairs equal.
    ''' </summary>
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    ''' <summary>
    ''' One slot per Crea_sSQL case number; each case writes only its own slot, so sSQL(n) is valid
    ''' only after Crea_sSQL(n) has run.
    ''' </summary>
    Private sSQL(15) As String
    Private X_Cmd As SqlCeCommand
    Private myDA As SqlCeDataAdapter
    Private myDataSet As DataSet
    ''' <summary>
    ''' Text of the selected ID_LOG, copied from X_Row(17) and passed on to frm_Log_Modif.
    ''' </summary>
    Private X_Id_log As String
    ''' <summary>
    ''' Legge_Log fills slots 0 to 39 by column name from the full ELENCO_LOG row, overwriting every
    ''' earlier value in those slots.
    ''' </summary>
    Private X_Log_Val(40) As String
    ''' <summary>
    ''' CellClick fills slots 0 to 21 in the column order of the Crea_sSQL(0) query, so X_Row(2) is
    ''' CALL_LOG, X_Row(10) LOG_USE and X_Row(17) ID_LOG.
    ''' </summary>
    Private X_Row(25) As String
    Private X_Multi As Boolean = False
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
#End Region

#Region "Eventi in Salita e Discesa"

    Private Sub frm_Gest_Log_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The position goes to POS_FORM before the form is disposed.
        Salva_Pos()

        Me.Dispose()

    End Sub

    Private Sub frm_Gest_Log_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' A user close (title-bar box, Alt+F4) is cancelled unless btn_Uscit has set X_Esci;
        ' closes for other reasons pass through.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then

            e.Cancel = True

        End If

    End Sub

    Private Sub frm_Gest_Log_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case = e.Control And Keys.F1
                Exit Sub

            Case = Keys.F1
                Exit Sub

            Case = Keys.F2
                ' F2 exits, F9 runs the selection and Escape clears the details; the other listed
                ' keys return without doing anything.
                btn_Uscit_Click(sender, e)

            Case = Keys.F3
                Exit Sub

            Case = Keys.F4
                Exit Sub

            Case = Keys.F5
                Exit Sub

            Case = Keys.F6
                Exit Sub

            Case = Keys.F7
                Exit Sub

            Case = Keys.F8
                Exit Sub

            Case = Keys.F9
                btn_Sel_Click(sender, e)

            Case = Keys.F10
                Exit Sub

            Case = Keys.F11
                Exit Sub

            Case = Keys.F12
                Exit Sub

            Case = Keys.Escape
                btn_Clear_Click(sender, e)

            Case = e.Alt And e.Shift And Keys.D

        End Select

    End Sub

    Private Sub frm_Gest_Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The saved position is applied before the grid is loaded, and X_Agg_Pos_X/Y are then
        ' taken from the resulting location.
        Legge_Pos()
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

        Assegna_Stringhe()
        Assegna_Img()
        Show_Data()
    End Sub

    Private Sub frm_Gest_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        ' Setting Location in Legge_Pos also raises this event, so both position pairs always hold
        ' the current location for Salva_Pos.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

    End Sub

    Private Sub frm_Gest_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' When X_Color is True, the whole form is filled with a vertical gradient, yellow at the
        ' top and lime at the bottom.
        If X_Color = True Then

            Dim c2 As Color = Color.Yellow
            Dim c3 As Color = Color.Lime

            Dim m_BrushSC1 As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush( _
                 New Point(0, 0), New Point(0, Me.Height), c2, c3)

            e.Graphics.FillRectangle(m_BrushSC1, 0, 0, Me.Width, Me.Height)
            m_BrushSC1.Dispose()

        End If
    End Sub

    Private Sub frm_Gest_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' Forces a repaint so the gradient is redrawn over the new height.
        Me.Invalidate()

    End Sub

#End Region

#Region "Pulsanti e Combo Gruppo_1"

    Private Sub dgv_Log_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellClick

        If dgv_Log.RowCount < 1 Then Exit Sub
        Dim X_I As Integer
        ' X_Row is blanked first, then filled from the current row's cells 0 to 21.
        For X_I = 0 To 21
            X_Row(X_I) = ""
        Next

        For X_I = 0 To 21
            X_Row(X_I) = dgv_Log.CurrentRow.Cells(X_I).Value.ToString
        Next

        Assegna_Dati_Row()

    End Sub

    Private Sub dgv_Log_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellContentClick

    End Sub

    Private Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click

        ' X_Esci must be set before Close, or FormClosing cancels the close.
        X_Esci = True
        Me.Close()

    End Sub

    Private Sub btn_Mod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mod.Click

        ' Both a grid row and a selected log (lbl_Num_L, set by Assegna_Dati_Row) are required.
        If dgv_Log.RowCount < 1 Then Exit Sub
        If lbl_Num_L.Text = "" Then Exit Sub


        Assegna_Dati()
        ' This form is hidden while frm_Log_Modif runs modally, then the details are cleared and
        ' the grid reloaded so the edits show.
        Me.Visible = False
        frm_Log_Modif.ShowDialog()
        Me.Visible = True

        btn_Clear_Click(sender, e)
        Show_Data()

    End Sub

    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click

        ' Clears every detail label and disables Modify; the cleared lbl_N_Log also makes btn_Sel
        ' return at once until a row is clicked again.
        lbl_Num_L.Text = ""
        lbl_N_Log.Text = ""
        lbl_Cal.Text = ""
        lbl_Oper.Text = ""
        lbl_Tip_Clas.Text = ""
        lbl_Cart.Text = ""
        lbl_Id_Log.Text = ""
        lbl_Score.Text = ""
        lbl_Prog.Text = ""
        lbl_M1.Text = ""
        lbl_M2.Text = ""
        lbl_Cal.BackColor = Color.White
        lbl_Avv.Text = "Avvisi"
        lbl_Avv.Visible = False
        btn_Mod.Enabled = False
        btn_Mod.Visible = True
        btn_empty.Visible = False

    End Sub

    Sub btn_Sel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Sel.Click


        ' lbl_N_Log and lbl_Id_Log are filled together by Assegna_Dati_Row and cleared together by
        ' btn_Clear, so this check also guards the CInt on lbl_Id_Log.Text in Crea_sSQL.
        If lbl_N_Log.Text = "" Then Exit Sub

        ' The order matters: first LOG_USE becomes 'N' on every row, then 'Y' on rows with the
        ' selected ID_LOG, which leaves only that log marked.
        Crea_sSQL(1)
        X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Dbg.Close()

        Crea_sSQL(2)
        X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Dbg.Close()

        X_Id_log = lbl_Id_Log.Text

        ' Reads the whole chosen row into X_Log_Val.
        Legge_Log()

        If X_Multi = True Then

            ' When X_Multi is True, the chosen log is dropped from the form instead of being
            ' refreshed.
            X_Multi = False
            X_Id_log = ""
            X_Multi = False
            lbl_N_Log.Text = ""

        Else

            frm_Main.Legge_Log_Uso()
            btn_Mod.Enabled = False
            ' Marking X_Row(10) as in use makes Colora_Txt paint lbl_Cal lime, and btn_Sel stays
            ' disabled until the next row click re-enables it.
            X_Row(10) = "Y"

            Colora_Txt()

            X_Backup = True
            btn_Sel.Enabled = False
            Show_Data()

        End If


    End Sub

#End Region

#Region "Caricamento dati Struttura"

    Private Sub Assegna_Stringhe()

    End Sub

    Private Sub Assegna_Img()

        ' Button images come from the project's resources.
        btn_Sel.Image = My.Resources.Resources.Spunt_02
        btn_Mod.Image = My.Resources.Resources.Scrivi_01
        btn_Clear.Image = My.Resources.Resources.del_01
        btn_Uscit.Image = My.Resources.Resources.Exit_07

    End Sub

#End Region

#Region "Gestione Database Posizione"

    ''' <summary>
    ''' Builds the text of query X_Sc into sSQL(X_Sc) by concatenating values; the ID_LOG cases pass
    ''' lbl_Id_Log.Text through CInt, so non-numeric text throws before any command runs. Cases 3
    ''' and 6 build nothing.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)

        Select Case X_Sc
            Case 0           ' sSQL di selezione generale

                ' This column order fixes the grid column indices that Show_Data, CellClick and
                ' Colora_Dgv_Log rely on; COUNTRY_RTX is selected both fourth and last.
                sSQL(0) = "SELECT LOG_NUM,NAME_LOG,CALL_LOG,OPER_LOG,COUNTRY_RTX,YEAR_LOG,PROG_LOG,SCORE,TIPO_LOG,"
                sSQL(0) = sSQL(0) & "CART_LOG,LOG_USE,ABBIN_LOG,KEY_LOG,NUM_ABBIN_LOG,"
                sSQL(0) = sSQL(0) & "LOG_ANNUL,CALL_M1,CALL_M2,ID_LOG,SEND_LOG,PREFIX_RTX,COUNTRY_RTX,CHL "
                sSQL(0) = sSQL(0) & "FROM ELENCO_LOG ORDER BY LOG_NUM"


            Case 1          ' Annullo tutti i riferimenti Log Usa

                ' No WHERE clause: every row of ELENCO_LOG is updated.
                sSQL(1) = "UPDATE ELENCO_LOG SET LOG_USE = 'N'"


            Case 2          ' Assegna Log Uso alla riga selezionata

                sSQL(2) = "UPDATE ELENCO_LOG SET LOG_USE = 'Y' WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)


            Case 3

                Exit Sub

            Case 4     ' SQL di ricerca dei valori della riga del log da trattare

                sSQL(4) = "SELECT * FROM ELENCO_LOG WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)

            Case 5  ' SQL reset programma

                sSQL(5) = "UPDATE ELENCO_LOG SET SCORE = 0,PROG_LOG = 1 WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)

            Case 6

            Case 7   ' SQL erase wd log

                ' The year comes from X_Row(5), so it needs a prior row click.
                sSQL(7) = "DELETE LOG_WD WHERE CALL_USER = '1AT0' AND ANNO_LOG = " & X_Row(5) & " "

            Case 10                                                             ' SQL di selezione

                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11                                                             ' SQL di aggiornamento

                ' With the form at (120, 80) this builds "UPDATE POS_FORM SET POS_X = 120, POS_Y =
                ' 80 WHERE NUM_FORM = 9".
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
        End Select

    End Sub

    Private Sub Salva_Pos()

        Crea_sSQL(11)
        ' Only an existing POS_FORM row is updated; if none has NUM_FORM 9, nothing is saved.
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()

    End Sub

    Private Sub Legge_Pos()

        Dim tReader As SqlCeDataReader
        Crea_sSQL(10)
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        tReader = X_Cmd.ExecuteReader

        ' With no matching row the position fields keep their current values; with several, the
        ' last one read wins.
        While tReader.Read

            X_Form_Pos_X = CInt((tReader.Item("POS_X")).ToString)
            X_Form_Pos_Y = CInt((tReader.Item("POS_Y")).ToString)

        End While
        tReader.Dispose()

        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub
#End Region

    Private Sub Assegna_Dati_Row()

        ' Rows whose call is "1AT0" show btn_empty in place of Modify.
        If X_Row(2) = "1AT0" Then

            btn_Mod.Visible = False
            btn_empty.Visible = True
            btn_Sel.Enabled = True

        Else

            btn_Mod.Visible = True
            btn_Mod.Enabled = True
            btn_empty.Visible = False
            btn_Sel.Enabled = True

        End If


        lbl_Num_L.Text = X_Row(0)
        lbl_N_Log.Text = X_Row(1)
        lbl_Cal.Text = X_Row(2)
        lbl_Oper.Text = X_Row(3)

        ' TIPO_LOG "S" shows Singolo and hides the M1/M2 labels; any other value shows Multi.
        If X_Row(8) = "S" Then

            lbl_Tip_Clas.Text = "Singolo"
            lbl_M1.Visible = False
            lbl_M2.Visible = False
            lbl_Cm1.Visible = False
            lbl_Cm2.Visible = False
        Else

            lbl_Tip_Clas.Text = "Multi"
            lbl_M1.Visible = True
            lbl_M2.Visible = True
            lbl_Cm1.Visible = True
            lbl_Cm2.Visible = True

        End If

        ' CART_LOG "C" shows Cartaceo; every other value, empty included, shows Diretto.
        If X_Row(9) = "C" Then

            lbl_Cart.Text = "Cartaceo"

        Else

            lbl_Cart.Text = "Diretto"

        End If


        lbl_Id_Log.Text = X_Row(17)
        X_Id_log = X_Row(17)
        lbl_Score.Text = X_Row(7)
        lbl_Prog.Text = X_Row(6)

        lbl_Prtx.Text = X_Row(19)
        lbl_Cou_Rtx.Text = X_Row(20)

        lbl_M1.Text = X_Row(15)
        lbl_M2.Text = X_Row(16)

        ' Slots 35 and 36 get KEY_LOG and NUM_ABBIN_LOG here; a later Legge_Log overwrites them
        ' with CALL_M1 and OPER_M1.
        X_Log_Val(35) = X_Row(12)
        X_Log_Val(36) = X_Row(13)

        ' A log in use (LOG_USE "Y") is shown with a lime call label.
        If X_Row(10) = "Y" Then

            lbl_Cal.BackColor = Color.Lime

        Else

            lbl_Cal.BackColor = Color.White

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected row into frm_Log_Modif's controls; it must run before that form's
    ''' ShowDialog.
    ''' </summary>
    Private Sub Assegna_Dati()


        frm_Log_Modif.lbl_Anno.Text = X_Row(5)
        frm_Log_Modif.lbl_Num_Log.Text = lbl_Num_L.Text
        frm_Log_Modif.lbl_N_Log.Text = lbl_N_Log.Text

        Dim X_Temp As Integer

        ' The QSO count is PROG_LOG minus one: PROG_LOG "15" gives 14, and Str(14) returns " 14",
        ' so Trim removes the sign space. An empty or non-numeric PROG_LOG makes CInt throw.
        X_Temp = CInt(X_Row(6)) - 1

        frm_Log_Modif.lbl_Qso.Text = Trim(Str(X_Temp))


        frm_Log_Modif.lbl_Call_M.Text = X_Row(2)
        frm_Log_Modif.lbl_Ope_M.Text = X_Row(3)
        frm_Log_Modif.lbl_Score_M.Text = X_Row(7)
        frm_Log_Modif.lbl_Id_Log.Text = X_Id_log
        frm_Log_Modif.lbl_Cart_M.Text = X_Row(9)
        frm_Log_Modif.lbl_OLd.Text = X_Row(9)
        frm_Log_Modif.lbl_Abb_M.Text = X_Row(11)
        frm_Log_Modif.lbl_M1.Text = X_Row(15)
        frm_Log_Modif.lbl_M2.Text = X_Row(16)
        frm_Log_Modif.lbl_Stm.Text = X_Row(8)
        frm_Log_Modif.lbl_Ann.Text = X_Row(14)
        frm_Log_Modif.lbl_Log_Use.Text = X_Row(10)
        frm_Log_Modif.lbl_Pref_Rtx.Text = X_Row(19)
        frm_Log_Modif.lbl_Country_Rtx.Text = X_Row(20)
        frm_Log_Modif.Lbl_Check.Text = X_Row(21)

        If X_Row(21) = "Y" Then

            frm_Log_Modif.Chb_CheckL.Checked = True

        Else

            frm_Log_Modif.Chb_CheckL.Checked = False

        End If

        If X_Row(9) = "C" Then

            frm_Log_Modif.chb_Cart.Checked = True
            ' X_Old_Val receives "C" for a paper log and "N" otherwise.
            frm_Log_Modif.X_Old_Val = "C"

        Else

            frm_Log_Modif.X_Old_Val = "N"

        End If

        frm_Log_Modif.lbl_Prg.Text = X_Row(6)

        If X_Row(8) = "S" Then

            frm_Log_Modif.lbl_Tip_Clas.Text = "Singolo"
            frm_Log_Modif.lbl_Mc1.Visible = False
            frm_Log_Modif.lbl_Mc2.Visible = False
            frm_Log_Modif.lbl_M1.Visible = False
            frm_Log_Modif.lbl_M2.Visible = False

        Else

            frm_Log_Modif.lbl_Tip_Clas.Text = "Multi"
            frm_Log_Modif.lbl_Mc1.Visible = True
            frm_Log_Modif.lbl_Mc2.Visible = True
            frm_Log_Modif.lbl_M1.Visible = True
            frm_Log_Modif.lbl_M2.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Reads the row for lbl_Id_Log by column name; each named column must exist in ELENCO_LOG or
    ''' Item throws. With no matching row X_Log_Val keeps its old values.
    ''' </summary>
    Private Sub Legge_Log()
        Dim tReader As SqlCeDataReader
        Crea_sSQL(4)
        X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        tReader = X_Cmd.ExecuteReader

        While tReader.Read

            X_Log_Val(0) = (tReader.Item("LOG_NUM")).ToString
            X_Log_Val(1) = (tReader.Item("CALL_LOG")).ToString
            X_Log_Val(2) = (tReader.Item("OPER_LOG")).ToString
            X_Log_Val(3) = (tReader.Item("YEAR_LOG")).ToString
            X_Log_Val(4) = (tReader.Item("TIPO_CONTEST")).ToString
            X_Log_Val(5) = (tReader.Item("PROG_LOG")).ToString
            X_Log_Val(6) = (tReader.Item("CART_LOG")).ToString
            X_Log_Val(7) = (tReader.Item("AT_NAT_LOG")).ToString
            X_Log_Val(8) = (tReader.Item("KEY_LOG")).ToString
            X_Log_Val(9) = (tReader.Item("ABBIN_LOG")).ToString
            X_Log_Val(10) = (tReader.Item("LOG_SIN_MUL")).ToString
            X_Log_Val(11) = (tReader.Item("NAME_LOG")).ToString
            X_Log_Val(12) = (tReader.Item("LOG_USE")).ToString
            X_Log_Val(13) = (tReader.Item("LOG_ANNUL")).ToString
            X_Log_Val(14) = (tReader.Item("LOG_CODE_DT")).ToString
            X_Log_Val(15) = (tReader.Item("PV_RES_SIG")).ToString
            X_Log_Val(16) = (tReader.Item("PV_RTX_SIG")).ToString
            X_Log_Val(17) = (tReader.Item("REG_RES_SIG")).ToString
            X_Log_Val(18) = (tReader.Item("REG_RTX_SIG")).ToString
            X_Log_Val(19) = (tReader.Item("COUNTRY_RES")).ToString
            X_Log_Val(20) = (tReader.Item("COUNTRY_RTX")).ToString
            X_Log_Val(21) = (tReader.Item("PREFIX_RES")).ToString
            X_Log_Val(22) = (tReader.Item("PREFIX_RTX")).ToString
            X_Log_Val(23) = (tReader.Item("LOG_STROKE")).ToString
            X_Log_Val(24) = (tReader.Item("LOG_WD_YL_HUN")).ToString
            X_Log_Val(25) = (tReader.Item("ABBIN_KEY")).ToString
            X_Log_Val(26) = (tReader.Item("SCORE")).ToString
            X_Log_Val(27) = (tReader.Item("PREF_LOG")).ToString
            X_Log_Val(28) = (tReader.Item("CLUB_LOG")).ToString
            X_Log_Val(29) = (tReader.Item("UNIT_LOG")).ToString
            X_Log_Val(30) = (tReader.Item("STA_SP_AWC")).ToString
            X_Log_Val(31) = (tReader.Item("TIPO_LOG")).ToString
            X_Log_Val(32) = (tReader.Item("ID_LOG")).ToString
            X_Log_Val(33) = (tReader.Item("CALL_MAN_SSP")).ToString
            X_Log_Val(34) = (tReader.Item("OPER_MAN_SSP")).ToString
            X_Log_Val(35) = (tReader.Item("CALL_M1")).ToString
            X_Log_Val(36) = (tReader.Item("OPER_M1")).ToString
            X_Log_Val(37) = (tReader.Item("CALL_M2")).ToString
            X_Log_Val(38) = (tReader.Item("OPER_M2")).ToString
            X_Log_Val(39) = (tReader.Item("ITA_EST")).ToString
        End While
        tReader.Dispose()

        X_Con_Dbg.Close()
    End Sub

    Private Sub Show_Data()

        Crea_sSQL(0)
        X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet()
        ' The grid is bound to a fresh DataSet on every call, so the column settings below are
        ' reapplied each time.
        myDA.Fill(myDataSet, "MyTable")

        dgv_Log.RowTemplate.Height = 20
        dgv_Log.DataSource = myDataSet.Tables("MyTable").DefaultView
        ' Freezing column 2 also freezes columns 0 and 1, so number, name and call stay in view
        ' while scrolling.
        dgv_Log.Columns(2).Frozen = True

        With dgv_Log

            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

            .Columns(0).HeaderText = "N.l"
            .Columns(0).Width = 40
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.ForeColor = Color.Red


            .Columns(1).HeaderText = "Name Log"
            .Columns(1).Width = 150
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(2).HeaderText = "Call"
            .Columns(2).Width = 70
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(3).HeaderText = "Operatore"
            .Columns(3).Width = 85
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(4).HeaderText = "Country"
            .Columns(4).Width = 120
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "Anno"
            .Columns(5).Width = 80
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "Prog."
            .Columns(6).Width = 50
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "Score"
            .Columns(7).Width = 70
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "Tipo"
            .Columns(8).Width = 60
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Ca"
            .Columns(9).Width = 30
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "Use"
            .Columns(10).Width = 40
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "Abb."
            .Columns(11).Width = 40
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Key"
            .Columns(12).Width = 50
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Columns 13 (NUM_ABBIN_LOG) and 18 (SEND_LOG) stay in the data but are hidden;
            ' Colora_Dgv_Log still reads column 18.
            .Columns(13).Visible = False
            .Columns(13).HeaderText = "N.A"
            .Columns(13).Width = 10
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(14).HeaderText = "Ann"
            .Columns(14).Width = 30
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "Call M1"
            .Columns(15).Width = 70
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(16).HeaderText = "Call M2"
            .Columns(16).Width = 70
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(17).HeaderText = "Id"
            .Columns(17).Width = 40
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(18).Visible = False
            .Columns(18).HeaderText = "Sl"
            .Columns(18).Width = 40
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(19).HeaderText = "P.Rt"            ' Prefix
            .Columns(19).Width = 40
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(20).HeaderText = "Country"         ' Country
            .Columns(20).Width = 140
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(21).HeaderText = "Chl"             ' Check Log
            .Columns(21).Width = 40
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End With

        If dgv_Log.Rows.Count > 0 Then
            ' Making the last row current scrolls the grid to the end, and clearing the selection
            ' leaves no row highlighted, so the details stay empty until a click.
            dgv_Log.CurrentCell = dgv_Log.Item(0, dgv_Log.RowCount - 1)
            dgv_Log.CurrentRow.Selected = True
            dgv_Log.ClearSelection()
        End If

        X_Con_Dbg.Close()
        ' Colouring runs after binding because it reads the bound cell values.
        Colora_Dgv_Log()

    End Sub

    Private Sub Colora_Dgv_Log()

        Dim i As Integer

        ' Later rules win: an annulled row (LOG_ANNUL "Y") turns yellow, but if it is also in use
        ' it ends lime; a CHL "Y" turns the name cell orange even when SEND_LOG already made it
        ' salmon. ABBIN_LOG "Y" colours only the call cell cyan.
        For i = 0 To dgv_Log.RowCount - 1

            If dgv_Log.Item(14, i).Value.ToString = "Y" Then dgv_Log.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
            If dgv_Log.Item(10, i).Value.ToString = "Y" Then dgv_Log.Rows(i).DefaultCellStyle.BackColor = Color.Lime
            If dgv_Log.Item(11, i).Value.ToString = "Y" Then dgv_Log.Rows(i).Cells(2).Style.BackColor = Color.Cyan
            If dgv_Log.Item(18, i).Value.ToString = "Y" Then dgv_Log.Rows(i).Cells(1).Style.BackColor = Color.Salmon
            If dgv_Log.Item(21, i).Value.ToString = "Y" Then dgv_Log.Rows(i).Cells(1).Style.BackColor = Color.Orange


        Next

    End Sub

    Private Sub Colora_Txt()

        Dim X_Tp As String = X_Row(8)

        ' Only "LAD" and "HUN" change the type label, with text taken from the resource "String"
        ' plus 352 or 353 plus X_Lang_V, e.g. "String352" when X_Lang_V is 0; other values leave
        ' it unchanged.
        If X_Tp = "LAD" Then
            lbl_Tip_Clas.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(352 + X_Lang_V)))
            lbl_Tip_Clas.BackColor = Color.Pink
        ElseIf X_Tp = "HUN" Then
            lbl_Tip_Clas.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(353 + X_Lang_V)))
            lbl_Tip_Clas.BackColor = Color.White
        End If

        ' Same LOG_USE colouring as Assegna_Dati_Row, reapplied after X_Row(10) changes.
        If X_Row(10) = "Y" Then

            lbl_Cal.BackColor = Color.Lime

        Else

            lbl_Cal.BackColor = Color.White

        End If

    End Sub

    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
