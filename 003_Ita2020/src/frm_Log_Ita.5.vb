' Builds the SQL text for the Italian contest log form and runs the database reads and writes
' behind it: loading and storing QSOs, checking for duplicates, saving the window position and
' showing update numbers in the title. Crea_sSQL writes statement N into slot N of the shared sSQL
' array, using form fields and shared working variables. Each caller then wraps that slot in X_Cmd
' against X_Con_Ita or X_Con_Dbg, opens the connection if it is closed, reads or executes, and
' closes it again. The insert text only concatenates X_Log_N and X_Log_S, so Assegna_Insert has to
' fill those arrays before Crea_sSQL(2) is built. Legge_Log and Legge_Elenco_Log report through
' the shared X_Error flag with opposite meanings.
Imports System.Data.SqlServerCe


Partial Public Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

    '--- Dichiarazione connessione al DataBase ITA_Log

    ' Dichiarazioni X posizionamento Form

    ' Dichiarazioni x Formattazione Ricevuto

    ' Dichiarazioni X SQL
    ' Dichiarazioni X gestione Finestra
    '--- Dichiarazione variabili di lavoro nelle SUB e FUNC

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        ' Each case overwrites only its own slot of sSQL. Text values are escaped by doubling
        ' single quotes, while numbers such as X_Anno_Use and X_N_Log_Use are appended bare, so
        ' they must already be numeric. CInt on form text throws on a blank or non-numeric box
        ' before any SQL is produced.
        Select Case X_Sc
            Case 0
                ' Select Elenco Qso
                sSQL(0) = "SELECT PROG_INV,PROG_RIC,CALL_COL,NOME_OPER,GEN_OPE,PROV_COL_SIG,REG_COL_SIG,"
                sSQL(0) = sSQL(0) & "COUNTRY_COL,QSO_RST,QSO_MODE,QSO_BAND,DATA_COL,TIME_COL,"
                sSQL(0) = sSQL(0) & "COL_ANN,DATA_ANN,COD_MOD,PRI_20,ID_COL "
                ' Only QSOs of the current year and log number are listed, in order of sent
                ' progressive; e.g. with X_Anno_Use 5 and X_N_Log_Use 3 the filter reads ANNO_LOG
                ' = 5 AND NUM_LOG = 3.
                sSQL(0) = sSQL(0) & "FROM LOG_ITA WHERE ANNO_LOG = " & X_Anno_Use & " "
                sSQL(0) = sSQL(0) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(0) = sSQL(0) & "ORDER BY PROG_INV"
            Case 1
                ' Select DIR_GEN
                sSQL(1) = "SELECT * FROM DIR_GEN WHERE CALL = '" & Replace(X_Rice_New, "'", "''") & "' "
            Case 2
                ' Insert LOG_ITA
                sSQL(2) = "INSERT INTO LOG_ITA ("
                sSQL(2) = sSQL(2) & "PROG_INV,"
                sSQL(2) = sSQL(2) & "PROG_RIC,"
                sSQL(2) = sSQL(2) & "CALL_COL,"
                sSQL(2) = sSQL(2) & "NOME_OPER,"
                sSQL(2) = sSQL(2) & "GEN_OPE,"
                sSQL(2) = sSQL(2) & "COUNTRY_COL,"
                sSQL(2) = sSQL(2) & "DATA_COL,"
                sSQL(2) = sSQL(2) & "TIME_COL,"
                sSQL(2) = sSQL(2) & "COL_ANN,"
                sSQL(2) = sSQL(2) & "DATA_ANN,"
                sSQL(2) = sSQL(2) & "ANNO_LOG,"
                sSQL(2) = sSQL(2) & "CALL_USER,"
                sSQL(2) = sSQL(2) & "NAME_USER,"
                sSQL(2) = sSQL(2) & "PROV_USER_SIG,"
                sSQL(2) = sSQL(2) & "NUM_LOG,"
                sSQL(2) = sSQL(2) & "DAT_TIM,"
                sSQL(2) = sSQL(2) & "DAT_MOD,"
                sSQL(2) = sSQL(2) & "COD_MOD,"
                sSQL(2) = sSQL(2) & "POINT_COL,"
                sSQL(2) = sSQL(2) & "NU_MOD,"
                sSQL(2) = sSQL(2) & "COLL_FT,"
                sSQL(2) = sSQL(2) & "PREFIX_COL,"
                sSQL(2) = sSQL(2) & "CLUB_COL,"
                sSQL(2) = sSQL(2) & "UNIT_COL,"
                sSQL(2) = sSQL(2) & "LOG_IMP_NUM,"
                sSQL(2) = sSQL(2) & "GEN_USE,"
                sSQL(2) = sSQL(2) & "STROKE,"
                sSQL(2) = sSQL(2) & "PREFIX_STROKE,"
                sSQL(2) = sSQL(2) & "QSO_RST,"
                sSQL(2) = sSQL(2) & "QSO_MODE,"
                sSQL(2) = sSQL(2) & "QSO_BAND,"
                sSQL(2) = sSQL(2) & "CQ_ZONE,"
                sSQL(2) = sSQL(2) & "AT_CONT,"
                sSQL(2) = sSQL(2) & "CONT_DESC,"
                sSQL(2) = sSQL(2) & "AT_NOAT,"
                sSQL(2) = sSQL(2) & "PROV_COL_SIG,"
                sSQL(2) = sSQL(2) & "REG_COL_SIG,"
                sSQL(2) = sSQL(2) & "PRI_20"
                sSQL(2) = sSQL(2) & ") VALUES ("
                ' Numbers come from X_Log_N unquoted and text from X_Log_S quoted. The array index
                ' is not the column position; e.g. X_Log_S(11) feeds CALL_USER, the twelfth
                ' column, and X_Log_S(6) and X_Log_S(7) feed COL_ANN and DATA_ANN.
                sSQL(2) = sSQL(2) & X_Log_N(0) & ","
                sSQL(2) = sSQL(2) & X_Log_N(1) & ","
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(0), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(1), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(2), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(3), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(4), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(5), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(6), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(7), "'", "''") & "',"
                sSQL(2) = sSQL(2) & X_Anno_Use & ","
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(11), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(12), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(13), "'", "''") & "',"
                sSQL(2) = sSQL(2) & X_N_Log_Use & ","
                ' DAT_TIM is the date code and time code joined with no separator.
                sSQL(2) = sSQL(2) & "'" & X_Date_Cod & X_Time_Cod & "',"
                ' DAT_MOD and COD_MOD get fixed values for every row inserted through this
                ' statement.
                sSQL(2) = sSQL(2) & "'0',"
                sSQL(2) = sSQL(2) & "'N',"
                sSQL(2) = sSQL(2) & X_Log_N(5) & ","
                ' NU_MOD here and LOG_IMP_NUM a few values below are always written as 0.
                sSQL(2) = sSQL(2) & 0 & ","
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(14), "'", "''") & "',"
                sSQL(2) = sSQL(2) & X_Log_N(2) & ","
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(15), "'", "''") & "',"
                sSQL(2) = sSQL(2) & X_Log_N(3) & ","
                sSQL(2) = sSQL(2) & 0 & ","
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(10), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(19), "'", "''") & "',"
                sSQL(2) = sSQL(2) & X_Log_N(6) & ","
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(16), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(17), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(18), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(20), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(21), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(22), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(23), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(24), "'", "''") & "',"
                sSQL(2) = sSQL(2) & "'" & Replace(X_Log_S(25), "'", "''") & "',"
                ' PRI_20 is read from X_Qso_S(9), not X_Log_S, so X_Qso_S must still hold the data
                ' of the station being logged.
                sSQL(2) = sSQL(2) & "'" & Replace(X_Qso_S(9), "'", "''") & "')"
            Case 3
                ' Legge PROV_ITA
                sSQL(3) = "SELECT * FROM PROV_ITA "
                ' With X_Stroke the stored X_Pref_Use is the prefix; otherwise the prefix box is
                ' parsed, and a blank box throws here.
                If X_Stroke = True Then
                    sSQL(3) = sSQL(3) & "WHERE PREFIX = " & X_Pref_Use & " "
                Else
                    sSQL(3) = sSQL(3) & "WHERE PREFIX = " & CInt(Trim(txt_Prefix.Text)) & " "
                End If
                sSQL(3) = sSQL(3) & "AND PROV_SIG = '" & Replace(Trim(lbl_Pv_Col.Text), "'", "''") & "' "
            Case 4
                ' Update ELENCO_LOG
                sSQL(4) = "UPDATE ELENCO_LOG SET PROG_LOG = " & CInt(lbl_Prog_I.Text) & ","
                sSQL(4) = sSQL(4) & "SCORE =" & CInt(tst_Score.Text) & " "
                sSQL(4) = sSQL(4) & "WHERE LOG_NUM = " & X_N_Log_Use & " "
                sSQL(4) = sSQL(4) & "AND CALL_LOG = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(4) = sSQL(4) & "AND YEAR_LOG = " & X_Anno_Use & " "
            Case 5
                ' Select Paese
                sSQL(5) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(X_Rice_Cou)
            Case 6
                ' Delete LOG_ITA
                sSQL(6) = "DELETE LOG_ITA WHERE ID_COL = " & CInt(X_Row(17))
            Case 7
                ' Select Paesi
                sSQL(7) = "SELECT * FROM COUNTRY WHERE "
            Case 8
                sSQL(8) = "SELECT * FROM LOG_ITA "
                ' With a leading % and no trailing one, this matches calls that end with the typed
                ' text; e.g. AB1 matches XAB1 and AB1 but not AB12. Annulled rows are left out.
                sSQL(8) = sSQL(8) & "WHERE CALL_COL LIKE '%" & Replace(X_Rice_New, "'", "''") & "' "
                sSQL(8) = sSQL(8) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(8) = sSQL(8) & "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(8) = sSQL(8) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(8) = sSQL(8) & "AND COL_ANN = 'N' "
            Case 9
                ' Conta le Prov coll
                sSQL(9) = "SELECT COUNT(*) AS X_Prov FROM LOG_ITA WHERE PROV_COL_SIG = '" & Replace(X_Qso_S(4), "'", "''") & "' "
                sSQL(9) = sSQL(9) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(9) = sSQL(9) & "AND COL_ANN = 'N' "
                sSQL(9) = sSQL(9) & "AND ANNO_LOG = " & X_Anno_Use
            Case 10
                ' Legge Posizione Form
                sSQL(10) = "SELECT * FROM POS_FORM "
                ' The same X_Form_Num selects the row that case 11 later updates.
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                ' Salva Posizione Form
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
            Case 12
                ' Conta i Paesi ITA collegati SOLO X STROKE
                sSQL(12) = "SELECT COUNT(*) AS X_Cou FROM LOG_ITA WHERE PREFIX_COL = " & CInt(X_Rice_Cou) & " "
                sSQL(12) = sSQL(12) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(12) = sSQL(12) & "AND COL_ANN = 'N' "
                sSQL(12) = sSQL(12) & "AND ANNO_LOG = " & X_Anno_Use
            Case 13
                ' Legge Elenco_log
                sSQL(13) = "SELECT * FROM ELENCO_LOG WHERE KEY_LOG = '" & Replace(X_Key_log, "'", "''") & "' "
                sSQL(13) = sSQL(13) & "AND YEAR_LOG = " & X_Anno_Use
            Case 14
                ' Conta i pri 20 collegati
                sSQL(14) = "SELECT COUNT(*) AS X_Pventi FROM LOG_ITA WHERE PRI_20 = 'Y' "
                sSQL(14) = sSQL(14) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(14) = sSQL(14) & "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(14) = sSQL(14) & "AND NUM_LOG = " & X_N_Log_Use & " "
            Case 15
                ' Legge Le Date del Corrente Contest
                sSQL(15) = "SELECT * FROM DATE_CONTEST "
            Case 16
                ' Annulla Qso precedente x Doppione
                sSQL(16) = "UPDATE LOG_ITA SET COL_ANN = 'Y' , "
                sSQL(16) = sSQL(16) & "DATA_ANN = '" & X_Date & "',"
                sSQL(16) = sSQL(16) & "COD_MOD = 'DUP',"
                sSQL(16) = sSQL(16) & "DESC_MOD = 'Coll. Doppio' "
                sSQL(16) = sSQL(16) & "WHERE ID_COL = " & CInt(X_Row(17))
            Case 17
                ' Legge Agg_status Control
                sSQL(17) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2 AND TIPO_AGG = 'D' "
            Case 18
                ' Legge Agg_status Log
                sSQL(18) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2 AND TIPO_AGG = 'L' "
        End Select
    End Sub
    Sub Assegna_Stringhe()
        Dim XV As String
        XV = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision & " Build " & My.Application.Info.Version.Build
        Me.Text = "Contest Italia Versione: " & XV & " - Agg. " & X_Agg_Num
        lbl_Title.Text = "Contest Italia - Log di"
        lbl_Log.Text = X_Call_Use & " " & X_Name_Use
    End Sub

    ''' <summary>
    ''' Both flag pictures start with the same resource image.
    ''' </summary>
    Private Sub Assegna_Img()
        btn_Find.Image = My.Resources.Find_04
        btn_Sav.Image = My.Resources.Save_01
        btn_Clear.Image = My.Resources.del_01
        btn_Mod.Image = My.Resources.Scrivi_01
        btn_Inserim.Image = My.Resources.Inser_01
        btn_Del.Image = My.Resources.delete_04
        btn_Agg.Image = My.Resources.Agg_02
        btn_Uscit.Image = My.Resources.Exit_07
        pic_Static.Image = My.Resources.Flag_1
        pic_Coll.Image = My.Resources.Flag_1
    End Sub
    ''' <summary>
    ''' Moves the form to the saved position. If no row matches, X_Form_Pos_X and X_Form_Pos_Y keep
    ''' whatever they held before; if several match, the last one wins.
    ''' </summary>
    Private Sub Legge_Pos()
        Crea_sSQL(10)
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        Dim Dr_Log As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dr_Log = X_Cmd.ExecuteReader
        Do While Dr_Log.Read
            ' An empty or null column gives an empty string, which CInt rejects with an exception.
            X_Form_Pos_X = CInt(Dr_Log.Item("POS_X").ToString)
            X_Form_Pos_Y = CInt(Dr_Log.Item("POS_Y").ToString)
        Loop
        Dr_Log.Close()
        X_Con_Ita.Close()
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub

    ''' <summary>
    ''' Two readers fill the title. The D row supplies Agg_Num_Con and Eta, and the L row supplies
    ''' Eta_Con. Agg_Num_Log is read from both, and the L row's value replaces the D row's whenever
    ''' the second query returns a row.
    ''' </summary>
    Sub Legge_Aggior()
        Dim Dr_Agg_Log, Dr_Agg_Con As SqlCeDataReader
        Dim X_Titolo As String
        Dim Agg_Num_Log As String
        Dim Eta As String
        Dim X_Titolo1 As String
        Dim Agg_Num_Con As String
        Dim Eta_Con As String
        X_Titolo = "Log Contest Italia "
        X_Titolo1 = " Agg. N°"
        Agg_Num_Con = ""
        Agg_Num_Log = ""
        Eta = ""
        Eta_Con = ""
        Crea_sSQL(17)
        X_Cmd = New SqlCeCommand(sSQL(17), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dr_Agg_Con = X_Cmd.ExecuteReader
        Dim X_Data As String = ""
        Do While Dr_Agg_Con.Read
            Agg_Num_Con = Dr_Agg_Con.Item("AGG_NUM_D").ToString
            Agg_Num_Log = Dr_Agg_Con.Item("AGG_NUM_L").ToString
            Eta = Dr_Agg_Con.Item("AGG_YEAR").ToString
        Loop
        Dr_Agg_Con.Close()
        X_Con_Dbg.Close()
        Crea_sSQL(18)
        X_Cmd = New SqlCeCommand(sSQL(18), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dr_Agg_Log = X_Cmd.ExecuteReader
        Dim X_Data1 As String = ""
        Do While Dr_Agg_Log.Read
            Agg_Num_Log = Dr_Agg_Log.Item("AGG_NUM_L").ToString
            Eta_Con = Dr_Agg_Log.Item("AGG_YEAR").ToString
        Loop
        Dr_Agg_Log.Close()
        X_Con_Dbg.Close()
        ' Str(5) gives " 5" with a leading space, so Trim makes the resource key String5. The
        ' title ends with the D number and year, a dash, then the L number and year.
        Me.Text = X_Titolo & My.Resources.ResourceManager.GetString("String" & Trim(Str(5))) & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & " Build " & My.Application.Info.Version.MinorRevision & " " & X_Titolo1 & " " & Agg_Num_Con & "." & Eta & "-" & Agg_Num_Log & "." & Eta_Con
    End Sub
    ''' <summary>
    ''' Writes X_Pos_Form_X and X_Pos_Form_Y, not the X_Form_Pos pair that Legge_Pos fills. Nothing
    ''' is saved if no POS_FORM row has that number, because there is no insert.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_sSQL(11)
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub
    ''' <summary>
    ''' Copies form fields and shared values into X_Log_N and X_Log_S in the slots that case 2 of
    ''' Crea_sSQL reads. Every CInt on a text box throws if that box is blank or not numeric.
    ''' </summary>
    Private Sub Assegna_Insert()
        X_Log_N(0) = CInt(lbl_Prog_I.Text)
        X_Log_N(1) = CInt(txt_Prog_R.Text)
        ' A stroke QSO takes the country prefix and the stroke prefix from the stored values;
        ' otherwise both come from the same prefix box.
        If X_Stroke = True Then
            X_Log_N(2) = CInt(X_Rice_Cou)
            X_Log_N(6) = CInt(X_Rice_St)
        Else
            X_Log_N(2) = CInt(txt_Prefix.Text)
            X_Log_N(6) = CInt(txt_Prefix.Text)
        End If
        X_Log_N(3) = CInt(txt_Unit.Text)
        X_Log_N(4) = X_N_Log_Use
        X_Log_N(5) = X_Point_Qso
        ' The call is prefix, club and unit joined with no separator; e.g. 1, AB and 23 give
        ' 1AB23.
        X_Log_S(0) = Trim(txt_Prefix.Text) & Trim(txt_Club.Text) & Trim(txt_Unit.Text)
        X_Log_S(1) = Trim(lbl_Oper_L.Text)
        X_Log_S(2) = Trim(lbl_Gen.Text)
        X_Log_S(3) = Trim(lbl_Coun_L.Text)
        X_Log_S(4) = Trim(lbl_Data.Text)
        ' The time is cut out before X_Log_S(4) is shortened. Characters 10 to 18 become the time
        ' and 0 to 9 the date, so the trimmed label needs at least 19 characters or Substring
        ' throws.
        X_Log_S(5) = X_Log_S(4).Substring(10, 9)
        X_Log_S(4) = X_Log_S(4).Substring(0, 10)
        X_Log_S(5) = Trim(X_Log_S(5))
        ' These two slots go to COL_ANN and DATA_ANN in the insert: Y with the status bar time
        ' when X_Line_Empty is set, else N and 0.
        If X_Line_Empty = True Then
            X_Log_S(6) = "Y"
            X_Log_S(7) = Trim(sts_Time.Text)
        Else
            X_Log_S(6) = "N"
            X_Log_S(7) = "0"
        End If
        X_Log_S(8) = Trim(CStr(X_Anno))
        X_Log_S(9) = Trim(lbl_Gen.Text)
        X_Log_S(10) = Trim(X_Gen_Use)
        X_Log_S(11) = Trim(X_Call_Use)
        X_Log_S(12) = Trim(X_Name_Use)
        X_Log_S(13) = Trim(X_Prov_Rtx_Use)
        X_Log_S(14) = Trim(X_Ft)
        X_Log_S(15) = Trim(txt_Club.Text)
        X_Log_S(16) = Trim(lbl_Rs.Text)
        X_Log_S(17) = Trim(lbl_Mode.Text)
        X_Log_S(18) = Trim(lbl_Band.Text)
        If X_Stroke = True Then
            X_Log_S(19) = "Y"
        Else
            X_Log_S(19) = "N"
        End If
        ' Zone and continent data are kept only for stroke QSOs and are empty strings otherwise.
        X_Log_S(20) = If(X_Stroke, X_Qso_S(26), "")
        X_Log_S(21) = If(X_Stroke, X_Qso_S(27), "")
        X_Log_S(22) = If(X_Stroke, X_Qso_S(28), "")
        ' The comparison is exact and case-sensitive on the untrimmed text, so " AT" or "at" give
        ' N.
        If txt_Club.Text = "AT" Then
            X_Log_S(23) = "A"
        Else
            X_Log_S(23) = "N"
        End If
        X_Log_S(24) = Trim(lbl_Pv_Col.Text)
        X_Log_S(25) = Trim(lbl_Reg_Col.Text)

    End Sub
    ''' <summary>
    ''' Shows the looked-up station data and adds its points. X_Point_Qso is added to, not reset, so
    ''' its value before the call carries in; e.g. starting from 0 with X_Punt_C1(2) equal to 3, a
    ''' station from another country leaves it at 3.
    ''' </summary>
    Private Sub Assegna_dati()
        lbl_Oper_L.Text = X_Qso_S(2)
        lbl_Gen.Text = X_Qso_S(3)
        ' Stroke stations and rows flagged Y in X_Qso_S(15) both get province IE and region ITE
        ' before the labels are filled.
        If X_Stroke = True Then
            X_Qso_S(4) = "IE"
            X_Qso_S(5) = "ITE"
            Legge_Country_S()
        End If

        If X_Qso_S(15) = "Y" Then
            X_Qso_S(4) = "IE"
            X_Qso_S(5) = "ITE"
        End If
        lbl_Pv_Col.Text = X_Qso_S(4)
        lbl_Reg_Col.Text = X_Qso_S(5)
        lbl_Coun_L.Text = X_Qso_S(6)
        ' X_Punt_C1(1) applies when the station's country equals the user's own, and X_Punt_C1(2)
        ' applies otherwise.
        If X_Qso_S(6) = X_Country_Rtx_Use Then
            X_Point_Qso = X_Point_Qso + X_Punt_C1(1)
        Else
            X_Point_Qso = X_Point_Qso + X_Punt_C1(2)
        End If
    End Sub

    ''' <summary>
    ''' X_Error here means a duplicate exists. When several rows match, the progressives and the
    ''' ID_COL left in X_Row(17) come from the last row read, which the F5 annul step then uses.
    ''' </summary>
    Private Sub Legge_Log()
        X_Error = False
        Dim Prg_Inv As String = ""
        Dim Prg_Rice As String = ""
        Dim X_Oper As String
        Crea_sSQL(8)
        X_Cmd = New SqlCeCommand(sSQL(8), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim Dr_Log As SqlCeDataReader
        Dr_Log = X_Cmd.ExecuteReader
        Do While Dr_Log.Read()
            X_Error = True
            Prg_Inv = Dr_Log.Item("PROG_INV").ToString
            Prg_Rice = Dr_Log.Item("PROG_RIC").ToString
            X_Oper = Dr_Log.Item("NOME_OPER").ToString
            X_Row(17) = Dr_Log.Item("ID_COL").ToString
        Loop
        Dr_Log.Close()
        X_Con_Ita.Close()
        If X_Error = True Then
            Dim SB As String
            ' The warning shows the earlier QSO's sent and received progressives, e.g. 12-7, over
            ' three lines. lbl_Avvi is left unchanged when no duplicate is found.
            SB = "Stazione già collegata con Prg. " & Prg_Inv & "-" & Prg_Rice & Chr(13)
            SB = SB & "Per forzare l'inserimento" & Chr(13)
            SB = SB & "Premi F5, il QSO precedente sarà annullato e potrai inserire il nuovo Qso"
            lbl_Avvi.Text = SB
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red
        End If

    End Sub
    ''' <summary>
    ''' X_Error starts True and is cleared only when a log row matches X_Key_log for the year. The
    ''' log name and ID are written straight into frm_Gest_Log's labels, and the last row read wins.
    ''' </summary>
    Private Sub Legge_Elenco_Log()
        X_Error = True
        Crea_sSQL(13)
        X_Cmd = New SqlCeCommand(sSQL(13), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim Dr_Elenco_Log As SqlCeDataReader
        Dr_Elenco_Log = X_Cmd.ExecuteReader
        Do While Dr_Elenco_Log.Read()
            frm_Gest_Log.lbl_N_Log.Text = Dr_Elenco_Log.Item("NAME_LOG").ToString
            frm_Gest_Log.lbl_Id_Log.Text = Dr_Elenco_Log.Item("ID_LOG").ToString
            X_Error = False
        Loop
        Dr_Elenco_Log.Close()
        X_Con_Ita.Close()
    End Sub
End Class
