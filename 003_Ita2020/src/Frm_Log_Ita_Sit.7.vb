' Lets the operator enter a contact and view station lists: it keys in a station code from three
' text boxes, checks the entry against the databases, and shows per-province station grids. Each
' query builds its text with Crea_sSQL(n), so that call must come before sSQL(n) is used with the
' shared X_Cmd. X_Con_Ita or X_Con_Dbg is opened only if closed and is closed again after each
' read. Checks report through the shared X_Error and X_Err_Num, which callers read after the call
' returns. Key handlers filter each typed character and pass the rest of the entry to the next
' box, to btn_Find_Click or to btn_Sav_Click.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form


    '**************************************************************************************************
    'LEGGE_LOG uscito dal DB con stato Aperto
    '**************************************************************************************************
    Private Sub Legge_Log()
        ' Runs query 8 against X_Con_Ita. Here X_Error means "a matching record exists", not a
        ' failure, and when it is set the yellow warning in lbl_Avvi is filled in.
        Dim MyReadEr As SqlCeDataReader
        Dim St_C As String
        Dim Px_Inv As String = ""
        Dim Px_Ric As String = ""

        ' X_Error starts False, and any returned row sets it True, so with no rows no warning is
        ' shown and lbl_Avvi keeps its previous text.
        X_Error = False
        '---------------------------------------------
        ' Legge Directory 
        '--------------------------------------------
        Crea_sSQL(8)
        X_Cmd = New SqlCeCommand(sSQL(8), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        ' If several rows come back, each one overwrites Px_Inv, Px_Ric and X_Row(17), so the last
        ' row read decides the values shown and kept.
        MyReadEr = X_Cmd.ExecuteReader
        While MyReadEr.Read
            X_Error = True
            Px_Inv = MyReadEr.Item("PROG_INV").ToString
            Px_Ric = MyReadEr.Item("PROG_RIC").ToString
            St_C = MyReadEr.Item("NOME_OPER").ToString

            X_Row(17) = MyReadEr.Item("ID_COL").ToString
        End While
        ' The reader is closed before the connection. The connection is then closed even if it was
        ' already open on entry.
        MyReadEr.Close()
        X_Con_Ita.Close()
        If X_Error Then
            Dim msg As String

            ' Chr(13) starts a new line in the label. For example, PROG_INV "12" and PROG_RIC "7"
            ' give the first line "Stazione già collegata con Prg. 12-7".
            msg = "Stazione già collegata con Prg. " & Px_Inv & "-" & Px_Ric & Chr(13)
            msg = msg & "Per forzare l'inserimento" & Chr(13)
            msg = msg & "Premi F5, il QSO precedente sarà annullato e potrai inserire il nuovo Qso"
            lbl_Avvi.Text = msg
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red
        End If
    End Sub
    '**************************************************************************************************
    'CONTROLLO_ERRORI Stabilisce la validità della nuova registrazione
    '**************************************************************************************************
    Private Sub Controllo_Errori()
        '--------------------------------------------------------
        ' Controllo tutti i campi occorrenti
        '--------------------------------------------------------
        X_Err_Num = 0
        ' Checks run in a fixed order and the first failure returns at once with its code: 1 empty
        ' progressive, 2 short operator, 3 short province, 4 no matching row, 5 region mismatch.
        ' Code 0 with X_Error False means the entry passed.
        X_Error = False
        '--------------------------------------
        'Prog_R
        '---------------------------------------
        If txt_Prog_R.TextLength < 1 Then
            X_Err_Num = 1
            X_Error = True
            Return
        End If

        ' Len gives the character count of the label and Trim works on that number's text, so
        ' spaces inside the label are counted. A label of 0 or 1 characters gives code 2.
        If Trim(Len(lbl_Oper_L.Text)) < 2 Then
            X_Err_Num = 2
            X_Error = True
            Return
        End If

        If Trim(Len(lbl_Pv_Col.Text)) < 2 Then
            X_Err_Num = 3
            X_Error = True
            Return
        End If

        '--------------------------------------
        ' Controla Classe qth Just
        '---------------------------------------
        Dim St_Reg_Qso As String
        ' Query 3 runs on X_Con_Dbg, not X_Con_Ita. Code 4 is preset and cleared only when at
        ' least one row is read.
        Crea_sSQL(3)
        X_Error = True
        X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReadEr As SqlCeDataReader
        MyReadEr = X_Cmd.ExecuteReader
        '-----------------------------------------
        ' Controlliamo se non in Lista
        '-----------------------------------------
        X_Err_Num = 4
        X_Error = True
        St_Reg_Qso = ""
        While MyReadEr.Read
            X_Error = False
            X_Err_Num = 0

            ' Only the REG_SIG of the last row read is kept for the comparison below.
            St_Reg_Qso = MyReadEr.Item("REG_SIG").ToString
        End While
        MyReadEr.Close()
        X_Con_Dbg.Close()
        ' REG_SIG is compared exactly as read, while the label text is trimmed. When no row came
        ' back, code 4 stays unless this comparison also fails and replaces it with 5.
        If St_Reg_Qso <> Trim(lbl_Reg_Col.Text) Then
            X_Err_Num = 5
            X_Error = True
            Return
        End If
    End Sub
    ''' <summary>
    ''' Sets code 1 when X_Qso_S(8) is "Y", which takes priority. Otherwise it sets code 2 when
    ''' X_Qso_S(7) is "N". Any other pair of values leaves X_Error False and code 0.
    ''' </summary>
    Private Sub Controllo_Abilitazioni_Contest()
        X_Error = False
        X_Err_Num = 0
        If X_Qso_S(8) = "Y" Then
            X_Err_Num = 1
            X_Error = True
        Else
            If X_Qso_S(7) = "N" Then
                X_Err_Num = 2
                X_Error = True
            End If
        End If
    End Sub
    '****************************************
    ' Aggiorna Database di uso
    '****************************************
    Private Sub Agg_Db_Use()
        '-------------------------------
        ' Apre collegamento Local DB
        '-------------------------------
        Crea_sSQL(4)
        ' Runs query 4 on X_Con_Ita as a non-query. The number of affected rows is not checked.
        X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub

    ''' <summary>
    ''' Stores column 0 of the clicked row in X_Pv_Cer and hides both list grids. It then loads
    ''' dgv_Pvq from X_Con_Dbg through query 38 and starts tim_Vis, whose first tick brings the
    ''' lists back.
    ''' </summary>
    Private Sub dgv_Pv_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_Pv.CellClick
        If dgv_Pv.RowCount > 0 Then
            X_Pv_Cer = dgv_Pv.CurrentRow.Cells(0).Value.ToString()
            dgv_Pv.Visible = False
            dgv_Pvc.Visible = False
            Carica_dgv_Pvq_1()
            dgv_Pvq.Visible = True
            tim_Vis.Enabled = True
            Lbl_P_Name.Text = X_Pv_Cer
            Lbl_Prov.Text = "Provincia di:"
        End If
        ' This runs even when the grid has no rows, so no row stays highlighted after any click.
        dgv_Pv.ClearSelection()
    End Sub
    Private Sub dgv_Pv_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_Pv.CellContentClick
    End Sub
    ''' <summary>
    ''' Does the same as the dgv_Pv handler, except the detail comes from query 37 on X_Con_Ita
    ''' through Carica_dgv_Pvq. Here the selection is cleared only when rows exist.
    ''' </summary>
    Private Sub dgv_Pvc_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_Pvc.CellClick
        If dgv_Pvc.RowCount > 0 Then
            X_Pv_Cer = dgv_Pvc.CurrentRow.Cells(0).Value.ToString()
            dgv_Pv.Visible = False
            dgv_Pvc.Visible = False
            Carica_dgv_Pvq()
            dgv_Pvq.Visible = True
            tim_Vis.Enabled = True
            Lbl_P_Name.Text = X_Pv_Cer
            Lbl_Prov.Text = "Provincia di:"
            dgv_Pvc.ClearSelection()
        End If
    End Sub
    Private Sub dgv_Pvc_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_Pvc.CellContentClick
    End Sub
    ''' <summary>
    ''' Fills a new DataSet and binds its DefaultView to dgv_Pvq, replacing whatever was shown
    ''' before. Columns are formatted by position, so query 37 must return at least five columns in
    ''' the order P.i, P.r, Call, Operatore, An.
    ''' </summary>
    Private Sub Carica_dgv_Pvq()
        Dim Grid As DataGridView
        '-------------------------------
        ' Apre collegamento Local DB
        '-------------------------------
        Crea_sSQL(37)
        X_Cmd = New SqlCeCommand(sSQL(37), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet()
        myDA.Fill(myDataSet, "MyTable")
        dgv_Pvq.RowTemplate.Height = 20
        dgv_Pvq.DataSource = myDataSet.Tables("MyTable").DefaultView
        dgv_Pvq.Columns(0).Frozen = True
        Grid = dgv_Pvq
        Grid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

        Grid.Columns(0).HeaderText = "P.i"
        Grid.Columns(0).Width = 35
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(0).DefaultCellStyle.ForeColor = Color.Red
        Grid.Columns(1).HeaderText = "P.r"
        Grid.Columns(1).Width = 35
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(1).DefaultCellStyle.ForeColor = Color.Blue
        Grid.Columns(2).HeaderText = "Call"
        Grid.Columns(2).Width = 70
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(3).HeaderText = "Operatore"
        Grid.Columns(3).Width = 85
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(4).HeaderText = "An"
        Grid.Columns(4).Width = 35
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid = Nothing
        X_Con_Ita.Close()
        ' Making the last row current scrolls the grid to the newest entries, and ClearSelection
        ' then removes the highlight. For example, with 12 rows the current cell becomes (0, 11).
        If dgv_Pvq.Rows.Count > 0 Then
            dgv_Pvq.CurrentCell = dgv_Pvq(0, dgv_Pvq.RowCount - 1)
            dgv_Pvq.CurrentRow.Selected = True
            dgv_Pvq.ClearSelection()
        End If
        Colora_dgv_Pvq()
    End Sub
    ''' <summary>
    ''' Paints a row yellow when column 4 holds "Y". The check relies on the column layout set by
    ''' Carica_dgv_Pvq.
    ''' </summary>
    Private Sub Colora_dgv_Pvq()
        Dim i As Integer
        For i = 0 To dgv_Pvq.RowCount - 1
            If dgv_Pvq.Item(4, i).Value = "Y" Then
                dgv_Pvq.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works like Carica_dgv_Pvq but reads query 38 from X_Con_Dbg and expects six columns. Column
    ''' 2 and column 5 drive the row colours set afterwards.
    ''' </summary>
    Private Sub Carica_dgv_Pvq_1()
        Dim Grid As DataGridView
        '-------------------------------
        ' Apre collegamento Univ DB
        '-------------------------------
        Crea_sSQL(38)
        X_Cmd = New SqlCeCommand(sSQL(38), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet()
        myDA.Fill(myDataSet, "MyTable")
        dgv_Pvq.RowTemplate.Height = 20
        dgv_Pvq.DataSource = myDataSet.Tables("MyTable").DefaultView
        dgv_Pvq.Columns(0).Frozen = True
        Grid = dgv_Pvq
        Grid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

        Grid.Columns(0).HeaderText = "Call"
        Grid.Columns(0).Width = 70
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(0).DefaultCellStyle.ForeColor = Color.Red
        Grid.Columns(1).HeaderText = "Operatore"
        Grid.Columns(1).Width = 85
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(1).DefaultCellStyle.ForeColor = Color.Blue
        Grid.Columns(2).HeaderText = "Gen"
        Grid.Columns(2).Width = 30
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(3).HeaderText = "P.rtx"
        Grid.Columns(3).Width = 40
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(4).HeaderText = "R.rtx"
        Grid.Columns(4).Width = 45
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(5).HeaderText = "P20"
        Grid.Columns(5).Width = 35
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid = Nothing
        X_Con_Dbg.Close()
        If dgv_Pvq.Rows.Count > 0 Then
            dgv_Pvq.CurrentCell = dgv_Pvq(0, dgv_Pvq.RowCount - 1)
            dgv_Pvq.CurrentRow.Selected = True
            dgv_Pvq.ClearSelection()
        End If
        Colora_dgv_Pvq_1()
    End Sub
    ''' <summary>
    ''' Column 5 "Y" paints a row cyan, then column 2 "F" paints it pink. The pink test runs second,
    ''' so a row that meets both ends up pink.
    ''' </summary>
    Private Sub Colora_dgv_Pvq_1()
        Dim i As Integer

        For i = 0 To dgv_Pvq.RowCount - 1
            If dgv_Pvq(5, i).Value.ToString = "Y" Then
                dgv_Pvq.Rows(i).DefaultCellStyle.BackColor = Color.Cyan
            End If
            If dgv_Pvq(2, i).Value.ToString = "F" Then
                dgv_Pvq.Rows(i).DefaultCellStyle.BackColor = Color.Pink
            End If
        Next
    End Sub
    ''' <summary>
    ''' Turns itself off first so it fires only once per grid click. It restores the two list grids
    ''' and hides the detail grid opened by the click handlers.
    ''' </summary>
    Private Sub tim_Vis_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tim_Vis.Tick
        tim_Vis.Enabled = False
        dgv_Pv.Visible = True
        dgv_Pvc.Visible = True
        dgv_Pvq.Visible = False
    End Sub


    '**************************************************************************************************
    'IMPOSTAZIONI RICALL EDIT MENU
    '**************************************************************************************************
    Private Sub tsm_Log1_Click(sender As Object, e As EventArgs) Handles tsm_Log1.Click
        '--------------------------------------------------
        ' Permette di scegliere il Log da caricare
        ' Disattivato se non si ricarica il file
        '--------------------------------------------------
        X_Key_log = "F10"
        ' Legge_Elenco_Log leaves X_Error True when query 13 returns nothing, so the handler stops
        ' before changing X_Key_log's dependants on screen beyond the key itself.
        Legge_Elenco_Log()
        If X_Error Then
            Return
        End If
        ' The selection handler of frm_Gest_Log is called directly with this menu's sender and
        ' arguments. It works from the labels that Legge_Elenco_Log just filled.
        frm_Gest_Log.btn_Sel_Click(sender, e)
        lbl_K_Log.Text = "F10"
        If X_Log_Cart_Use Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        ' Str puts a leading space before a non-negative number and Trim removes it. For example,
        ' 25 becomes " 25" and then "25".
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        Assegna_Stringhe()
        Show_Data()
        Carica_Dati()
        ' Unlike the F11 and F12 entries, this path also calls frm_Main.Legge_Log_Uso and runs
        ' Show_Data a second time after the refresh.
        frm_Main.Legge_Log_Uso()
        Me.Refresh()
        Show_Data()
    End Sub
    Private Sub tsm_Log2_Click(sender As Object, e As EventArgs) Handles tsm_Log2.Click
        '--------------------------------------------------
        ' Permette di scegliere il Log da caricare
        ' Disattivato se non si ricarica il file
        '--------------------------------------------------
        X_Key_log = "F11"
        ' Follows the same sequence as the F10 entry with key "F11". It skips
        ' frm_Main.Legge_Log_Uso and ends by putting focus on txt_Prefix, ready for the next
        ' entry.
        Legge_Elenco_Log()
        If X_Error Then
            Return
        End If
        frm_Gest_Log.btn_Sel_Click(sender, e)
        lbl_K_Log.Text = "F11"
        If X_Log_Cart_Use Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        Assegna_Stringhe()
        Show_Data()
        Carica_Dati()
        Me.Refresh()
        txt_Prefix.Focus()
    End Sub
    Private Sub tsm_log3_Click(sender As Object, e As EventArgs) Handles tsm_log3.Click
        '--------------------------------------------------
        ' Permette di scegliere il Log da caricare
        ' Disattivato se non si ricarica il file
        '--------------------------------------------------
        X_Key_log = "F12"
        ' Follows the same sequence as the F11 entry with key "F12".
        Legge_Elenco_Log()
        If X_Error Then
            Return
        End If
        frm_Gest_Log.btn_Sel_Click(sender, e)
        lbl_K_Log.Text = "F12"
        If X_Log_Cart_Use Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        Assegna_Stringhe()
        Show_Data()
        Carica_Dati()
        Me.Refresh()
        txt_Prefix.Focus()
    End Sub
    Private Sub tsm_Gest_Abb_Click(sender As Object, e As EventArgs) Handles tsm_Gest_Abb.Click
        ' ShowDialog blocks, so this form stays hidden until the dialog is closed.
        Me.Visible = False
        frm_Gest_Abbin.ShowDialog()
        Me.Visible = True
    End Sub
    Private Sub tsm_Esci_Click(sender As Object, e As EventArgs) Handles tsm_Esci.Click
        btn_Uscit_Click(sender, e)
    End Sub
    Private Sub tsm_Option_Click(sender As Object, e As EventArgs) Handles tsm_Option.Click
        ' After the modal dialog closes, both forms are refreshed and Show_Data redraws this form
        ' with the current values.
        Me.Visible = False
        frm_Option.ShowDialog()
        Me.Visible = True
        Me.Refresh()
        frm_Main.Refresh()
        Show_Data()
        Me.Visible = True
    End Sub
    Private Sub ControlloVolumeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ControlloVolumeToolStripMenuItem1.Click
        '-----------------------------------------------------
        ' Lancia Controllo Volume
        '-----------------------------------------------------
        frm_Volume.ShowDialog()
    End Sub
    Private Sub BackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupToolStripMenuItem.Click
        '-----------------------------------------
        ' Lancia Controllo BackUp
        '-----------------------------------------
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        frm_Backup.ShowDialog()
    End Sub
    Private Sub tsm_Guida_Click(sender As Object, e As EventArgs) Handles tsm_Guida.Click
        Apre_CHM("Introduzione.htm", Me)
    End Sub
    Private Sub tsm_Inf_Click(sender As Object, e As EventArgs) Handles tsm_Inf.Click
    End Sub
    ''' <summary>
    ''' Runs the loaders in a fixed order, with Calcolo_Score last after all the others.
    ''' </summary>
    Private Sub Carica_Dati()
        Conta_P20()
        Carica_Punti()
        Carica_20()
        Carica_20_C()
        Carica_dgv()
        Carica_dgvc()
        Carica_Cou()
        Calcolo_Score()
    End Sub
    '**************************************************************************************************
    'LEGGE_LOG uscito dal DB con stato Aperto
    '**************************************************************************************************
    Private Sub Legge_Elenco_Log()
        ' X_Error starts True and is cleared by the first row read. Each row writes NAME_LOG and
        ' ID_LOG into the labels of frm_Gest_Log, so the last row wins.
        Dim MyReadEr As SqlCeDataReader

        X_Error = True
        '---------------------------------------------
        ' Legge Directory 
        '--------------------------------------------
        Crea_sSQL(13)
        X_Cmd = New SqlCeCommand(sSQL(13), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        MyReadEr = X_Cmd.ExecuteReader
        While MyReadEr.Read
            frm_Gest_Log.lbl_N_Log.Text = MyReadEr.Item("NAME_LOG").ToString
            frm_Gest_Log.lbl_Id_Log.Text = MyReadEr.Item("ID_LOG").ToString
            X_Error = False
        End While
        MyReadEr.Close()
        X_Con_Ita.Close()
    End Sub


    '****************************************
    ' GESTIONE CARICAMENTO MYCALL CALLSIGN e APRI in Chiusura
    '****************************************
    Private Sub txt_Prefix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Prefix.KeyPress
        ' Setting e.KeyChar to Chr(0) is used throughout to drop the key. Only digits make up the
        ' prefix, and the first one cannot be "0".
        Dim XC As Short
        Dim St_T As String
        '------------------------------------------
        'Rende il carattere in Maiuscolo
        '------------------------------------------
        e.KeyChar = UCase(e.KeyChar)
        XC = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Prefix.TextLength = 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
        ElseIf XC = 13 And txt_Prefix.TextLength > 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
            txt_Club.Focus()
        ElseIf XC = 13 And txt_Prefix.TextLength = 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
        ElseIf XC = 8 And txt_Prefix.TextLength > 0 Then
            e.KeyChar = Chr(XC)
        ElseIf XC = 47 And txt_Prefix.TextLength > 0 And X_Stroke = False Then
            X_Stroke = True
            e.KeyChar = Chr(XC)
        ElseIf XC = 92 And txt_Prefix.TextLength > 0 And X_Stroke = False Then
            XC = 47
            e.KeyChar = Chr(XC)
        ElseIf (XC > 47 And XC < 58) Then
            e.KeyChar = Chr(XC)
        ElseIf (XC > 64 And XC < 91) Then
            If txt_Prefix.TextLength > 0 Then
                St_T = Chr(XC)
                XC = 0
                e.KeyChar = Chr(XC)
                txt_Club.Text = St_T
                txt_Club.Focus()
                Exit Sub
            Else
                XC = 0
                e.KeyChar = Chr(XC)
            End If
        Else
            XC = 0
            e.KeyChar = Chr(XC)
        End If
    End Sub
    ''' <summary>
    ''' Empty text leaves X_Rice_New and X_Rice_St as they were. InStr returns the position of the
    ''' slash, and any non-zero position counts as True.
    ''' </summary>
    Private Sub txt_Prefix_TextChanged(sender As Object, e As EventArgs) Handles txt_Prefix.TextChanged
        Dim St_K As String
        Dim X_L As Integer

        If txt_Prefix.TextLength = 0 Then
            Exit Sub
        End If
        St_K = ""
        St_K = Trim(txt_Prefix.Text)
        If InStr(St_K, "/") Then
            X_Stroke = True
        Else
            X_Stroke = False
        End If
        If Not X_Stroke Then
            '-----------------------------------------
            ' Facciamo la assegnazione della nuova Riferimento
            '-----------------------------------------
            X_Rice_New = Trim(txt_Prefix.Text) + Trim(txt_Club.Text) + Trim(txt_Unit.Text)
            X_Rice_St = Trim(txt_Prefix.Text)
            ' The resource name is "_" plus the prefix, for example "_1".
            ' ResourceManager.GetObject returns Nothing when no resource has that name, which
            ' leaves the picture empty.
            pic_Coll.Image = My.Resources.Resources.ResourceManager.GetObject("_" & St_K)
        Else
            X_Rice_St = Trim(txt_Prefix.Text)
            ' InStr is 1-based while Substring is 0-based, so this takes everything after the
            ' first slash. For example, "1/5" gives X_L = 2, then Substring(2, 1) = "5", and
            ' X_Rice_New starts with "5".
            X_L = InStr(1, X_Rice_St, "/", CompareMethod.Text)
            X_Rice_St = X_Rice_St.Substring(X_L, Len(X_Rice_St) - X_L)
            X_Rice_New = X_Rice_St + Trim(txt_Club.Text) + Trim(txt_Unit.Text)
        End If
    End Sub


    '****************************************
    ' GESTIONE CARICAMENTO CLUB E UNIT 
    '****************************************
    Private Sub txt_Club_GotFocus(sender As Object, e As EventArgs) Handles txt_Club.GotFocus
        ' With fewer than two characters, the caret goes to the end so a letter handed over from
        ' txt_Prefix is kept. With more, the whole text is selected so typing replaces it.
        If txt_Club.TextLength < 2 Then
            txt_Club.SelectionLength = 0
            txt_Club.SelectionStart = txt_Club.TextLength
        Else
            txt_Club.SelectionStart = 0
            txt_Club.SelectionLength = txt_Club.TextLength
        End If
    End Sub
    ''' <summary>
    ''' Accepts letters at any time, while Backspace and a single space need existing text. A space
    ''' is dropped when X_Last_chr already holds a space.
    ''' </summary>
    Private Sub txt_Club_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Club.KeyPress
        Dim XC As Short
        Dim St_T As String
        '------------------------------------------
        'Rende il carattere in Maiuscolo
        '------------------------------------------
        e.KeyChar = UCase(e.KeyChar)
        XC = Asc(e.KeyChar)

        If XC = 8 And txt_Club.TextLength > 0 Then
            e.KeyChar = Chr(XC)
        ElseIf XC = 13 And txt_Club.TextLength > 0 Then
            txt_Unit.Focus()
        ElseIf XC = 32 And txt_Club.TextLength > 0 Then
            If X_Last_chr = Chr(XC) Then
                XC = 0
            End If
            e.KeyChar = Chr(XC)
        ElseIf XC > 64 And XC < 91 Then
            e.KeyChar = Chr(XC)
        ElseIf (XC > 48 And XC < 58) Then
            If txt_Club.TextLength > 0 Then
                St_T = Chr(XC)
                XC = 0
                txt_Unit.Text = St_T
                txt_Unit.Focus()
                e.KeyChar = Chr(XC)
                Exit Sub
            End If
            XC = 0
            e.KeyChar = Chr(XC)
        Else
            XC = 0
            e.KeyChar = Chr(XC)
        End If
    End Sub
    Private Sub txt_Club_TextChanged(sender As Object, e As EventArgs) Handles txt_Club.TextChanged
    End Sub
    '****************************************
    ' GESTIONE CARICAMENTO CLUB E UNIT 
    '****************************************
    Private Sub txt_Unit_GotFocus(sender As Object, e As EventArgs) Handles txt_Unit.GotFocus
        ' Places the caret at the end so a digit handed over from txt_Club is kept and typing
        ' continues after it.
        txt_Unit.SelectionLength = 0
        txt_Unit.SelectionStart = txt_Unit.TextLength
    End Sub
    Private Sub txt_Unit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Unit.KeyPress
        Dim XC As Short
        '------------------------------------------
        'Rende il carattere in Maiuscolo
        '------------------------------------------
        e.KeyChar = UCase(e.KeyChar)
        ' Only digits are kept, with no leading "0". Enter with text starts btn_Find_Click,
        ' passing the KeyPressEventArgs as its e.
        XC = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Unit.TextLength = 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
        ElseIf XC = 13 And txt_Unit.TextLength > 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
            btn_Find_Click(sender, e)
        ElseIf XC = 13 And txt_Unit.TextLength = 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
        ElseIf XC = 8 And txt_Unit.TextLength > 0 Then
            e.KeyChar = Chr(XC)
        ElseIf (XC > 47 And XC < 58) Then
            e.KeyChar = Chr(XC)
        Else
            XC = 0
            e.KeyChar = Chr(XC)
        End If
    End Sub
    Private Sub txt_Unit_TextChanged(sender As Object, e As EventArgs) Handles txt_Unit.TextChanged
    End Sub

    '****************************************
    ' GESTIONE CARICAMENTO Progressivo WWL
    '****************************************
    Private Sub txt_Prog_R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Prog_R.KeyPress
        Dim XC As Short

        ' Unlike the callsign boxes, no upper-casing is done because only digits pass. Enter with
        ' text calls btn_Sav_Click, and the first digit cannot be "0".
        XC = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Prog_R.TextLength = 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
        ElseIf XC = 13 And txt_Prog_R.TextLength > 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
            btn_Sav_Click(sender, e)
        ElseIf XC = 13 And txt_Prog_R.TextLength = 0 Then
            XC = 0
            e.KeyChar = Chr(XC)
        ElseIf XC = 8 And txt_Prog_R.TextLength > 0 Then
            e.KeyChar = Chr(XC)
        ElseIf (XC > 47 And XC < 58) Then
            e.KeyChar = Chr(XC)
        Else
            XC = 0
            e.KeyChar = Chr(XC)
        End If
    End Sub
    Private Sub txt_Prog_R_TextChanged(sender As Object, e As EventArgs) Handles txt_Prog_R.TextChanged
        ' Hides the warning shown by Legge_Log as soon as the progressive changes, unless
        ' X_Line_Empty is True.
        If X_Line_Empty = False Then
            lbl_Avvi.Visible = False
        End If
    End Sub
    Private Sub cmb_R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_R.KeyPress
        '------------------------------------------
        'Rende il carattere in Maiuscolo
        '------------------------------------------
        Dim XC As Short
        e.KeyChar = UCase(e.KeyChar)
        XC = Asc(e.KeyChar)
        ' Every typed key is replaced by Chr(0), so the value can change only by picking from the
        ' list.
        XC = 0
        e.KeyChar = Chr(XC)
    End Sub
    Private Sub cmb_R_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_R.SelectedIndexChanged
        ' Each new selection reloads the values through Legge_Rs.
        Legge_Rs()
    End Sub
    Private Sub cmb_S_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_S.KeyPress
        '------------------------------------------
        'Rende il carattere in Maiuscolo
        '------------------------------------------
        Dim XC As Short
        e.KeyChar = UCase(e.KeyChar)
        XC = Asc(e.KeyChar)
        XC = 0
        e.KeyChar = Chr(XC)
    End Sub
    Private Sub cmb_S_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_S.SelectedIndexChanged
        ' After Legge_Rs, both combos are hidden and lbl_Rs is shown in their place. Choosing from
        ' cmb_R alone does not hide them.
        Legge_Rs()
        cmb_R.Visible = False
        cmb_S.Visible = False
        lbl_Rs.Visible = True
    End Sub
    Private Sub cmb_Date_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Date.KeyPress
        '------------------------------------------
        'Rende il carattere in Maiuscolo
        '------------------------------------------
        Dim XC As Short
        e.KeyChar = UCase(e.KeyChar)
        XC = Asc(e.KeyChar)
        ' As with the other combos, typing is blocked and only list selection changes the date.
        XC = 0
        e.KeyChar = Chr(XC)
        Exit Sub
    End Sub
End Class
