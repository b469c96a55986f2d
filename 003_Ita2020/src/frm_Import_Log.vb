' Imports a log exported as an .exp text file into the SQL Server Compact database Ita_db.sdf: the
' header lines become one ELENCO_LOG row and each contact line becomes one LOG_ITA row. Find reads
' the header up to the line LOG and cuts each line from index 2 on to the text after its first
' colon. It then refuses a log whose call, contest type, CART_LOG, name and year already exist,
' and otherwise takes MAX(LOG_NUM)+1 as the new number. Import then works inside one transaction
' on X_Con_Naz: it marks every existing log as not in use, inserts the header row, and inserts
' each line between LOG and END_LOG, split on '>'. All SQL text comes from Crea_sSQL, which fills
' one sSQL slot from the shared fields X_Line, X_Insert and X_Log_Num, so those must be set before
' each call; the window position is kept in POS_FORM under form number 11.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Data
Imports System.Data.SqlServerCe
Public Class frm_Import_Log
    ''' <summary>
    ''' Connection to Db_Gen.db.sdf; in this form it is only closed on FormClosed, and every query
    ''' runs on X_Con_Naz instead.
    ''' </summary>
    Dim X_Con_Dbg As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection to Ita_db.sdf used by every query here; each method opens it if it is closed and
    ''' leaves it open, and the import commands share it with X_Tra.
    ''' </summary>
    Dim X_Con_Naz As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Key of this form's row in POS_FORM, read by Legge_Pos and updated by Salva_Pos.
    ''' </summary>
    Dim X_Form_Num As Integer = 11
    ''' <summary>
    ''' Set only by btn_Exi_Click; while it is False, FormClosing cancels a close started by the
    ''' user, such as the title-bar button or Alt+F4.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' Set by btn_Log_Click so that FormClosed re-enables the two frm_Main timers; closing through
    ''' Exit alone leaves them as they are.
    ''' </summary>
    Dim X_ESci_1 As Boolean
    ''' <summary>
    ''' X_Pos_Form_X/Y hold the current location that Salva_Pos saves; X_Form_Pos_X/Y are loaded by
    ''' Legge_Pos and afterwards kept equal to the current location by LocationChanged.
    ''' </summary>
    Dim X_Pos_Form_X, X_Pos_Form_Y, X_Form_Pos_X, X_Form_Pos_Y As Integer
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Transaction opened by btn_Imp_Click; Crea_Log and Carica_Qso attach their commands to it, so
    ''' the header and the contacts commit or roll back together.
    ''' </summary>
    Dim X_Tra As SqlCeTransaction
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_Cmd_G As SqlCeCommand
    Dim myDA_G As SqlCeDataAdapter
    Dim myDataSet_G As DataSet
    ''' <summary>
    ''' One SQL text per Crea_sSQL case, 0 to 11; a slot is overwritten each time its case is
    ''' rebuilt.
    ''' </summary>
    Dim sSQL(11) As String
    Dim X_Filec As String = ""
    Dim X_Path_Imp As String = ""
    Dim X_Max As Integer = 0
    ''' <summary>
    ''' Header lines of the chosen file, indexed by line number (0 to 50). After btn_Find_Click,
    ''' entries from 2 on hold only the text after their first colon; entry 7 sizes the progress
    ''' bar, and entries 3, 5, 6, 8 and 14 form the duplicate check.
    ''' </summary>
    Dim X_Line(50) As String
    ''' <summary>
    ''' Fields of the ELENCO_LOG row found by Legge_Elen_Log, at fixed slots; slot 34 holds ID_LOG.
    ''' </summary>
    Dim X_Dat_Str(50) As String
    ''' <summary>
    ''' Fields of the contact line being inserted, split on '&gt;' by Carica_Qso; Crea_sSQL case 0
    ''' reads indices 0 to 38, so a line needs at least 39 fields.
    ''' </summary>
    Dim X_Insert() As String
    ''' <summary>
    ''' Number given to the imported log, MAX(LOG_NUM)+1 from Conta_Log; it goes into
    ''' ELENCO_LOG.LOG_NUM and into each contact's NUM_LOG.
    ''' </summary>
    Dim X_Log_Num As Integer
    ''' <summary>
    ''' Count of header lines stored by Legge_Int_Log_Imp, including a final Nothing entry when the
    ''' file has no LOG line.
    ''' </summary>
    Dim X_N As Integer = 0
    Dim X_New_Imp_Num As Integer
    ''' <summary>
    ''' Shared failure flag: Legge_Elen_Log sets it when a matching log exists, and
    ''' Legge_Dati_Log_Imp and btn_Imp_Click set it when the import fails; btn_Find_Click and
    ''' btn_Imp_Click read it.
    ''' </summary>
    Dim X_Error As Boolean
    Dim X_Err_Num As Integer = 0

    ''' <summary>
    ''' Both connections are closed before Salva_Pos, which reopens X_Con_Naz to save the position;
    ''' the form is disposed last.
    ''' </summary>
    Private Sub frm_Import_Log_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If X_ESci_1 = True Then
            X_ESci_1 = False

            ' Reached only after btn_Log_Click; it restarts frm_Main's timers.
            frm_Main.tim_Agg_Start.Enabled = True
            frm_Main.tim_Open.Enabled = True
        End If

        X_Con_Naz.Close()
        X_Con_Dbg.Close()
        Call Salva_Pos()
        Dispose()
    End Sub

    Private Sub frm_Import_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a close started by the user is blocked. X_Esci lets Exit, F2 and btn_Log through,
        ' and no other close reason is ever cancelled.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Import_Log_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim MyKeyCode As Keys

        MyKeyCode = e.KeyCode

        ' e.Control And Keys.F1 gives Keys.F1 when Ctrl is held (True is -1) and 0 otherwise, so
        ' Ctrl+F1 opens the introduction topic and plain F1 falls through to the next branch.
        If MyKeyCode = (e.Control And Keys.F1) Then
            Call Apre_CHM("Introduzione.htm", Me)
        ElseIf MyKeyCode = Keys.F1 Then
            Call Apre_CHM("ImportazioneLog.htm", Me)
        ElseIf MyKeyCode = Keys.F2 Then
            Call btn_Exi_Click(sender, e)
        ElseIf MyKeyCode = Keys.F3 Then
        ElseIf MyKeyCode = Keys.F4 Then
        ElseIf MyKeyCode = Keys.F5 Then
        ElseIf MyKeyCode = Keys.F6 Then
        ElseIf MyKeyCode = Keys.F7 Then
        ElseIf MyKeyCode = Keys.F8 Then
        ElseIf MyKeyCode = Keys.F9 Then
            Call btn_Find_Click(sender, e)
        ElseIf MyKeyCode = Keys.F10 Then
        ElseIf MyKeyCode = Keys.F11 Then
        ElseIf MyKeyCode = Keys.F12 Then
        ElseIf MyKeyCode = Keys.Escape Then
            ' Escape clears only while Clear is enabled, which it is not during an import.
            If btn_Clear.Enabled = True Then Call btn_Clear_Click(sender, e)
        ElseIf MyKeyCode = (e.Alt And e.Shift And Keys.D) Then
        End If
    End Sub

    Private Sub frm_Import_Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Legge_Pos moves the form, and when the stored position differs this raises
        ' LocationChanged, which also sets the position to be saved.
        Call Legge_Pos()

        ' X_Agg_Pos_X/Y are declared outside this class; they follow this form's location here and
        ' in LocationChanged.
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

        lbl_Avvi_Imp.Text = "Premi il Tasto Cerca" & vbCr & "Seleziona il Log da importare" & vbCr & "E Conferma con Import"

        Call Assegna_Stringhe()
        Call Assegna_Img()
    End Sub
    Private Sub frm_Import_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y

        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub frm_Import_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' X_Color is declared outside this class; when it is True, a vertical yellow-to-green
        ' gradient is drawn over the form's full width and height.
        If X_Color = True Then
            Dim myStartColor As Color = Color.Yellow
            Dim myEndColor As Color = Color.Green
            Dim myBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), myStartColor, myEndColor)
            e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
            myBrush.Dispose()
        End If
    End Sub

    Private Sub frm_Import_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Invalidating makes the form repaint the gradient, which is sized to the form's height,
        ' after each resize.
        Me.Invalidate()
    End Sub

    Private Sub btn_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exi.Click
        ' X_Esci is set first so that FormClosing accepts the close.
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Imp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Imp.Click
        lbl_Avvi_Imp.Text = "Importazione in Corso" & vbCr & "Prego Attendere"
        pgb_Stato.Value = 0
        ' The bar is sized from header entry 7 plus one; Legge_Dati_Log_Imp later sets it to entry
        ' 7 itself.
        pgb_Stato.Maximum = CInt(X_Line(7)) + 1
        ' These buttons stay disabled while importing. After a failure only Clear and Exit come
        ' back, so a new attempt starts with Clear and Find.
        btn_Clear.Enabled = False
        btn_Exi.Enabled = False
        btn_Imp.Enabled = False
        ' The header row is written before any contact, in one transaction with them: if the
        ' header or a contact fails, what was written so far is rolled back, and Clear and Exit
        ' are enabled again.
        If X_Con_Naz.State = ConnectionState.Closed Then X_Con_Naz.Open()
        X_Tra = X_Con_Naz.BeginTransaction()
        Try
            ' Crea_Log throws on failure and lands in this Catch. Legge_Dati_Log_Imp catches its
            ' own errors and reports only through X_Error, so both paths end in the check below.
            Call Crea_Log()
            Call Legge_Dati_Log_Imp()
        Catch ex As Exception
            lbl_Avvi_Imp.Text = "Errore Importazione " & ex.Message.ToString
            X_Error = True
        End Try
        If X_Error = True Then
            X_Tra.Rollback()
            btn_Clear.Enabled = True
            btn_Exi.Enabled = True
        Else
            ' btn_Imp stays disabled after the commit. Importing the same file again needs Clear
            ' and Find, and the duplicate check then finds this log.
            X_Tra.Commit()
            ' frm_Main reloads and checks the log in use only after the commit, so it sees the new
            ' rows.
            Call frm_Main.Legge_Log_Uso()
            X_Backup = True
            pgb_Stato.Value = 0
            pgb_Stato.Visible = False
            lbl_Avvi_Imp.Text = "Log importato con Successo"
            frm_Main.Legge_Log_Uso()
            frm_Main.Controllo_Log()
            btn_Log.Visible = True
            btn_Clear.Enabled = True
            btn_Exi.Enabled = True
        End If

    End Sub

    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        ' Clear returns the controls to their starting state and leaves the shared fields alone;
        ' the next Find resets X_Error and reads the header again.
        btn_Find.Enabled = True
        btn_Imp.Enabled = False
        btn_Log.Visible = False
        lbl_Avvi_Imp.Text = "Premi il Tasto Cerca" & vbCr & "Seleziona il Log da importare" & vbCr & "E Conferma con Import"
        rtb_Log.Clear()
        lbl_Nome_Log.Text = ""
        lbl_Imp.Text = ""
        lbl_Num_Rec.Text = "0"
        pgb_Stato.Visible = False
        pgb_Stato.Value = 0
    End Sub

    Private Sub btn_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find.Click
        ' Find stays disabled after a file is read; only Clear, or cancelling the dialog, enables
        ' it again.
        btn_Find.Enabled = False
        btn_Log.Visible = False
        lbl_Avvi_Imp.Text = "Premi il Tasto Cerca" & vbCr & "Seleziona il Log da importare" & vbCr & "E Conferma con Import"

        ofd_Imp.FileName = "*.exp"
        ofd_Imp.InitialDirectory = X_Per_Export
        If ofd_Imp.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim MyStr As String
            Dim X_Len As Integer
            Dim X_Para As Integer
            Dim X_Lin As Integer
            Dim X_1 As Integer
            Dim X_IND As Integer
            Dim X_LNK As Integer

            ' Splits the chosen path at its last backslash. Example: C:\Exp\a.exp has length 12
            ' and the name a.exp has length 5, so X_Path_Imp is the first 7 characters, C:\Exp\,
            ' keeping the backslash that Legge_Int_Log_Imp needs when it joins the two labels.
            MyStr = ofd_Imp.FileName
            X_Len = Trim(Len(MyStr))
            X_Filec = MyStr.Substring(MyStr.LastIndexOf("\") + 1)
            X_Para = Trim(Len(X_Filec))
            X_Path_Imp = MyStr.Substring(0, X_Len - X_Para)

            lbl_Imp.Text = X_Path_Imp
            lbl_Nome_Log.Text = X_Filec

            Call Legge_Int_Log_Imp()

            pgb_Stato.Maximum = X_N
            pgb_Stato.Visible = True

            For X_1 = 2 To X_N - 1 Step 1
                X_IND = InStr(1, X_Line(X_1), ":", CompareMethod.Text)
                X_LNK = Trim(Len(X_Line(X_1))) - X_IND
                X_Line(X_1) = X_Line(X_1).Substring(X_IND, X_LNK)
                pgb_Stato.Value = X_1
                Application.DoEvents()

            Next
            ' Entry 7 must be numeric; one less than its value is shown as the record count.
            X_Lin = CDbl(X_Line(7)) - 1
            lbl_Num_Rec.Text = Trim(Str(X_Lin))
            X_Err_Num = 0
            X_Error = False
            ' Any ELENCO_LOG row with the same call, contest type, CART_LOG, name and year sets
            ' X_Error and blocks the import.
            Call Legge_Elen_Log()
            If X_Error = True Then
                lbl_Avvi_Imp.Text = "ATTENZIONE - è gia presente un Log con lo stesso Nome per eseguire l'importazione devi prima Eliminarlo o annullarlo da Gestione Log"
            Else
                ' The new log number is taken here, before Import, and shown in lbl_Num_Log.
                Call Conta_Log()
                lbl_Avvi_Imp.Text = "Log Pronto per l'importazione"
                lbl_Num_Log.Text = Trim(Str(X_Log_Num))
                btn_Imp.Enabled = True

            End If
        Else
            lbl_Avvi_Imp.Text = "Premi il Tasto Cerca" & vbCr & "Seleziona il Log da importare" & vbCr & "E Conferma con Import"
            btn_Find.Enabled = True
        End If

    End Sub

    Private Sub btn_Log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Log.Click
        ' btn_Log is visible only after a successful import; it closes through Exit with X_ESci_1
        ' set, so FormClosed re-enables frm_Main's timers.
        X_ESci_1 = True
        Call btn_Exi_Click(sender, e)
    End Sub

    Private Function Sql_Txt(ByVal X_Val As String) As String
        ' Doubles each single quote so that a value can sit inside a quoted SQL literal; a'b
        ' becomes a''b.
        Return Replace(X_Val, "'", "''")
    End Function

    ''' <summary>
    ''' Builds the SQL text for one case into sSQL(X_c) from the form's current fields and runs
    ''' nothing. Cases 2, 3 and 9 build nothing and leave their slot as it was.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_c As Integer)
        Select Case X_c
            Case 0
                sSQL(0) = "INSERT INTO LOG_ITA ("
                sSQL(0) = sSQL(0) & "PROG_INV,"                 '0
                sSQL(0) = sSQL(0) & "PROG_RIC,"                 '1
                sSQL(0) = sSQL(0) & "CALL_COL,"                 '2
                sSQL(0) = sSQL(0) & "NOME_OPER,"                '3
                sSQL(0) = sSQL(0) & "GEN_OPE,"                   '4
                sSQL(0) = sSQL(0) & "PROV_COL_SIG,"              '5
                sSQL(0) = sSQL(0) & "REG_COL_SIG,"               '6
                sSQL(0) = sSQL(0) & "COUNTRY_COL,"              '7
                sSQL(0) = sSQL(0) & "DATA_COL,"                 '8
                sSQL(0) = sSQL(0) & "TIME_COL,"                 '9
                sSQL(0) = sSQL(0) & "COL_ANN,"                  '10
                sSQL(0) = sSQL(0) & "DATA_ANN,"                 '11
                sSQL(0) = sSQL(0) & "ANNO_LOG,"                 '12
                sSQL(0) = sSQL(0) & "CALL_USER,"                '13
                sSQL(0) = sSQL(0) & "NAME_USER,"                '14
                sSQL(0) = sSQL(0) & "PROV_USER_SIG,"            '15
                sSQL(0) = sSQL(0) & "NUM_LOG,"             '16
                sSQL(0) = sSQL(0) & "DAT_TIM,"             '17
                sSQL(0) = sSQL(0) & "DAT_MOD,"             '18
                sSQL(0) = sSQL(0) & "COD_MOD,"             '19
                sSQL(0) = sSQL(0) & "POINT_COL,"              '20
                sSQL(0) = sSQL(0) & "NU_MOD,"            '21
                sSQL(0) = sSQL(0) & "COLL_FT,"             '22
                sSQL(0) = sSQL(0) & "PREFIX_COL,"           '23
                sSQL(0) = sSQL(0) & "CLUB_COL,"             '24
                sSQL(0) = sSQL(0) & "UNIT_COL,"              '25
                sSQL(0) = sSQL(0) & "LOG_IMP_NUM,"             '26
                sSQL(0) = sSQL(0) & "GEN_USE,"             '27
                sSQL(0) = sSQL(0) & "STROKE,"             '28
                sSQL(0) = sSQL(0) & "PREFIX_STROKE,"             '29
                sSQL(0) = sSQL(0) & "QSO_RST,"             '30
                sSQL(0) = sSQL(0) & "QSO_MODE,"             '31
                sSQL(0) = sSQL(0) & "QSO_BAND,"             '32
                sSQL(0) = sSQL(0) & "CQ_ZONE,"             '33
                sSQL(0) = sSQL(0) & "AT_CONT,"             '34
                sSQL(0) = sSQL(0) & "CONT_DESC,"             '35
                sSQL(0) = sSQL(0) & "AT_NOAT,"             '36
                sSQL(0) = sSQL(0) & "PRI_20,"             '37
                sSQL(0) = sSQL(0) & "DESC_MOD"             '38
                ' Values follow the column list by position but not by field index: COUNTRY_COL
                ' takes field 38, and from DATA_COL on each column takes the field one below its
                ' position, except NUM_LOG (X_Log_Num, so field 15 is unused), POINT_COL (field
                ' 36) and PRI_20 (field 19).
                sSQL(0) = sSQL(0) & ") VALUES ("

                ' Fields 0, 1, 11, 20, 22, 24, 25, 28 and 36 go through CInt, so a non-numeric
                ' value in any of them throws, and the whole import is rolled back.
                sSQL(0) = sSQL(0) & CInt(X_Insert(0)) & ","
                sSQL(0) = sSQL(0) & CInt(X_Insert(1)) & ","
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(2)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(3)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(4)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(5)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(6)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(38)) & "',"

                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(7)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(8)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(9)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(10)) & "',"
                sSQL(0) = sSQL(0) & CInt(X_Insert(11)) & ","
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(12)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(13)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(14)) & "',"

                ' Every contact gets the new log's number, whatever its own field 15 holds.
                sSQL(0) = sSQL(0) & X_Log_Num & ","

                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(16)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(17)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(18)) & "',"
                sSQL(0) = sSQL(0) & CInt(X_Insert(36)) & ","
                sSQL(0) = sSQL(0) & CInt(X_Insert(20)) & ","
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(21)) & "',"
                sSQL(0) = sSQL(0) & CInt(X_Insert(22)) & ","
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(23)) & "',"
                sSQL(0) = sSQL(0) & CInt(X_Insert(24)) & ","
                sSQL(0) = sSQL(0) & CInt(X_Insert(25)) & ","
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(26)) & "',"

                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(27)) & "',"
                sSQL(0) = sSQL(0) & CInt(X_Insert(28)) & ","
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(29)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(30)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(31)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(32)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(33)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(34)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(35)) & "',"

                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(19)) & "',"
                sSQL(0) = sSQL(0) & "'" & Sql_Txt(X_Insert(37)) & "')"
            Case 1
                sSQL(1) = "DELETE ELENCO_LOG "
                ' Targets the ELENCO_LOG row whose ID_LOG Legge_Elen_Log stored in X_Dat_Str(34).
                sSQL(1) = sSQL(1) & "WHERE ID_LOG = " & X_Dat_Str(34)
            Case 2
            Case 3
            Case 4
                sSQL(4) = "INSERT INTO ELENCO_LOG ("
                sSQL(4) = sSQL(4) & "LOG_NUM,"            '0
                sSQL(4) = sSQL(4) & "CALL_LOG,"           '1
                sSQL(4) = sSQL(4) & "OPER_LOG,"          '2
                sSQL(4) = sSQL(4) & "YEAR_LOG,"      '3
                sSQL(4) = sSQL(4) & "TIPO_CONTEST,"          '4
                sSQL(4) = sSQL(4) & "PROG_LOG,"             '5
                sSQL(4) = sSQL(4) & "CART_LOG,"           '6
                sSQL(4) = sSQL(4) & "AT_NAT_LOG,"                 '7
                sSQL(4) = sSQL(4) & "KEY_LOG,"                '8
                sSQL(4) = sSQL(4) & "ABBIN_LOG,"              '9
                sSQL(4) = sSQL(4) & "NUM_ABBIN_LOG,"       '10
                sSQL(4) = sSQL(4) & "LOG_SIN_MUL,"       '11
                sSQL(4) = sSQL(4) & "NAME_LOG,"       '12
                sSQL(4) = sSQL(4) & "LOG_USE,"       '13
                sSQL(4) = sSQL(4) & "LOG_ANNUL,"                  '14
                sSQL(4) = sSQL(4) & "LOG_CODE_DT,"      '15
                sSQL(4) = sSQL(4) & "PV_RES_SIG,"       '16
                sSQL(4) = sSQL(4) & "PV_RTX_SIG,"       '17
                sSQL(4) = sSQL(4) & "REG_RES_SIG,"      '18
                sSQL(4) = sSQL(4) & "REG_RTX_SIG,"          '19
                sSQL(4) = sSQL(4) & "COUNTRY_RES,"    '20
                sSQL(4) = sSQL(4) & "COUNTRY_RTX,"         '21
                sSQL(4) = sSQL(4) & "PREFIX_RES,"       '22
                sSQL(4) = sSQL(4) & "PREFIX_RTX,"           '23
                sSQL(4) = sSQL(4) & "LOG_STROKE,"           '24
                sSQL(4) = sSQL(4) & "LOG_WD_YL_HUN,"      '25
                sSQL(4) = sSQL(4) & "ABBIN_KEY,"          '26
                sSQL(4) = sSQL(4) & "SCORE,"                   '27
                sSQL(4) = sSQL(4) & "PREF_LOG,"               '28
                sSQL(4) = sSQL(4) & "CLUB_LOG,"               '29
                sSQL(4) = sSQL(4) & "UNIT_LOG,"            '30
                sSQL(4) = sSQL(4) & "TIPO_LOG,"               '31
                sSQL(4) = sSQL(4) & "CALL_M1,"               '32
                sSQL(4) = sSQL(4) & "OPER_M1,"               '33
                sSQL(4) = sSQL(4) & "CALL_M2,"               '34
                sSQL(4) = sSQL(4) & "OPER_M2,"            '35
                sSQL(4) = sSQL(4) & "ITA_EST,"          '36
                sSQL(4) = sSQL(4) & "SEND_LOG,"          '37
                sSQL(4) = sSQL(4) & "NUM_SEND,"          '38
                sSQL(4) = sSQL(4) & "CHL,"          '39
                sSQL(4) = sSQL(4) & "EMAIL,"          '40
                sSQL(4) = sSQL(4) & "CALL_M0"          '41
                sSQL(4) = sSQL(4) & ") VALUES ("

                ' Column k takes header entry k+2 up to UNIT_LOG (entry 32). TIPO_LOG takes entry
                ' 34, CALL_M1 through ITA_EST take entries 38 to 42, and CALL_M0 repeats the call
                ' from entry 3.
                sSQL(4) = sSQL(4) & X_Log_Num & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(3)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(4)) & "',"
                sSQL(4) = sSQL(4) & CInt(X_Line(5)) & ","
                sSQL(4) = sSQL(4) & CInt(X_Line(6)) & ","
                sSQL(4) = sSQL(4) & CInt(X_Line(7)) & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(8)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(9)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(10)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(11)) & "',"
                sSQL(4) = sSQL(4) & CInt(X_Line(12)) & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(13)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(14)) & "',"
                ' LOG_USE comes from header entry 15, so the new log is marked in use only if the
                ' file says so, although Crea_Log has just cleared the flag on every existing log.
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(15)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(16)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(17)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(18)) & "',"

                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(19)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(20)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(21)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(22)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(23)) & "',"
                sSQL(4) = sSQL(4) & CInt(X_Line(24)) & ","
                sSQL(4) = sSQL(4) & CInt(X_Line(25)) & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(26)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(27)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(28)) & "',"
                sSQL(4) = sSQL(4) & CInt(X_Line(29)) & ","
                sSQL(4) = sSQL(4) & CInt(X_Line(30)) & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(31)) & "',"
                sSQL(4) = sSQL(4) & " " & CInt(X_Line(32)) & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(34)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(38)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(39)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(40)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(41)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(42)) & "',"
                ' SEND_LOG is 'Y' when entry 43 is above 0 and 'N' for 0 or below; entry 43 itself
                ' is stored next as NUM_SEND.
                If CInt(X_Line(43)) > 0 Then
                    sSQL(4) = sSQL(4) & "'Y',"
                Else
                    sSQL(4) = sSQL(4) & "'N',"
                End If
                sSQL(4) = sSQL(4) & CInt(X_Line(43)) & ","
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(44)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(45)) & "',"
                sSQL(4) = sSQL(4) & "'" & Sql_Txt(X_Line(3)) & "')"
            Case 5
                sSQL(5) = "UPDATE LOG_IN_USE SET "
                sSQL(5) = sSQL(5) & "CALL_USE = '" & Sql_Txt(X_Line(4)) & "',"
                sSQL(5) = sSQL(5) & "LOG_NUM = " & X_Log_Num & ","
                sSQL(5) = sSQL(5) & "LOG_YEAR = " & CInt(X_Line(6)) & ","
                sSQL(5) = sSQL(5) & "LOG_PROG = 1,"
                sSQL(5) = sSQL(5) & "LOG_SM = 'S',"
                sSQL(5) = sSQL(5) & "LOG_ABBIN_NUM = 0,"
                sSQL(5) = sSQL(5) & "LOG_ABBIN = 'N',"
                sSQL(5) = sSQL(5) & "LOG_USE = 'Y',"
                sSQL(5) = sSQL(5) & "LOG_MODE_RTX = 'N',"
                sSQL(5) = sSQL(5) & "LOG_OPER_USE = '" & Sql_Txt(X_Line(4)) & "',"
                sSQL(5) = sSQL(5) & "LOG_PROV_RTX_USE = '" & Sql_Txt(X_Line(19)) & "',"
                sSQL(5) = sSQL(5) & "LOG_TIPO_CLAS = '" & Sql_Txt(X_Line(35)) & "',"
                sSQL(5) = sSQL(5) & "PREF_STR_USE = " & CInt(X_Line(30)) & ","
                sSQL(5) = sSQL(5) & "PREF_USE = " & CInt(X_Line(25)) & ","
                sSQL(5) = sSQL(5) & "CLB_USE = '" & Sql_Txt(X_Line(31)) & "',"
                sSQL(5) = sSQL(5) & "UNIT_USE = " & CInt(X_Line(32)) & ","
                sSQL(5) = sSQL(5) & "GEN_USE = '" & Sql_Txt(X_Line(27)) & "' "
            Case 6
                ' No WHERE clause, so every ELENCO_LOG row is marked not in use; Crea_Log runs
                ' this before inserting the new row.
                sSQL(6) = "UPDATE ELENCO_LOG SET LOG_USE = 'N'"
            Case 7
                ' Matches on the same header entries that Crea_sSQL(4) stores in CALL_LOG,
                ' TIPO_CONTEST, CART_LOG, NAME_LOG and YEAR_LOG, so this query finds a committed
                ' import again.
                sSQL(7) = "SELECT * FROM ELENCO_LOG "
                sSQL(7) = sSQL(7) & "WHERE CALL_LOG = '" & Sql_Txt(X_Line(3)) & "' "
                sSQL(7) = sSQL(7) & "AND TIPO_CONTEST = " & CInt(X_Line(6)) & " "
                sSQL(7) = sSQL(7) & "AND CART_LOG = '" & Sql_Txt(X_Line(8)) & "' "
                sSQL(7) = sSQL(7) & "AND NAME_LOG = '" & Sql_Txt(X_Line(14)) & "' "
                sSQL(7) = sSQL(7) & "AND YEAR_LOG = " & CInt(X_Line(5))
            Case 8
                ' The alias X_Num is the column name that Conta_Log reads.
                sSQL(8) = "SELECT MAX(LOG_NUM) AS X_Num FROM ELENCO_LOG "
            Case 9
            Case 10
                ' Returns this form's saved position; Legge_Pos keeps the last row read.
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                sSQL(11) = "UPDATE POS_FORM SET "
                ' FORM_NAME is rewritten with Me.Name on each save. A missing NUM_FORM row is not
                ' created: the UPDATE then changes nothing.
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                sSQL(11) = sSQL(11) & "FORM_NAME = '" & Me.Name & "' "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
        End Select

    End Sub

    ''' <summary>
    ''' Sets fixed captions; lbl_01 and lbl_02 become visible later, once Crea_Log has written the
    ''' header and Carica_Qso the first contact.
    ''' </summary>
    Public Sub Assegna_Stringhe()
        Dim X_Dim As Integer
        Dim X_Num As Integer

        Me.Text = "Importa Log"

        lbl_Tit_Im.Text = "Importazione Log"

        btn_Find.Text = "Cerca"

        btn_Exi.Text = "Esci"

        lbl_01.Text = "è importato"
        lbl_02.Text = "Importati"
    End Sub
    Private Sub Assegna_Img()
        btn_Find.Image = My.Resources.Resources.Find_011

        btn_Clear.Image = My.Resources.Resources.del_01

        btn_Log.Image = My.Resources.Resources.Scrivi_01

        btn_Exi.Image = My.Resources.Resources.Exit_07

        btn_Imp.Image = My.Resources.Resources.book_04


    End Sub

    ''' <summary>
    ''' Reads the saved position and moves the form there. With no POS_FORM row for form 11 both
    ''' fields stay 0 and the form goes to 0,0; if several rows match, the last one wins.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim myDR As SqlCeDataReader
        Dim mdrx As SqlCeDataReader

        Call Crea_sSQL(10)

        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Naz)
        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If

        myDR = X_Cmd.ExecuteReader()
        Do While myDR.Read()
            X_Form_Pos_X = ((myDR.Item("POS_X")).ToString)

            X_Form_Pos_Y = ((myDR.Item("POS_Y")).ToString)
        Loop
        myDR.Close()

        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub

    ''' <summary>
    ''' Writes X_Pos_Form_X/Y, kept current by LocationChanged, back to POS_FORM. It runs on
    ''' FormClosed after the connections are closed, so it reopens X_Con_Naz.
    ''' </summary>
    Private Sub Salva_Pos()
        Call Crea_sSQL(11)
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Naz)

        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Reads the file named by the two labels into X_Line, one line at a time, until a line equal
    ''' to LOG or the end of the file, echoing each line with its index into rtb_Log. The LOG line
    ''' itself is not stored. Any exception, such as an unreadable file or more than 51 header lines
    ''' overflowing X_Line, is swallowed, and X_N keeps the count of lines read so far.
    ''' </summary>
    Private Sub Legge_Int_Log_Imp()
        Dim Line As String
        Dim X2 As Integer = 0
        Dim X_S As String

        X_S = Trim(lbl_Imp.Text) & Trim(lbl_Nome_Log.Text)

        rtb_Log.Clear()
        X_N = 0

        Try

            ' Create an instance of StreamReader to read from a file.
            Using sr As StreamReader = New StreamReader(X_S)

                Do
                    Line = sr.ReadLine

                    If Line = "LOG" Then
                        Exit Do
                    End If

                    X_Line(X_N) = Line
                    X2 = X_N

                    Dim X_X As String = Trim(Str(X_N)) & " "

                    rtb_Log.AppendText(X_X & Line & Environment.NewLine)

                    X_N = X_N + 1
                    Application.DoEvents()
                Loop Until Line Is Nothing

            End Using
        Catch E As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file again from the start and inserts, through Carica_Qso, each line after a LOG
    ''' line up to END_LOG; lines outside such a block are skipped. X1 counts the inserted contacts
    ''' from 1 and drives the progress bar.
    ''' </summary>
    Private Sub Legge_Dati_Log_Imp()
        Dim Line As String
        Dim X1 As Integer = 1
        Dim X_Gestisce As Boolean
        Dim X_S As String
        Dim X_Rec As String

        X_S = Trim(lbl_Imp.Text) & Trim(lbl_Nome_Log.Text)

        X_Rec = ""
        X_Error = False

        ' The number of contacts must not exceed header entry 7: a ProgressBar value above Maximum
        ' throws, which aborts the loop and rolls the import back.
        pgb_Stato.Maximum = X_Line(7)
        Try

            ' Create an instance of StreamReader to read from a file.
            Using sr As StreamReader = New StreamReader(X_S)

                X_Rec = ""

                Do
                    X_Rec = sr.ReadLine
                    If X_Rec = "LOG" Then
                        X_Gestisce = True
                    Else
                        ' END_LOG clears the flag before the check below, so the END_LOG line
                        ' itself is never inserted.
                        If X_Rec = "END_LOG" Then
                            X_Gestisce = False
                        End If
                        If X_Gestisce = True Then
                            Application.DoEvents()
                            Call Carica_Qso(X1, X_Rec)
                            ' Each contact waits 200 ms, so 500 contacts take at least 100
                            ' seconds.
                            System.Threading.Thread.Sleep(200)
                            pgb_Stato.Value = X1
                            X1 = X1 + 1
                            Application.DoEvents()
                        End If
                    End If

                Loop Until X_Rec Is Nothing

            End Using
        Catch E As Exception
            ' The failing line is appended to the message; X_Error makes btn_Imp_Click roll back.
            lbl_Avvi_Imp.Text = "Errore Importazione " & E.Message.ToString & X_Rec
            X_Error = True
        End Try
    End Sub

    ''' <summary>
    ''' Copies the matching ELENCO_LOG row's fields into X_Dat_Str. X_Error is set only when at
    ''' least one row matches and is never cleared here, so btn_Find_Click resets it beforehand.
    ''' </summary>
    Private Sub Legge_Elen_Log()
        Dim myDR As SqlCeDataReader
        Dim mdrx As SqlCeDataReader

        Call Crea_sSQL(7)

        X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Naz)
        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If

        myDR = X_Cmd.ExecuteReader()
        Do While myDR.Read()
            X_Dat_Str(1) = ((myDR.Item("LOG_NUM")).ToString)
            X_Dat_Str(6) = ((myDR.Item("PROG_LOG")).ToString)
            X_Dat_Str(7) = ((myDR.Item("CART_LOG")).ToString)
            X_Dat_Str(12) = ((myDR.Item("LOG_SIN_MUL")).ToString)
            X_Dat_Str(13) = ((myDR.Item("NAME_LOG")).ToString)
            X_Dat_Str(14) = ((myDR.Item("LOG_USE")).ToString)
            X_Dat_Str(26) = ((myDR.Item("LOG_WD_YL_HUN")).ToString)
            X_Dat_Str(28) = ((myDR.Item("SCORE")).ToString)
            X_Dat_Str(34) = ((myDR.Item("ID_LOG")).ToString)

            X_Error = True
        Loop
        myDR.Close()

    End Sub

    ''' <summary>
    ''' Sets X_Log_Num to one more than the highest stored LOG_NUM.
    ''' </summary>
    Private Sub Conta_Log()
        Dim myDR As SqlCeDataReader
        Dim mdrx As SqlCeDataReader

        Call Crea_sSQL(8)

        X_Cmd = New SqlCeCommand(sSQL(8), X_Con_Naz)
        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If

        myDR = X_Cmd.ExecuteReader()
        Do While myDR.Read()
            ' With no log yet MAX is NULL: Val gives 0, so the first log is number 1.
            X_Log_Num = Val((myDR.Item("X_Num")).ToString)
        Loop
        myDR.Close()

        ' Example: with LOG_NUM values 3 and 7 stored, the new log gets 8; numbers free in between
        ' are not reused.
        X_Log_Num = X_Log_Num + 1

    End Sub

    ''' <summary>
    ''' Reads X_Conta from the query in sSQL(3) into X_Max; a count below 1 sets X_Error and shows
    ''' 0, otherwise the count is shown in lbl_Num_Rec.
    ''' </summary>
    Private Sub Conta_Record()
        Dim MyStr As String

        X_Error = False
        Call Crea_sSQL(3)
        X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Naz)
        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If

        Dim myDR As SqlCeDataReader
        Dim mdrx As SqlCeDataReader

        myDR = X_Cmd.ExecuteReader()
        Do While myDR.Read()
            X_Max = ((myDR.Item("X_Conta")).ToString)

        Loop
        myDR.Close()

        If X_Max < 1 Then
            X_Error = True
            lbl_Num_Rec.Text = "0"
        Else
            lbl_Num_Rec.Text = Trim(Str(X_Max))
            X_Error = False

        End If


    End Sub

    ''' <summary>
    ''' Writes the header inside X_Tra: it clears LOG_USE on every log, then inserts the new
    ''' ELENCO_LOG row. A failure throws to btn_Imp_Click, which rolls both statements back.
    ''' </summary>
    Private Sub Crea_Log()
        Dim X_Dat_Log As String

        ' The INSERT is built first: a header field that fails to convert then leaves the log in use as it was.
        Call Crea_sSQL(4)

        Call Crea_sSQL(6)

        X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Naz, X_Tra)

        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If
        X_Cmd.ExecuteNonQuery()

        X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Naz, X_Tra)

        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If
        X_Cmd.ExecuteNonQuery()

        lbl_01.Visible = True
    End Sub

    ''' <summary>
    ''' Inserts one contact line into LOG_ITA inside X_Tra. X_Sc is the line's 1-based position and
    ''' only moves the progress bar; fields are split on '&gt;' and are not trimmed.
    ''' </summary>
    Private Sub Carica_Qso(ByVal X_Sc As Integer, ByVal X_lin As String)
        pgb_Stato.Value = X_Sc
        X_Insert = Split(X_lin, ">")
        Call Crea_sSQL(0)
        X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Naz, X_Tra)

        If X_Con_Naz.State = ConnectionState.Closed Then
            X_Con_Naz.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        lbl_02.Visible = True
    End Sub

End Class
