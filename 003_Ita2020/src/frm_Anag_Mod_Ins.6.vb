Partial Public Class frm_Anag_Mod_Ins
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameters of the last statement built by Crea_sSQL, which clears it first; Crea_Cmd copies
    ''' them into the command, so it must follow its Crea_sSQL with no other Crea_sSQL in between.
    ''' </summary>
    Dim X_Par As New Dictionary(Of String, Object)

    ''' <summary>
    ''' X_Old_S map: 0 OPER, 1 M_F, 2 PROV_RES_SIG, 3 PROV_RTX_SIG_IT, 4 REG_RES_SIG, 5 REG_RTX_SIG_IT,
    ''' 6 COUNTRY_RES, 7 COUNTRY_RTX_WD, 8 CLUB, 9 PREFIX, 10 ITA_ESTERO, 12 CAP_RES, 13 CAP_RTX_ITA,
    ''' 14/15 E_MAIL_1/2, 16 STAZ_ONOR, 17 UNIT, 18-22 ABIL_NAZ/ITA/WD/AWC/SOSPESA, 23 ANNO_VAL,
    ''' 24 AT_NOAT, 28 AT_CONT, 29 CONT_DESC, 30 CQ_ZONE. Slots 10 and 16 are what F5 passes to
    ''' Assegna_Abilitazioni as It.Estero and Onor. x_Error is True when the record IS found.
    ''' </summary>
    Private Sub Legge_Dir()
        Dim rsT As SqlCeDataReader
        Dim X As Integer

        ' Cleared first: the lock test in btn_Find_M_Click reads slots 20 and 22 right after.
        For X = 0 To 35
            X_Old_S(X) = ""
        Next
        x_Error = False

        Crea_sSQL(1)
        X_Cmd = Crea_Cmd(sSQL(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rsT = X_Cmd.ExecuteReader
        While rsT.Read
            X_Old_S(0) = rsT("OPER").ToString
            X_Old_S(1) = rsT("M_F").ToString
            X_Old_S(2) = rsT("PROV_RES_SIG").ToString
            X_Old_S(3) = rsT("PROV_RTX_SIG_IT").ToString
            X_Old_S(4) = rsT("REG_RES_SIG").ToString
            X_Old_S(5) = rsT("REG_RTX_SIG_IT").ToString
            X_Old_S(6) = rsT("COUNTRY_RES").ToString
            X_Old_S(7) = rsT("COUNTRY_RTX_WD").ToString
            X_Old_S(8) = rsT("CLUB").ToString
            X_Old_S(9) = rsT("PREFIX").ToString
            X_Old_S(10) = rsT("ITA_ESTERO").ToString
            X_Old_S(12) = rsT("CAP_RES").ToString
            X_Old_S(13) = rsT("CAP_RTX_ITA").ToString
            X_Old_S(14) = rsT("E_MAIL_1").ToString
            X_Old_S(15) = rsT("E_MAIL_2").ToString
            X_Old_S(16) = rsT("STAZ_ONOR").ToString
            X_Old_S(17) = rsT("UNIT").ToString
            X_Old_S(18) = rsT("ABIL_NAZ").ToString
            X_Old_S(19) = rsT("ABIL_ITA").ToString
            X_Old_S(20) = rsT("ABIL_WD").ToString
            X_Old_S(21) = rsT("ABIL_AWC").ToString
            X_Old_S(22) = rsT("ABIL_SOSPESA").ToString
            X_Old_S(23) = rsT("ANNO_VAL").ToString
            X_Old_S(24) = rsT("AT_NOAT").ToString
            X_Old_S(28) = rsT("AT_CONT").ToString
            X_Old_S(29) = rsT("CONT_DESC").ToString
            X_Old_S(30) = rsT("CQ_ZONE").ToString
            X_Id_Dir = CInt(rsT("ID_DIR"))
            x_Error = True
        End While
        rsT.Close()
        X_Con_Dbg.Close()
    End Sub

    ''' <summary>
    ''' The order follows the change handlers: the name before the gender (Legge_Nome rewrites it),
    ''' It.Estero before provinces and award flags (its TextChanged blanks the first and recomputes
    ''' the second), residence province before transmit province (it copies itself there), and the
    ''' prefix combo before zone and continent (it loads the country defaults).
    ''' </summary>
    Private Sub Assegna_Old()
        txt_Oper_I.Text = X_Old_S(0)
        txt_Gen_I.Text = X_Old_S(1)
        txt_Ita_Est_I.Text = X_Old_S(10)
        lbl_Onor.Text = X_Old_S(16)
        cmb_Pvre.Text = X_Old_S(2)
        cmb_Pvrt.Text = X_Old_S(3)
        lbl_Reg_Re_I.Text = X_Old_S(4)
        lbl_Reg_Rt_I.Text = X_Old_S(5)
        txt_Cap_Re_I.Text = X_Old_S(12)
        txt_Cap_Rt_I.Text = X_Old_S(13)
        txt_Ema_1_I.Text = X_Old_S(14)
        ' The second box is the confirmation of the first (error 12 if they differ).
        txt_Ema_2_I.Text = X_Old_S(14)
        lbl_Coun_Res_I.Text = X_Old_S(6)
        cmb_Country_I.Text = X_Old_S(9)
        lbl_Coun_Rtx_I.Text = X_Old_S(7)
        cmb_Zon.Text = X_Old_S(30)
        lbl_Sig_Con.Text = X_Old_S(28)
        lbl_Desc_Con.Text = X_Old_S(29)
        lbl_Naz.Text = X_Old_S(18)
        lbl_Ita.Text = X_Old_S(19)
        lbl_Wd.Text = X_Old_S(20)
        lbl_Awc.Text = X_Old_S(21)
        lbl_As.Text = X_Old_S(22)
        cmb_Anni.Text = X_Old_S(23)
        lbl_At_I.Text = X_Old_S(24)
        lbl_Id.Text = X_Id_Dir
    End Sub

    ''' <summary>
    ''' Index map: 0 to lbl_As, 1 to lbl_Naz, 2 to lbl_Ita, 3 to lbl_Wd, 4 to lbl_Awc. Later checks
    ''' overwrite earlier ones, so the order of the If blocks is the precedence. Italian-abroad "Y"
    ''' beats the prefix rules, and in the AT branch X_o "Y" beats everything. X_Abil(0) always ends
    ''' "N", and W.D. stays "Y" unless the AT branch meets X_o "Y".
    ''' </summary>
    Private Sub Assegna_Abilitazioni(ByVal X_p As String, ByVal X_c As String, ByVal X_u As String, _
                                     ByVal X_i As String, ByVal X_o As String)

        X_Abil(0) = "N"
        X_Abil(1) = "N"
        X_Abil(2) = "N"
        X_Abil(3) = "Y"
        X_Abil(4) = "N"


        If X_c = "AT" Then
            X_Abil(0) = "N"
            X_Abil(2) = "N"
            X_Abil(3) = "Y"
            X_Abil(4) = "N"

            ' The prefix is matched as exact text: "36" matches, "036" does not.
            If X_p = "1" Or X_p = "36" Or X_p = "138" Or X_p = "165" Then
                X_Abil(1) = "Y"
                X_Abil(2) = "Y"
            End If

            ' Reads cmb_Pvre directly, so the residence province must already be set when this
            ' runs.
            If X_p = "15" And cmb_Pvre.Text = "TI" Then
                X_Abil(1) = "Y"
                X_Abil(2) = "Y"
            End If

            If X_i = "Y" Then
                X_Abil(1) = "N"
                X_Abil(2) = "Y"
            End If
            If X_o = "Y" Then
                X_Abil(1) = "N"
                X_Abil(2) = "N"
                X_Abil(3) = "N"
                X_Abil(4) = "N"
            End If

        Else

            If X_p = "1" Or X_p = "36" Or X_p = "138" Or X_p = "165" Then
                X_Abil(1) = "N"
                X_Abil(2) = "Y"
            End If

            If X_p = "15" And cmb_Pvre.Text = "TI" Then
                X_Abil(1) = "N"
                X_Abil(2) = "Y"
            End If

            If X_i = "Y" Then
                X_Abil(1) = "N"
                X_Abil(2) = "Y"
            End If
        End If

        lbl_Naz.Text = X_Abil(1)
        lbl_Ita.Text = X_Abil(2)
        lbl_Wd.Text = X_Abil(3)
        lbl_Awc.Text = X_Abil(4)
        lbl_As.Text = X_Abil(0)

    End Sub

    ''' <summary>
    ''' Runs once at Load. Items are only added, never cleared: on the frm_Regist and Ins_An paths
    ''' Find has already written the combo texts, and clearing the items would wipe them.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim rsT As SqlCeDataReader
        Dim X As Integer

        Crea_sSQL(12)
        X_Cmd = Crea_Cmd(sSQL(12), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rsT = X_Cmd.ExecuteReader
        While rsT.Read
            cmb_Pvre.Items.Add(rsT("PROV_SIG").ToString)
            cmb_Pvrt.Items.Add(rsT("PROV_SIG").ToString)
        End While
        rsT.Close()

        ' Numeric prefixes only: cmb_Country_I_SelectedIndexChanged assigns the text to an Integer.
        Crea_sSQL(13)
        X_Cmd = Crea_Cmd(sSQL(13), X_Con_Dbg)
        rsT = X_Cmd.ExecuteReader
        While rsT.Read
            cmb_Country_I.Items.Add(rsT("PREFIX").ToString)
        End While
        rsT.Close()
        X_Con_Dbg.Close()

        ' Typing is blocked in cmb_Anni, so the year can only come from this list.
        For X = X_Anno To 1970 Step -1
            cmb_Anni.Items.Add(Trim(Str(X)))
        Next
    End Sub

    ''' <summary>
    ''' Runs on every prefix keystroke, after Legge_Country has set the zone text; the lists are
    ''' filled only when empty (first time, or after btn_Clear_I emptied them), so that text stays.
    ''' </summary>
    Private Sub Carica_Cmb_Zone()
        Dim X As Integer

        If cmb_Zon.Items.Count = 0 Then
            For X = 1 To 40
                cmb_Zon.Items.Add(Trim(Str(X)))
            Next
        End If
        If cmb_Itu.Items.Count = 0 Then
            For X = 1 To 90
                cmb_Itu.Items.Add(Trim(Str(X)))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Looks up COUNTRY for X_Pref_C, which the caller sets. 1: residence country, and PREF_DEL into
    ''' X_Pref_Del (Find refuses a deleted prefix once). 2: the W.D. transmit country with its
    ''' default zone and continent. With no matching row the fields keep their text.
    ''' </summary>
    Private Sub Legge_Country(ByVal X_Sc As Integer)
        Dim rsT As SqlCeDataReader

        Crea_sSQL(4)
        X_Cmd = Crea_Cmd(sSQL(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rsT = X_Cmd.ExecuteReader
        While rsT.Read
            Select Case X_Sc
                Case 1
                    lbl_Coun_Res_I.Text = rsT("COUNTRY_NAME").ToString
                    X_Pref_Del = rsT("PREF_DEL").ToString
                Case 2
                    lbl_Coun_Rtx_I.Text = rsT("COUNTRY_NAME").ToString
                    cmb_Zon.Text = rsT("CQ_ZON_DEF").ToString
                    lbl_Sig_Con.Text = rsT("CONT_AT").ToString
                    lbl_Desc_Con.Text = rsT("DESC_CON").ToString
            End Select
        End While
        rsT.Close()
        X_Con_Dbg.Close()
    End Sub

    ''' <summary>
    ''' Looks up the province held in X_Reg_Cer. X_Sc 1 fills the residence region and 2 the
    ''' transmission region; if no row matches, the label keeps its old text.
    ''' </summary>
    Public Sub Legge_Region(ByVal X_Sc As Integer)
        Dim sr As SqlCeDataReader

        Crea_sSQL(3)
        X_Cmd = Crea_Cmd(sSQL(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        sr = X_Cmd.ExecuteReader()
        Do While sr.Read()
            Select Case X_Sc
                Case 1
                    lbl_Reg_Re_I.Text = sr("REG_SIG").ToString
                Case 2
                    lbl_Reg_Rt_I.Text = sr("REG_SIG").ToString
            End Select
        Loop
        sr.Close()
    End Sub

    ''' <summary>
    ''' A name with no match leaves the gender box empty; with several rows the last one wins.
    ''' </summary>
    Private Sub Legge_Nome()
        Dim rsT As SqlCeDataReader
        Dim X_Nome_t As String = ""

        Crea_sSQL(15)
        X_Cmd = Crea_Cmd(sSQL(15), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rsT = X_Cmd.ExecuteReader
        While rsT.Read
            X_Nome_t = rsT("CODE_NAME").ToString
        End While
        rsT.Close()
        X_Con_Dbg.Close()
        txt_Gen_I.Text = X_Nome_t
    End Sub

    ''' <summary>
    ''' Stops at the first failing check; the codes are those btn_Salv_02_Click shows. The
    ''' provinces are required only while their combos are enabled (the five Italian prefixes).
    ''' </summary>
    Private Sub Controllo_Errori()
        If Trim(txt_Oper_I.Text).Length < 3 Then
            X_Err_Num = 1
        ElseIf txt_Gen_I.Text <> "M" And txt_Gen_I.Text <> "F" Then
            X_Err_Num = 2
        ElseIf txt_Ita_Est_I.Text <> "Y" And txt_Ita_Est_I.Text <> "N" Then
            X_Err_Num = 3
        ElseIf cmb_Pvre.Enabled And cmb_Pvre.Text = "" Then
            X_Err_Num = 4
        ElseIf cmb_Pvrt.Enabled And cmb_Pvrt.Text = "" Then
            X_Err_Num = 5
        ElseIf Not IsNumeric(cmb_Country_I.Text) Or lbl_Coun_Rtx_I.Text = "" Then
            X_Err_Num = 6
        ElseIf cmb_Zon.Text = "" Then
            X_Err_Num = 7
        ElseIf cmb_Anni.Text = "" Then
            X_Err_Num = 8
        ElseIf txt_Ema_1_I.Text <> txt_Ema_2_I.Text Then
            X_Err_Num = 12
        Else
            Exit Sub
        End If
        x_Error = True
    End Sub

    ''' <summary>
    ''' Fills X_Insert_S/N for an insert, X_Update_S/N otherwise, with the X_Old_S slot map; numbers
    ''' go to slots 0 PREFIX, 1 UNIT, 2 ANNO_VAL, 3 PREF_RTX_ITA.
    ''' </summary>
    Private Sub Assegna_Modif_Insert()
        Dim X_S() As String = If(X_Insert, X_Insert_S, X_Update_S)
        Dim X_N() As Integer = If(X_Insert, X_Insert_N, X_Update_N)

        ' X_Nome has the accents fixed but its apostrophes doubled for SQL; the value is a
        ' parameter, so they are undoubled.
        X_S(0) = Trim(Replace(X_Nome, "''", "'"))
        X_S(1) = txt_Gen_I.Text
        X_S(2) = Trim(cmb_Pvre.Text)
        X_S(3) = Trim(cmb_Pvrt.Text)
        X_S(4) = lbl_Reg_Re_I.Text
        X_S(5) = lbl_Reg_Rt_I.Text
        X_S(6) = lbl_Coun_Res_I.Text
        X_S(7) = lbl_Coun_Rtx_I.Text
        X_S(8) = txt_Club_I.Text
        X_S(10) = txt_Ita_Est_I.Text
        X_S(12) = Trim(txt_Cap_Re_I.Text)
        X_S(13) = Trim(txt_Cap_Rt_I.Text)
        X_S(14) = Trim(txt_Ema_1_I.Text)
        X_S(15) = Trim(txt_Ema_2_I.Text)
        X_S(16) = lbl_Onor.Text
        X_S(18) = lbl_Naz.Text
        X_S(19) = lbl_Ita.Text
        X_S(20) = lbl_Wd.Text
        X_S(21) = lbl_Awc.Text
        X_S(22) = lbl_As.Text
        X_S(24) = lbl_At_I.Text
        X_S(28) = lbl_Sig_Con.Text
        X_S(29) = lbl_Desc_Con.Text
        X_S(30) = cmb_Zon.Text
        X_N(0) = CInt(txt_Pref_I.Text)
        X_N(1) = CInt(txt_Uni_I.Text)
        X_N(2) = CInt(cmb_Anni.Text)
        X_N(3) = CInt(lbl_Pi.Text)
    End Sub

    ''' <summary>
    ''' On DIR_GEN, keyed by CALL = X_St_Cer: DELETE when a delete is pending, else INSERT in insert
    ''' mode and UPDATE in modify mode.
    ''' </summary>
    Private Sub Salva_Mod_Ins()
        Dim X_Sc As Integer = If(X_Delet, 7, If(X_Insert, 5, 6))

        Crea_sSQL(X_Sc)
        X_Cmd = Crea_Cmd(sSQL(X_Sc), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Dbg.Close()
    End Sub

    ''' <summary>
    ''' After a delete. A QSO can only be logged with a station of DIR_GEN (the log forms insert a
    ''' missing one first), so this year's QSOs still valid with the deleted station are annulled,
    ''' as the log forms annul a duplicate; the score, counted on COL_ANN = 'N', follows. The
    ''' station is matched on PREFIX_STROKE, CLUB_COL, UNIT_COL, which also catch stroke QSOs.
    ''' </summary>
    Private Sub Allinea_Log()
        Crea_sSQL(8)
        X_Cmd = Crea_Cmd(sSQL(8), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
        X_Backup = True
    End Sub

    Private Function Crea_Cmd(ByVal X_Sql As String, ByVal X_Con As SqlCeConnection) As SqlCeCommand
        Dim X_Comando As New SqlCeCommand(X_Sql, X_Con)
        For Each X_Coppia As KeyValuePair(Of String, Object) In X_Par
            ' A Nothing value is sent as an empty string.
            X_Comando.Parameters.AddWithValue(X_Coppia.Key, If(X_Coppia.Value, ""))
        Next
        Return X_Comando
    End Function

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        X_Par.Clear()
        Select Case X_Sc
            Case 0, 3
                ' 0: the hovered province (tooltips), 3: the province whose region is wanted.
                sSQL(X_Sc) = "SELECT * FROM PROV_ITA WHERE PROV_SIG = @PROV_SIG"
                X_Par("@PROV_SIG") = If(X_Sc = 0, X_Prov_Cer, X_Reg_Cer)
            Case 1
                sSQL(1) = "SELECT * FROM DIR_GEN WHERE CALL = @CALL"
                X_Par("@CALL") = X_St_Cer
            Case 2
                ' Restore (F5 then Save): the award flags as F5 recomputed them.
                sSQL(2) = "UPDATE DIR_GEN SET ABIL_NAZ = @ABIL_NAZ, ABIL_ITA = @ABIL_ITA, ABIL_WD = @ABIL_WD, "
                sSQL(2) = sSQL(2) & "ABIL_AWC = @ABIL_AWC, ABIL_SOSPESA = @ABIL_SOSPESA WHERE CALL = @CALL"
                X_Par("@ABIL_NAZ") = lbl_Naz.Text
                X_Par("@ABIL_ITA") = lbl_Ita.Text
                X_Par("@ABIL_WD") = lbl_Wd.Text
                X_Par("@ABIL_AWC") = lbl_Awc.Text
                X_Par("@ABIL_SOSPESA") = lbl_As.Text
                X_Par("@CALL") = X_St_Cer
            Case 4
                sSQL(4) = "SELECT * FROM COUNTRY WHERE PREFIX = @PREFIX"
                X_Par("@PREFIX") = X_Pref_C
            Case 5, 6
                ' 5 INSERT, 6 UPDATE: the same columns, each with its parameter @column. The four
                ' transmit groups get the same values, as frm_Ins_Anag_Log inserts them, except the
                ' W.D. country, which has its own prefix combo.
                Dim X_S() As String = If(X_Sc = 5, X_Insert_S, X_Update_S)
                Dim X_N() As Integer = If(X_Sc = 5, X_Insert_N, X_Update_N)
                X_Par("@OPER") = X_S(0)
                X_Par("@M_F") = X_S(1)
                X_Par("@CAP_RES") = X_S(12)
                X_Par("@PROV_RES_SIG") = X_S(2)
                X_Par("@REG_RES_SIG") = X_S(4)
                X_Par("@COUNTRY_RES") = X_S(6)
                For Each X_G As String In {"NAZ", "IT", "WD", "AWC"}
                    X_Par("@CAP_RTX_" & If(X_G = "IT", "ITA", X_G)) = X_S(13)
                    X_Par("@PROV_RTX_SIG_" & X_G) = X_S(3)
                    X_Par("@REG_RTX_SIG_" & X_G) = X_S(5)
                    X_Par("@COUNTRY_RTX_" & X_G) = If(X_G = "WD", X_S(7), X_S(6))
                Next
                X_Par("@ITA_ESTERO") = X_S(10)
                X_Par("@STAZ_ONOR") = X_S(16)
                X_Par("@ABIL_NAZ") = X_S(18)
                X_Par("@ABIL_ITA") = X_S(19)
                X_Par("@ABIL_WD") = X_S(20)
                X_Par("@ABIL_AWC") = X_S(21)
                X_Par("@ABIL_SOSPESA") = X_S(22)
                X_Par("@AT_NOAT") = X_S(24)
                X_Par("@E_MAIL_1") = X_S(14)
                X_Par("@E_MAIL_2") = X_S(15)
                X_Par("@ANNO_VAL") = X_N(2)
                X_Par("@CQ_ZONE") = X_S(30)
                X_Par("@AT_CONT") = X_S(28)
                X_Par("@CONT_DESC") = X_S(29)
                X_Par("@PREF_RTX_ITA") = X_N(3)
                If X_Sc = 5 Then
                    X_Par("@CALL") = X_St_Cer
                    X_Par("@CLUB") = X_S(8)
                    X_Par("@PREFIX") = X_N(0)
                    X_Par("@UNIT") = X_N(1)
                    X_Par("@PRIMI_20_NAZ") = "N"
                    X_Par("@PRIMI_20_ITA") = "N"
                    sSQL(5) = "INSERT INTO DIR_GEN (" & Join(X_Par.Keys.Select(Function(X_K) X_K.Substring(1)).ToArray, ",")
                    sSQL(5) = sSQL(5) & ") VALUES (" & Join(X_Par.Keys.ToArray, ",") & ")"
                Else
                    sSQL(6) = "UPDATE DIR_GEN SET " & Join(X_Par.Keys.Select(Function(X_K) X_K.Substring(1) & " = " & X_K).ToArray, ",")
                    sSQL(6) = sSQL(6) & " WHERE CALL = @CALL"
                    X_Par("@CALL") = X_St_Cer
                End If
            Case 7
                sSQL(7) = "DELETE FROM DIR_GEN WHERE CALL = @CALL"
                X_Par("@CALL") = X_St_Cer
            Case 8
                sSQL(8) = "UPDATE LOG_ITA SET COL_ANN = 'Y', DATA_ANN = @DATA_ANN, COD_MOD = 'ANU', "
                sSQL(8) = sSQL(8) & "DESC_MOD = 'Nominativo Eliminato' "
                sSQL(8) = sSQL(8) & "WHERE PREFIX_STROKE = @PREFIX_STROKE AND CLUB_COL = @CLUB_COL "
                sSQL(8) = sSQL(8) & "AND UNIT_COL = @UNIT_COL AND ANNO_LOG = @ANNO_LOG AND COL_ANN = 'N'"
                X_Par("@DATA_ANN") = X_Date
                X_Par("@PREFIX_STROKE") = CInt(X_Old_S(9))
                X_Par("@CLUB_COL") = X_Old_S(8)
                X_Par("@UNIT_COL") = CInt(X_Old_S(17))
                X_Par("@ANNO_LOG") = X_Anno
            Case 10
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = @NUM_FORM"
                X_Par("@NUM_FORM") = X_Form_Num
            Case 11
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = @POS_X, "
                sSQL(11) = sSQL(11) & "POS_Y = @POS_Y "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = @NUM_FORM"
                X_Par("@POS_X") = X_Pos_Form_X
                X_Par("@POS_Y") = X_Pos_Form_Y
                X_Par("@NUM_FORM") = X_Form_Num
            Case 12
                ' Every province code, XX (unknown) and IE (abroad) included.
                sSQL(12) = "SELECT DISTINCT PROV_SIG FROM PROV_ITA ORDER BY PROV_SIG"
            Case 13
                sSQL(13) = "SELECT DISTINCT PREFIX FROM COUNTRY ORDER BY PREFIX"
            Case 15
                sSQL(15) = "SELECT * FROM NOMI_OPER WHERE NAME = @NAME"
                ' X_Nome is already SQL-escaped; a parameter needs the plain name.
                X_Par("@NAME") = Trim(Replace(X_Nome, "''", "'"))
        End Select
    End Sub

    ''' <summary>
    ''' Delete is only marked here; Save confirms it (Salva_Mod_Ins, Allinea_Log) and Clear drops
    ''' it. Alt+Shift+D calls this directly, so it follows the button's Enabled state.
    ''' </summary>
    Private Sub btn_Delet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delet.Click
        If btn_Delet.Enabled = False Then Exit Sub
        X_Delet = True
        lbl_Avvi_I.Text = "Stai per eliminare " & X_St_Cer & vbCr & "Premi Save per confermare o Clear per annullare"
        btn_Salv_02.Enabled = True
        btn_Salv_02.Focus()
    End Sub

    ''' <summary>
    ''' Started after a delete: once the notice has shown, the form is cleared and the banner put back.
    ''' </summary>
    Private Sub tim_Ritar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Ritar.Tick
        tim_Ritar.Enabled = False
        btn_Clear_I_Click(sender, e)
        Assegna_Stringhe()
    End Sub

    ''' <summary>
    ''' Hand override of one award flag, in modify mode only as with F4.
    ''' </summary>
    Private Sub lbl_Abil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Ita.Click, lbl_Wd.Click, lbl_As.Click
        If X_Modif = True Then
            sender.Text = If(sender.Text = "Y", "N", "Y")
            btn_Salv_02.Enabled = True
        End If
    End Sub

    Private Sub lbl_Wd_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Wd.MouseHover
        Dim toolStr6 As String = "Abilitato al Contest W.D."
        Dim toolStr7 As String = "Non " + toolStr6
        If lbl_Wd.Text = "Y" Then
            toolTip8.SetToolTip(lbl_Wd, toolStr6)
        Else
            toolTip8.SetToolTip(lbl_Wd, toolStr7)
        End If
    End Sub

    Private Sub lbl_As_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_As.MouseHover
        Dim toolStr6 As String = "Sospeso dai Contest"
        Dim toolStr7 As String = "Non " + toolStr6
        If lbl_As.Text = "Y" Then
            toolTip9.SetToolTip(lbl_As, toolStr6)
        Else
            toolTip9.SetToolTip(lbl_As, toolStr7)
        End If
    End Sub

    ''' <summary>
    ''' Reads the region again for the province beside the clicked label.
    ''' </summary>
    Private Sub lbl_Reg_I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Reg_Re_I.Click, lbl_Reg_Rt_I.Click
        If sender Is lbl_Reg_Re_I Then
            X_Reg_Cer = cmb_Pvre.Text
            Legge_Region(1)
        Else
            X_Reg_Cer = cmb_Pvrt.Text
            Legge_Region(2)
        End If
    End Sub

    ''' <summary>
    ''' Tooltip with the full region name (REG_NAM) of the province beside the label.
    ''' </summary>
    Private Sub lbl_Reg_I_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Reg_Re_I.MouseHover, lbl_Reg_Rt_I.MouseHover
        X_Prov_Cer = If(sender Is lbl_Reg_Re_I, cmb_Pvre.Text, cmb_Pvrt.Text)
        If X_Prov_Cer = "" Then
            Exit Sub
        End If

        Dim wrk_desc As String = "", rsT As SqlCeDataReader
        Crea_sSQL(0)
        X_Cmd = Crea_Cmd(sSQL(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rsT = X_Cmd.ExecuteReader
        While rsT.Read
            wrk_desc = rsT("REG_NAM").ToString
        End While
        rsT.Close()
        X_Con_Dbg.Close()
        toolTip4.SetToolTip(sender, wrk_desc)
    End Sub

End Class
