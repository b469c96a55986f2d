' Holds the lookup, copy, check and keyboard-filter routines of the log-creation form, all sharing
' form-level state. Legge_Dir runs query 0 (its text comes from Crea_sSQL into sSQL) against
' X_Con_Dbg and fills the X_Dat_D array with one directory record, so it must run before
' Assegna_Dati_New_Log, Assegna_Dati_Multi or Control_Abil, which only read that array. The checks
' report through the shared X_Error flag, which each one clears first, so a caller must read it
' before the next check runs. The KeyPress handlers split a typed call across prefix, club and
' unit boxes by moving the focus between them.
Imports System.Data.SqlServerCe
Partial Public Class frm_Crea_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the record returned by query 0 into X_Dat_D and sets X_No_Dir to show whether any row
    ''' came back.
    ''' </summary>
    Private Sub Legge_Dir()
        Dim X_Dir As SqlCeDataReader
        Dim X As Integer

        ' Clears all 27 slots first, so a call with no matching row leaves empty strings rather
        ' than the previous call's data.
        For X = 0 To 26
            X_Dat_D(X) = ""
        Next

        Crea_sSQL(0)

        cmd = New SqlCeCommand(sSQL(0), X_Con_Dbg)

        ' The connection is opened only when closed and is left open afterwards for later lookups.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_Dir = cmd.ExecuteReader
        ' X_No_Dir stays True unless the loop reads a row; each row overwrites the same slots, so
        ' with several rows the last one wins.
        X_No_Dir = True

        While X_Dir.Read

            ' Some columns fill two slots (COUNTRY_RES 8 and 16, PROV_RES_SIG 6 and 10,
            ' ABIL_SOSPESA 12 and 20, E_MAIL_1 18 and 26), and slots 7 and 11 are never written,
            ' so they stay empty.
            X_Dat_D(0) = X_Dir("CALL").ToString
            X_Dat_D(1) = X_Dir("CLUB").ToString
            X_Dat_D(2) = X_Dir("PREFIX").ToString
            X_Dat_D(3) = X_Dir("UNIT").ToString
            X_Dat_D(4) = X_Dir("OPER").ToString
            X_Dat_D(5) = X_Dir("M_F").ToString
            X_Dat_D(8) = X_Dir("COUNTRY_RES").ToString
            X_Dat_D(22) = X_Dir("PROV_RTX_SIG_IT").ToString
            X_Dat_D(6) = X_Dir("PROV_RES_SIG").ToString
            X_Dat_D(15) = X_Dir("REG_RTX_SIG_IT").ToString
            X_Dat_D(9) = X_Dir("REG_RES_SIG").ToString
            X_Dat_D(10) = X_Dir("PROV_RES_SIG").ToString
            X_Dat_D(12) = X_Dir("ABIL_SOSPESA").ToString
            X_Dat_D(13) = X_Dir("ABIL_ITA").ToString
            X_Dat_D(16) = X_Dir("COUNTRY_RES").ToString
            X_Dat_D(17) = X_Dir("COUNTRY_RTX_NAZ").ToString
            X_Dat_D(18) = X_Dir("E_MAIL_1").ToString
            X_Dat_D(19) = X_Dir("E_MAIL_2").ToString
            X_Dat_D(14) = X_Dir("ANNO_VAL").ToString
            X_Dat_D(20) = X_Dir("ABIL_SOSPESA").ToString
            X_Dat_D(21) = X_Dir("AT_NOAT").ToString
            X_Dat_D(23) = X_Dir("ITA_ESTERO").ToString
            X_Dat_D(24) = X_Dir("PRIMI_20_ITA").ToString
            X_Dat_D(25) = X_Dir("PREF_RTX_ITA").ToString
            X_Dat_D(26) = X_Dir("E_MAIL_1").ToString

            X_No_Dir = False
        End While
        X_Dir.Close()
    End Sub

    ''' <summary>
    ''' Copies the record loaded by Legge_Dir into the main-call fields; X_AT_sn takes the AT_NOAT
    ''' value for later use.
    ''' </summary>
    Private Sub Assegna_Dati_New_Log()
        txt_Ope.Text = X_Dat_D(4)
        txt_MF.Text = X_Dat_D(5)
        lbl_Cou_Res.Text = X_Dat_D(16)
        txt_P20.Text = X_Dat_D(24)
        X_AT_sn = X_Dat_D(21)
        ' When X_Stroke is set, the transmit province and region become the fixed codes "IE" and
        ' "ITE", and the transmit country and prefix label are left as they were.
        If X_Stroke = False Then
            txt_Cou_Rtx.Text = X_Dat_D(17)
            txt_Pv_R.Text = X_Dat_D(6)
            txt_Pv_T.Text = X_Dat_D(22)
            txt_Reg_R.Text = X_Dat_D(9)
            txt_Reg_T.Text = X_Dat_D(15)
            lbl_Prtx.Text = X_Dat_D(25)
        Else
            txt_Pv_R.Text = X_Dat_D(6)
            txt_Pv_T.Text = "IE"
            txt_Reg_R.Text = X_Dat_D(9)
            txt_Reg_T.Text = "ITE"
        End If
        txt_Ema.Text = X_Dat_D(26)
    End Sub

    ''' <summary>
    ''' Sets the button and flag images from the project resources; the three Find buttons share one
    ''' image.
    ''' </summary>
    Private Sub Assegna_Img()
        btn_Find.Image = My.Resources.Resources.Find_04
        btn_Find_M1.Image = My.Resources.Resources.Find_04
        btn_Find_M2.Image = My.Resources.Resources.Find_04
        btn_Mod_2o.Image = My.Resources.Resources.Scrivi_16
        btn_Mod_3o.Image = My.Resources.Resources.Scrivi_16
        btn_Modif.Image = My.Resources.Resources.Scrivi_02
        btn_Crea.Image = My.Resources.Resources.Save_01
        btn_Clear.Image = My.Resources.Resources.del_01
        btn_Agg_Au.Image = My.Resources.Resources.Agg_021
        btn_Ins_An.Image = My.Resources.Resources.Inser_01
        btn_Esci.Image = My.Resources.Resources.Exit_07
        pic_1.Image = My.Resources.Resources.Flag_1
        pic_2.Image = My.Resources.Resources.Flag_1
    End Sub

    ''' <summary>
    ''' Copies operator, M/F, residence province and residence country into the first (1) or second
    ''' (2) multi-operator row.
    ''' </summary>
    Private Sub Assegna_Dati_Multi(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 1
                txt_Ope_M1.Text = X_Dat_D(4)
                txt_MF_M1.Text = X_Dat_D(5)
                txt_Pv_R_M1.Text = X_Dat_D(6)
                lbl_Cou_M1.Text = X_Dat_D(8)
            Case 2
                txt_Ope_M2.Text = X_Dat_D(4)
                txt_MF_M2.Text = X_Dat_D(5)
                txt_Pv_R_M2.Text = X_Dat_D(6)
                lbl_Cou_M2.Text = X_Dat_D(8)
            ' Case 3 and any other value change nothing.
            Case 3
        End Select

    End Sub

    ''' <summary>
    ''' Sets X_Err_Num only when X_Error is raised, so callers should read it only then. A suspended
    ''' record ("Y") gives 1 and takes precedence over ABIL_ITA = "N", which gives 2.
    ''' </summary>
    Private Sub Control_Abil()
        '---------------------------------------------------------------------------------------
        '  CONTROLLO ABILITA' ABIL_SOSPESA = Y / ABIL_ITA = N
        X_Error = False
        If X_Dat_D(12) = "Y" Then
            X_Err_Num = 1
            X_Error = True
        ElseIf X_Dat_D(13) = "N" Then
            X_Err_Num = 2
            X_Error = True
        Else
        End If

    End Sub

    ''' <summary>
    ''' Only clears X_Error, so it always reports no error.
    ''' </summary>
    Private Sub Controllo_Errori()

        X_Error = False


    End Sub

    ''' <summary>
    ''' Rejects a multi call that repeats another call in the log, writing the warning to lbl_Avvi
    ''' and raising X_Error.
    ''' </summary>
    Private Sub Controllo_Multi(ByVal X_Sc As Integer)
        X_Error = False
        Select Case X_Sc
            Case 1
                ' Cases 1 and 2 compare the multi call with the main one (X_Rice); when the check
                ' passes, X_Ricerca_Call takes the call just checked for Legge_Dir. Case 3 compares
                ' the two multi calls directly.
                If X_Rice = X_Rice_M1 Then
                    lbl_Avvi.Text = "Nominativo Già presente nella Multi"
                    X_Error = True
                Else
                    X_Ricerca_Call = X_Rice_M1
                End If
            Case 2
                If X_Rice = X_Rice_M2 Then
                    lbl_Avvi.Text = "Nominativo Già presente nella Multi"
                    X_Error = True
                Else
                    X_Ricerca_Call = X_Rice_M2
                End If
            Case 3
                ' Unlike cases 1 and 2, a passing check here leaves X_Ricerca_Call unchanged.
                If X_Rice_M2 = X_Rice_M1 Then
                    lbl_Avvi.Text = "Nominativo Già presente nella Multi"
                    X_Error = True
                Else
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs query 1 against X_Con_Ita and raises X_Error when the X_Conta column it returns is
    ''' above zero.
    ''' </summary>
    Private Sub Control_Log()
        Crea_sSQL(1)
        Dim Dir_Log As SqlCeDataReader
        Dim X_Conta As Integer
        X_Error = False
        X_Conta = 0

        cmd = New SqlCeCommand(sSQL(1), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dir_Log = cmd.ExecuteReader
        While Dir_Log.Read
            ' The text value is converted to Integer implicitly, so a non-numeric value throws.
            ' With no rows the count stays 0 and no error is raised.
            X_Conta = Dir_Log("X_Conta").ToString
        End While
        Dir_Log.Close()
        If X_Conta > 0 Then
            X_Error = True
        End If

    End Sub

    Private Sub Nome_Log()
        Dim X_Anno_Str As String = ""


        ' Str keeps a leading space for the sign of a non-negative number, so X_Anno = 2020 gives
        ' " 2020" and the name ends "_ 2020.log".
        X_Anno_Str = Str(X_Anno)
        lbl_Log_Name.Text = X_Lb(0) & X_Lb(1) & X_Lb(2) & "_Ita_" & X_Log_Tipo & "_" & X_Anno_Str & ".log"
    End Sub

    ''' <summary>
    ''' Filters the first multi prefix box. Keys are uppercased first. Refused keys are replaced
    ''' with Chr(0) so nothing is inserted.
    ''' </summary>
    Private Sub txt_Pref_M1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Pref_M1.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short
        Dim X_Car As String

        KeyAscii = Asc(e.KeyChar)

        ' A prefix can't start with "0", and Enter on an empty box is swallowed.
        If e.KeyChar = "0" And txt_Pref_M1.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 13 And txt_Pref_M1.TextLength > 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
            Txt_Club_M1.Focus()
        ElseIf KeyAscii = 13 And txt_Pref_M1.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 8 And txt_Pref_M1.TextLength > 0 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 47 And KeyAscii < 58 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 64 And KeyAscii < 91 And txt_Pref_M1.TextLength > 0 Then
            X_Car = Chr(KeyAscii)
            KeyAscii = 0
            Txt_Club_M1.Text = X_Car
            Txt_Club_M1.Focus()
            e.KeyChar = Chr(KeyAscii)
        Else
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        End If
    End Sub

    ''' <summary>
    ''' When Contr_Zero raises X_Err_Zero, the text is replaced with X_value_Z and the flag is
    ''' cleared for the next check.
    ''' </summary>
    Private Sub txt_Pref_M1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Pref_M1.TextChanged
        Contr_Zero(txt_Pref_M1.Text)
        If X_Err_Zero = True Then
            txt_Pref_M1.Text = X_value_Z
            X_Err_Zero = False
        End If
    End Sub

    ''' <summary>
    ''' The unit box takes digits only, with no leading "0". Enter on a non-empty box starts the
    ''' multi-1 search directly instead of moving the focus.
    ''' </summary>
    Private Sub txt_Uni_M1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Uni_M1.KeyPress
        Dim KeyAscii As Short


        KeyAscii = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Uni_M1.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 13 And txt_Uni_M1.TextLength > 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
            btn_Find_M1_Click(sender, e)
        ElseIf KeyAscii = 13 And txt_Uni_M1.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 8 And txt_Uni_M1.TextLength > 0 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 47 And KeyAscii < 58 Then
            e.KeyChar = Chr(KeyAscii)
        Else
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        End If
    End Sub

    Private Sub txt_Uni_M1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Uni_M1.TextChanged
        Contr_Zero(txt_Uni_M1.Text)
        If X_Err_Zero = True Then
            txt_Uni_M1.Text = X_value_Z
            X_Err_Zero = False
        End If
        ' Puts the caret at the end after a possible replacement, so typing continues after the
        ' last character.
        txt_Uni_M1.SelectionStart = txt_Uni_M1.TextLength
        txt_Uni_M1.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same rules as the first multi prefix box, applied to the second multi row.
    ''' </summary>
    Private Sub txt_Pref_M2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Pref_M2.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short
        Dim X_Car As String

        KeyAscii = Asc(e.KeyChar)

        If e.KeyChar = "0" And txt_Pref_M2.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 13 And txt_Pref_M2.TextLength > 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
            Txt_Club_M2.Focus()
        ElseIf KeyAscii = 13 And txt_Pref_M2.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 8 And txt_Pref_M2.TextLength > 0 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 47 And KeyAscii < 58 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 64 And KeyAscii < 91 And txt_Pref_M2.TextLength > 0 Then
            X_Car = Chr(KeyAscii)
            KeyAscii = 0
            Txt_Club_M2.Text = X_Car
            Txt_Club_M2.Focus()
            e.KeyChar = Chr(KeyAscii)
        Else
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        End If
    End Sub

    Private Sub txt_Pref_M2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Pref_M2.TextChanged
        Contr_Zero(txt_Pref_M2.Text)
        If X_Err_Zero = True Then
            txt_Pref_M2.Text = X_value_Z
            X_Err_Zero = False
        End If

    End Sub

    ''' <summary>
    ''' Same rules as the first multi unit box; Enter starts the multi-2 search.
    ''' </summary>
    Private Sub txt_Uni_M2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Uni_M2.KeyPress
        Dim KeyAscii As Short


        KeyAscii = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Uni_M2.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 13 And txt_Uni_M2.TextLength > 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
            btn_Find_M2_Click(sender, e)
        ElseIf KeyAscii = 13 And txt_Uni_M2.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 8 And txt_Uni_M2.TextLength > 0 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 47 And KeyAscii < 58 Then
            e.KeyChar = Chr(KeyAscii)
        Else
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        End If
    End Sub

    ''' <summary>
    ''' Same zero check and caret placement as the first multi unit box.
    ''' </summary>
    Private Sub txt_Uni_M2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Uni_M2.TextChanged
        Contr_Zero(txt_Uni_M2.Text)
        If X_Err_Zero = True Then
            txt_Uni_M2.Text = X_value_Z
            X_Err_Zero = False
        End If
        txt_Uni_M2.SelectionStart = txt_Uni_M2.TextLength
        txt_Uni_M2.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' One-shot timer: it disables itself, re-enables Exit and Clear, then runs the Clear handler
    ''' before the Exit handler.
    ''' </summary>
    Private Sub tim_Avv_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Avv.Tick
        tim_Avv.Enabled = False
        btn_Esci.Enabled = True
        btn_Clear.Enabled = True
        btn_Clear_Click(sender, e)

        btn_Esci_Click(sender, e)
    End Sub

    ''' <summary>
    ''' One-shot timer that passes the chosen call to frm_Anag_Mod_Ins and starts its search there.
    ''' </summary>
    Private Sub tim_Find_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_Find.Tick
        tim_Find.Enabled = False

        ' X_Press_Num selects the source: 0 is the main call, 1 and 2 are the multi rows (prefix
        ' and unit trimmed). Any other value copies nothing, but the search still runs.
        Select Case X_Press_Num
            Case 0
                frm_Anag_Mod_Ins.txt_Pref_I.Text = Txt_Pref.Text
                frm_Anag_Mod_Ins.txt_Club_I.Text = Txt_Club.Text
                frm_Anag_Mod_Ins.txt_Uni_I.Text = txt_Uni.Text

            Case 1
                frm_Anag_Mod_Ins.txt_Pref_I.Text = Trim(txt_Pref_M1.Text)
                frm_Anag_Mod_Ins.txt_Club_I.Text = Txt_Club_M1.Text
                frm_Anag_Mod_Ins.txt_Uni_I.Text = Trim(txt_Uni_M1.Text)
            Case 2
                frm_Anag_Mod_Ins.txt_Pref_I.Text = Trim(txt_Pref_M2.Text)
                frm_Anag_Mod_Ins.txt_Club_I.Text = Txt_Club_M2.Text
                frm_Anag_Mod_Ins.txt_Uni_I.Text = Trim(txt_Uni_M2.Text)
        End Select
        frm_Anag_Mod_Ins.btn_Find_M_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Filters the e-mail box. X_Control_Ema is recomputed from the current text on every key, so a
    ''' second "@" is refused.
    ''' </summary>
    Private Sub txt_Ema_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Ema.KeyPress
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        ' Enter is always swallowed, and Backspace passes only when there is text.
        If InStr(txt_Ema.Text, "@") <> 0 Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If

        If KeyAscii = 13 And txt_Ema.TextLength > 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 13 And txt_Ema.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 8 And txt_Ema.TextLength > 0 Then
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 95 And txt_Ema.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 95 And txt_Ema.TextLength > 0 Then
            If X_Last_chr = Chr(KeyAscii) Then
                KeyAscii = 0
            End If
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 45 And txt_Ema.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 45 And txt_Ema.TextLength > 0 Then
            If X_Last_chr = Chr(KeyAscii) Then
                KeyAscii = 0
            End If
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 46 And txt_Ema.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 46 And txt_Ema.TextLength > 0 Then
            If X_Last_chr = Chr(KeyAscii) Then
                KeyAscii = 0
            End If
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 64 And txt_Ema.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii = 64 And txt_Ema.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        ElseIf KeyAscii > 64 And KeyAscii < 91 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 96 And KeyAscii < 123 Then
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii > 47 And KeyAscii < 58 Then
            e.KeyChar = Chr(KeyAscii)
        Else
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)

        End If

    End Sub

    ''' <summary>
    ''' Keeps X_Last_chr equal to the final character for the KeyPress checks. When the box becomes
    ''' empty, X_Last_chr keeps its previous value.
    ''' </summary>
    Private Sub txt_Ema_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Ema.TextChanged
        Dim X_Token As String
        Dim Y As Integer

        Y = txt_Ema.TextLength - 1
        X_Token = txt_Ema.Text
        If txt_Ema.TextLength > 0 Then
            X_Last_chr = X_Token.Substring(Y, 1)
        End If
        ' Only ever sets X_Control_Ema to True; the next KeyPress resets it from the text.
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If

    End Sub

    ''' <summary>
    ''' Filters the main prefix box: input is uppercased, a leading "0" is refused, and refused keys
    ''' become Chr(0).
    ''' </summary>
    Private Sub Txt_Pref_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pref.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short
        Dim X_Car As String

        KeyAscii = Asc(e.KeyChar)

        If e.KeyChar = "0" And Txt_Pref.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 13 And Txt_Pref.TextLength > 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
            ' Enter skips the club box and goes straight to the unit box when the club is already
            ' "AT".
            If Txt_Club.Text = "AT" Then
                txt_Uni.Focus()
            Else
                Txt_Club.Focus()
            End If

        ElseIf KeyAscii = 13 And Txt_Pref.TextLength = 0 Then
            KeyAscii = 0
            e.KeyChar = Chr(KeyAscii)
        ElseIf KeyAscii = 8 And Txt_Pref.TextLength > 0 Then
            e.KeyChar = Chr(KeyAscii)
        Else
            ' Backslash is treated as "/", so it is inserted as a slash. A slash can't start the
            ' prefix.
            If KeyAscii = 47 Or KeyAscii = 92 Then
                KeyAscii = 47
            End If

            If KeyAscii = 47 And Txt_Pref.TextLength = 0 Then
                KeyAscii = 0
                e.KeyChar = Chr(KeyAscii)
            ElseIf KeyAscii = 48 And X_Stroke = True And Txt_Pref.TextLength > 0 Then
                KeyAscii = 0
                e.KeyChar = Chr(KeyAscii)
            ElseIf KeyAscii = 47 And X_Stroke = False And Txt_Pref.TextLength > 0 Then
                ' Without X_Stroke, a slash is refused when X_Last_chr already holds "/".
                If X_Last_chr = Chr(KeyAscii) Then
                    KeyAscii = 0
                End If
                e.KeyChar = Chr(KeyAscii)
            ElseIf KeyAscii > 64 And KeyAscii < 91 And Txt_Pref.TextLength > 0 Then
                X_Car = Chr(KeyAscii)
                KeyAscii = 0
                Txt_Club.Text = X_Car
                Txt_Club.Focus()
                e.KeyChar = Chr(KeyAscii)
            ElseIf KeyAscii > 47 And KeyAscii < 58 Then
                e.KeyChar = Chr(KeyAscii)
            Else
                KeyAscii = 0
                e.KeyChar = Chr(KeyAscii)

            End If
        End If
    End Sub

End Class
