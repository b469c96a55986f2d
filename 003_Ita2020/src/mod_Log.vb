' Exports the current log to text files built from the SQL Server Compact database.
' Legge_Intest_Log fills the module array X_Dat_Str with the ELENCO_LOG header row plus user, OS,
' version and update data. Scrive_Intest_Log turns that array into labelled lines and creates the
' file, and Scrive_Corpo_Log then appends one ">"-separated line per LOG_ITA contact. They must
' run in that order, because the header writer reads X_Dat_Str and sets X_Percorso, the path the
' body writer appends to. Scrive_Comment and Scrive_New_Ema append marked blocks to the ".log"
' file named from the same slot 13.
Imports System.IO
Imports System.Data.SqlServerCe

Module mod_Log
    '''''''''''''''''''''''''' Stringhe di Definizione Archivi '''''''''
    Dim X_Percorso As String
    '''''''''''''''''''''''' Stringhe Variabili ''''''''''''''''''''''''
    Dim X_Dat_Str(50) As String
    ''' <summary>
    ''' Holds the 51 header lines in Scrive_Intest_Log, then slots 0 to 39 are reused for one
    ''' contact row at a time in Scrive_Corpo_Log.
    ''' </summary>
    Dim X_Line(50) As String
    '''''''''''''''''''''' Db di Ita_Log e Ita_Db'''''''''''''''''''''''
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=DB_PASSWORD")
    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_sSQL As String
    Dim X_sSQL_1 As String

    ''''''''''''''''''''' Lettura Varibili e dati Intestazione ''''''''''

    Public Sub Legge_Intest_Log()
        ' Reads the header row for the log in use into slots 1 to 44, then adds computer, user and
        ' program data in slots 45 to 49.
        Dim ds As SqlCeDataReader
        X_Dat_Str(0) = "Export from A.T. Contest - Italiano"
        ' The call is bound as a parameter, while log number and year are concatenated as numbers,
        ' and the contest type is fixed at 2.
        X_sSQL = "SELECT * FROM ELENCO_LOG "
        X_sSQL = X_sSQL + "WHERE CALL_LOG = @call "
        X_sSQL = X_sSQL & "AND LOG_USE = 'Y' "
        X_sSQL = X_sSQL + "AND TIPO_CONTEST = " & 2 & " "
        X_sSQL = X_sSQL + "AND LOG_NUM = " & X_N_Log_Use & " "
        X_sSQL = X_sSQL + "AND YEAR_LOG = " & X_Anno_Use
        ''''''' Prepara lettura Archivio Log ''''''
        X_Cmd = New SqlCeCommand(X_sSQL, X_Con_Ita)
        ' A Nothing call is bound as an empty string, so the query then matches only rows whose
        ' CALL_LOG is empty.
        X_Cmd.Parameters.AddWithValue("@call", If(X_Call_Use, ""))
        ''''''' Apertura DB ''''''''''' 
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        ''''''' Lettura Tabella o Vista '''''''''''
        ds = X_Cmd.ExecuteReader
        ''''''' Scrive file ''''''''''''''''
        While ds.Read()
            ' A DBNull column turns into an empty string through ToString, so a missing value
            ' becomes an empty field in the file.
            X_Dat_Str(1) = ds("LOG_NUM").ToString()
            X_Dat_Str(2) = ds("CALL_LOG").ToString()
            X_Dat_Str(3) = ds("OPER_LOG").ToString()
            X_Dat_Str(4) = ds("YEAR_LOG").ToString()
            X_Dat_Str(5) = ds("TIPO_CONTEST").ToString()
            X_Dat_Str(6) = ds("PROG_LOG").ToString()
            X_Dat_Str(7) = ds("CART_LOG").ToString
            X_Dat_Str(8) = ds("AT_NAT_LOG").ToString
            X_Dat_Str(9) = ds("KEY_LOG").ToString()
            X_Dat_Str(10) = ds("ABBIN_LOG").ToString()
            X_Dat_Str(11) = ds("NUM_ABBIN_LOG").ToString()
            X_Dat_Str(12) = ds("LOG_SIN_MUL").ToString
            X_Dat_Str(13) = ds("NAME_LOG").ToString
            X_Dat_Str(14) = ds("LOG_USE").ToString()
            X_Dat_Str(15) = ds("LOG_ANNUL").ToString()
            X_Dat_Str(16) = ds("LOG_CODE_DT").ToString()
            X_Dat_Str(17) = ds("PV_RES_SIG").ToString()
            X_Dat_Str(18) = ds("PV_RTX_SIG").ToString()
            X_Dat_Str(19) = ds("REG_RES_SIG").ToString()
            X_Dat_Str(20) = ds("REG_RTX_SIG").ToString()
            X_Dat_Str(21) = ds("COUNTRY_RES").ToString()
            X_Dat_Str(22) = ds("COUNTRY_RTX").ToString()
            X_Dat_Str(23) = ds("PREFIX_RES").ToString()
            X_Dat_Str(24) = ds("PREFIX_RTX").ToString()
            X_Dat_Str(25) = ds("LOG_STROKE").ToString()
            X_Dat_Str(26) = ds("LOG_WD_YL_HUN").ToString()
            X_Dat_Str(27) = ds("ABBIN_KEY").ToString()
            X_Dat_Str(28) = ds("SCORE").ToString()
            X_Dat_Str(29) = ds("PREF_LOG").ToString()
            X_Dat_Str(30) = ds("CLUB_LOG").ToString()
            X_Dat_Str(31) = ds("UNIT_LOG").ToString()
            X_Dat_Str(32) = ds("STA_SP_AWC").ToString()
            X_Dat_Str(33) = ds("TIPO_LOG").ToString()
            X_Dat_Str(34) = ds("ID_LOG").ToString()
            X_Dat_Str(35) = ds("CALL_MAN_SSP").ToString()
            X_Dat_Str(36) = ds("OPER_MAN_SSP").ToString()
            X_Dat_Str(37) = ds("CALL_M1").ToString()
            X_Dat_Str(38) = ds("OPER_M1").ToString()
            X_Dat_Str(39) = ds("CALL_M2").ToString()
            X_Dat_Str(40) = ds("OPER_M2").ToString()
            X_Dat_Str(41) = ds("ITA_EST").ToString()
            X_Dat_Str(42) = ds("NUM_SEND").ToString()
            X_Dat_Str(43) = ds("CHL").ToString()
            X_Dat_Str(44) = ds("EMAIL").ToString()
        End While
        ' The reader is closed before the connection it uses.
        ds.Close()
        X_Con_Ita.Close()

        ' X_Car1 is a String, so the numbers 64 and 32 are stored as their text.
        Dim X_OS_64 As Boolean = False
        Dim X_Car1 As String
        X_OS_64 = Environment.Is64BitOperatingSystem
        If X_OS_64 = True Then
            X_Car1 = 64
        Else
            X_Car1 = 32
        End If
        ''''''''''''''' Dati computer e versione OS '''''''''''''''''''''
        X_Dat_Str(45) = X_first_Call & " " & X_First_Oper
        X_Dat_Str(46) = My.User.Name
        X_Dat_Str(47) = "S.O. Ver. " & Str(X_Car1) & " Bit  "
        X_Dat_Str(48) = "Versione: " & My.Application.Info.Version.Major & "." & _
            My.Application.Info.Version.Minor & "." & _
            My.Application.Info.Version.MinorRevision & " Build " & _
            My.Application.Info.Version.Build
        '''''' Legge Aggiornam Per Controllo Vers ''''''''''
        Legge_Aggior()
        ' Slot 49 takes X_Agg_Num as Legge_Aggior leaves it, which is why that call comes first.
        X_Dat_Str(49) = X_Agg_Num

    End Sub

    ''''''''''''''''''''''''''' Scrive Intestazione '''''''''''''''''''''

    Public Sub Scrive_Intest_Log(ByVal X_Sc As Integer)
        ' X_Sc 1 writes into the log folder with ".log", 2 into the export folder with ".exp"; any
        ' other value leaves the folder empty and the name without a new extension.
        Dim X_Percorso_Log As String = ""
        Dim X_N_Car As Integer

        ''''''''''' Sceglie percorso Contest ''''''''''
        Select Case X_Sc
            Case 1
                X_Percorso_Log = X_Per_Log
            Case 2
                X_Percorso_Log = X_Per_Export
        End Select
        X_N_Car = 0
        ' Name comes from slot 13, falling back to X_Log_Name_Use; if both are empty no file is
        ' written and X_Percorso keeps its earlier value.
        Dim X_St_Log As String = X_Dat_Str(13)
        If X_St_Log = "" Then
            X_St_Log = X_Log_Name_Use
        End If
        If X_St_Log = "" Then
            Exit Sub
        End If
        '''''''''' Crea il nome del file ''''''''''
        Select Case X_Sc
            Case 1
                X_St_Log = Nome_File_Log(X_St_Log, ".log")
            Case 2
                X_St_Log = Nome_File_Log(X_St_Log, ".exp")
        End Select
        ' Kept at module level so Scrive_Corpo_Log appends to this same file.
        X_Percorso = X_Percorso_Log & "\" & X_St_Log
        ' Each label is padded to 13 characters before the colon, so values line up; line i
        ' carries slot i.
        X_Line(0) = X_Dat_Str(0)
        X_Line(1) = "Log Numero   :" & X_Dat_Str(1)
        X_Line(2) = "Call User    :" & X_Dat_Str(2)
        X_Line(3) = "Operatore    :" & X_Dat_Str(3)
        X_Line(4) = "Year Log     :" & X_Dat_Str(4)
        X_Line(5) = "Tipo Contest :" & X_Dat_Str(5)
        X_Line(6) = "Progressivo  :" & X_Dat_Str(6)
        X_Line(7) = "Log Cartaceo :" & X_Dat_Str(7)
        X_Line(8) = "Stazione AT  :" & X_Dat_Str(8)
        X_Line(9) = "Key Log      :" & X_Dat_Str(9)
        X_Line(10) = "Log Abbinato :" & X_Dat_Str(10)
        X_Line(11) = "Abbinamen. n.:" & X_Dat_Str(11)
        X_Line(12) = "Singolo Multi:" & X_Dat_Str(12)
        X_Line(13) = "Nome Log     :" & X_Dat_Str(13)
        X_Line(14) = "Log in Uso   :" & X_Dat_Str(14)
        X_Line(15) = "Log Annullato:" & X_Dat_Str(15)
        X_Line(16) = "Data Time Cod:" & X_Dat_Str(16)
        X_Line(17) = "Pv residenza :" & X_Dat_Str(17)
        X_Line(18) = "Pv Rtx       :" & X_Dat_Str(18)
        X_Line(19) = "Reg Residenza:" & X_Dat_Str(19)
        X_Line(20) = "Reg Rtx      :" & X_Dat_Str(20)
        X_Line(21) = "Country Res. :" & X_Dat_Str(21)
        X_Line(22) = "Country Rtx  :" & X_Dat_Str(22)
        X_Line(23) = "Prefix Res   :" & X_Dat_Str(23)
        X_Line(24) = "Prefix Rtx   :" & X_Dat_Str(24)
        X_Line(25) = "Log Stroke   :" & X_Dat_Str(25)
        X_Line(26) = "Wd Lady Hun. :" & X_Dat_Str(26)
        X_Line(27) = "Abbin Key    :" & X_Dat_Str(27)
        X_Line(28) = "Score        :" & X_Dat_Str(28)
        X_Line(29) = "Prefix Log   :" & X_Dat_Str(29)
        X_Line(30) = "Club Log     :" & X_Dat_Str(30)
        X_Line(31) = "Unit Log     :" & X_Dat_Str(31)
        X_Line(32) = "Staz. Spec.  :" & X_Dat_Str(32)
        X_Line(33) = "Tipo Log     :" & X_Dat_Str(33)
        X_Line(34) = "Id Log       :" & X_Dat_Str(34)
        X_Line(35) = "Man. ssp     :" & X_Dat_Str(35)
        X_Line(36) = "Oper man. ssp:" & X_Dat_Str(36)
        X_Line(37) = "Call M1      :" & X_Dat_Str(37)
        X_Line(38) = "Operatore M1 :" & X_Dat_Str(38)
        X_Line(39) = "Call M2      :" & X_Dat_Str(39)
        X_Line(40) = "Operatore M2 :" & X_Dat_Str(40)
        X_Line(41) = "Ital. Estero :" & X_Dat_Str(41)
        X_Line(42) = "N. Invii     :" & X_Dat_Str(42)
        X_Line(43) = "Check Log    :" & X_Dat_Str(43)
        X_Line(44) = "Email        :" & X_Dat_Str(44)
        X_Line(45) = "Utente       :" & X_Dat_Str(45)
        X_Line(46) = "Pc e User N. :" & X_Dat_Str(46)
        X_Line(47) = "Sistema Op.  :" & X_Dat_Str(47)
        X_Line(48) = "Prog. Vers.  :" & X_Dat_Str(48)
        X_Line(49) = "Aggiornamento:" & X_Dat_Str(49)
        X_Line(50) = "Riserva      :R"
        X_N_Car = 50

        Dim X_Sw_File_Exp As StreamWriter
        ' CreateText replaces any existing file, which then holds "INT", the 51 header lines and
        ' "LOG", 53 lines in all, before the body is appended.
        X_Sw_File_Exp = File.CreateText(X_Percorso)
        X_Sw_File_Exp.WriteLine("INT")
        '''''''''' scrive riga di Intestazione ''''''''''
        For i As Integer = 0 To X_N_Car
            X_Sw_File_Exp.WriteLine(X_Line(i))
        Next
        X_Sw_File_Exp.WriteLine("LOG")
        X_Sw_File_Exp.Close()

    End Sub

    ''' <summary>
    ''' The file name of a NAME_LOG: cut at the first dot, which the name must contain (InStr gives 0
    ''' otherwise, and Substring(0, -1) throws), the extension added, and slashes, which would be read
    ''' as folder separators, made "-". Example: "15/1AT5_Ita_S_ 2020.log" becomes "15-1AT5_Ita_S_ 2020.log".
    ''' </summary>
    Public Function Nome_File_Log(ByVal X_St_Log As String, ByVal X_Ext As String) As String
        Return Replace(X_St_Log.Substring(0, InStr(X_St_Log, ".", CompareMethod.Text) - 1) & X_Ext, "/", "-")
    End Function

    ''''''''''''''''''''''''' Scrive il Corpo del Log '''''''''''''''''''
    Public Sub Scrive_Corpo_Log()
        ' Only slots 0 to 39 are cleared, because a contact row uses exactly 40 fields; slots 40
        ' to 50 still hold header text but are not written here.
        Dim X_St_Tot As String = ""
        Dim X_St_Sin As String = ""
        Dim X_Num_Prog As Integer = 1
        For i As Integer = 0 To 39
            X_Line(i) = ""
        Next
        '''''''' File Log di ITA ''''''''
        X_sSQL = "SELECT * FROM LOG_ITA "
        X_sSQL = X_sSQL + "WHERE NUM_LOG = " & X_N_Log_Use & " "
        X_sSQL = X_sSQL + "AND ANNO_LOG = " & X_Anno_Use & " "
        X_sSQL = X_sSQL + "AND CALL_USER = @call "
        X_sSQL = X_sSQL & "ORDER BY PROG_INV"
        ''''''' Prepara lettura Archivio Log ''''''
        X_Cmd = New SqlCeCommand(X_sSQL, X_Con_Ita)
        X_Cmd.Parameters.AddWithValue("@call", If(X_Call_Use, ""))
        ' The header reader has closed the connection, so it is normally reopened here.
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim ds_Log_Ita As SqlCeDataReader = X_Cmd.ExecuteReader
        ''''''' Scrive file ''''''''''''''''
        While ds_Log_Ita.Read()
            ' The slot order fixes the column order of each line, which whoever reads the file
            ' must follow.
            X_Line(0) = ds_Log_Ita("PROG_INV").ToString
            X_Line(1) = ds_Log_Ita("PROG_RIC").ToString()
            X_Line(2) = ds_Log_Ita("CALL_COL").ToString()
            X_Line(3) = ds_Log_Ita("NOME_OPER").ToString()
            X_Line(4) = ds_Log_Ita("GEN_OPE").ToString()
            X_Line(5) = ds_Log_Ita("PROV_COL_SIG").ToString()
            X_Line(6) = ds_Log_Ita("REG_COL_SIG").ToString()
            X_Line(7) = ds_Log_Ita("DATA_COL").ToString()
            X_Line(8) = ds_Log_Ita("TIME_COL").ToString()
            X_Line(9) = ds_Log_Ita("COL_ANN").ToString()
            X_Line(10) = ds_Log_Ita("DATA_ANN").ToString()
            X_Line(11) = ds_Log_Ita("ANNO_LOG").ToString()
            X_Line(12) = ds_Log_Ita("CALL_USER").ToString()
            X_Line(13) = ds_Log_Ita("NAME_USER").ToString()
            X_Line(14) = ds_Log_Ita("PROV_USER_SIG").ToString()
            X_Line(15) = ds_Log_Ita("NUM_LOG").ToString()
            X_Line(16) = ds_Log_Ita("DAT_TIM").ToString()
            X_Line(17) = ds_Log_Ita("DAT_MOD").ToString()
            X_Line(18) = ds_Log_Ita("COD_MOD").ToString()
            X_Line(19) = ds_Log_Ita("PRI_20").ToString()
            X_Line(20) = ds_Log_Ita("NU_MOD").ToString()
            X_Line(21) = ds_Log_Ita("COLL_FT").ToString()
            X_Line(22) = ds_Log_Ita("PREFIX_COL").ToString()
            X_Line(23) = ds_Log_Ita("CLUB_COL").ToString()
            X_Line(24) = ds_Log_Ita("UNIT_COL").ToString()
            X_Line(25) = ds_Log_Ita("LOG_IMP_NUM").ToString()
            X_Line(26) = ds_Log_Ita("GEN_USE").ToString()
            X_Line(27) = ds_Log_Ita("STROKE").ToString()
            X_Line(28) = ds_Log_Ita("PREFIX_STROKE").ToString()
            X_Line(29) = ds_Log_Ita("QSO_RST").ToString()
            X_Line(30) = ds_Log_Ita("QSO_MODE").ToString()
            X_Line(31) = ds_Log_Ita("QSO_BAND").ToString()
            X_Line(32) = ds_Log_Ita("CQ_ZONE").ToString()
            X_Line(33) = ds_Log_Ita("AT_CONT").ToString()
            X_Line(34) = ds_Log_Ita("CONT_DESC").ToString()
            X_Line(35) = ds_Log_Ita("AT_NOAT").ToString()
            X_Line(36) = ds_Log_Ita("POINT_COL").ToString()
            X_Line(37) = ds_Log_Ita("DESC_MOD").ToString()
            X_Line(38) = ds_Log_Ita("COUNTRY_COL").ToString()
            X_Line(39) = ds_Log_Ita("ID_COL").ToString()
            ' Every field, including the last, is followed by ">", so fields "a", "b" give "a>b>"
            ' and a full row has 40 separators.
            For i As Integer = 0 To 39
                X_St_Tot = X_St_Tot + X_Line(i) & ">"
            Next
            ' The file is opened in append mode and closed again for each row; AppendText creates
            ' the file if it does not exist.
            Using Sw_File_Exp As StreamWriter = File.AppendText(X_Percorso)
                Sw_File_Exp.WriteLine(X_St_Tot)
            End Using
            X_St_Tot = ""
            X_Num_Prog = X_Num_Prog + 1
        End While
        ds_Log_Ita.Close()
        X_Con_Ita.Close()

        ' END_LOG is written even when no contact matched, so the body is always terminated.
        Using Sw_File_Exp As StreamWriter = File.AppendText(X_Percorso)
            Sw_File_Exp.WriteLine("END_LOG")
        End Using


    End Sub

    ''''''''''''''''''''''''''''' Scrive Commento ''''''''''''''''''''''''

    Public Sub Scrive_Comment()
        ' The target is the ".log" file that Scrive_Intest_Log wrote for the NAME_LOG in slot 13,
        ' which Legge_Intest_Log must have filled.
        Dim X_st As String = X_Per_Log & "\" & Nome_File_Log(X_Dat_Str(13), ".log")

        ''''''''''''''' Scrive Commento sul log '''''''''''
        Using Sw_Comment As StreamWriter = File.AppendText(X_st)
            ' The comment sits between COMMENT and END; Trim removes only outer whitespace, so
            ' line breaks inside the text box stay and the block can span several lines.
            Sw_Comment.WriteLine("COMMENT")
            Sw_Comment.WriteLine(Trim(frm_Ftp_Send.rtb_Comment.Text))
            Sw_Comment.WriteLine("END")
        End Using
    End Sub

    ''''''''''''''''''''''''''''' Aggiunge la nuova Email nel Log '''''''''''''''''''''''''''''''
    Public Sub Scrive_New_Ema()
        ' Same target as Scrive_Comment: the ".log" file named from slot 13 in the log folder.
        Dim X_st As String = X_Per_Log & "\" & Nome_File_Log(X_Dat_Str(13), ".log")

        ''''''''''' Scrive Nuova email sul Log ''''''''''''''''
        Using Sw_Comment As StreamWriter = File.AppendText(X_st)
            ' The new address goes in a NEW_EMA ... END block, written after anything already in
            ' the file.
            Sw_Comment.WriteLine("NEW_EMA")
            Sw_Comment.WriteLine(Trim(frm_Ftp_Send.txt_Ema.Text))
            Sw_Comment.WriteLine("END")
        End Using
    End Sub
End Module
