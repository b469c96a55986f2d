' Lets the user pair two or three logs of the current year (X_Anno_Use), each bound to a key slot
' F10, F11 or F12, and stores the pairing in table ELENCO_LOG of a SQL Server Compact database. On
' load it restores the window position, counts the year's logs and existing pairings, sets the
' slot buttons from that count, fills the slot labels from rows already marked as paired, and
' binds the grid. Clicking a grid row picks a candidate; the first free slot button confirms it,
' and the cancel buttons undo slots from the last one back. Save clears every pairing of the year
' and then writes one UPDATE per filled slot, using the ids held in the slot labels. Every query
' is built as text by Crea_sSQL into the sSQL slot with the same number and runs on X_Con_Ita.
Imports System.Data.SqlServerCe

Public Class frm_Gest_Abbin

    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Every query in the class runs on this connection. Each method opens it only if it is closed,
    ''' and no method closes it, so it stays open until FormClosed disposes it.
    ''' </summary>
    Private X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Set only by btn_Uscit_Click. While it is False, FormClosing cancels any close the user
    ''' starts, so the window's close box does nothing and only the exit button or F2 closes the
    ''' form.
    ''' </summary>
    Private X_Esci As Boolean
    'Dichiarazione vabriabili di posizione del Form in essere
    Private X_Form_Num As Integer = 38
    ''' <summary>
    ''' Current location, kept up to date by LocationChanged and written to POS_FORM by Salva_Pos
    ''' when the form closes.
    ''' </summary>
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Location read from POS_FORM by Legge_Pos. LocationChanged then overwrites it with the
    ''' current location.
    ''' </summary>
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer


    'Dichariazione variabili utilizzate nelle routine
    Private sSQL(12) As String
    ''' <summary>
    ''' Shared command object. Each query method replaces it with a new command before running its
    ''' own statement.
    ''' </summary>
    Private X_Cmd As SqlCeCommand
    Private myDA As SqlCeDataAdapter
    Private myDataSet As DataSet
    ''' <summary>
    ''' Key value used by the query that Crea_sSQL(5) builds. Assegna_Abbin sets it to "F10", "F11"
    ''' and then "F12" in turn.
    ''' </summary>
    Private X_Abb_Cerc As String = ""
    ''' <summary>
    ''' Number of filled slots, normally 0 to 3. Conta_Abbin loads it from the database, each F
    ''' button adds one, Agg_Dgv subtracts one and never lets it fall below 0, and Delete-all resets
    ''' it. Its value decides which buttons Abil_Key shows, and it is mirrored in lbl_N_Ab.
    ''' </summary>
    Private X_Num_Abb As Integer = 0
    ''' <summary>
    ''' Count of ELENCO_LOG rows for the year, set by Conta_Log. A value of 1 or less makes Load and
    ''' Clear show the warning that at least two logs are needed.
    ''' </summary>
    Private X_Num_Log_P As Integer
    Private X_Log_Nu As Integer
    ''' <summary>
    ''' CALL_LOG of the grid row accepted by the last click. The F buttons copy it into their slot
    ''' label.
    ''' </summary>
    Private X_Cal_Abb As String
    Private X_Abb_Value As Boolean
    ''' <summary>
    ''' Set by Delete-all so that the next Save only clears pairings and writes none. Save and Clear
    ''' reset it.
    ''' </summary>
    Private X_Del_Abb As Boolean
    Private X_Dgv_Abil As Boolean = True
    Private X_Lg_Use(3) As Boolean
    Private X_Id_Log(3) As Integer
    Private X_Func_Na(3) As String
    Private X_Key_Val(3) As String
    Private X_Abb_Nu(3) As Integer
    Private X_Abb_Call(3) As String
    ''' <summary>
    ''' ID_LOG of the row accepted by the last click. The F buttons copy it into lbl_Id_F10,
    ''' lbl_Id_F11 or lbl_Id_F12, and Save reads those labels to build its UPDATEs.
    ''' </summary>
    Private X_Id_Log_sc As Integer

    ''' <summary>
    ''' The position is saved before the connection is disposed, because Salva_Pos runs its UPDATE
    ''' on X_Con_Ita.
    ''' </summary>
    Private Sub frm_Gest_Abbin_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Salvataggio della Posizione di chiusura del Form
        Salva_Pos()
        X_Con_Ita.Dispose()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub frm_Gest_Abbin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' F2 exits, F9 saves and Escape reloads the form through btn_Clear_Click. All other function
    ''' keys are ignored, so F10 to F12 do not press the slot buttons; the buttons must be clicked.
    ''' </summary>
    Private Sub frm_Gest_Abbin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case e.Control And Keys.F1
                Exit Sub
            Case Keys.F2
                btn_Uscit_Click(sender, e)
            Case Keys.F1
                Exit Sub
            Case Keys.F3
                Exit Sub
            Case Keys.F4
                Exit Sub
            Case Keys.F5
                Exit Sub
            Case Keys.F6
                Exit Sub
            Case Keys.F7
                Exit Sub
            Case Keys.F8
                Exit Sub
            Case Keys.F9
                btn_Sav_Click(sender, e)
            Case Keys.F10
                Exit Sub
            Case Keys.F11
                Exit Sub
            Case Keys.F12
                Exit Sub
            Case Keys.Escape
                btn_Clear_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' The order of these steps matters. Conta_Abbin must set X_Num_Abb before Abil_Key uses it to
    ''' choose which buttons to show. Assegna_Abbin fills the slot labels before Show_Data binds and
    ''' colours the grid.
    ''' </summary>
    Private Sub frm_Gest_Abbin_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        'Lettura della posizione del Form nella inizializzazione
        Legge_Pos()
        Conta_Log()
        Assegna_Img()
        If X_Num_Log_P <= 1 Then
            lbl_Avv_M.Text = "Per eseguire l'abbinamento è necessario che i Log Siano Almeno 2"

        End If
        ' The label is built from the globals X_Call_Use and X_Name_Use, not read from the
        ' database.
        lbl_Use.Text = X_Call_Use & " " & X_Name_Use
        Conta_Abbin()
        ' Delete-all is offered only when at least two pairings exist. lbl_N_Ab_TextChanged
        ' applies the same rule, but it runs only when the text actually changes, so it is applied
        ' here as well.
        If CInt(lbl_N_Ab.Text) > 1 Then
            btn_Del_A.Enabled = True
        Else
            btn_Del_A.Enabled = False
        End If
        Abil_Key()
        Assegna_Abbin()
        Show_Data()

    End Sub
    ''' <summary>
    ''' Both position pairs and X_Agg_Pos_X/Y are kept in step. Legge_Pos assigns Me.Location, which
    ''' also raises this event, so the position read at load reaches X_Pos_Form_X/Y even if the user
    ''' never moves the form.
    ''' </summary>
    Private Sub frm_Gest_Abbin_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        'Inserimento in variabili pubbliche della posizione corrente del Form
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub
    Private Sub frm_Gest_Abbin_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The cyan-to-yellow vertical gradient is painted only when the global X_Color is True.
        ' Otherwise the form keeps its normal background.
        If X_Color = True Then

            Dim myBrush As Drawing2D.LinearGradientBrush
            myBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Cyan, Color.Yellow)
            e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
            myBrush.Dispose()
        End If
    End Sub
    Private Sub frm_Gest_Abbin_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

        ' Forces a repaint so that the gradient stretches to the new height.
        Invalidate()
    End Sub


    ''' <summary>
    ''' Fills slot F10 with the row last clicked. Grid columns follow the SELECT order in
    ''' Crea_sSQL(0): column 6 ABBIN_LOG becomes "Y", column 7 NUM_ABBIN_LOG takes the count before
    ''' the increment, and column 8 KEY_LOG becomes "F10". For example, starting from 0 pairings the
    ''' row gets "0" and X_Num_Abb becomes 1. Because column 6 is now "Y", dgv_Log_CellClick rejects
    ''' this row, so one log cannot fill two slots.
    ''' </summary>
    Private Sub btn_F10_Click(sender As Object, e As System.EventArgs) Handles btn_F10.Click

        btn_F10.Enabled = False
        btn_F10.Visible = False
        btn_Canc_F10.Visible = True
        btn_Canc_F10.Enabled = True
        lbl_F_10.Text = Trim(X_Cal_Abb)
        lbl_Id_F10.Text = X_Id_Log_sc
        dgv_Log.CurrentRow.Cells(6).Value = "Y"
        dgv_Log.CurrentRow.Cells(7).Value = Trim(Str(X_Num_Abb))
        dgv_Log.CurrentRow.Cells(8).Value = "F10"
        dgv_Log.CurrentRow.Cells(6).Style.BackColor = Color.Cyan
        dgv_Log.ClearSelection()
        X_Num_Abb += 1
        ' Changing this text raises lbl_N_Ab_TextChanged, which enables Delete-all once the count
        ' is above 1.
        lbl_N_Ab.Text = Trim(Str(X_Num_Abb))
        lbl_Avv_M.Text = "Fai la Seconda Selezione"

    End Sub

    ''' <summary>
    ''' Disabling btn_Canc_F10 means slots can only be undone last-first, so F10 stays filled while
    ''' F11 is filled. Save depends on this, because it writes slots 1 to N in order.
    ''' </summary>
    Private Sub btn_F11_Click(sender As Object, e As System.EventArgs) Handles btn_F11.Click

        btn_F11.Enabled = False
        btn_F11.Visible = False
        btn_Canc_F11.Visible = True
        btn_Canc_F11.Enabled = True
        btn_Canc_F10.Enabled = False
        lbl_F_11.Text = Trim(X_Cal_Abb)
        lbl_Id_F11.Text = X_Id_Log_sc
        dgv_Log.CurrentRow.Cells(6).Value = "Y"
        dgv_Log.CurrentRow.Cells(7).Value = Trim(Str(X_Num_Abb))
        dgv_Log.CurrentRow.Cells(8).Value = "F11"
        dgv_Log.CurrentRow.Cells(6).Style.BackColor = Color.Cyan
        dgv_Log.ClearSelection()
        X_Num_Abb += 1
        lbl_N_Ab.Text = Trim(Str(X_Num_Abb))
        lbl_Avv_M.Text = "Premi Salva per Abbinare o fai la Terza Selezione"

    End Sub

    ''' <summary>
    ''' Same as F10 and F11 for the third slot. Disabling btn_Canc_F11 keeps F12 as the only slot
    ''' that can be undone.
    ''' </summary>
    Private Sub btn_F12_Click(sender As Object, e As System.EventArgs) Handles btn_F12.Click

        btn_F12.Enabled = False
        btn_F12.Visible = False
        btn_Canc_F12.Visible = True
        btn_Canc_F11.Enabled = False
        lbl_F_12.Text = Trim(X_Cal_Abb)
        lbl_Id_F12.Text = X_Id_Log_sc
        dgv_Log.CurrentRow.Cells(6).Value = "Y"
        dgv_Log.CurrentRow.Cells(7).Value = Trim(Str(X_Num_Abb))
        dgv_Log.CurrentRow.Cells(8).Value = "F12"
        dgv_Log.CurrentRow.Cells(6).Style.BackColor = Color.Cyan
        dgv_Log.ClearSelection()
        X_Num_Abb += 1
        lbl_N_Ab.Text = Trim(Str(X_Num_Abb))
        lbl_Avv_M.Text = "Premi Salva per Abbinare"

    End Sub
    ''' <summary>
    ''' btn_F10 was disabled when it was pressed, so it reappears disabled. dgv_Log_CellClick
    ''' enables it again when a row is clicked while lbl_F_10 is empty. Agg_Dgv(10) reverts the grid
    ''' row keyed F10 and lowers the count.
    ''' </summary>
    Private Sub btn_Canc_F10_Click(sender As Object, e As System.EventArgs) Handles btn_Canc_F10.Click

        btn_Canc_F10.Visible = False
        btn_F10.Visible = True
        lbl_F_10.Text = ""
        lbl_Id_F10.Text = ""
        Agg_Dgv(10)

    End Sub
    ''' <summary>
    ''' F10 becomes the last filled slot again, so its cancel button is re-enabled.
    ''' </summary>
    Private Sub btn_Canc_F11_Click(sender As Object, e As System.EventArgs) Handles btn_Canc_F11.Click

        btn_Canc_F11.Visible = False
        btn_Canc_F10.Enabled = True
        btn_F11.Visible = True
        lbl_F_11.Text = ""
        lbl_Id_F11.Text = ""
        Agg_Dgv(11)

    End Sub
    ''' <summary>
    ''' F11 becomes the last filled slot again, so its cancel button is re-enabled.
    ''' </summary>
    Private Sub btn_Canc_F12_Click(sender As Object, e As System.EventArgs) Handles btn_Canc_F12.Click

        btn_Canc_F12.Visible = False
        btn_Canc_F11.Enabled = True
        btn_F12.Visible = True
        lbl_F_12.Text = ""
        lbl_Id_F12.Text = ""
        Agg_Dgv(12)

    End Sub

    ''' <summary>
    ''' Clears every slot and grid mark on screen only. The database is unchanged until Save sees
    ''' X_Del_Abb = True and runs Azzera_Abbin. The slot buttons are left disabled until a row is
    ''' clicked.
    ''' </summary>
    Private Sub btn_Del_A_Click(sender As Object, e As System.EventArgs) Handles btn_Del_A.Click
        X_Num_Abb = 0
        X_Del_Abb = True
        btn_Canc_F10.Visible = False
        btn_F10.Visible = True
        lbl_F_10.Text = ""
        lbl_Id_F10.Text = ""
        btn_Canc_F10.Visible = False
        btn_F10.Visible = True
        btn_F10.Enabled = False
        btn_F11.Visible = True
        lbl_F_11.Text = ""
        lbl_Id_F11.Text = ""
        btn_Canc_F11.Visible = False
        btn_F11.Visible = True
        btn_F11.Enabled = False
        btn_Canc_F12.Visible = False
        btn_F12.Visible = True
        lbl_F_12.Text = ""
        lbl_Id_F12.Text = ""
        btn_Canc_F12.Visible = False
        btn_F10.Visible = True
        btn_F12.Enabled = False
        ' Every row marked as paired is reverted. Cell 6 goes back to lime if column 9 (LOG_USE)
        ' is "Y" and to white otherwise, matching the colours Colora_Dgv_Log uses, and columns 7
        ' and 8 are set to "0".
        For Dg = 0 To dgv_Log.RowCount - 1
            If dgv_Log.Item(6, Dg).Value = "Y" Then
                If dgv_Log.Item(9, Dg).Value = "Y" Then
                    dgv_Log.Rows(Dg).Cells(6).Style.BackColor = Color.Lime
                Else
                    dgv_Log.Rows(Dg).Cells(6).Style.BackColor = Color.White
                End If
                dgv_Log.Rows(Dg).Cells(6).Value = "N"
                dgv_Log.Rows(Dg).Cells(7).Value = "0"
                dgv_Log.Rows(Dg).Cells(8).Value = "0"
            End If
        Next
        ' Setting 0 also triggers lbl_N_Ab_TextChanged, which disables Delete-all.
        lbl_N_Ab.Text = 0
        btn_Del_A.Enabled = False
        lbl_Avv_M.Text = "Premi Salva per Confermare"

    End Sub

    ''' <summary>
    ''' Reloads everything from the database and drops any unsaved slot choices. It follows the same
    ''' sequence as Load, except that the position and images are not reloaded. The labels are
    ''' cleared first so that Assegna_Abbin refills only the slots the database still holds.
    ''' </summary>
    Private Sub btn_Clear_Click(sender As Object, e As System.EventArgs) Handles btn_Clear.Click

        X_Del_Abb = False
        lbl_Id_F10.Text = ""
        lbl_Id_F11.Text = ""
        lbl_Id_F12.Text = ""
        lbl_F_10.Text = ""
        lbl_F_11.Text = ""
        lbl_F_12.Text = ""
        Conta_Log()
        If X_Num_Log_P <= 1 Then
            lbl_Avv_M.Text = "Per eseguire l'abbinamento è necessario che i Log Siano Almeno 2"
        End If
        lbl_Use.Text = X_Call_Use & " " & X_Name_Use
        Conta_Abbin()
        Abil_Key()
        Assegna_Abbin()
        Show_Data()

    End Sub

    Private Sub btn_Sav_Click(sender As Object, e As System.EventArgs) Handles btn_Sav.Click

        ' After Delete-all, Save only clears the year's pairings and leaves X_Abbin False.
        If X_Del_Abb = True Then
            Azzera_Abbin()
            X_Del_Abb = False
            lbl_Avv_M.Text = "Abbinamenti Eliminati"
            X_Abbin = False
        Else
            ' At least two slots are required. With fewer, Save does nothing and the warning text
            ' stays as it is.
            If CInt(lbl_N_Ab.Text) >= 2 Then
                ' All of the year's pairings are cleared first, so no earlier pairing is left
                ' beside the new ones.
                Azzera_Abbin()
                ' Slot numbers map to Salva_Abbin cases: 1 is F10, 2 is F11 and 3 is F12. With a
                ' count of 3, three UPDATEs run, each using the id held in the matching lbl_Id_
                ' label. This relies on the slots being filled in order.
                For Ns = 1 To CInt(lbl_N_Ab.Text)
                    Salva_Abbin(Ns)
                Next
                X_Abbin = False
            Else
                Exit Sub
            End If
            ' X_Abbin ends True after a successful save.
            X_Abbin = True
            lbl_Avv_M.Text = "Log abbinati con successo"
            btn_Sav.Enabled = False
        End If

    End Sub

    Private Sub btn_Uscit_Click(sender As Object, e As System.EventArgs) Handles btn_Uscit.Click

        X_Esci = True
        Me.Close()


    End Sub
    ''' <summary>
    ''' A row is refused, with its selection cleared, if LOG_NUM (column 0) is "0", if LOG_ANNUL
    ''' (column 11) is "Y", or if the row is already paired in column 6. The values read here come
    ''' from CurrentRow.
    ''' </summary>
    Private Sub dgv_Log_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellClick
        If dgv_Log.RowCount < 1 Then
            Exit Sub
        End If
        If dgv_Log.CurrentRow.Cells(0).Value.ToString = "0" Then
            dgv_Log.ClearSelection()
            Exit Sub
        End If
        If dgv_Log.CurrentRow.Cells(11).Value.ToString = "Y" Then
            dgv_Log.ClearSelection()
            Exit Sub
        End If
        If dgv_Log.CurrentRow.Cells(6).Value.ToString = "Y" Then
            dgv_Log.ClearSelection()
            Exit Sub
        End If
        X_Cal_Abb = dgv_Log.CurrentRow.Cells(1).Value.ToString
        X_Id_Log_sc = dgv_Log.CurrentRow.Cells(12).Value.ToString
        X_Log_Nu = dgv_Log.CurrentRow.Cells(0).Value.ToString
        ' Only the first empty slot's button is enabled. For example, with F10 filled and F11
        ' empty, only btn_F11 becomes active. When all three slots are filled, no button is
        ' enabled.
        If lbl_F_10.Text = "" Then
            btn_F10.Enabled = True
            lbl_Avv_M.Text = "Premi F10 per Confermare"
        Else
            btn_F10.Enabled = False
            If lbl_F_11.Text = "" Then
                btn_F11.Enabled = True
                lbl_Avv_M.Text = "Premi F11 per Confermare"
            Else
                btn_F11.Enabled = False
                If lbl_F_12.Text = "" Then
                    btn_F12.Enabled = True
                    lbl_Avv_M.Text = "Premi F12 per Confermare"
                End If
            End If

        End If

    End Sub
    Private Sub dgv_Log_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellContentClick

    End Sub

    ''' <summary>
    ''' Builds the SQL for case X_Sc into sSQL(X_Sc). Values are concatenated into the text, and
    ''' only case 8 doubles single quotes. Callers must call this before creating the command for
    ''' the same slot.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                'Crea_sSQL_0 - Scelta dati per visualizzazione Dgv_Log
                sSQL(0) = "SELECT LOG_NUM,CALL_LOG,OPER_LOG,YEAR_LOG,CART_LOG,LOG_SIN_MUL,ABBIN_LOG,"
                sSQL(0) = sSQL(0) & "NUM_ABBIN_LOG,KEY_LOG,LOG_USE,NAME_LOG,LOG_ANNUL,ID_LOG "
                sSQL(0) = sSQL(0) & "FROM ELENCO_LOG "
                sSQL(0) = sSQL(0) & "WHERE YEAR_LOG = " & X_Anno_Use & " "
                sSQL(0) = sSQL(0) & "ORDER BY CALL_LOG"
            Case 1
                'Crea_sSQL_1 - Conta ABBIN_LOG "Y"
                sSQL(1) = "SELECT COUNT(*) AS X_Tot FROM ELENCO_LOG WHERE ABBIN_LOG = 'Y' "
                sSQL(1) = sSQL(1) & "AND YEAR_LOG = " & X_Anno_Use
            Case 2
                'Crea_sSQL_2 - Aggiorna LOG come abbinato con Id_Log e tipo di Abbinamento
                sSQL(2) = "UPDATE ELENCO_LOG SET "
                sSQL(2) = sSQL(2) & "ABBIN_LOG = 'Y',"
                sSQL(2) = sSQL(2) & "KEY_LOG = 'F10' "
                sSQL(2) = sSQL(2) & "WHERE ID_LOG = " & CInt(lbl_Id_F10.Text) & " "
                sSQL(2) = sSQL(2) & "AND YEAR_LOG = " & X_Anno_Use
            Case 3
                'Crea_sSQL_3 - Aggiorna LOG come abbinato con Id_Log e tipo di Abbinamento
                sSQL(3) = "UPDATE ELENCO_LOG SET "
                sSQL(3) = sSQL(3) & "ABBIN_LOG = 'Y',"
                sSQL(3) = sSQL(3) & "KEY_LOG = 'F11' "
                sSQL(3) = sSQL(3) & "WHERE ID_LOG = " & CInt(lbl_Id_F11.Text) & " "
                sSQL(3) = sSQL(3) & "AND YEAR_LOG = " & X_Anno_Use
            Case 4
                'Crea_sSQL_4 - Aggiorna LOG come abbinato con Id_Log e tipo di Abbinamento
                sSQL(4) = "UPDATE ELENCO_LOG SET "
                sSQL(4) = sSQL(4) & "ABBIN_LOG = 'Y',"
                sSQL(4) = sSQL(4) & "KEY_LOG = 'F12' "
                sSQL(4) = sSQL(4) & "WHERE ID_LOG = " & CInt(lbl_Id_F12.Text) & " "
                sSQL(4) = sSQL(4) & "AND YEAR_LOG = " & X_Anno_Use
            Case 5
                'Crea_sSQL_5 - Cerca tutti i Log che sono abbinati
                sSQL(5) = "SELECT * FROM ELENCO_LOG WHERE ABBIN_LOG = 'Y' "
                sSQL(5) = sSQL(5) & "AND KEY_LOG = '" & X_Abb_Cerc & "' "
                sSQL(5) = sSQL(5) & "AND YEAR_LOG = " & X_Anno_Use
            Case 6
                'Crea_SSQL_6 - Azzera Abbinamenti
                sSQL(6) = "UPDATE ELENCO_LOG SET ABBIN_LOG = 'N', KEY_LOG = 'N', NUM_ABBIN_LOG = 0 "
                sSQL(6) = sSQL(6) & "WHERE YEAR_LOG = " & X_Anno_Use
            Case 7
                'Crea_SSQL_7 - Aggiorna Numero Id degli Abbinamenti nella tabella di Controllo
                sSQL(7) = "UPDATE ID_ABBIN SET "
                sSQL(7) = sSQL(7) & "ID_F10 = " & X_Abb_Num(1) & ", "
                sSQL(7) = sSQL(7) & "ID_F11 = " & X_Abb_Num(2) & ", "
                sSQL(7) = sSQL(7) & "ID_F12 = " & X_Abb_Num(3) & " "
                sSQL(7) = sSQL(7) & "WHERE TIP_CONT = 2"
            Case 8
                'Crea_sSQL_8 - Aggiorna Log che sono in uso per impostare Key_Log
                If X_Lg_Use(1) = True Then
                    sSQL(8) = "UPDATE ELENCO_LOG SET KEY_LOG = 'F10'"
                    sSQL(8) = sSQL(8) & "WHERE CALL_LOG = '" & Replace(X_Log_Abb_Nome(1), "'", "''") & "' "
                End If
                If X_Lg_Use(2) = True Then
                    sSQL(8) = "UPDATE ELENCO_LOG SET KEY_LOG = 'F11'"
                    sSQL(8) = sSQL(8) & "WHERE CALL_LOG = '" & Replace(X_Log_Abb_Nome(2), "'", "''") & "' "
                End If
                If X_Lg_Use(3) = True Then
                    sSQL(8) = "UPDATE ELENCO_LOG SET KEY_LOG = 'F12'"
                    sSQL(8) = sSQL(8) & "WHERE CALL_LOG = '" & Replace(X_Log_Abb_Nome(3), "'", "''") & "' "
                End If
            Case 9
                'Crea_Sql_9 - Aggiorna Lbl_Use con Log_Use
                sSQL(9) = "SELECT CALL_LOG,OPER_LOG FROM ELENCO_LOG WHERE LOG_USE = 'Y'"
            Case 10
                'Crea_Sql_10 - Legge la Posizione del form in attivazione
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                'Crea_sSQL_11 - Update della Posizione della Form in chiusura
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
            Case 12
                'Crea_sSQL_12 - Conta Log in elenco_Log con anno in uso
                sSQL(12) = "SELECT COUNT(*) AS X_Nlog FROM ELENCO_LOG "
                sSQL(12) = sSQL(12) & "WHERE YEAR_LOG = " & X_Anno_Use & " "
                sSQL(12) = sSQL(12) & "AND YEAR_LOG = " & X_Anno_Use
        End Select

    End Sub

    ''' <summary>
    ''' If POS_FORM has no row for X_Form_Num, both coordinates stay at their last value, initially
    ''' 0, and the form is placed there.
    ''' </summary>
    Private Sub Legge_Pos()
        Crea_sSQL(10)
        X_Cmd = New SqlCeCommand((sSQL(10)), X_Con_Ita)
        Dim X_rdr As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_rdr = X_Cmd.ExecuteReader()
        While X_rdr.Read()
            X_Form_Pos_X = CInt((X_rdr("POS_X").ToString()))
            X_Form_Pos_Y = CInt((X_rdr("POS_Y").ToString()))
        End While
        X_rdr.Close()
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub
    ''' <summary>
    ''' Writes back the last location recorded by LocationChanged.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_sSQL(11)
        X_Cmd = New SqlCeCommand((sSQL(11)), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()

    End Sub
    Private Sub Assegna_Img()
        btn_Sav.Image = My.Resources.Save_01
        btn_Clear.Image = My.Resources.del_01
        btn_Del_A.Image = My.Resources.Delete_32
        btn_Uscit.Image = My.Resources.Exit_07

    End Sub

    ''' <summary>
    ''' If several rows have LOG_USE = 'Y', the label shows the last one read.
    ''' </summary>
    Private Sub Legge_Log_Use()
        Crea_sSQL(9)
        X_Cmd = New SqlCeCommand((sSQL(9)), X_Con_Ita)
        Dim X_rdr As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_rdr = X_Cmd.ExecuteReader()
        While X_rdr.Read()
            lbl_Use.Text = X_rdr("CALL_LOG").ToString() & " " & X_rdr("OPER_LOG").ToString()
        End While
        X_rdr.Close()

    End Sub

    ''' <summary>
    ''' Updates both the visible count and X_Num_Log_P, which Load and Clear test against 1.
    ''' </summary>
    Private Sub Conta_Log()
        Crea_sSQL(12)
        X_Cmd = New SqlCeCommand((sSQL(12)), X_Con_Ita)
        Dim X_rdr As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_rdr = X_Cmd.ExecuteReader()
        While X_rdr.Read()
            lbl_Num_Log.Text = (X_rdr("X_Nlog").ToString())
            X_Num_Log_P = CInt((X_rdr("X_Nlog").ToString()))

        End While
        X_rdr.Close()

    End Sub
    ''' <summary>
    ''' Counts the year's rows with ABBIN_LOG = 'Y'. After a save by this form that equals the
    ''' number of slots written, so X_Num_Abb can drive Abil_Key.
    ''' </summary>
    Private Sub Conta_Abbin()
        'Conta il Numero di Abbinamenti esistenti

        Crea_sSQL(1)
        X_Cmd = New SqlCeCommand((sSQL(1)), X_Con_Ita)
        Dim X_rdr As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_rdr = X_Cmd.ExecuteReader()
        While X_rdr.Read()
            X_Num_Abb = CInt((X_rdr("X_Tot").ToString()))
        End While
        X_rdr.Close()
        lbl_N_Ab.Text = Trim(Str(X_Num_Abb))

    End Sub
    Private Sub Azzera_Abbin()
        'Azzera Abbinamenti esistenti
        Crea_sSQL(6)
        X_Cmd = New SqlCeCommand((sSQL(6)), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Runs the UPDATE for one slot: 1 is F10 (sSQL 2), 2 is F11 (sSQL 3) and 3 is F12 (sSQL 4).
    ''' Any other value does nothing.
    ''' </summary>
    Private Sub Salva_Abbin(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 1
                'Aggiorna Log F10
                Crea_sSQL(2)
                X_Cmd = New SqlCeCommand((sSQL(2)), X_Con_Ita)
                If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
                X_Cmd.ExecuteNonQuery()

            Case 2
                'Aggiorna Log F11
                Crea_sSQL(3)
                X_Cmd = New SqlCeCommand((sSQL(3)), X_Con_Ita)
                If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
                X_Cmd.ExecuteNonQuery()

            Case 3
                'Aggiorna Log F12
                Crea_sSQL(4)
                X_Cmd = New SqlCeCommand((sSQL(4)), X_Con_Ita)
                If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
                X_Cmd.ExecuteNonQuery()

        End Select

    End Sub

    ''' <summary>
    ''' Shows the pick or cancel button of each slot according to the saved count. Only the last
    ''' filled slot's cancel button is left enabled. A count outside 0 to 3 matches no case and
    ''' leaves the buttons unchanged.
    ''' </summary>
    Private Sub Abil_Key()
        Select Case X_Num_Abb
            Case 0
                btn_F10.Visible = True
                btn_F11.Visible = True
                btn_F12.Visible = True
                btn_Canc_F10.Visible = False
                btn_Canc_F11.Visible = False
                btn_Canc_F12.Visible = False
            Case 1
                btn_F10.Visible = False
                btn_F11.Visible = True
                btn_F12.Visible = True
                btn_Canc_F10.Visible = True
                btn_Canc_F10.Enabled = True
                btn_Canc_F11.Visible = False
                btn_Canc_F12.Visible = False
            Case 2
                btn_F10.Visible = False
                btn_F11.Visible = False
                btn_F12.Visible = True
                btn_Canc_F10.Visible = True
                btn_Canc_F11.Visible = True
                btn_Canc_F10.Enabled = False
                btn_Canc_F12.Visible = False
            Case 3
                btn_F10.Visible = False
                btn_F11.Visible = False
                btn_F12.Visible = False
                btn_Canc_F10.Visible = True
                btn_Canc_F11.Visible = True
                btn_Canc_F10.Enabled = False
                btn_Canc_F11.Enabled = False
                btn_Canc_F12.Visible = True
        End Select

    End Sub
    ''' <summary>
    ''' Runs one query per key, from F10 to F12, and copies CALL_LOG and ID_LOG of each paired row
    ''' into the slot named by its KEY_LOG. If several rows share a key, the last one read wins.
    ''' Save later reads the ids from these labels.
    ''' </summary>
    Private Sub Assegna_Abbin()
        For Ns = 10 To 12
            X_Abb_Cerc = "F" & Trim(Str(Ns))
            Crea_sSQL(5)
            X_Cmd = New SqlCeCommand((sSQL(5)), X_Con_Ita)
            Dim X_rdr As SqlCeDataReader
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_rdr = X_Cmd.ExecuteReader()
            While X_rdr.Read()
                Dim X_02 As String
                Dim X_03 As String
                'Aggiornamento del Log Abbinato nella Combo di sx
                X_02 = X_rdr("CALL_LOG").ToString
                X_03 = X_rdr("KEY_LOG").ToString
                ' X_Log_Nu is overwritten on every row, so it ends holding NUM_ABBIN_LOG of the
                ' last row read.
                X_Log_Nu = CInt(X_rdr("NUM_ABBIN_LOG").ToString())
                Select Case X_03
                    Case "F10"
                        lbl_F_10.Text = X_02
                        lbl_Id_F10.Text = X_rdr("ID_LOG").ToString()
                    Case "F11"
                        lbl_F_11.Text = X_02
                        lbl_Id_F11.Text = X_rdr("ID_LOG").ToString()
                    Case "F12"
                        lbl_F_12.Text = X_02
                        lbl_Id_F12.Text = X_rdr("ID_LOG").ToString()
                End Select
            End While
            X_rdr.Close()
        Next

    End Sub

    ''' <summary>
    ''' Sets X_Dgv_Abil False once three slots are filled, then shows pick or cancel buttons by
    ''' count. Delete-all is enabled from 2 upwards, the same threshold used by
    ''' lbl_N_Ab_TextChanged.
    ''' </summary>
    Private Sub Abilita_Scelta()
        If X_Num_Abb >= 3 Then
            X_Dgv_Abil = False
        Else
            X_Dgv_Abil = True
        End If


        Select Case X_Num_Abb
            Case 0
                btn_Canc_F10.Visible = False
                btn_F10.Visible = True
                btn_Canc_F11.Visible = False
                btn_F11.Visible = True
                btn_Canc_F12.Visible = False
                btn_F12.Visible = True
                btn_Del_A.Enabled = False
            Case 1
                btn_Canc_F10.Visible = True
                btn_F10.Visible = False
                btn_Canc_F11.Visible = False
                btn_F11.Visible = True
                btn_Canc_F12.Visible = False
                btn_F12.Visible = True
                btn_Del_A.Enabled = False
            Case 2
                btn_Canc_F10.Visible = True
                btn_F10.Visible = False
                btn_Canc_F11.Visible = True
                btn_F11.Visible = False
                btn_Canc_F12.Visible = False
                btn_F12.Visible = True
                btn_Del_A.Enabled = True
            Case 3
                btn_Canc_F10.Visible = True
                btn_F10.Visible = False
                btn_Canc_F11.Visible = True
                btn_F11.Visible = False
                btn_Canc_F12.Visible = True
                btn_F12.Visible = False
                btn_Del_A.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' Loads the year's logs ordered by CALL_LOG into a new DataSet each time and binds its
    ''' DefaultView, replacing any unsaved grid marks.
    ''' </summary>
    Private Sub Show_Data()
        'Mostra la Datagradview dgv_Log

        Crea_sSQL(0)
        X_Cmd = New SqlCeCommand((sSQL(0)), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New System.Data.DataSet
        myDA.Fill(myDataSet, "MyTable")
        ' Set before binding so that the rows created by the binding use this height.
        dgv_Log.RowTemplate.Height = 20
        dgv_Log.DataSource = myDataSet.Tables("MyTable").DefaultView
        ' Freezing column 2 keeps the first three columns (number, call, operator) in view during
        ' horizontal scrolling.
        dgv_Log.Columns(2).Frozen = True

        With dgv_Log
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

            .Columns(0).HeaderText = "L.n."
            .Columns(0).Width = 35
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.ForeColor = Color.Red

            .Columns(1).HeaderText = "Call"
            .Columns(1).Width = 70
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(2).HeaderText = "Oper"
            .Columns(2).Width = 100
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(3).HeaderText = "Anno"
            .Columns(3).Width = 40
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "C.l."
            .Columns(4).Width = 30
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "S.m."
            .Columns(5).Width = 30
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "A.l."
            .Columns(6).Width = 30
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "N.l."
            .Columns(7).Width = 30
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "K.log"
            .Columns(8).Width = 50
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "L.u."
            .Columns(9).Width = 30
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "Log Nome"
            .Columns(10).Width = 140
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "An"
            .Columns(11).Width = 40
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Id"
            .Columns(12).Width = 40
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With

        ' Clears the default selection so that no row appears picked until the user clicks one.
        If dgv_Log.Rows.Count > 0 Then
            dgv_Log.ClearSelection()
        End If
        Colora_Dgv_Log()
    End Sub

    ''' <summary>
    ''' The colours are applied in order, so later rules win. Lime marks LOG_USE = "Y", yellow then
    ''' overrides it for LOG_ANNUL = "Y", and cell 6 turns cyan for paired rows. For example, a row
    ''' that is both in use and annulled ends up yellow.
    ''' </summary>
    Private Sub Colora_Dgv_Log()

        For r = 0 To dgv_Log.RowCount - 1
            If dgv_Log.Item(9, r).Value.ToString = "Y" Then
                dgv_Log.Rows(r).DefaultCellStyle.BackColor = Color.Lime
            End If
            If dgv_Log.Item(11, r).Value.ToString = "Y" Then
                dgv_Log.Rows(r).DefaultCellStyle.BackColor = Color.Yellow
            End If
            If dgv_Log.Item(6, r).Value.ToString = "Y" Then
                dgv_Log.Rows(r).Cells(6).Style.BackColor = Color.Cyan
            End If
        Next

    End Sub
    ''' <summary>
    ''' Reverts the grid rows paired under the key of the cancelled slot (10, 11 or 12). Cell 6 goes
    ''' back to "N" and is recoloured lime or white from LOG_USE, and the count drops by one for
    ''' that slot.
    ''' </summary>
    Private Sub Agg_Dgv(ByVal Xs_C As Integer)
        Select Case Xs_C
            Case 10
                'Per il tasto F10
                For An = 0 To dgv_Log.RowCount - 1
                    If dgv_Log(6, An).Value = "Y" And dgv_Log(8, An).Value = "F10" Then
                        dgv_Log(6, An).Value = "N"
                        dgv_Log(8, An).Value = "0"
                        If dgv_Log(9, An).Value = "Y" Then
                            dgv_Log.Rows(An).Cells(6).Style.BackColor = Color.Lime
                        Else
                            dgv_Log.Rows(An).Cells(6).Style.BackColor = Color.White
                        End If
                    End If
                Next
                X_Num_Abb -= 1
            Case 11
                'Per il tasto F11
                For An = 0 To dgv_Log.RowCount - 1
                    If dgv_Log(6, An).Value = "Y" And dgv_Log(8, An).Value = "F11" Then
                        dgv_Log(6, An).Value = "N"
                        dgv_Log(8, An).Value = "0"
                        If dgv_Log(9, An).Value = "Y" Then
                            dgv_Log.Rows(An).Cells(6).Style.BackColor = Color.Lime
                        Else
                            dgv_Log.Rows(An).Cells(6).Style.BackColor = Color.White
                        End If
                    End If
                Next
                X_Num_Abb -= 1
            Case 12
                'Per il tasto F12
                For An = 0 To dgv_Log.RowCount - 1
                    If dgv_Log(6, An).Value = "Y" And dgv_Log(8, An).Value = "F12" Then
                        dgv_Log(6, An).Value = "N"
                        dgv_Log(8, An).Value = "0"
                        If dgv_Log(9, An).Value = "Y" Then
                            dgv_Log.Rows(An).Cells(6).Style.BackColor = Color.Lime
                        Else
                            dgv_Log.Rows(An).Cells(6).Style.BackColor = Color.White
                        End If
                    End If
                Next
                X_Num_Abb -= 1
        End Select
        ' Keeps the count from going negative. For example, cancelling a slot when X_Num_Abb is
        ' already 0 gives -1, which is reset to 0.
        If X_Num_Abb < 0 Then
            X_Num_Abb = 0
        End If

        lbl_N_Ab.Text = Trim(Str(X_Num_Abb))

    End Sub

    ''' <summary>
    ''' Delete-all is enabled only when two or more slots are counted. CInt requires the label to
    ''' hold numeric text.
    ''' </summary>
    Private Sub lbl_N_Ab_TextChanged(sender As Object, e As System.EventArgs) Handles lbl_N_Ab.TextChanged
        If CInt(lbl_N_Ab.Text) > 1 Then
            btn_Del_A.Enabled = True
        Else
            btn_Del_A.Enabled = False
        End If


    End Sub

End Class
