''' <summary>
''' Holds the program-wide state as public module fields: settings, the identity of the log in use,
''' folder paths, clock values and update data. The other modules read and write these fields
''' directly, so the order of calls decides what they hold. For example, Data_Time must run before
''' Send_Reg uses X_Time, and Legge_Intest_Log must run before Scrive_Intest_Log.
''' </summary>
Module mod_Variabili
    Public X_Color As Boolean = True
    Public X_Lang_V As Integer = 0
    Public X_Impos(5) As Integer
    Public X_Path As String = Application.StartupPath & "\"
    Public X_Web_Addr(20) As String
    Public X_Emai_Addr(10) As String
    Public X_Form_Use As Integer = 0
    Public X_Backup As Boolean = False
    Public X_Punt_C1(7) As Integer        ' Punteggio cqww dx
    '' --------------- Valori Gui'---------------
    Public X_Anag As Integer = 0
    Public X_Agg_Pos_X As Integer
    Public X_Agg_Pos_Y As Integer
    Public X_Abil_Contest As Boolean = False
    Public X_Return_Old As Boolean = False
    ''' <summary>
    ''' Set by Contr_Zero together with X_value_Z, which holds the string without its leading zero.
    ''' </summary>
    Public X_Err_Zero As Boolean = False
    Public X_value_Z As String = ""
    Public X_Abbin As Boolean = False
    Public X_First As Boolean
    ''' <summary>
    ''' With X_First_Oper, fills header slot 45 and the "First Call" line of the registration file.
    ''' </summary>
    Public X_first_Call As String
    Public X_First_Oper As String
    Public X_Anno_Use As Integer
    Public X_Call_Use As String
    Public X_Call_Log As String
    Public X_Name_Use As String
    Public X_N_Log_Use As Integer
    ''' <summary>
    ''' Checked by mod_Regist after Internet_Test; when it is false, neither the file is written nor
    ''' the upload made.
    ''' </summary>
    Public X_Internet As Boolean
    Public X_Contest_Type As Integer
    Public X_New_Ins As Boolean = False
    Public X_Agg_Order As Integer = 0
    Public X_Agg_Disp_D As Boolean
    Public X_Agg_Disp_L As Boolean
    ''' <summary>
    ''' Copied into header slot 49 after Legge_Aggior.
    ''' </summary>
    Public X_Agg_Num As String
    Public X_Agg_Value_D(8) As String
    Public X_Agg_Value_L(8) As String
    Public X_Agg_N_Dbg As Integer
    Public X_Agg_N_Ita As Integer
    Public X_Agg_Str(2) As String
    Public X_Agg_Soft As Boolean
    Public X_Agg_St(5) As String
    Public X_File_Legge_Agg(2) As String
    Public X_Date_I(1) As String
    Public X_Time_I(1) As String
    Public X_Per_Backup As String
    ''' <summary>
    ''' Folders for the ".exp" files (X_Per_Export) and the ".log" files (X_Per_Log); the file name
    ''' is appended after a backslash.
    ''' </summary>
    Public X_Per_Export As String
    Public X_Per_Log As String
    Public X_Per_Dow As String
    Public X_Per_Dow_Old As String
    Public X_Vis_Guide As Integer = 0
    Public X_Vis As Integer = 1
    Public X_Situa_open As Boolean         ' Segnala se è stata dischiusa la situa
    Public X_Stato_Vol As Boolean
    Public X_Mod_Pos_X As Integer
    Public X_Mod_Pos_Y As Integer
    Public X_Stroke As Boolean
    Public X_Reg_Ins As Boolean
    Public X_Mod_Rec As Boolean
    Public X_Fuori_Term As String
    Public X_Situa As Boolean
    Public X_Mult(2) As String
    Public X_Mult_Op(2) As String
    Public X_Key_F10 As Integer = 0
    Public X_Key_F11 As Integer = 0
    Public X_Key_F12 As Integer = 0
    Public X_Uscit As Boolean
    Public X_Pref_Del As String
    Public X_Abb_Num(3) As Integer
    Public X_Log_Abb_Nome(3) As String
    Public X_Call_0 As String
    Public X_Call_1 As String
    Public X_Call_2 As String
    Public X_Ft As String = "N"
    Public X_Day_log As Integer
    Public X_Min_Log As Integer
    Public X_Day_Ini As Integer
    Public X_Day_Out As Integer
    Public X_Min_Ini As Integer
    Public X_Day_End As Integer
    Public X_Min_End As Integer
    Public X_Day_Att As Integer
    Public X_Min_Att As Integer
    ''' <summary>
    ''' Filled by Data_Time as "HH:mm:ss"; Send_Reg strips its colons to build the registration file
    ''' name.
    ''' </summary>
    Public X_Time As String
    Public X_Date As String
    Public X_Mese As Integer
    Public X_Anno As Integer
    Public X_Ora As Integer
    Public X_Minut As Integer
    Public X_Time_Cod As String
    Public X_Date_Cod As String
    ''' <summary>
    ''' Holds the yyyyMMddHHmm text from Data_Time converted to a number, so 14:05 gives a value
    ''' ending in 1405.
    ''' </summary>
    Public X_Dat_Tim_Att As Long
    Public X_Time_In_Cod As Long
    Public X_Date_In_Cod As Long
    Public X_Time_Out_Cod As Long
    Public X_Date_Out_Cod As Long
    Public X_Er_Num As Integer = 0
    Public X_Send_Log_In As Integer
    Public X_Send_Log_Ou As Integer
    Public X_Fil_Guid As String
    ''' <summary>
    ''' Five slots; the code shown uses slots 0 (user), 1 (password) and 2 (base upload address).
    ''' </summary>
    Public X_Info_Dat(4) As String
    Public X_Name_Help As String            ' Variabile guide inserimento dati
    Public X_Ass_Guide As Boolean
    Public X_Help_Link As String
    Public X_Log_Prog As Integer
    Public X_Log_Cart As String
    Public X_Log_abb_Key As String
    ''' <summary>
    ''' Name used for the export file when the header row gives no NAME_LOG.
    ''' </summary>
    Public X_Log_Name_Use As String
    Public X_Pref_Use As Integer
    Public X_Club_Use As String
    Public X_Unit_Use As Integer
    Public X_Gen_Use As String
    Public X_Log_Cart_Use As Boolean
    Public X_Prog_Use As Integer
    Public X_Prov_Rtx_Use As String
    Public X_Reg_Rtx_Use As String
    Public X_Country_Rtx_Use As String
    Public X_Tip_Log_Use As String
    Public X_Id_Log_Use As Integer
    Public X_Multilog As Boolean
    Public X_Num_Id_Abb As Integer
    Public X_Comment As Boolean = False
    Public X_Log_Name As String
    Public X_Rice_Cou As String
    Public X_P20 As Boolean
    Public X_P20_Stop As Boolean 'Non permette P20 automatico
    Public X_Aw As Boolean
    Public X_Modif As Boolean
    Public X_Delete As Boolean
    Public X_Insert As Boolean
    Public X_Help_Pos_Y As Integer
    Public X_Help_Pos_X As Integer
    Public X_Open As Boolean

    '' ---------------- Selg3. --------
    Public X_Email_Use As String
    Public X_Check As String
    Public X_Send As String
    Public X_Send_Volt As String
    Public X_Pref_Res As String
    Public X_Score As String

    Public X_Prov_Res_Use As String
    Public X_Reg_Res_Use As String
    Public X_Country_use As String
    Public X_Country_Res As String

End Module
