Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    '
    '
    Dim X_Key_log As String
    Dim X_Co_Cer As String

    ''' <summary>
    ''' Builds the SQL text for statement number X_Sc into the shared array slot sSQL(X_Sc), and
    ''' does not run it. Values from shared fields and form controls are read at the moment of the
    ''' call, so a caller must set them first and then run sSQL(n). Changes made afterwards do not
    ''' reach the stored text. A number with no matching Case, such as 20 or 33, leaves the array
    ''' unchanged.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Dim X_N_sSql As Integer = X_Sc
        Select Case X_N_sSql
            Case 0
                '   sSQL(0) Per Variabile X_Sc = 0
                '   Prelettura del Log
                sSQL(0) = "SELECT PROG_INV,PROG_RIC,CALL_COL,NOME_OPER,GEN_OPE,PROV_COL_SIG,REG_COL_SIG,"
                ' Readers of this result address columns by position. ID_COL is the eighteenth
                ' column, index 17, which is the index that cases 6 and 16 read from X_Row. Adding
                ' or reordering a column before it would shift that position.
                sSQL(0) = sSQL(0) & "COUNTRY_COL,QSO_RST,QSO_MODE,QSO_BAND,DATA_COL,TIME_COL,"
                sSQL(0) = sSQL(0) & "COL_ANN,DATA_ANN,COD_MOD,PRI_20,ID_COL "
                ' X_Anno_Use and X_N_Log_Use are appended without quotes, so they must render as
                ' numeric literals. Rows come back ordered by PROG_INV.
                sSQL(0) = sSQL(0) & "FROM LOG_ITA WHERE ANNO_LOG = " & X_Anno_Use & " "
                sSQL(0) = sSQL(0) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(0) = sSQL(0) & "ORDER BY PROG_INV"
            Case 1
                '   sSQL(1) Per Variabile X_Sc = 1
                '   Prelettura del Direttorio Generale
                sSQL(1) = "SELECT * FROM DIR_GEN WHERE CALL = '" & Replace(X_Rice_New, "'", "''") & "' "

            Case 2
                '   sSQL(2) Per Variabile X_Sc = 2
                '   Aggiunta di un Iscritto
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
                ' The values follow column order, not array index order. For example, GEN_USE
                ' takes X_Log_S(10), STROKE takes X_Log_S(19), and PREFIX_COL takes X_Log_N(2).
                ' X_Log_S(8) and X_Log_S(9) are not used by this statement.
                sSQL(2) = sSQL(2) & ") VALUES ("
                ' X_Log_N entries are appended without quotes, so each must format as a number the
                ' database accepts for its column.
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
                ' DAT_TIM stores X_Date_Cod and X_Time_Cod joined with no separator between them.
                sSQL(2) = sSQL(2) & "'" & X_Date_Cod & X_Time_Cod & "',"
                ' Every new row starts with DAT_MOD '0' and COD_MOD 'N'. Case 16 is where COD_MOD
                ' is later changed to 'DUP'.
                sSQL(2) = sSQL(2) & "'0',"
                sSQL(2) = sSQL(2) & "'" & "N" & "',"
                sSQL(2) = sSQL(2) & X_Log_N(5) & ","
                ' NU_MOD and, further down, LOG_IMP_NUM are always inserted as literal 0, whatever
                ' the arrays hold.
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
                ' PRI_20 is the only value taken from X_Qso_S rather than X_Log_S. Cases 14, 26
                ' and 31 select on this column being 'Y'.
                sSQL(2) = sSQL(2) & "'" & Replace(X_Qso_S(9), "'", "''") & "')"

            Case 3
                '   sSQL(3) Per Variabile X_Sc = 3
                '   Prelettura dei records delle Province Italiane per il Controllo Dati
                sSQL(3) = "SELECT * FROM PROV_ITA "
                ' When X_Stroke is set, the prefix comes from X_Pref_Use. Otherwise it comes from
                ' the trimmed txt_Prefix text, where CInt raises an exception on empty or
                ' non-numeric input.
                If X_Stroke Then
                    sSQL(3) = sSQL(3) & "WHERE PREFIX = " & X_Pref_Use & " "
                Else
                    sSQL(3) = sSQL(3) & "WHERE PREFIX = " & CInt(Trim(txt_Prefix.Text)) & " "
                End If
                ' The province code is read from the lbl_Pv_Col label at build time, so the label
                ' must already show the province to check.
                sSQL(3) = sSQL(3) & "AND PROV_SIG = '" & Replace(Trim(lbl_Pv_Col.Text), "'", "''") & "' "
            Case 4
                '   sSQL(4) Per Variabile X_Sc = 4
                '   aggiorna Record Progressivo
                sSQL(4) = "UPDATE ELENCO_LOG SET PROG_LOG = " & CInt(lbl_Prog_I.Text) & ","
                sSQL(4) = sSQL(4) & "SCORE =" & CInt(tst_Score.Text) & " "
                sSQL(4) = sSQL(4) & "WHERE LOG_NUM = " & X_N_Log_Use & " "
                sSQL(4) = sSQL(4) & "AND CALL_LOG = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(4) = sSQL(4) & "AND YEAR_LOG = " & X_Anno_Use & " "
            Case 5
                '   sSQL(5) Per Variabile X_Sc = 5
                '   Prelettura del Record del Prefisso
                sSQL(5) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(X_Rice_Cou)
            Case 6
                '   sSQL(6) Per Variabile X_Sc = 6
                '   cancella Corrispondent QSO
                sSQL(6) = "DELETE LOG_ITA WHERE ID_COL = " & CInt(X_Row(17))
            Case 7
                '   sSQL(7) Per Variabile X_Sc = 7
                '   Prelettura del Record Nazionalità
                sSQL(7) = "SELECT * FROM COUNTRY WHERE "
            Case 8
                '   sSQL(8) Per Variabile X_Sc = 8
                '   Prelettura dei record del QSO per il Controllo Dati
                sSQL(8) = "SELECT * FROM LOG_ITA "
                ' With the leading % wildcard, the query matches any CALL_COL that ends with
                ' X_Rice_New; for example, ABC matches both ABC and XY/ABC. Only quotes are
                ' doubled, so % or _ inside X_Rice_New also act as wildcards. Rows are limited to
                ' non-annulled contacts of the current user, year and log.
                sSQL(8) = sSQL(8) & "WHERE CALL_COL LIKE '%" & Replace(X_Rice_New, "'", "''") & "' "
                sSQL(8) = sSQL(8) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(8) = sSQL(8) & "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(8) = sSQL(8) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(8) = sSQL(8) & "AND COL_ANN = 'N' "
            Case 9
                '   sSQL(9) Per Variabile X_Sc = 9
                '   Ricerca delle Province Collegate
                sSQL(9) = "SELECT COUNT(*) AS X_Prov FROM LOG_ITA WHERE PROV_COL_SIG = '" & Replace(X_Qso_S(4), "'", "''") & "' "
                sSQL(9) = sSQL(9) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(9) = sSQL(9) & "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(9) = sSQL(9) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(9) = sSQL(9) & "AND COL_ANN = 'N' "
            Case 10
                '   sSQL(10) Per Variabile X_Sc = 10
                '   Prelettura delle Coordinate Form
                sSQL(10) = "SELECT * FROM POS_FORM "
                ' Reads the stored window position for this form's number, X_Form_Num.
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                '   sSQL(11) Per Variabile X_Sc = 11
                '   Registrazione delle Coordinate Form
                sSQL(11) = "UPDATE POS_FORM SET "
                ' Case 11 only updates POS_FORM. If no row exists for X_Form_Num, no row is
                ' changed and the position is not stored.
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
            Case 12
                '   sSQL(12) Per Variabile X_Sc = 12
                '   Conteggio dei Collegamenti per Prefisso
                sSQL(12) = "SELECT COUNT(*) AS X_Cou FROM LOG_ITA WHERE PREFIX_COL = " & CInt(X_Rice_Cou) & " "
                sSQL(12) = sSQL(12) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(12) = sSQL(12) & "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(12) = sSQL(12) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(12) = sSQL(12) & "AND COL_ANN = 'N' "
            Case 13
                '   sSQL(13) Per Variabile X_Sc = 13
                '   Prelettura del Call Log dalla Tabella ELENCO_LOG
                sSQL(13) = "SELECT * FROM ELENCO_LOG WHERE KEY_LOG = '" & Replace(X_Key_log, "'", "''") & "' "
                sSQL(13) = sSQL(13) & "AND YEAR_LOG = " & X_Anno_Use
            Case 14
                '   sSQL(14) Per Variabile X_Sc = 14
                '   Prelettura dei Primi-20
                sSQL(14) = "SELECT COUNT(*) AS X_Pventi FROM LOG_ITA WHERE PRI_20 = 'Y' "
                sSQL(14) = sSQL(14) & "AND CALL_USER = '" & Replace(X_Call_Use, "'", "''") & "' "
                sSQL(14) = sSQL(14) & "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(14) = sSQL(14) & "AND NUM_LOG = " & X_N_Log_Use & " "
            Case 15
                '   sSQL(15) Per Variabile X_Sc = 15
                '   Data Time Contest ITA
                sSQL(15) = "SELECT * FROM DATE_CONTEST "
            Case 16
                '   sSQL(16)
                '   Annullamento Collegamento non In Elenco per  Doppio
                sSQL(16) = "UPDATE LOG_ITA SET COL_ANN = 'Y' , "
                sSQL(16) = sSQL(16) & "DATA_ANN = '" & X_Date & "',"
                sSQL(16) = sSQL(16) & "COD_MOD = 'DUP',"
                sSQL(16) = sSQL(16) & "DESC_MOD = 'Coll. Doppio' "
                sSQL(16) = sSQL(16) & "WHERE ID_COL = " & CInt(X_Row(17))
            Case 17
                '   sSQL(17) Per Variabile X_Sc = 17
                '   Azzeramento delle variabilie dopo agg. stampati 100%
                sSQL(17) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 0"

            Case 18
                '   sSQL(18) Per Variabile X_Sc = 18
                '   Lettura Tabella Records con parametri ITA per il Controllo della Percentuale
                sSQL(18) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2"
            Case 19
                '   sSQL(19) Per Variabile X_Sc = 19
                '   Lettura Tabella Elenco Records Log Italia Stazione Personale
                sSQL(19) = "SELECT * FROM ELENCO_LOG WHERE LOG_USE = 'Y' AND LOG_ANNUL = 'N' AND YEAR_LOG = " & X_Anno_Use
            Case 21
                ' The filter value 2 is appended as an unquoted number.
                sSQL(21) = "SELECT * FROM GEST_PUNTI "
                sSQL(21) = sSQL(21) & "WHERE TYPE_CONT = " & 2
                '------------------------------------------------
            Case 22
                '   sSql(22) Per Variabile X_Sc = 22
                '   Totale Collegamenti Provincia di residenza UTENTE-LOG
                sSQL(22) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                sSQL(22) = sSQL(22) & "WHERE PREFIX_COL = " & X_Pref_Use & " "
                sSQL(22) = sSQL(22) & "AND COL_ANN = 'N' "
                sSQL(22) = sSQL(22) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(22) = sSQL(22) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(22) = sSQL(22) & "AND NUM_LOG = " & X_N_Log_Use
                '------------------------------------------------
            Case 23
                '   sSql(23) Per Variabile X_Sc = 23
                '   Totale Collegamenti Province Estere UTENTE-LOG
                sSQL(23) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                sSQL(23) = sSQL(23) & "WHERE PREFIX_COL <> '" & X_Pref_Use & "' "
                sSQL(23) = sSQL(23) & "AND COL_ANN = 'N' "
                sSQL(23) = sSQL(23) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(23) = sSQL(23) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(23) = sSQL(23) & "AND NUM_LOG = " & X_N_Log_Use
                '------------------------------------------------
            Case 24
                '   sSql(24) Per Variabile X_Sc = 24
                '   Totale Stazioni Collegate LOG-UTENTE
                sSQL(24) = "SELECT COUNT(*) AS X_Np FROM LOG_ITA "
                sSQL(24) = sSQL(24) & "WHERE COL_ANN = 'Y' "
                sSQL(24) = sSQL(24) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(24) = sSQL(24) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(24) = sSQL(24) & "AND NUM_LOG = " & X_N_Log_Use
                '-----------------------------------------------
            Case 25
                '   sSql(25) Per Variabile X_Sc = 25
                '   Elenco Collegamenti Locali Per Provincia
                sSQL(25) = "SELECT  DISTINCT PROV_COL_SIG FROM LOG_ITA "
                sSQL(25) = sSQL(25) & "WHERE COL_ANN = 'N' "
                sSQL(25) = sSQL(25) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(25) = sSQL(25) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(25) = sSQL(25) & "AND NUM_LOG = " & X_N_Log_Use
                '------------------------------------------------
            Case 26
                '   sSql(26) Per Variabile X_Sc = 26
                '   Punti Primi 20 collegati
                sSQL(26) = "SELECT COUNT(PRI_20) AS X_Pnum FROM LOG_ITA "
                sSQL(26) = sSQL(26) & "WHERE PRI_20 = 'Y' "
                sSQL(26) = sSQL(26) & "AND COL_ANN = 'N' "
                sSQL(26) = sSQL(26) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(26) = sSQL(26) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(26) = sSQL(26) & "AND NUM_LOG = " & X_N_Log_Use
                '-------------------------------------------------
            Case 27
                '---------------------------------------------
            Case 28
                '   sSql(28) Per Variabile X_Sc = 28
                '   Prov. Collegate UTENTE¤LOG
                sSQL(28) = "SELECT DISTINCT PREFIX_COL FROM LOG_ITA "
                sSQL(28) = sSQL(28) & "WHERE CALL_USER = '" & X_Call_Use & "' "
                sSQL(28) = sSQL(28) & "AND COL_ANN = 'N' "
                sSQL(28) = sSQL(28) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(28) = sSQL(28) & "AND NUM_LOG = " & X_N_Log_Use
                '---------------------------------------------
            Case 29
                '------------------------------------------------------------------------------------
            Case 30
                '   sSql(30) Per Variabile X_Sc = 30
                '   Primi 20 Authority Contest
                sSQL(30) = "SELECT CALL,OPER,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,PREFIX,CLUB,UNIT FROM DIR_GEN "
                sSQL(30) = sSQL(30) & "WHERE PRIMI_20_ITA = 'Y' "
                sSQL(30) = sSQL(30) & "AND ABIL_ITA = 'Y' "
                sSQL(30) = sSQL(30) & "AND ABIL_SOSPESA = 'N' "
                sSQL(30) = sSQL(30) & "ORDER BY CLUB,PREFIX,UNIT"
                '-------------------------------------------------------------------------------------
            Case 31
                '   sSql(31) Per Variabile X_Sc = 31
                '   Elenco Primi 20 Collegati
                sSQL(31) = "SELECT PROG_INV,PROG_RIC,CALL_COL,NOME_OPER FROM LOG_ITA "
                sSQL(31) = sSQL(31) & "WHERE PRI_20 = 'Y' "
                sSQL(31) = sSQL(31) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(31) = sSQL(31) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(31) = sSQL(31) & "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(31) = sSQL(31) & "AND COL_ANN = 'N' "
                sSQL(31) = sSQL(31) & "ORDER BY PREFIX_COL,UNIT_COL"
                '--------------------------------------------------------------------------------------
            Case 32
                '   sSql(32) Per Variabile X_Sc = 32
                '   Elenco Province Italiane
                sSQL(32) = "SELECT PROV_SIG,PROV_NAM,REG_SIG,REG_NAM FROM PROV_ITA "
                ' Only provinces whose PREFIX is greater than zero are returned.
                sSQL(32) = sSQL(32) & "WHERE PREFIX > 0 "
                '------------------------------------------------------------------
            Case 34
                '   sSql(34) Per Variabile X_Sc = 34
                '   Elenco Province Collegate per RLog
                sSQL(34) = "SELECT DISTINCT PROV_COL_SIG,REG_COL_SIG,COUNTRY_COL  FROM LOG_ITA "
                sSQL(34) = sSQL(34) & "WHERE CALL_USER = '" & X_Call_Use & "' "
                sSQL(34) = sSQL(34) & "AND  NUM_LOG = " & X_N_Log_Use & " "
                sSQL(34) = sSQL(34) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(34) = sSQL(34) & "AND COL_ANN = 'N' "
                sSQL(34) = sSQL(34) & "ORDER BY PROV_COL_SIG "
            Case 35
                '   sSql(35) Per Variabile X_Sc = 35
                '   Elenco Zone Collegate per RLog
                sSQL(35) = "SELECT DISTINCT PREFIX_COL,COUNTRY_COL FROM LOG_ITA WHERE COL_ANN = 'N' "
                sSQL(35) = sSQL(35) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(35) = sSQL(35) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(35) = sSQL(35) & "ORDER BY PREFIX_COL "
                '--------------------------------------------------------------------------
            Case 36
                '   sSql(36) Per Variabile X_Sc = 36
                '   Elenco Collegamenti per Zona per RLog
                sSQL(36) = "SELECT PROG_INV,PROG_RIC,CALL_COL,NOME_OPER FROM LOG_ITA WHERE COL_ANN = 'N' "
                ' X_Co_Cer is filled from the first cell of the clicked dgv_Cou row and converted
                ' with CInt. That cell must therefore hold an integer prefix.
                sSQL(36) = sSQL(36) & "AND PREFIX_COL = " & CInt(X_Co_Cer) & " "
                sSQL(36) = sSQL(36) & "AND CALL_USER = '" & X_Call_Use & "' "
                sSQL(36) = sSQL(36) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(36) = sSQL(36) & "ORDER BY PROG_INV "
                '-------------------------------------------------------------------
            Case 37
                '   sSql(37) Per Variabile X_Sc = 37
                '   Elenco Collegamenti per Provincia  RLog
                sSQL(37) = "SELECT PROG_INV,PROG_RIC,CALL_COL,NOME_OPER,COL_ANN FROM LOG_ITA "
                ' X_Pv_Cer selects the province. There is no COL_ANN filter, so annulled contacts
                ' are listed too, with COL_ANN returned so they can be told apart.
                sSQL(37) = sSQL(37) & "WHERE PROV_COL_SIG = '" & X_Pv_Cer & "' "
                sSQL(37) = sSQL(37) & "AND  NUM_LOG = " & X_N_Log_Use & " "
                sSQL(37) = sSQL(37) & "AND ANNO_LOG = " & X_Anno_Use & " "
                sSQL(37) = sSQL(37) & "AND CALL_USER = '" & X_Call_Use & "' "
                '-------------------------------------------------------------------
            Case 38
                '   sSql(38) Per Variabile X_Sc = 38
                '   Elenco Iscritti per Provincia
                sSQL(38) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,PRIMI_20_ITA FROM DIR_GEN "
                ' Lists enabled, non-suspended directory members whose province matches X_Pv_Cer,
                ' ordered by prefix and then unit.
                sSQL(38) = sSQL(38) & "WHERE PROV_RTX_SIG_IT = '" & X_Pv_Cer & "' "
                sSQL(38) = sSQL(38) & "AND  ABIL_ITA = 'Y' "
                sSQL(38) = sSQL(38) & "AND ABIL_SOSPESA = 'N' "
                sSQL(38) = sSQL(38) & "ORDER BY PREFIX,UNIT"
                '------------------------------------------------------------------
        End Select
    End Sub


    'Carica Diagramma Log Locale
    Private Sub dgv_Cou_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Cou.CellClick
        ' The RowCount check keeps an empty grid from reaching CurrentRow. X_Co_Cer is assigned
        ' before Carica_Dvg_Log is called, and case 36 of Crea_sSQL is the statement in this file
        ' that reads it. Clearing the selection afterwards leaves no row highlighted.
        If dgv_Cou.RowCount > 0 Then
            X_Co_Cer = dgv_Cou.CurrentRow.Cells(0).Value.ToString
            Carica_Dvg_Log()
            dgv_Cou.ClearSelection()
        End If
    End Sub
    Private Sub dgv_Cou_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Cou.CellContentClick
    End Sub
    Private Sub Dgv_Log_1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Log_1.CellClick

    End Sub
    Private Sub Dgv_Log_1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Log_1.CellContentClick

    End Sub

    ''' <summary>
    ''' Writes the coordinates in X_Pos_Form_X and X_Pos_Form_Y through case 11. The connection is
    ''' opened only if it is closed, and it is closed afterwards whether it was opened here or was
    ''' already open.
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

    Public Sub Assegna_Stringhe()
        Dim X_Versione As String
        X_Versione = My.Application.Info.Version.Major & "." _
       & My.Application.Info.Version.Minor & "." _
       & My.Application.Info.Version.MinorRevision & " Build " _
       & My.Application.Info.Version.Build
        Me.Text = "Contest Italia Versione: " & X_Versione & " - Agg. " & X_Agg_Num
        lbl_Title.Text = "Contest Italia - Log di"
        ' The log label shows the user call and name from the shared X_Call_Use and X_Name_Use,
        ' separated by a space.
        lbl_Log.Text = X_Call_Use & " " & X_Name_Use
    End Sub

    Private Sub Assegna_Img()
        btn_Find.Image = My.Resources.Resources.Find_04
        btn_Sav.Image = My.Resources.Resources.Save_01
        btn_Clear.Image = My.Resources.Resources.del_01
        btn_Mod.Image = My.Resources.Resources.Scrivi_01
        btn_Inserim.Image = My.Resources.Resources.Inser_01
        btn_Del.Image = My.Resources.Resources.delete_04
        btn_Agg.Image = My.Resources.Resources.Agg_02
        btn_Uscit.Image = My.Resources.Resources.Exit_07
        ' pic_Static and pic_Coll are given the same resource image.
        pic_Static.Image = My.Resources.Resources.Flag_1
        pic_Coll.Image = My.Resources.Resources.Flag_1
    End Sub

End Class
