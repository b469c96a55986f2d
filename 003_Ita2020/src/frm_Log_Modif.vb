' Lets the user change one stored log record in the Ita_db database: delete it, mark it cancelled,
' empty its entries, or change its type flag and check flag. The record labels must already hold
' the log's data when the form loads, because Load reads them to decide which buttons start
' enabled. The Delete, Cancel and Empty buttons and the two checkboxes only arm a mode flag and
' lock the other actions. btn_Sav (or F9) then runs the SQL that Crea_sSQL builds for the armed
' mode, and btn_Clear (or Escape) disarms it. The window position is read from POS_FORM on load
' and written back on close, and the form closes by user action only through btn_Uscit (or F2).
Imports System.Data.SqlServerCe
Public Class frm_Log_Modif

    'definizione delle conessioni
    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Every query and update in this form goes through this connection; each method opens it only
    ''' if it is closed and closes it again right after its command.
    ''' </summary>
    Private X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")

    'definizione di puntamenti dei forms
    Private X_Esci As Boolean

    'definizione variabili per load e contenuto dei combobox
    Private X_Last_chr As String

    'definizione variabili per uso nel form
    Private X_Form_Num As Integer = 30

    'definizione variabili Posizioni Forms
    Private X_Pos_Form_X As Integer
    ''' <summary>
    ''' X_Pos_Form_X/Y are set by LocationChanged and are the values Salva_Pos writes to POS_FORM.
    ''' </summary>
    Private X_Pos_Form_Y As Integer
    ''' <summary>
    ''' X_Form_Pos_X/Y receive the position read by Legge_Pos and are then kept equal to the live
    ''' location by LocationChanged.
    ''' </summary>
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer

    'definizioni variabili sql
    Private sSQL(15) As String
    ''' <summary>
    ''' A new command object is created for every statement, so parameters bound for one statement
    ''' never carry over to the next.
    ''' </summary>
    Private X_Cmd As SqlCeCommand
    Private myDA As SqlCeDataAdapter
    Private myDataSet As DataSet

    'definizioni variabili 
    Private X_AT_sn As String = "Y"
    Private X_Error As Boolean = False

    'definizione tooltip 
    Private toolTip1 As New ToolTip()

    'definizione variabili 
    Private X_Del_log As Boolean
    ''' <summary>
    ''' Together with the shared X_Delete, these flags are the modes btn_Sav chooses from, tested in
    ''' the order delete, cancel, empty, modify.
    ''' </summary>
    Private X_Ann_Log As Boolean
    Private X_Vuota_Log As Boolean
    Private X_Mod_Log As Boolean

    Private X_Old As String = "N"
    Private X_Tic As Integer = 10
    Public X_Old_Val As String

    ''' <summary>
    ''' Salva_Pos must run before the connections are disposed, since it opens X_Con_Ita.
    ''' </summary>
    Private Sub frm_Log_Modif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'chiudo l'accesso al database
        'salva posizione form
        Salva_Pos()
        'chiudo le connessioni
        X_Con_Ita.Dispose()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub frm_Log_Modif_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user (title bar button, Alt+F4) is cancelled while X_Esci is
        ' False; closes with any other CloseReason go through.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Log_Modif_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' utilizza e.Keycode ( normale ) e se combinato con ctrl e o alt 
        Select Case e.KeyCode
            Case e.Control And Keys.F1
                Exit Select
            Case Keys.F1
                Exit Select
            Case Keys.F2
                ' F2 behaves like the exit button, setting X_Esci so FormClosing lets the close
                ' through.
                btn_Uscit_Click(sender, e)
            Case Keys.F3
                Exit Select
            Case Keys.F4
                Exit Select
            Case Keys.F5
                Exit Select
            Case Keys.F6
                Exit Select
            Case Keys.F7
                Exit Select
            Case Keys.F8
                Exit Select
            Case Keys.F9
                ' F9 saves only while btn_Sav is enabled, so after Clear_Form has disabled it the
                ' key does nothing.
                If btn_Sav.Enabled = True Then
                    btn_Sav_Click(sender, e)
                End If
            Case Keys.F10
                Exit Select
            Case Keys.F11
                Exit Select
            Case Keys.F12
                Exit Select
            Case Keys.Escape
                ' Escape follows the Clear button's state too, so a cancelled log stays locked.
                If btn_Clear.Enabled = True Then
                    btn_Clear_Click(sender, e)
                End If
                Exit Select
            Case e.Alt And e.Shift And Keys.D
                Exit Select
        End Select
    End Sub

    Private Sub frm_Log_Modif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' X_Delete is shared: a Delete chosen in an earlier opening must not stay set.
        X_Delete = False
        'assegna la posizione di caricamento cosi non si sposta
        X_Agg_Pos_X = Me.Location.X
        ' These shared values are kept in step with every later move by LocationChanged.
        X_Agg_Pos_Y = Me.Location.Y
        'legge pos form
        Legge_Pos()
        'assegna stringhe 
        Assegna_Stringhe()
        'assegna img 
        Assegna_Img()
        'disattiva btn
        If CInt(lbl_Qso.Text) = 0 Then
            ' lbl_Qso must already hold an integer at load, since CInt throws on empty or
            ' non-numeric text; with 0 entries there is nothing to empty.
            btn_Empty.Enabled = False
        Else
            btn_Empty.Enabled = True
        End If
        ' A log whose lbl_Ann is "Y" is already cancelled: Cancel, Empty and Clear are locked and
        ' the name is highlighted, while Delete stays available.
        If lbl_Ann.Text = "Y" Then
            btn_Ann.Enabled = False
            btn_Empty.Enabled = False
            btn_Clear.Enabled = False
            lbl_N_Log.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Fires on every move, including the one Legge_Pos makes, so both pairs of position fields and
    ''' the shared X_Agg_Pos values always follow the current location.
    ''' </summary>
    Private Sub frm_Log_Modif_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        'legge posizione form attuale
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub frm_Log_Modif_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' X_Color is set outside this form; when it is False nothing is painted here and the
        ' default background stays.
        If X_Color = True Then
            'scelgo i colori da usare 
            Dim color1 As Color = Color.Yellow
            Dim color2 As Color = Color.Red
            'se si ridimensiona il form ridisegno o ricalcolo lo sfondo sfumato 
            Dim brush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), color1, color2)
            ' The gradient runs vertically from yellow at y = 0 to red at y = Me.Height, so a form
            ' 400 pixels high reaches full red at its bottom edge.
            e.Graphics.FillRectangle(brush, 0, 0, Me.Width, Me.Height)
            ' A new brush is made on every paint for the current height, so it is disposed here
            ' each time.
            brush.Dispose()
        End If
    End Sub

    Private Sub frm_Log_Modif_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a full repaint so the whole gradient is redrawn for the new height, not only the
        ' newly exposed area.
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Runs the action armed earlier by Delete, Cancel, Empty or a checkbox; if no mode flag is
    ''' set, the click does nothing.
    ''' </summary>
    Private Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click
        'verifica condizione X_Delete
        If X_Delete = True Then
            'cancella log 
            Crea_sSQL(5)
            ' Deleting takes two separate commands: the ELENCO_LOG row by ID, then the LOG_ITA
            ' rows for this call sign, year and log number. Each opens and closes the connection
            ' on its own, so if the second throws, the first change is already applied.
            X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            'cancella qso 
            Crea_sSQL(6)
            X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)
            ' Crea_sSQL(6) leaves @CALL_USER as a placeholder, so the trimmed call sign must be
            ' bound here before the command runs.
            X_Cmd.Parameters.AddWithValue("@CALL_USER", Trim(lbl_Call_M.Text))
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            ' The message key is "String" plus 107 offset by X_Lang_V; Str(107) gives " 107" with
            ' a leading space that Trim removes, so with X_Lang_V = 0 the key is "String107". The
            ' text is appended on a new line after what the label already shows.
            lbl_Avv_Lm.Text = lbl_Avv_Lm.Text & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(107 + X_Lang_V)))  'X_Err_Del_L
            'cancella file log.
            Elimina_File()
            'svuota form 
            Clear_Form()
            ' Elimina_File had to run before Clear_Form because it builds the file name from
            ' lbl_N_Log, which Clear_Form blanks.
            X_Backup = True
            Exit Sub
        'qui controlla variabile X_Ann_Log
        ElseIf X_Ann_Log = True Then
            'annulla log 01
            Crea_sSQL(7)
            ' Cancelling keeps the rows: the ELENCO_LOG row gets LOG_ANNUL = 'Y' and each matching
            ' LOG_ITA row of this log gets COL_ANN = 'Y'.
            X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            'annulla log 02.
            Crea_sSQL(8)
            X_Cmd = New SqlCeCommand(sSQL(8), X_Con_Ita)
            X_Cmd.Parameters.AddWithValue("@CALL_USER", Trim(lbl_Call_M.Text))
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            lbl_Avv_Lm.Text = lbl_Avv_Lm.Text & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(107 + X_Lang_V)))  'X_Err_Del_L
            'cancella file log 
            Elimina_File()
            'setta backup 
            X_Backup = True
            'clear form 
            Clear_Form()
            Exit Sub
            'qui controlla variabile X_Vuota_Log
        ElseIf X_Vuota_Log = True Then
            'svuota lOg 01
            Crea_sSQL(9)
            ' Emptying keeps the log itself: its ELENCO_LOG row is reset to PROG_LOG = 1 and SCORE
            ' = 0, and its LOG_ITA entries are removed with the same statement the delete path
            ' uses.
            X_Cmd = New SqlCeCommand(sSQL(9), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            'svuota lOg 02
            Crea_sSQL(6)
            X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)
            X_Cmd.Parameters.AddWithValue("@CALL_USER", Trim(lbl_Call_M.Text))
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            ' Unlike the delete and cancel paths, this message replaces the label text instead of
            ' being appended to it.
            lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(107 + X_Lang_V)))
            'cancella file log 
            Elimina_File()
            'setta qso a 0 e score a 0 sul display 
            lbl_Qso.Text = "0"
            lbl_Score_M.Text = "0"
            'setta backup 
            X_Backup = True
            ' The display is set to match the reset row (progressive 1, no entries, score 0) while
            ' the log stays loaded in the form.
            lbl_Prg.Text = "1"
            ' btn_Empty is hidden rather than disabled, so btn_Clear re-enabling it does not bring
            ' it back. X_Vuota_Log stays True here, but Delete or Cancel chosen next still wins,
            ' since those flags are tested first.
            btn_Empty.Visible = False
            btn_Del.Enabled = True
            btn_Ann.Enabled = True
            Exit Sub
            'qui controlla variabile X_Mod_Log
        ElseIf X_Mod_Log = True Then
            'modifica log 01
            Crea_sSQL(12)
            ' Only name, type flag and check flag are written; lbl_N_Log already carries the
            ' _N_/_C_ swap made by chb_Cart_CheckedChanged.
            X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Ita)
            X_Cmd.Parameters.AddWithValue("@NAME_LOG", Trim(lbl_N_Log.Text))
            X_Cmd.Parameters.AddWithValue("@CART_LOG", Trim(lbl_Cart_M.Text))
            X_Cmd.Parameters.AddWithValue("@CHL", Trim(Lbl_Check.Text))
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
            X_Backup = True
            lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(108 + X_Lang_V)))
            ' frm_Main.Legge_Log_Uso runs only after the update has executed and the connection is
            ' closed. X_Mod_Log stays True, so pressing Save again repeats this update.
            frm_Main.Legge_Log_Uso()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Disarms delete, cancel and empty, and restores the type flag and log name to the state held
    ''' in lbl_OLd from when the log was loaded.
    ''' </summary>
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        'qui riabilito i btn e azzero la modalità scelta
        X_Delete = False
        X_Ann_Log = False
        X_Vuota_Log = False
        btn_Ann.Enabled = True
        btn_Del.Enabled = True
        btn_Empty.Enabled = True
        'riassegna le label desc. n.10
        lbl_Tit_Mod_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(106 + X_Lang_V)))
        lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(98 + X_Lang_V)))
        lbl_Cart_M.Text = lbl_OLd.Text
        Dim Wrk_Str As String
        Wrk_Str = lbl_N_Log.Text
        'qui controlla lbl_Old
        If lbl_OLd.Text = "C" Then
            ' Setting Checked raises chb_Cart_CheckedChanged when the value changes; lbl_Cart_M
            ' already equals lbl_OLd, so that handler clears X_Mod_Log and re-enables the buttons.
            ' The Replace here also covers the case where the box already had this state and no
            ' event fired.
            chb_Cart.Checked = True
            lbl_N_Log.Text = Replace(Wrk_Str, "_N_", "_C_")
        Else
            chb_Cart.Checked = False
            lbl_N_Log.Text = Replace(Wrk_Str, "_C_", "_N_")
        End If
    End Sub

    Private Sub btn_Empty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Empty.Click
        ' Arms empty mode and locks the other actions until Save or Clear. The second line of the
        ' warning uses the same key base (25) as the Cancel and Delete warnings.
        btn_Ann.Enabled = False
        btn_Del.Enabled = False
        btn_Empty.Enabled = False
        X_Vuota_Log = True
        X_Delete = False
        X_Ann_Log = False
        'riassegna le label desc. n.10
        lbl_Tit_Mod_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(101 + X_Lang_V))) & " Log"
        lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_V))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_V)))   'X_Warn_00_L
    End Sub

    ''' <summary>
    ''' Cancel is refused while lbl_Log_Use or lbl_Abb_M is "Y"; in that case only the warning is
    ''' shown, and no flag or button changes.
    ''' </summary>
    Private Sub btn_Ann_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ann.Click
        'check 
        If lbl_Log_Use.Text = "Y" Then
            lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(109 + X_Lang_V)))    'X_Err_Ann_Log_Use 
            Exit Sub
        End If
        If lbl_Abb_M.Text = "Y" Then
            lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(97 + X_Lang_V)))   'X_Err_Ann_Log_Abb
            Exit Sub
        End If
        'riassegna le label desc. n.10
        lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(98 + X_Lang_V)))
        btn_Ann.Enabled = False
        btn_Del.Enabled = False
        btn_Empty.Enabled = False
        X_Vuota_Log = False
        X_Delete = False
        X_Ann_Log = True
        'riassegna le label desc. n.10
        lbl_Tit_Mod_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(99 + X_Lang_V))) & " Log"
        lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(100 + X_Lang_V))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_V)))  'X_Warn_01_L
    End Sub

    ''' <summary>
    ''' Same guards as Cancel, but the lbl_Abb_M refusal uses its own key base (103 instead of 97
    ''' before the X_Lang_V offset).
    ''' </summary>
    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click
        'check 
        If lbl_Log_Use.Text = "Y" Then
            lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(109 + X_Lang_V)))  'X_Err_Ann_Log_Use 
            Exit Sub
        End If
        If lbl_Abb_M.Text = "Y" Then
            lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(103 + X_Lang_V)))  'X_Err_Ann_Log_Abb
            Exit Sub
        End If
        'riassegna le label desc. n.10
        lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(98 + X_Lang_V)))
        btn_Ann.Enabled = False
        btn_Del.Enabled = False
        btn_Empty.Enabled = False
        X_Vuota_Log = False
        X_Delete = True
        X_Ann_Log = False
        'riassegna le label desc. n.10
        lbl_Tit_Mod_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(105 + X_Lang_V))) & " Log"
        lbl_Avv_Lm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(104 + X_Lang_V))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_V)))  'X_Warn_02_L
    End Sub

    Private Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click
        ' X_Esci must be True before Close, otherwise FormClosing cancels the close as a user
        ' close.
        X_Esci = True
        ' rimesso sotto tutor per usare X
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the statement for index X_Sc into sSQL(X_Sc), so each caller must run the slot with
    ''' the same index. A value outside 0 to 12 leaves every slot unchanged. Numbers pass through
    ''' CInt, which throws if the label is empty or non-numeric, as the labels are after Clear_Form.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        ' ritroviamo il log da modificare.
        Select Case X_Sc
            Case 0
                sSQL(0) = "SELECT * FROM ELENCO_LOG "
                sSQL(0) = sSQL(0) & "WHERE LOG_NUM = " & CInt(lbl_Num_Log.Text) & " "
                sSQL(0) = sSQL(0) & "AND YEAR_LOG = " & CInt(lbl_Anno.Text) & " "
                Exit Select
            Case 1
                sSQL(1) = "UPDATE ELENCO_LOG SET LOG_ANNUL = 'Y' WHERE ID_LOG = " & CInt(Trim(lbl_Id_Log.Text))
                Exit Select
            Case 2
                sSQL(2) = "DELETE ELENCO_LOG WHERE ID_LOG = " & CInt(Trim(lbl_Id_Log.Text))
                Exit Select
            Case 3
                sSQL(3) = "DELETE LOG_NAZ WHERE NUM_LOG = " & CInt(Trim(lbl_Num_Log.Text)) & " "
                sSQL(3) = sSQL(3) & "AND CALL_USER = '" & Trim(lbl_Call_M.Text) & "' "
                sSQL(3) = sSQL(3) & "AND ANNO_LOG = " & CInt(Trim(lbl_Anno.Text))
                Exit Select
            Case 4
                sSQL(4) = "UPDATE ELENCO_LOG SET CART_LOG = '"
                sSQL(4) = sSQL(4) & "TIPO_LOG = '" & Trim(lbl_Prg.Text) & "' "
                sSQL(4) = sSQL(4) & "NAME_LOG = '"
                sSQL(4) = sSQL(4) & "WHERE ID_LOG = " & CInt(Trim(lbl_Id_Log.Text)) & " "
                sSQL(4) = sSQL(4) & "AND LOG_NUM = " & CInt(lbl_Num_Log.Text) & " "
                sSQL(4) = sSQL(4) & "AND YEAR_LOG = " & CInt(lbl_Anno.Text) & " "
                Exit Select
            Case 5
                sSQL(5) = "DELETE ELENCO_LOG WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)
                Exit Select
            ' The caller must add @CALL_USER before running this command (also case 8).
            Case 6
                sSQL(6) = "DELETE LOG_ITA "
                sSQL(6) = sSQL(6) & "WHERE CALL_USER = @CALL_USER "
                sSQL(6) = sSQL(6) & "AND ANNO_LOG = " & CInt(lbl_Anno.Text) & " "
                sSQL(6) = sSQL(6) & "AND NUM_LOG = " & CInt(lbl_Num_Log.Text)
                Exit Select
            Case 7
                sSQL(7) = "UPDATE ELENCO_LOG SET LOG_ANNUL = 'Y' WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)
                Exit Select
            Case 8
                sSQL(8) = "UPDATE LOG_ITA SET COL_ANN = 'Y' "
                sSQL(8) = sSQL(8) & "WHERE CALL_USER = @CALL_USER "
                sSQL(8) = sSQL(8) & "AND ANNO_LOG = " & CInt(lbl_Anno.Text) & " "
                sSQL(8) = sSQL(8) & "AND NUM_LOG = " & CInt(lbl_Num_Log.Text)
                Exit Select
            Case 9
                ' PROG_LOG restarts at 1, matching the "1" that the empty path then shows in
                ' lbl_Prg.
                sSQL(9) = "UPDATE ELENCO_LOG SET PROG_LOG = 1,"
                sSQL(9) = sSQL(9) & "SCORE = 0 "
                sSQL(9) = sSQL(9) & "WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)
                Exit Select
            Case 10
                sSQL(10) = "SELECT * FROM POS_FORM "
                ' X_Form_Num (30) selects this form's row in POS_FORM. Salva_Pos updates that same
                ' row and does not create it, so a missing row is never saved.
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
                Exit Select
            Case 11
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
                Exit Select
            Case 12
                ' Only ID_LOG is concatenated; the three text values come from parameters that
                ' btn_Sav binds before running the command.
                sSQL(12) = "UPDATE ELENCO_LOG SET NAME_LOG = @NAME_LOG,"
                sSQL(12) = sSQL(12) & "CART_LOG = @CART_LOG, "
                sSQL(12) = sSQL(12) & "CHL = @CHL "
                sSQL(12) = sSQL(12) & "WHERE ID_LOG = " & CInt(lbl_Id_Log.Text)
                Exit Select
        End Select
    End Sub

    Private Sub Assegna_Stringhe()
    End Sub

    Private Sub Assegna_Img()
        'carica le img dalle DLL
        btn_Sav.Image = My.Resources.Resources.Save_01
        btn_Empty.Image = My.Resources.Resources.Empty_0128
        btn_Clear.Image = My.Resources.Resources.del_01
        btn_Ann.Image = My.Resources.Resources.Delete_32
        btn_Uscit.Image = My.Resources.Resources.Exit_07
        btn_Del.Image = My.Resources.Resources.delete_04
    End Sub

    Private Sub Legge_Pos()
        'Pos x e y form 
        Crea_sSQL(10)
        ' If several rows match, the last one read wins; if none match, the form moves to whatever
        ' X_Form_Pos_X/Y already hold.
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim dr As SqlCeDataReader = X_Cmd.ExecuteReader()
        While dr.Read()
            ' Values pass through ToString and CInt, so a null column becomes an empty string and
            ' CInt throws.
            X_Form_Pos_X = CInt(dr("POS_X").ToString)
            X_Form_Pos_Y = CInt(dr("POS_Y").ToString)
        End While
        dr.Close()
        X_Con_Ita.Close()
        'riassegna posizione form 
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub

    Private Sub Salva_Pos()
        'qui aggiorniamo il database con le modifiche alla pos form
        'Pos x e y form 
        Crea_sSQL(11)
        ' Writes X_Pos_Form_X/Y, the values last recorded by LocationChanged.
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub

    Private Sub Elimina_File()

        Dim Fn_File As String
        ' Any failure, including a missing file or a name the writer could not have made, is
        ' ignored so the database change already made stays.
        Try
            'verifica x_per_log la cartella: il file ha il nome dato dal writer del log
            Fn_File = X_Per_Log & "\" & Nome_File_Log(lbl_N_Log.Text, ".log")
            ' The path is X_Per_Log, a backslash, and the name Nome_File_Log returns for the log
            ' name with the .log extension; lbl_N_Log must still hold the name at this point.
            My.Computer.FileSystem.DeleteFile(Fn_File)
        Catch ex As Exception
            'se errore niente ..
        End Try

    End Sub

    ''' <summary>
    ''' Blanks the record labels and disables Save and Clear, so neither those buttons nor F9 and
    ''' Escape can build SQL from the emptied labels.
    ''' </summary>
    Private Sub Clear_Form()
        lbl_Num_Log.Text = ""
        lbl_N_Log.Text = ""
        lbl_Qso.Text = "0"
        lbl_Score_M.Text = "0"
        lbl_Id_Log.Text = ""
        lbl_Call_M.Text = ""
        lbl_Ope_M.Text = ""
        lbl_Tip_Clas.Text = ""
        lbl_Anno.Text = ""
        lbl_Prg.Text = ""
        ' Unchecking here can raise chb_Cart_CheckedChanged before lbl_Cart_M and lbl_OLd are
        ' blanked, and that handler may change button states and X_Mod_Log.
        chb_Cart.Checked = False
        lbl_Cart_M.Text = ""
        lbl_OLd.Text = ""
        btn_Sav.Enabled = False
        btn_Clear.Enabled = False
    End Sub

    ''' <summary>
    ''' Toggles the type flag between N and C and swaps the matching marker in the name; for example
    ''' "AB_N_01" becomes "AB_C_01" when checked. The change counts as pending only while it differs
    ''' from lbl_OLd; going back re-enables the other actions and clears X_Mod_Log.
    ''' </summary>
    Private Sub chb_Cart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Cart.CheckedChanged
        Dim Wrk_Str As String
        Wrk_Str = lbl_N_Log.Text
        'qui controlla che chb_cart sia cliccata 
        If chb_Cart.Checked = True Then
            'controlla se lbl_cart  é attivata 
            If lbl_Cart_M.Text = "N" Then
                'cambio log
                lbl_Cart_M.Text = "C"
                ' Replace changes every occurrence of _N_ in the name, not only the first one.
                lbl_N_Log.Text = Replace(Wrk_Str, "_N_", "_C_")
            End If
            'qui rendo rosso il checkbox
            chb_Cart.BackColor = Color.Red
        Else
            ' Unchecking always sets N and swaps any _C_ back, even when the flag was already N.
            lbl_Cart_M.Text = "N"
            lbl_N_Log.Text = Replace(Wrk_Str, "_C_", "_N_")
            'qui rendo trasparente il checkbox
            chb_Cart.BackColor = Color.Transparent
        End If
        'verifico lo stato old e lo stato attuale del log
        If lbl_OLd.Text <> lbl_Cart_M.Text Then
            'disabilito i btn
            btn_Ann.Enabled = False
            btn_Del.Enabled = False
            btn_Empty.Enabled = False
            X_Mod_Log = True
        Else
            'riabilito i btn
            btn_Ann.Enabled = True
            btn_Del.Enabled = True
            btn_Empty.Enabled = True
            X_Mod_Log = False
        End If
    End Sub

    ''' <summary>
    ''' Any change, including undoing an earlier one, arms X_Mod_Log. Unlike chb_Cart, it leaves
    ''' Delete, Cancel and Empty enabled, and btn_Sav tests those flags before X_Mod_Log.
    ''' </summary>
    Private Sub Chb_CheckL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_CheckL.CheckedChanged
        'qui controlla che Chb_CheckL sia cliccata 
        If Chb_CheckL.Checked = True Then
            'qui rendo rosso il checkbox
            Chb_CheckL.BackColor = Color.Red
            Lbl_Check.Text = "Y"
        Else
            'qui rendo trasparente il checkbox
            Chb_CheckL.BackColor = Color.Transparent
            Lbl_Check.Text = "N"
        End If
        X_Mod_Log = True
    End Sub
End Class
